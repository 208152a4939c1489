Namespace Scrabble
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb_D12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D09 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D08 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D07 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D06 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D05 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D04 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D03 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D02 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D01 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C13 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C09 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C08 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C07 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C06 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C05 As System.Windows.Forms.PictureBox

End Class
End Namespace
