Namespace Scrabble
Public Class PC_Opponent

    ''' <summary>
    ''' Clicking the close button closes this window; no dialog result is set first.
    ''' </summary>
    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Close()
    End Sub

End Class
End Namespace
