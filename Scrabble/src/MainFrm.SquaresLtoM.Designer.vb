Namespace Scrabble
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb_M15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M13 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M09 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M08 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M07 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M06 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M05 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M04 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M03 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M02 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M01 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L13 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L09 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L08 As System.Windows.Forms.PictureBox
End Class
End Namespace
