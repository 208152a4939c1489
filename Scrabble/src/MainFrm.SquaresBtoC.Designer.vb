Namespace Scrabble
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb_C04 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C03 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C02 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C01 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B13 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B09 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B08 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B07 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B06 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B05 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B04 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B03 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B02 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B01 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_swap1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_swap2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_swap3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_swap4 As System.Windows.Forms.PictureBox
End Class
End Namespace
