Namespace Scrabble
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb_I06 As PictureBox
    Friend WithEvents pb_I05 As PictureBox
    Friend WithEvents pb_I04 As PictureBox
    Friend WithEvents pb_I03 As PictureBox
    Friend WithEvents pb_I02 As PictureBox
    Friend WithEvents pb_I01 As PictureBox
    Friend WithEvents pb_H15 As PictureBox
    Friend WithEvents pb_H14 As PictureBox
    Friend WithEvents pb_H13 As PictureBox
    Friend WithEvents pb_H12 As PictureBox
    Friend WithEvents pb_H11 As PictureBox
    Friend WithEvents pb_H10 As PictureBox
    Friend WithEvents pb_H09 As PictureBox
    Friend WithEvents pb_H08 As PictureBox
    Friend WithEvents pb_H07 As PictureBox
    Friend WithEvents pb_H06 As PictureBox
    Friend WithEvents pb_H05 As PictureBox
    Friend WithEvents pb_H04 As PictureBox
    Friend WithEvents pb_H03 As PictureBox
    Friend WithEvents pb_H02 As PictureBox
    Friend WithEvents pb_H01 As PictureBox
    Friend WithEvents pb_G15 As PictureBox
    Friend WithEvents pb_G14 As PictureBox
End Class
End Namespace
