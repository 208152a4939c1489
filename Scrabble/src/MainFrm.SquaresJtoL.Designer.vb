Namespace Scrabble
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb_L07 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L06 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L05 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L04 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L03 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L02 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L01 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K13 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K09 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K08 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K07 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K06 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K05 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K04 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K03 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K02 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K01 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J15 As System.Windows.Forms.PictureBox
End Class
End Namespace
