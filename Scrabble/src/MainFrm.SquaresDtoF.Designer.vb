Namespace Scrabble
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb_F05 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_F04 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_F03 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_F02 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_F01 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E13 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E09 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E08 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E07 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E06 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E05 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E04 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E03 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E02 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E01 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D13 As System.Windows.Forms.PictureBox
End Class
End Namespace
