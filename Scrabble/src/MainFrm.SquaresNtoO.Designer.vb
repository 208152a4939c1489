Namespace Scrabble
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb_O08 As PictureBox
    Friend WithEvents pb_O07 As PictureBox
    Friend WithEvents pb_O06 As PictureBox
    Friend WithEvents pb_O05 As PictureBox
    Friend WithEvents pb_O04 As PictureBox
    Friend WithEvents pb_O03 As PictureBox
    Friend WithEvents pb_O02 As PictureBox
    Friend WithEvents pb_O01 As PictureBox
    Friend WithEvents pb_N15 As PictureBox
    Friend WithEvents pb_N14 As PictureBox
    Friend WithEvents pb_N13 As PictureBox
    Friend WithEvents pb_N12 As PictureBox
    Friend WithEvents pb_N11 As PictureBox
    Friend WithEvents pb_N10 As PictureBox
    Friend WithEvents pb_N09 As PictureBox
    Friend WithEvents pb_N08 As PictureBox
    Friend WithEvents pb_N07 As PictureBox
    Friend WithEvents pb_N06 As PictureBox
    Friend WithEvents pb_N05 As PictureBox
    Friend WithEvents pb_N04 As PictureBox
    Friend WithEvents pb_N03 As PictureBox
    Friend WithEvents pb_N02 As PictureBox
    Friend WithEvents pb_N01 As PictureBox
End Class
End Namespace
