Namespace Scrabble
Public Class FrmAskLetter

    Private Sub FrmAskLetter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case My.Settings.Dictionary
            Case "Dutch"
                VulComboNL()
            Case "English"
                VulComboUK()
        End Select
        ' This also fires SelectedIndexChanged to preview the first tile; other Dictionary values
        ' keep the designer's A to Z list.
        cmb_letter.SelectedIndex = 0
    End Sub
    Private Sub VulComboNL()
        cmb_letter.Items.Clear()
        ' 65 to 89 gives A to Y; IJ is added before Z to keep Dutch alphabet order.
        For i = 65 To 89
            cmb_letter.Items.Add(Chr(i))
        Next
        cmb_letter.Items.Add("IJ")
        cmb_letter.Items.Add("Z")
    End Sub
    Private Sub VulComboUK()
        cmb_letter.Items.Clear()
        For i = 65 To 90
            cmb_letter.Items.Add(Chr(i))
        Next
    End Sub
    Private Sub cmb_letter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_letter.SelectedIndexChanged
        Dim pb_alpha As PictureBox = TryCast(My.Forms.graphics.Controls.Item("pb_" & cmb_letter.Text & "0"), PictureBox)
        pb_0.Image = pb_alpha.Image
        pb_0.Tag = cmb_letter.Text
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        ' Closed as the other dialogs are: under Mono, hiding a dialog shown with ShowDialog leaves
        ' the main window disabled. The closed dialog keeps the chosen letter for the caller.
        Me.Close()
    End Sub
End Class
End Namespace
