Namespace Scrabble
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb_player3_letter3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player3_letter2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player3_letter1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player4_letter7 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player4_letter6 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player4_letter5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player4_letter4 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player4_letter3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player4_letter2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player4_letter1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_tile_bag As System.Windows.Forms.PictureBox
    Friend WithEvents player1_score As System.Windows.Forms.Label
    Friend WithEvents player2_score As System.Windows.Forms.Label
    Friend WithEvents player3_score As System.Windows.Forms.Label
    Friend WithEvents player4_score As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents pb_letterbord_2 As PictureBox
    Friend WithEvents pb_letterbord_3 As PictureBox
    Friend WithEvents pb_letterbord_4 As PictureBox
    Protected Friend WithEvents pb_letterbord_1 As PictureBox
    Friend WithEvents pb_parkletters As PictureBox
    Friend WithEvents lbl_tile_count As Label
    Friend WithEvents pb_temp_4_swap As PictureBox
    Friend WithEvents pb_player1_play As PictureBox
    Friend WithEvents pb_player1_swap As PictureBox
    Friend WithEvents pb_player1_pass As PictureBox
    Friend WithEvents pb_player2_pass As PictureBox
    Friend WithEvents pb_player2_swap As PictureBox
    Friend WithEvents pb_player2_play As PictureBox
    Friend WithEvents pb_player3_pass As PictureBox
    Friend WithEvents pb_player3_swap As PictureBox
    Friend WithEvents pb_player3_play As PictureBox
    Friend WithEvents pb_player4_pass As PictureBox
    Friend WithEvents pb_player4_swap As PictureBox
End Class
End Namespace
