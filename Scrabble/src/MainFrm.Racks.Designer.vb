Namespace Scrabble
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb_swap5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_swap6 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_swap7 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player1_letter1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player1_letter2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player1_letter3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player1_letter4 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player1_letter5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player1_letter6 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player1_letter7 As System.Windows.Forms.PictureBox
    Friend WithEvents lst_log As System.Windows.Forms.ListBox
    Friend WithEvents pb_new_game As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player2_letter7 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player2_letter6 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player2_letter5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player2_letter4 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player2_letter3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player2_letter2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player2_letter1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player3_letter7 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player3_letter6 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player3_letter5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_player3_letter4 As System.Windows.Forms.PictureBox

End Class
End Namespace
