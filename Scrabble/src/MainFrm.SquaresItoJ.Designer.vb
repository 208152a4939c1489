Namespace Scrabble
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb_J14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J13 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J09 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J08 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J07 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J06 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J05 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J04 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J03 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J02 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J01 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_I15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_I14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_I13 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_I12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_I11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_I10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_I09 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_I08 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_I07 As System.Windows.Forms.PictureBox
End Class
End Namespace
