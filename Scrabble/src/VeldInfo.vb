Namespace Scrabble
Public Class VeldInfo

    Private Sub btn_unlock_Click(sender As Object, e As EventArgs) Handles btn_unlock.Click
        ' VeldInfoInx is the tile the caller showed, set before ShowDialog.
        Letters(VeldInfoInx).IsLocked = False
        TextBox4.Text = Letters(VeldInfoInx).IsLocked
        btn_unlock.Enabled = False
    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Close()
    End Sub

End Class
End Namespace
