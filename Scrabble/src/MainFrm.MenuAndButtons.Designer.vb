Namespace Scrabble
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb_player4_play As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_player1 As System.Windows.Forms.Label
    Friend WithEvents lbl_player2 As System.Windows.Forms.Label
    Friend WithEvents lbl_player3 As System.Windows.Forms.Label
    Friend WithEvents lbl_player4 As System.Windows.Forms.Label
    Friend WithEvents pb_shuffle_bag As System.Windows.Forms.PictureBox
    Friend WithEvents btn_clear As System.Windows.Forms.Button
    Friend WithEvents pb_stop_game As System.Windows.Forms.PictureBox
    Friend WithEvents pb_undo As System.Windows.Forms.PictureBox
    Friend WithEvents pb_crown As System.Windows.Forms.PictureBox
    Friend WithEvents txt_highscore As System.Windows.Forms.TextBox
    Friend WithEvents btn_erase_high_score As System.Windows.Forms.Button
    Friend WithEvents pb_flag As System.Windows.Forms.PictureBox
    Friend WithEvents chk_words As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetHighScoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutScrabbleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Blanktile_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Blanktile_2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents pb_temp As System.Windows.Forms.PictureBox
    Friend WithEvents AboutTheComputerOpponentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace
