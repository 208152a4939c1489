Namespace Scrabble
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetHighScoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutScrabbleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutTheComputerOpponentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pb_A01 = New System.Windows.Forms.PictureBox()
        Me.pb_A02 = New System.Windows.Forms.PictureBox()
        Me.pb_A03 = New System.Windows.Forms.PictureBox()
        Me.pb_A04 = New System.Windows.Forms.PictureBox()
        Me.pb_A05 = New System.Windows.Forms.PictureBox()
        Me.pb_A06 = New System.Windows.Forms.PictureBox()
        Me.pb_A07 = New System.Windows.Forms.PictureBox()
        Me.pb_A08 = New System.Windows.Forms.PictureBox()
        Me.pb_A09 = New System.Windows.Forms.PictureBox()
        Me.pb_A10 = New System.Windows.Forms.PictureBox()
        Me.pb_A11 = New System.Windows.Forms.PictureBox()
        Me.pb_A12 = New System.Windows.Forms.PictureBox()
        Me.pb_A13 = New System.Windows.Forms.PictureBox()
        Me.pb_A14 = New System.Windows.Forms.PictureBox()
        Me.pb_A15 = New System.Windows.Forms.PictureBox()
        Me.pb_B01 = New System.Windows.Forms.PictureBox()
        Me.pb_B02 = New System.Windows.Forms.PictureBox()
        Me.pb_B03 = New System.Windows.Forms.PictureBox()
        Me.pb_B04 = New System.Windows.Forms.PictureBox()
        Me.pb_B05 = New System.Windows.Forms.PictureBox()
        Me.pb_B06 = New System.Windows.Forms.PictureBox()
        Me.pb_B07 = New System.Windows.Forms.PictureBox()
        Me.pb_B08 = New System.Windows.Forms.PictureBox()
        Me.pb_B09 = New System.Windows.Forms.PictureBox()
        Me.pb_B10 = New System.Windows.Forms.PictureBox()
        Me.pb_B11 = New System.Windows.Forms.PictureBox()
        Me.pb_B12 = New System.Windows.Forms.PictureBox()
        Me.pb_B13 = New System.Windows.Forms.PictureBox()
        Me.pb_B14 = New System.Windows.Forms.PictureBox()
        Me.pb_B15 = New System.Windows.Forms.PictureBox()
        Me.pb_C01 = New System.Windows.Forms.PictureBox()
        Me.pb_C02 = New System.Windows.Forms.PictureBox()
        Me.pb_C03 = New System.Windows.Forms.PictureBox()
        Me.pb_C04 = New System.Windows.Forms.PictureBox()
        Me.pb_C05 = New System.Windows.Forms.PictureBox()
        Me.pb_C06 = New System.Windows.Forms.PictureBox()
        Me.pb_C07 = New System.Windows.Forms.PictureBox()
        Me.pb_C08 = New System.Windows.Forms.PictureBox()
        Me.pb_C09 = New System.Windows.Forms.PictureBox()
        Me.pb_C10 = New System.Windows.Forms.PictureBox()
        Me.pb_C11 = New System.Windows.Forms.PictureBox()
        Me.pb_C12 = New System.Windows.Forms.PictureBox()
        Me.pb_C13 = New System.Windows.Forms.PictureBox()
        Me.pb_C14 = New System.Windows.Forms.PictureBox()
        Me.pb_C15 = New System.Windows.Forms.PictureBox()
        Me.pb_D01 = New System.Windows.Forms.PictureBox()
        Me.pb_D02 = New System.Windows.Forms.PictureBox()
        Me.pb_D03 = New System.Windows.Forms.PictureBox()
        Me.pb_D04 = New System.Windows.Forms.PictureBox()
        Me.pb_D05 = New System.Windows.Forms.PictureBox()
        Me.pb_D06 = New System.Windows.Forms.PictureBox()
        Me.pb_D07 = New System.Windows.Forms.PictureBox()
        Me.pb_D08 = New System.Windows.Forms.PictureBox()
        Me.pb_D09 = New System.Windows.Forms.PictureBox()
        Me.pb_D10 = New System.Windows.Forms.PictureBox()
        Me.pb_D11 = New System.Windows.Forms.PictureBox()
        Me.pb_D12 = New System.Windows.Forms.PictureBox()
        Me.pb_D13 = New System.Windows.Forms.PictureBox()
        Me.pb_D14 = New System.Windows.Forms.PictureBox()
        Me.pb_D15 = New System.Windows.Forms.PictureBox()
        Me.pb_E01 = New System.Windows.Forms.PictureBox()
        Me.pb_E02 = New System.Windows.Forms.PictureBox()
        Me.pb_E03 = New System.Windows.Forms.PictureBox()
        Me.pb_E04 = New System.Windows.Forms.PictureBox()
        Me.pb_E05 = New System.Windows.Forms.PictureBox()
        Me.pb_E06 = New System.Windows.Forms.PictureBox()
        Me.pb_E07 = New System.Windows.Forms.PictureBox()
        Me.pb_E08 = New System.Windows.Forms.PictureBox()
        Me.pb_E09 = New System.Windows.Forms.PictureBox()
        Me.pb_E10 = New System.Windows.Forms.PictureBox()
        Me.pb_E11 = New System.Windows.Forms.PictureBox()
        Me.pb_E12 = New System.Windows.Forms.PictureBox()
        Me.pb_E13 = New System.Windows.Forms.PictureBox()
        Me.pb_E14 = New System.Windows.Forms.PictureBox()
        Me.pb_E15 = New System.Windows.Forms.PictureBox()
        Me.pb_F01 = New System.Windows.Forms.PictureBox()
        Me.pb_F02 = New System.Windows.Forms.PictureBox()
        Me.pb_F03 = New System.Windows.Forms.PictureBox()
        Me.pb_F04 = New System.Windows.Forms.PictureBox()
        Me.pb_F05 = New System.Windows.Forms.PictureBox()
        Me.pb_F06 = New System.Windows.Forms.PictureBox()
        Me.pb_F07 = New System.Windows.Forms.PictureBox()
        Me.pb_F08 = New System.Windows.Forms.PictureBox()
        Me.pb_F09 = New System.Windows.Forms.PictureBox()
        Me.pb_F10 = New System.Windows.Forms.PictureBox()
        Me.pb_F11 = New System.Windows.Forms.PictureBox()
        Me.pb_F12 = New System.Windows.Forms.PictureBox()
        Me.pb_F13 = New System.Windows.Forms.PictureBox()
        Me.pb_F14 = New System.Windows.Forms.PictureBox()
        Me.pb_F15 = New System.Windows.Forms.PictureBox()
        Me.pb_G01 = New System.Windows.Forms.PictureBox()
        Me.pb_G02 = New System.Windows.Forms.PictureBox()
        Me.pb_G03 = New System.Windows.Forms.PictureBox()
        Me.pb_G04 = New System.Windows.Forms.PictureBox()
        Me.pb_G05 = New System.Windows.Forms.PictureBox()
        Me.pb_G06 = New System.Windows.Forms.PictureBox()
        Me.pb_G07 = New System.Windows.Forms.PictureBox()
        Me.pb_G08 = New System.Windows.Forms.PictureBox()
        Me.pb_G09 = New System.Windows.Forms.PictureBox()
        Me.pb_G10 = New System.Windows.Forms.PictureBox()
        Me.pb_G11 = New System.Windows.Forms.PictureBox()
        Me.pb_G12 = New System.Windows.Forms.PictureBox()
        Me.pb_G13 = New System.Windows.Forms.PictureBox()
        Me.pb_G14 = New System.Windows.Forms.PictureBox()
        Me.pb_G15 = New System.Windows.Forms.PictureBox()
        Me.pb_H01 = New System.Windows.Forms.PictureBox()
        Me.pb_H02 = New System.Windows.Forms.PictureBox()
        Me.pb_H03 = New System.Windows.Forms.PictureBox()
        Me.pb_H04 = New System.Windows.Forms.PictureBox()
        Me.pb_H05 = New System.Windows.Forms.PictureBox()
        Me.pb_H06 = New System.Windows.Forms.PictureBox()
        Me.pb_H07 = New System.Windows.Forms.PictureBox()
        Me.pb_H08 = New System.Windows.Forms.PictureBox()
        Me.pb_H09 = New System.Windows.Forms.PictureBox()
        Me.pb_H10 = New System.Windows.Forms.PictureBox()
        Me.pb_H11 = New System.Windows.Forms.PictureBox()
        Me.pb_H12 = New System.Windows.Forms.PictureBox()
        Me.pb_H13 = New System.Windows.Forms.PictureBox()
        Me.pb_H14 = New System.Windows.Forms.PictureBox()
        Me.pb_H15 = New System.Windows.Forms.PictureBox()
        Me.pb_I01 = New System.Windows.Forms.PictureBox()
        Me.pb_I02 = New System.Windows.Forms.PictureBox()
        Me.pb_I03 = New System.Windows.Forms.PictureBox()
        Me.pb_I04 = New System.Windows.Forms.PictureBox()
        Me.pb_I05 = New System.Windows.Forms.PictureBox()
        Me.pb_I06 = New System.Windows.Forms.PictureBox()
        Me.pb_I07 = New System.Windows.Forms.PictureBox()
        Me.pb_I08 = New System.Windows.Forms.PictureBox()
        Me.pb_I09 = New System.Windows.Forms.PictureBox()
        Me.pb_I10 = New System.Windows.Forms.PictureBox()
        Me.pb_I11 = New System.Windows.Forms.PictureBox()
        Me.pb_I12 = New System.Windows.Forms.PictureBox()
        Me.pb_I13 = New System.Windows.Forms.PictureBox()
        Me.pb_I14 = New System.Windows.Forms.PictureBox()
        Me.pb_I15 = New System.Windows.Forms.PictureBox()
        Me.pb_J01 = New System.Windows.Forms.PictureBox()
        Me.pb_J02 = New System.Windows.Forms.PictureBox()
        Me.pb_J03 = New System.Windows.Forms.PictureBox()
        Me.pb_J04 = New System.Windows.Forms.PictureBox()
        Me.pb_J05 = New System.Windows.Forms.PictureBox()
        Me.pb_J06 = New System.Windows.Forms.PictureBox()
        Me.pb_J07 = New System.Windows.Forms.PictureBox()
        Me.pb_J08 = New System.Windows.Forms.PictureBox()
        Me.pb_J09 = New System.Windows.Forms.PictureBox()
        Me.pb_J10 = New System.Windows.Forms.PictureBox()
        Me.pb_J11 = New System.Windows.Forms.PictureBox()
        Me.pb_J12 = New System.Windows.Forms.PictureBox()
        Me.pb_J13 = New System.Windows.Forms.PictureBox()
        Me.pb_J14 = New System.Windows.Forms.PictureBox()
        Me.pb_J15 = New System.Windows.Forms.PictureBox()
        Me.pb_K01 = New System.Windows.Forms.PictureBox()
        Me.pb_K02 = New System.Windows.Forms.PictureBox()
        Me.pb_K03 = New System.Windows.Forms.PictureBox()
        Me.pb_K04 = New System.Windows.Forms.PictureBox()
        Me.pb_K05 = New System.Windows.Forms.PictureBox()
        Me.pb_K06 = New System.Windows.Forms.PictureBox()
        Me.pb_K07 = New System.Windows.Forms.PictureBox()
        Me.pb_K08 = New System.Windows.Forms.PictureBox()
        Me.pb_K09 = New System.Windows.Forms.PictureBox()
        Me.pb_K10 = New System.Windows.Forms.PictureBox()
        Me.pb_K11 = New System.Windows.Forms.PictureBox()
        Me.pb_K12 = New System.Windows.Forms.PictureBox()
        Me.pb_K13 = New System.Windows.Forms.PictureBox()
        Me.pb_K14 = New System.Windows.Forms.PictureBox()
        Me.pb_K15 = New System.Windows.Forms.PictureBox()
        Me.pb_L01 = New System.Windows.Forms.PictureBox()
        Me.pb_L02 = New System.Windows.Forms.PictureBox()
        Me.pb_L03 = New System.Windows.Forms.PictureBox()
        Me.pb_L04 = New System.Windows.Forms.PictureBox()
        Me.pb_L05 = New System.Windows.Forms.PictureBox()
        Me.pb_L06 = New System.Windows.Forms.PictureBox()
        Me.pb_L07 = New System.Windows.Forms.PictureBox()
        Me.pb_L08 = New System.Windows.Forms.PictureBox()
        Me.pb_L09 = New System.Windows.Forms.PictureBox()
        Me.pb_L10 = New System.Windows.Forms.PictureBox()
        Me.pb_L11 = New System.Windows.Forms.PictureBox()
        Me.pb_L12 = New System.Windows.Forms.PictureBox()
        Me.pb_L13 = New System.Windows.Forms.PictureBox()
        Me.pb_L14 = New System.Windows.Forms.PictureBox()
        Me.pb_L15 = New System.Windows.Forms.PictureBox()
        Me.pb_M01 = New System.Windows.Forms.PictureBox()
        Me.pb_M02 = New System.Windows.Forms.PictureBox()
        Me.pb_M03 = New System.Windows.Forms.PictureBox()
        Me.pb_M04 = New System.Windows.Forms.PictureBox()
        Me.pb_M05 = New System.Windows.Forms.PictureBox()
        Me.pb_M06 = New System.Windows.Forms.PictureBox()
        Me.pb_M07 = New System.Windows.Forms.PictureBox()
        Me.pb_M08 = New System.Windows.Forms.PictureBox()
        Me.pb_M09 = New System.Windows.Forms.PictureBox()
        Me.pb_M10 = New System.Windows.Forms.PictureBox()
        Me.pb_M11 = New System.Windows.Forms.PictureBox()
        Me.pb_M12 = New System.Windows.Forms.PictureBox()
        Me.pb_M13 = New System.Windows.Forms.PictureBox()
        Me.pb_M14 = New System.Windows.Forms.PictureBox()
        Me.pb_M15 = New System.Windows.Forms.PictureBox()
        Me.pb_N01 = New System.Windows.Forms.PictureBox()
        Me.pb_N02 = New System.Windows.Forms.PictureBox()
        Me.pb_N03 = New System.Windows.Forms.PictureBox()
        Me.pb_N04 = New System.Windows.Forms.PictureBox()
        Me.pb_N05 = New System.Windows.Forms.PictureBox()
        Me.pb_N06 = New System.Windows.Forms.PictureBox()
        Me.pb_N07 = New System.Windows.Forms.PictureBox()
        Me.pb_N08 = New System.Windows.Forms.PictureBox()
        Me.pb_N09 = New System.Windows.Forms.PictureBox()
        Me.pb_N10 = New System.Windows.Forms.PictureBox()
        Me.pb_N11 = New System.Windows.Forms.PictureBox()
        Me.pb_N12 = New System.Windows.Forms.PictureBox()
        Me.pb_N13 = New System.Windows.Forms.PictureBox()
        Me.pb_N14 = New System.Windows.Forms.PictureBox()
        Me.pb_N15 = New System.Windows.Forms.PictureBox()
        Me.pb_O01 = New System.Windows.Forms.PictureBox()
        Me.pb_O02 = New System.Windows.Forms.PictureBox()
        Me.pb_O03 = New System.Windows.Forms.PictureBox()
        Me.pb_O04 = New System.Windows.Forms.PictureBox()
        Me.pb_O05 = New System.Windows.Forms.PictureBox()
        Me.pb_O06 = New System.Windows.Forms.PictureBox()
        Me.pb_O07 = New System.Windows.Forms.PictureBox()
        Me.pb_O08 = New System.Windows.Forms.PictureBox()
        Me.pb_O09 = New System.Windows.Forms.PictureBox()
        Me.pb_O10 = New System.Windows.Forms.PictureBox()
        Me.pb_O11 = New System.Windows.Forms.PictureBox()
        Me.pb_O12 = New System.Windows.Forms.PictureBox()
        Me.pb_O13 = New System.Windows.Forms.PictureBox()
        Me.pb_O14 = New System.Windows.Forms.PictureBox()
        Me.pb_O15 = New System.Windows.Forms.PictureBox()
        Me.pb_new_game = New System.Windows.Forms.PictureBox()
        Me.pb_stop_game = New System.Windows.Forms.PictureBox()
        Me.pb_undo = New System.Windows.Forms.PictureBox()
        Me.pb_shuffle_bag = New System.Windows.Forms.PictureBox()
        Me.pb_letterbord_1 = New System.Windows.Forms.PictureBox()
        Me.pb_player1_letter1 = New System.Windows.Forms.PictureBox()
        Me.pb_player1_letter2 = New System.Windows.Forms.PictureBox()
        Me.pb_player1_letter3 = New System.Windows.Forms.PictureBox()
        Me.pb_player1_letter4 = New System.Windows.Forms.PictureBox()
        Me.pb_player1_letter5 = New System.Windows.Forms.PictureBox()
        Me.pb_player1_letter6 = New System.Windows.Forms.PictureBox()
        Me.pb_player1_letter7 = New System.Windows.Forms.PictureBox()
        Me.pb_player1_play = New System.Windows.Forms.PictureBox()
        Me.pb_player1_swap = New System.Windows.Forms.PictureBox()
        Me.pb_player1_pass = New System.Windows.Forms.PictureBox()
        Me.lbl_player1 = New System.Windows.Forms.Label()
        Me.player1_score = New System.Windows.Forms.Label()
        Me.pb_letterbord_2 = New System.Windows.Forms.PictureBox()
        Me.pb_player2_letter1 = New System.Windows.Forms.PictureBox()
        Me.pb_player2_letter2 = New System.Windows.Forms.PictureBox()
        Me.pb_player2_letter3 = New System.Windows.Forms.PictureBox()
        Me.pb_player2_letter4 = New System.Windows.Forms.PictureBox()
        Me.pb_player2_letter5 = New System.Windows.Forms.PictureBox()
        Me.pb_player2_letter6 = New System.Windows.Forms.PictureBox()
        Me.pb_player2_letter7 = New System.Windows.Forms.PictureBox()
        Me.pb_player2_play = New System.Windows.Forms.PictureBox()
        Me.pb_player2_swap = New System.Windows.Forms.PictureBox()
        Me.pb_player2_pass = New System.Windows.Forms.PictureBox()
        Me.lbl_player2 = New System.Windows.Forms.Label()
        Me.player2_score = New System.Windows.Forms.Label()
        Me.pb_letterbord_3 = New System.Windows.Forms.PictureBox()
        Me.pb_player3_letter1 = New System.Windows.Forms.PictureBox()
        Me.pb_player3_letter2 = New System.Windows.Forms.PictureBox()
        Me.pb_player3_letter3 = New System.Windows.Forms.PictureBox()
        Me.pb_player3_letter4 = New System.Windows.Forms.PictureBox()
        Me.pb_player3_letter5 = New System.Windows.Forms.PictureBox()
        Me.pb_player3_letter6 = New System.Windows.Forms.PictureBox()
        Me.pb_player3_letter7 = New System.Windows.Forms.PictureBox()
        Me.pb_player3_play = New System.Windows.Forms.PictureBox()
        Me.pb_player3_swap = New System.Windows.Forms.PictureBox()
        Me.pb_player3_pass = New System.Windows.Forms.PictureBox()
        Me.lbl_player3 = New System.Windows.Forms.Label()
        Me.player3_score = New System.Windows.Forms.Label()
        Me.pb_letterbord_4 = New System.Windows.Forms.PictureBox()
        Me.pb_player4_letter1 = New System.Windows.Forms.PictureBox()
        Me.pb_player4_letter2 = New System.Windows.Forms.PictureBox()
        Me.pb_player4_letter3 = New System.Windows.Forms.PictureBox()
        Me.pb_player4_letter4 = New System.Windows.Forms.PictureBox()
        Me.pb_player4_letter5 = New System.Windows.Forms.PictureBox()
        Me.pb_player4_letter6 = New System.Windows.Forms.PictureBox()
        Me.pb_player4_letter7 = New System.Windows.Forms.PictureBox()
        Me.pb_player4_play = New System.Windows.Forms.PictureBox()
        Me.pb_player4_swap = New System.Windows.Forms.PictureBox()
        Me.pb_player4_pass = New System.Windows.Forms.PictureBox()
        Me.lbl_player4 = New System.Windows.Forms.Label()
        Me.player4_score = New System.Windows.Forms.Label()
        Me.pb_crown = New System.Windows.Forms.PictureBox()
        Me.pb_swap1 = New System.Windows.Forms.PictureBox()
        Me.pb_swap2 = New System.Windows.Forms.PictureBox()
        Me.pb_swap3 = New System.Windows.Forms.PictureBox()
        Me.pb_swap4 = New System.Windows.Forms.PictureBox()
        Me.pb_swap5 = New System.Windows.Forms.PictureBox()
        Me.pb_swap6 = New System.Windows.Forms.PictureBox()
        Me.pb_swap7 = New System.Windows.Forms.PictureBox()
        Me.pb_tile_bag = New System.Windows.Forms.PictureBox()
        Me.lbl_tile_count = New System.Windows.Forms.Label()
        Me.pb_flag = New System.Windows.Forms.PictureBox()
        Me.lst_log = New System.Windows.Forms.ListBox()
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.txt_highscore = New System.Windows.Forms.TextBox()
        Me.btn_erase_high_score = New System.Windows.Forms.Button()
        Me.chk_words = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LinkLabel = New System.Windows.Forms.LinkLabel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.pb_temp = New System.Windows.Forms.PictureBox()
        Me.pb_temp_4_swap = New System.Windows.Forms.PictureBox()
        Me.pb_parkletters = New System.Windows.Forms.PictureBox()
        Me.Blanktile_1 = New System.Windows.Forms.PictureBox()
        Me.Blanktile_2 = New System.Windows.Forms.PictureBox()
        Me.lbl_status = New System.Windows.Forms.StatusStrip()
        Me.status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.lbl_status.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Size = New System.Drawing.Size(1286, 24)
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewGameToolStripMenuItem, Me.ResetHighScoreToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitGameToolStripMenuItem})
        Me.FileToolStripMenuItem.Text = "&File"
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        '
        'NewGameToolStripMenuItem
        '
        Me.NewGameToolStripMenuItem.Text = "&New game"
        Me.NewGameToolStripMenuItem.Name = "NewGameToolStripMenuItem"
        '
        'ResetHighScoreToolStripMenuItem
        '
        Me.ResetHighScoreToolStripMenuItem.Text = "&Reset high score"
        Me.ResetHighScoreToolStripMenuItem.Name = "ResetHighScoreToolStripMenuItem"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'ExitGameToolStripMenuItem
        '
        Me.ExitGameToolStripMenuItem.Text = "E&xit game"
        Me.ExitGameToolStripMenuItem.Name = "ExitGameToolStripMenuItem"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem})
        Me.EditToolStripMenuItem.Text = "&Edit"
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Text = "&Settings"
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutScrabbleToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.AboutTheComputerOpponentToolStripMenuItem})
        Me.HelpToolStripMenuItem.Text = "&Help"
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        '
        'AboutScrabbleToolStripMenuItem
        '
        Me.AboutScrabbleToolStripMenuItem.Text = "&About Scrabble"
        Me.AboutScrabbleToolStripMenuItem.Name = "AboutScrabbleToolStripMenuItem"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Text = "&Letter distribution"
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Text = "&Online dictionary checker"
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        '
        'AboutTheComputerOpponentToolStripMenuItem
        '
        Me.AboutTheComputerOpponentToolStripMenuItem.Text = "About the &computer opponent"
        Me.AboutTheComputerOpponentToolStripMenuItem.Name = "AboutTheComputerOpponentToolStripMenuItem"
        '
        'pb_A01
        '
        Me.pb_A01.Location = New System.Drawing.Point(12, 32)
        Me.pb_A01.Size = New System.Drawing.Size(47, 47)
        Me.pb_A01.AccessibleDescription = "Triple Word Score"
        Me.pb_A01.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.pb_A01.Tag = ""
        Me.pb_A01.Name = "pb_A01"
        '
        'pb_A02
        '
        Me.pb_A02.Location = New System.Drawing.Point(60, 32)
        Me.pb_A02.Size = New System.Drawing.Size(47, 47)
        Me.pb_A02.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_A02.Tag = ""
        Me.pb_A02.Name = "pb_A02"
        '
        'pb_A03
        '
        Me.pb_A03.Location = New System.Drawing.Point(108, 32)
        Me.pb_A03.Size = New System.Drawing.Size(47, 47)
        Me.pb_A03.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_A03.Tag = ""
        Me.pb_A03.Name = "pb_A03"
        '
        'pb_A04
        '
        Me.pb_A04.Location = New System.Drawing.Point(156, 32)
        Me.pb_A04.Size = New System.Drawing.Size(47, 47)
        Me.pb_A04.AccessibleDescription = "Double Letter Score"
        Me.pb_A04.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_A04.Tag = ""
        Me.pb_A04.Name = "pb_A04"
        '
        'pb_A05
        '
        Me.pb_A05.Location = New System.Drawing.Point(204, 32)
        Me.pb_A05.Size = New System.Drawing.Size(47, 47)
        Me.pb_A05.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_A05.Tag = ""
        Me.pb_A05.Name = "pb_A05"
        '
        'pb_A06
        '
        Me.pb_A06.Location = New System.Drawing.Point(252, 32)
        Me.pb_A06.Size = New System.Drawing.Size(47, 47)
        Me.pb_A06.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_A06.Tag = ""
        Me.pb_A06.Name = "pb_A06"
        '
        'pb_A07
        '
        Me.pb_A07.Location = New System.Drawing.Point(300, 32)
        Me.pb_A07.Size = New System.Drawing.Size(47, 47)
        Me.pb_A07.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_A07.Tag = ""
        Me.pb_A07.Name = "pb_A07"
        '
        'pb_A08
        '
        Me.pb_A08.Location = New System.Drawing.Point(348, 32)
        Me.pb_A08.Size = New System.Drawing.Size(47, 47)
        Me.pb_A08.AccessibleDescription = "Triple Word Score"
        Me.pb_A08.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.pb_A08.Tag = ""
        Me.pb_A08.Name = "pb_A08"
        '
        'pb_A09
        '
        Me.pb_A09.Location = New System.Drawing.Point(396, 32)
        Me.pb_A09.Size = New System.Drawing.Size(47, 47)
        Me.pb_A09.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_A09.Tag = ""
        Me.pb_A09.Name = "pb_A09"
        '
        'pb_A10
        '
        Me.pb_A10.Location = New System.Drawing.Point(444, 32)
        Me.pb_A10.Size = New System.Drawing.Size(47, 47)
        Me.pb_A10.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_A10.Tag = ""
        Me.pb_A10.Name = "pb_A10"
        '
        'pb_A11
        '
        Me.pb_A11.Location = New System.Drawing.Point(492, 32)
        Me.pb_A11.Size = New System.Drawing.Size(47, 47)
        Me.pb_A11.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_A11.Tag = ""
        Me.pb_A11.Name = "pb_A11"
        '
        'pb_A12
        '
        Me.pb_A12.Location = New System.Drawing.Point(540, 32)
        Me.pb_A12.Size = New System.Drawing.Size(47, 47)
        Me.pb_A12.AccessibleDescription = "Double Letter Score"
        Me.pb_A12.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_A12.Tag = ""
        Me.pb_A12.Name = "pb_A12"
        '
        'pb_A13
        '
        Me.pb_A13.Location = New System.Drawing.Point(588, 32)
        Me.pb_A13.Size = New System.Drawing.Size(47, 47)
        Me.pb_A13.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_A13.Tag = ""
        Me.pb_A13.Name = "pb_A13"
        '
        'pb_A14
        '
        Me.pb_A14.Location = New System.Drawing.Point(636, 32)
        Me.pb_A14.Size = New System.Drawing.Size(47, 47)
        Me.pb_A14.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_A14.Tag = ""
        Me.pb_A14.Name = "pb_A14"
        '
        'pb_A15
        '
        Me.pb_A15.Location = New System.Drawing.Point(684, 32)
        Me.pb_A15.Size = New System.Drawing.Size(47, 47)
        Me.pb_A15.AccessibleDescription = "Triple Word Score"
        Me.pb_A15.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.pb_A15.Tag = ""
        Me.pb_A15.Name = "pb_A15"
        '
        'pb_B01
        '
        Me.pb_B01.Location = New System.Drawing.Point(12, 80)
        Me.pb_B01.Size = New System.Drawing.Size(47, 47)
        Me.pb_B01.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_B01.Tag = ""
        Me.pb_B01.Name = "pb_B01"
        '
        'pb_B02
        '
        Me.pb_B02.Location = New System.Drawing.Point(60, 80)
        Me.pb_B02.Size = New System.Drawing.Size(47, 47)
        Me.pb_B02.AccessibleDescription = "Double Word Score"
        Me.pb_B02.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_B02.Tag = ""
        Me.pb_B02.Name = "pb_B02"
        '
        'pb_B03
        '
        Me.pb_B03.Location = New System.Drawing.Point(108, 80)
        Me.pb_B03.Size = New System.Drawing.Size(47, 47)
        Me.pb_B03.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_B03.Tag = ""
        Me.pb_B03.Name = "pb_B03"
        '
        'pb_B04
        '
        Me.pb_B04.Location = New System.Drawing.Point(156, 80)
        Me.pb_B04.Size = New System.Drawing.Size(47, 47)
        Me.pb_B04.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_B04.Tag = ""
        Me.pb_B04.Name = "pb_B04"
        '
        'pb_B05
        '
        Me.pb_B05.Location = New System.Drawing.Point(204, 80)
        Me.pb_B05.Size = New System.Drawing.Size(47, 47)
        Me.pb_B05.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_B05.Tag = ""
        Me.pb_B05.Name = "pb_B05"
        '
        'pb_B06
        '
        Me.pb_B06.Location = New System.Drawing.Point(252, 80)
        Me.pb_B06.Size = New System.Drawing.Size(47, 47)
        Me.pb_B06.AccessibleDescription = "Triple Letter Score"
        Me.pb_B06.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pb_B06.Tag = ""
        Me.pb_B06.Name = "pb_B06"
        '
        'pb_B07
        '
        Me.pb_B07.Location = New System.Drawing.Point(300, 80)
        Me.pb_B07.Size = New System.Drawing.Size(47, 47)
        Me.pb_B07.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_B07.Tag = ""
        Me.pb_B07.Name = "pb_B07"
        '
        'pb_B08
        '
        Me.pb_B08.Location = New System.Drawing.Point(348, 80)
        Me.pb_B08.Size = New System.Drawing.Size(47, 47)
        Me.pb_B08.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_B08.Tag = ""
        Me.pb_B08.Name = "pb_B08"
        '
        'pb_B09
        '
        Me.pb_B09.Location = New System.Drawing.Point(396, 80)
        Me.pb_B09.Size = New System.Drawing.Size(47, 47)
        Me.pb_B09.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_B09.Tag = ""
        Me.pb_B09.Name = "pb_B09"
        '
        'pb_B10
        '
        Me.pb_B10.Location = New System.Drawing.Point(444, 80)
        Me.pb_B10.Size = New System.Drawing.Size(47, 47)
        Me.pb_B10.AccessibleDescription = "Triple Letter Score"
        Me.pb_B10.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pb_B10.Tag = ""
        Me.pb_B10.Name = "pb_B10"
        '
        'pb_B11
        '
        Me.pb_B11.Location = New System.Drawing.Point(492, 80)
        Me.pb_B11.Size = New System.Drawing.Size(47, 47)
        Me.pb_B11.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_B11.Tag = ""
        Me.pb_B11.Name = "pb_B11"
        '
        'pb_B12
        '
        Me.pb_B12.Location = New System.Drawing.Point(540, 80)
        Me.pb_B12.Size = New System.Drawing.Size(47, 47)
        Me.pb_B12.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_B12.Tag = ""
        Me.pb_B12.Name = "pb_B12"
        '
        'pb_B13
        '
        Me.pb_B13.Location = New System.Drawing.Point(588, 80)
        Me.pb_B13.Size = New System.Drawing.Size(47, 47)
        Me.pb_B13.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_B13.Tag = ""
        Me.pb_B13.Name = "pb_B13"
        '
        'pb_B14
        '
        Me.pb_B14.Location = New System.Drawing.Point(636, 80)
        Me.pb_B14.Size = New System.Drawing.Size(47, 47)
        Me.pb_B14.AccessibleDescription = "Double Word Score"
        Me.pb_B14.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_B14.Tag = ""
        Me.pb_B14.Name = "pb_B14"
        '
        'pb_B15
        '
        Me.pb_B15.Location = New System.Drawing.Point(684, 80)
        Me.pb_B15.Size = New System.Drawing.Size(47, 47)
        Me.pb_B15.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_B15.Tag = ""
        Me.pb_B15.Name = "pb_B15"
        '
        'pb_C01
        '
        Me.pb_C01.Location = New System.Drawing.Point(12, 128)
        Me.pb_C01.Size = New System.Drawing.Size(47, 47)
        Me.pb_C01.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_C01.Tag = ""
        Me.pb_C01.Name = "pb_C01"
        '
        'pb_C02
        '
        Me.pb_C02.Location = New System.Drawing.Point(60, 128)
        Me.pb_C02.Size = New System.Drawing.Size(47, 47)
        Me.pb_C02.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_C02.Tag = ""
        Me.pb_C02.Name = "pb_C02"
        '
        'pb_C03
        '
        Me.pb_C03.Location = New System.Drawing.Point(108, 128)
        Me.pb_C03.Size = New System.Drawing.Size(47, 47)
        Me.pb_C03.AccessibleDescription = "Double Word Score"
        Me.pb_C03.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_C03.Tag = ""
        Me.pb_C03.Name = "pb_C03"
        '
        'pb_C04
        '
        Me.pb_C04.Location = New System.Drawing.Point(156, 128)
        Me.pb_C04.Size = New System.Drawing.Size(47, 47)
        Me.pb_C04.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_C04.Tag = ""
        Me.pb_C04.Name = "pb_C04"
        '
        'pb_C05
        '
        Me.pb_C05.Location = New System.Drawing.Point(204, 128)
        Me.pb_C05.Size = New System.Drawing.Size(47, 47)
        Me.pb_C05.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_C05.Tag = ""
        Me.pb_C05.Name = "pb_C05"
        '
        'pb_C06
        '
        Me.pb_C06.Location = New System.Drawing.Point(252, 128)
        Me.pb_C06.Size = New System.Drawing.Size(47, 47)
        Me.pb_C06.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_C06.Tag = ""
        Me.pb_C06.Name = "pb_C06"
        '
        'pb_C07
        '
        Me.pb_C07.Location = New System.Drawing.Point(300, 128)
        Me.pb_C07.Size = New System.Drawing.Size(47, 47)
        Me.pb_C07.AccessibleDescription = "Double Letter Score"
        Me.pb_C07.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_C07.Tag = ""
        Me.pb_C07.Name = "pb_C07"
        '
        'pb_C08
        '
        Me.pb_C08.Location = New System.Drawing.Point(348, 128)
        Me.pb_C08.Size = New System.Drawing.Size(47, 47)
        Me.pb_C08.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_C08.Tag = ""
        Me.pb_C08.Name = "pb_C08"
        '
        'pb_C09
        '
        Me.pb_C09.Location = New System.Drawing.Point(396, 128)
        Me.pb_C09.Size = New System.Drawing.Size(47, 47)
        Me.pb_C09.AccessibleDescription = "Double Letter Score"
        Me.pb_C09.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_C09.Tag = ""
        Me.pb_C09.Name = "pb_C09"
        '
        'pb_C10
        '
        Me.pb_C10.Location = New System.Drawing.Point(444, 128)
        Me.pb_C10.Size = New System.Drawing.Size(47, 47)
        Me.pb_C10.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_C10.Tag = ""
        Me.pb_C10.Name = "pb_C10"
        '
        'pb_C11
        '
        Me.pb_C11.Location = New System.Drawing.Point(492, 128)
        Me.pb_C11.Size = New System.Drawing.Size(47, 47)
        Me.pb_C11.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_C11.Tag = ""
        Me.pb_C11.Name = "pb_C11"
        '
        'pb_C12
        '
        Me.pb_C12.Location = New System.Drawing.Point(540, 128)
        Me.pb_C12.Size = New System.Drawing.Size(47, 47)
        Me.pb_C12.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_C12.Tag = ""
        Me.pb_C12.Name = "pb_C12"
        '
        'pb_C13
        '
        Me.pb_C13.Location = New System.Drawing.Point(588, 128)
        Me.pb_C13.Size = New System.Drawing.Size(47, 47)
        Me.pb_C13.AccessibleDescription = "Double Word Score"
        Me.pb_C13.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_C13.Tag = ""
        Me.pb_C13.Name = "pb_C13"
        '
        'pb_C14
        '
        Me.pb_C14.Location = New System.Drawing.Point(636, 128)
        Me.pb_C14.Size = New System.Drawing.Size(47, 47)
        Me.pb_C14.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_C14.Tag = ""
        Me.pb_C14.Name = "pb_C14"
        '
        'pb_C15
        '
        Me.pb_C15.Location = New System.Drawing.Point(684, 128)
        Me.pb_C15.Size = New System.Drawing.Size(47, 47)
        Me.pb_C15.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_C15.Tag = ""
        Me.pb_C15.Name = "pb_C15"
        '
        'pb_D01
        '
        Me.pb_D01.Location = New System.Drawing.Point(12, 176)
        Me.pb_D01.Size = New System.Drawing.Size(47, 47)
        Me.pb_D01.AccessibleDescription = "Double Letter Score"
        Me.pb_D01.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_D01.Tag = ""
        Me.pb_D01.Name = "pb_D01"
        '
        'pb_D02
        '
        Me.pb_D02.Location = New System.Drawing.Point(60, 176)
        Me.pb_D02.Size = New System.Drawing.Size(47, 47)
        Me.pb_D02.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_D02.Tag = ""
        Me.pb_D02.Name = "pb_D02"
        '
        'pb_D03
        '
        Me.pb_D03.Location = New System.Drawing.Point(108, 176)
        Me.pb_D03.Size = New System.Drawing.Size(47, 47)
        Me.pb_D03.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_D03.Tag = ""
        Me.pb_D03.Name = "pb_D03"
        '
        'pb_D04
        '
        Me.pb_D04.Location = New System.Drawing.Point(156, 176)
        Me.pb_D04.Size = New System.Drawing.Size(47, 47)
        Me.pb_D04.AccessibleDescription = "Double Word Score"
        Me.pb_D04.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_D04.Tag = ""
        Me.pb_D04.Name = "pb_D04"
        '
        'pb_D05
        '
        Me.pb_D05.Location = New System.Drawing.Point(204, 176)
        Me.pb_D05.Size = New System.Drawing.Size(47, 47)
        Me.pb_D05.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_D05.Tag = ""
        Me.pb_D05.Name = "pb_D05"
        '
        'pb_D06
        '
        Me.pb_D06.Location = New System.Drawing.Point(252, 176)
        Me.pb_D06.Size = New System.Drawing.Size(47, 47)
        Me.pb_D06.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_D06.Tag = ""
        Me.pb_D06.Name = "pb_D06"
        '
        'pb_D07
        '
        Me.pb_D07.Location = New System.Drawing.Point(300, 176)
        Me.pb_D07.Size = New System.Drawing.Size(47, 47)
        Me.pb_D07.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_D07.Tag = ""
        Me.pb_D07.Name = "pb_D07"
        '
        'pb_D08
        '
        Me.pb_D08.Location = New System.Drawing.Point(348, 176)
        Me.pb_D08.Size = New System.Drawing.Size(47, 47)
        Me.pb_D08.AccessibleDescription = "Double Letter Score"
        Me.pb_D08.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_D08.Tag = ""
        Me.pb_D08.Name = "pb_D08"
        '
        'pb_D09
        '
        Me.pb_D09.Location = New System.Drawing.Point(396, 176)
        Me.pb_D09.Size = New System.Drawing.Size(47, 47)
        Me.pb_D09.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_D09.Tag = ""
        Me.pb_D09.Name = "pb_D09"
        '
        'pb_D10
        '
        Me.pb_D10.Location = New System.Drawing.Point(444, 176)
        Me.pb_D10.Size = New System.Drawing.Size(47, 47)
        Me.pb_D10.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_D10.Tag = ""
        Me.pb_D10.Name = "pb_D10"
        '
        'pb_D11
        '
        Me.pb_D11.Location = New System.Drawing.Point(492, 176)
        Me.pb_D11.Size = New System.Drawing.Size(47, 47)
        Me.pb_D11.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_D11.Tag = ""
        Me.pb_D11.Name = "pb_D11"
        '
        'pb_D12
        '
        Me.pb_D12.Location = New System.Drawing.Point(540, 176)
        Me.pb_D12.Size = New System.Drawing.Size(47, 47)
        Me.pb_D12.AccessibleDescription = "Double Word Score"
        Me.pb_D12.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_D12.Tag = ""
        Me.pb_D12.Name = "pb_D12"
        '
        'pb_D13
        '
        Me.pb_D13.Location = New System.Drawing.Point(588, 176)
        Me.pb_D13.Size = New System.Drawing.Size(47, 47)
        Me.pb_D13.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_D13.Tag = ""
        Me.pb_D13.Name = "pb_D13"
        '
        'pb_D14
        '
        Me.pb_D14.Location = New System.Drawing.Point(636, 176)
        Me.pb_D14.Size = New System.Drawing.Size(47, 47)
        Me.pb_D14.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_D14.Tag = ""
        Me.pb_D14.Name = "pb_D14"
        '
        'pb_D15
        '
        Me.pb_D15.Location = New System.Drawing.Point(684, 176)
        Me.pb_D15.Size = New System.Drawing.Size(47, 47)
        Me.pb_D15.AccessibleDescription = "Double Letter Score"
        Me.pb_D15.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_D15.Tag = ""
        Me.pb_D15.Name = "pb_D15"
        '
        'pb_E01
        '
        Me.pb_E01.Location = New System.Drawing.Point(12, 224)
        Me.pb_E01.Size = New System.Drawing.Size(47, 47)
        Me.pb_E01.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_E01.Tag = ""
        Me.pb_E01.Name = "pb_E01"
        '
        'pb_E02
        '
        Me.pb_E02.Location = New System.Drawing.Point(60, 224)
        Me.pb_E02.Size = New System.Drawing.Size(47, 47)
        Me.pb_E02.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_E02.Tag = ""
        Me.pb_E02.Name = "pb_E02"
        '
        'pb_E03
        '
        Me.pb_E03.Location = New System.Drawing.Point(108, 224)
        Me.pb_E03.Size = New System.Drawing.Size(47, 47)
        Me.pb_E03.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_E03.Tag = ""
        Me.pb_E03.Name = "pb_E03"
        '
        'pb_E04
        '
        Me.pb_E04.Location = New System.Drawing.Point(156, 224)
        Me.pb_E04.Size = New System.Drawing.Size(47, 47)
        Me.pb_E04.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_E04.Tag = ""
        Me.pb_E04.Name = "pb_E04"
        '
        'pb_E05
        '
        Me.pb_E05.Location = New System.Drawing.Point(204, 224)
        Me.pb_E05.Size = New System.Drawing.Size(47, 47)
        Me.pb_E05.AccessibleDescription = "Double Word Score"
        Me.pb_E05.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_E05.Tag = ""
        Me.pb_E05.Name = "pb_E05"
        '
        'pb_E06
        '
        Me.pb_E06.Location = New System.Drawing.Point(252, 224)
        Me.pb_E06.Size = New System.Drawing.Size(47, 47)
        Me.pb_E06.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_E06.Tag = ""
        Me.pb_E06.Name = "pb_E06"
        '
        'pb_E07
        '
        Me.pb_E07.Location = New System.Drawing.Point(300, 224)
        Me.pb_E07.Size = New System.Drawing.Size(47, 47)
        Me.pb_E07.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_E07.Tag = ""
        Me.pb_E07.Name = "pb_E07"
        '
        'pb_E08
        '
        Me.pb_E08.Location = New System.Drawing.Point(348, 224)
        Me.pb_E08.Size = New System.Drawing.Size(47, 47)
        Me.pb_E08.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_E08.Tag = ""
        Me.pb_E08.Name = "pb_E08"
        '
        'pb_E09
        '
        Me.pb_E09.Location = New System.Drawing.Point(396, 224)
        Me.pb_E09.Size = New System.Drawing.Size(47, 47)
        Me.pb_E09.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_E09.Tag = ""
        Me.pb_E09.Name = "pb_E09"
        '
        'pb_E10
        '
        Me.pb_E10.Location = New System.Drawing.Point(444, 224)
        Me.pb_E10.Size = New System.Drawing.Size(47, 47)
        Me.pb_E10.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_E10.Tag = ""
        Me.pb_E10.Name = "pb_E10"
        '
        'pb_E11
        '
        Me.pb_E11.Location = New System.Drawing.Point(492, 224)
        Me.pb_E11.Size = New System.Drawing.Size(47, 47)
        Me.pb_E11.AccessibleDescription = "Double Word Score"
        Me.pb_E11.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_E11.Tag = ""
        Me.pb_E11.Name = "pb_E11"
        '
        'pb_E12
        '
        Me.pb_E12.Location = New System.Drawing.Point(540, 224)
        Me.pb_E12.Size = New System.Drawing.Size(47, 47)
        Me.pb_E12.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_E12.Tag = ""
        Me.pb_E12.Name = "pb_E12"
        '
        'pb_E13
        '
        Me.pb_E13.Location = New System.Drawing.Point(588, 224)
        Me.pb_E13.Size = New System.Drawing.Size(47, 47)
        Me.pb_E13.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_E13.Tag = ""
        Me.pb_E13.Name = "pb_E13"
        '
        'pb_E14
        '
        Me.pb_E14.Location = New System.Drawing.Point(636, 224)
        Me.pb_E14.Size = New System.Drawing.Size(47, 47)
        Me.pb_E14.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_E14.Tag = ""
        Me.pb_E14.Name = "pb_E14"
        '
        'pb_E15
        '
        Me.pb_E15.Location = New System.Drawing.Point(684, 224)
        Me.pb_E15.Size = New System.Drawing.Size(47, 47)
        Me.pb_E15.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_E15.Tag = ""
        Me.pb_E15.Name = "pb_E15"
        '
        'pb_F01
        '
        Me.pb_F01.Location = New System.Drawing.Point(12, 272)
        Me.pb_F01.Size = New System.Drawing.Size(47, 47)
        Me.pb_F01.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_F01.Tag = ""
        Me.pb_F01.Name = "pb_F01"
        '
        'pb_F02
        '
        Me.pb_F02.Location = New System.Drawing.Point(60, 272)
        Me.pb_F02.Size = New System.Drawing.Size(47, 47)
        Me.pb_F02.AccessibleDescription = "Triple Letter Score"
        Me.pb_F02.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pb_F02.Tag = ""
        Me.pb_F02.Name = "pb_F02"
        '
        'pb_F03
        '
        Me.pb_F03.Location = New System.Drawing.Point(108, 272)
        Me.pb_F03.Size = New System.Drawing.Size(47, 47)
        Me.pb_F03.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_F03.Tag = ""
        Me.pb_F03.Name = "pb_F03"
        '
        'pb_F04
        '
        Me.pb_F04.Location = New System.Drawing.Point(156, 272)
        Me.pb_F04.Size = New System.Drawing.Size(47, 47)
        Me.pb_F04.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_F04.Tag = ""
        Me.pb_F04.Name = "pb_F04"
        '
        'pb_F05
        '
        Me.pb_F05.Location = New System.Drawing.Point(204, 272)
        Me.pb_F05.Size = New System.Drawing.Size(47, 47)
        Me.pb_F05.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_F05.Tag = ""
        Me.pb_F05.Name = "pb_F05"
        '
        'pb_F06
        '
        Me.pb_F06.Location = New System.Drawing.Point(252, 272)
        Me.pb_F06.Size = New System.Drawing.Size(47, 47)
        Me.pb_F06.AccessibleDescription = "Triple Letter Score"
        Me.pb_F06.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pb_F06.Tag = ""
        Me.pb_F06.Name = "pb_F06"
        '
        'pb_F07
        '
        Me.pb_F07.Location = New System.Drawing.Point(300, 272)
        Me.pb_F07.Size = New System.Drawing.Size(47, 47)
        Me.pb_F07.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_F07.Tag = ""
        Me.pb_F07.Name = "pb_F07"
        '
        'pb_F08
        '
        Me.pb_F08.Location = New System.Drawing.Point(348, 272)
        Me.pb_F08.Size = New System.Drawing.Size(47, 47)
        Me.pb_F08.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_F08.Tag = ""
        Me.pb_F08.Name = "pb_F08"
        '
        'pb_F09
        '
        Me.pb_F09.Location = New System.Drawing.Point(396, 272)
        Me.pb_F09.Size = New System.Drawing.Size(47, 47)
        Me.pb_F09.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_F09.Tag = ""
        Me.pb_F09.Name = "pb_F09"
        '
        'pb_F10
        '
        Me.pb_F10.Location = New System.Drawing.Point(444, 272)
        Me.pb_F10.Size = New System.Drawing.Size(47, 47)
        Me.pb_F10.AccessibleDescription = "Triple Letter Score"
        Me.pb_F10.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pb_F10.Tag = ""
        Me.pb_F10.Name = "pb_F10"
        '
        'pb_F11
        '
        Me.pb_F11.Location = New System.Drawing.Point(492, 272)
        Me.pb_F11.Size = New System.Drawing.Size(47, 47)
        Me.pb_F11.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_F11.Tag = ""
        Me.pb_F11.Name = "pb_F11"
        '
        'pb_F12
        '
        Me.pb_F12.Location = New System.Drawing.Point(540, 272)
        Me.pb_F12.Size = New System.Drawing.Size(47, 47)
        Me.pb_F12.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_F12.Tag = ""
        Me.pb_F12.Name = "pb_F12"
        '
        'pb_F13
        '
        Me.pb_F13.Location = New System.Drawing.Point(588, 272)
        Me.pb_F13.Size = New System.Drawing.Size(47, 47)
        Me.pb_F13.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_F13.Tag = ""
        Me.pb_F13.Name = "pb_F13"
        '
        'pb_F14
        '
        Me.pb_F14.Location = New System.Drawing.Point(636, 272)
        Me.pb_F14.Size = New System.Drawing.Size(47, 47)
        Me.pb_F14.AccessibleDescription = "Triple Letter Score"
        Me.pb_F14.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pb_F14.Tag = ""
        Me.pb_F14.Name = "pb_F14"
        '
        'pb_F15
        '
        Me.pb_F15.Location = New System.Drawing.Point(684, 272)
        Me.pb_F15.Size = New System.Drawing.Size(47, 47)
        Me.pb_F15.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_F15.Tag = ""
        Me.pb_F15.Name = "pb_F15"
        '
        'pb_G01
        '
        Me.pb_G01.Location = New System.Drawing.Point(12, 320)
        Me.pb_G01.Size = New System.Drawing.Size(47, 47)
        Me.pb_G01.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_G01.Tag = ""
        Me.pb_G01.Name = "pb_G01"
        '
        'pb_G02
        '
        Me.pb_G02.Location = New System.Drawing.Point(60, 320)
        Me.pb_G02.Size = New System.Drawing.Size(47, 47)
        Me.pb_G02.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_G02.Tag = ""
        Me.pb_G02.Name = "pb_G02"
        '
        'pb_G03
        '
        Me.pb_G03.Location = New System.Drawing.Point(108, 320)
        Me.pb_G03.Size = New System.Drawing.Size(47, 47)
        Me.pb_G03.AccessibleDescription = "Double Letter Score"
        Me.pb_G03.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_G03.Tag = ""
        Me.pb_G03.Name = "pb_G03"
        '
        'pb_G04
        '
        Me.pb_G04.Location = New System.Drawing.Point(156, 320)
        Me.pb_G04.Size = New System.Drawing.Size(47, 47)
        Me.pb_G04.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_G04.Tag = ""
        Me.pb_G04.Name = "pb_G04"
        '
        'pb_G05
        '
        Me.pb_G05.Location = New System.Drawing.Point(204, 320)
        Me.pb_G05.Size = New System.Drawing.Size(47, 47)
        Me.pb_G05.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_G05.Tag = ""
        Me.pb_G05.Name = "pb_G05"
        '
        'pb_G06
        '
        Me.pb_G06.Location = New System.Drawing.Point(252, 320)
        Me.pb_G06.Size = New System.Drawing.Size(47, 47)
        Me.pb_G06.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_G06.Tag = ""
        Me.pb_G06.Name = "pb_G06"
        '
        'pb_G07
        '
        Me.pb_G07.Location = New System.Drawing.Point(300, 320)
        Me.pb_G07.Size = New System.Drawing.Size(47, 47)
        Me.pb_G07.AccessibleDescription = "Double Letter Score"
        Me.pb_G07.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_G07.Tag = ""
        Me.pb_G07.Name = "pb_G07"
        '
        'pb_G08
        '
        Me.pb_G08.Location = New System.Drawing.Point(348, 320)
        Me.pb_G08.Size = New System.Drawing.Size(47, 47)
        Me.pb_G08.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_G08.Tag = ""
        Me.pb_G08.Name = "pb_G08"
        '
        'pb_G09
        '
        Me.pb_G09.Location = New System.Drawing.Point(396, 320)
        Me.pb_G09.Size = New System.Drawing.Size(47, 47)
        Me.pb_G09.AccessibleDescription = "Double Letter Score"
        Me.pb_G09.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_G09.Tag = ""
        Me.pb_G09.Name = "pb_G09"
        '
        'pb_G10
        '
        Me.pb_G10.Location = New System.Drawing.Point(444, 320)
        Me.pb_G10.Size = New System.Drawing.Size(47, 47)
        Me.pb_G10.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_G10.Tag = ""
        Me.pb_G10.Name = "pb_G10"
        '
        'pb_G11
        '
        Me.pb_G11.Location = New System.Drawing.Point(492, 320)
        Me.pb_G11.Size = New System.Drawing.Size(47, 47)
        Me.pb_G11.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_G11.Tag = ""
        Me.pb_G11.Name = "pb_G11"
        '
        'pb_G12
        '
        Me.pb_G12.Location = New System.Drawing.Point(540, 320)
        Me.pb_G12.Size = New System.Drawing.Size(47, 47)
        Me.pb_G12.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_G12.Tag = ""
        Me.pb_G12.Name = "pb_G12"
        '
        'pb_G13
        '
        Me.pb_G13.Location = New System.Drawing.Point(588, 320)
        Me.pb_G13.Size = New System.Drawing.Size(47, 47)
        Me.pb_G13.AccessibleDescription = "Double Letter Score"
        Me.pb_G13.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_G13.Tag = ""
        Me.pb_G13.Name = "pb_G13"
        '
        'pb_G14
        '
        Me.pb_G14.Location = New System.Drawing.Point(636, 320)
        Me.pb_G14.Size = New System.Drawing.Size(47, 47)
        Me.pb_G14.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_G14.Tag = ""
        Me.pb_G14.Name = "pb_G14"
        '
        'pb_G15
        '
        Me.pb_G15.Location = New System.Drawing.Point(684, 320)
        Me.pb_G15.Size = New System.Drawing.Size(47, 47)
        Me.pb_G15.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_G15.Tag = ""
        Me.pb_G15.Name = "pb_G15"
        '
        'pb_H01
        '
        Me.pb_H01.Location = New System.Drawing.Point(12, 368)
        Me.pb_H01.Size = New System.Drawing.Size(47, 47)
        Me.pb_H01.AccessibleDescription = "Triple Word Score"
        Me.pb_H01.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.pb_H01.Tag = ""
        Me.pb_H01.Name = "pb_H01"
        '
        'pb_H02
        '
        Me.pb_H02.Location = New System.Drawing.Point(60, 368)
        Me.pb_H02.Size = New System.Drawing.Size(47, 47)
        Me.pb_H02.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_H02.Tag = ""
        Me.pb_H02.Name = "pb_H02"
        '
        'pb_H03
        '
        Me.pb_H03.Location = New System.Drawing.Point(108, 368)
        Me.pb_H03.Size = New System.Drawing.Size(47, 47)
        Me.pb_H03.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_H03.Tag = ""
        Me.pb_H03.Name = "pb_H03"
        '
        'pb_H04
        '
        Me.pb_H04.Location = New System.Drawing.Point(156, 368)
        Me.pb_H04.Size = New System.Drawing.Size(47, 47)
        Me.pb_H04.AccessibleDescription = "Double Letter Score"
        Me.pb_H04.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_H04.Tag = ""
        Me.pb_H04.Name = "pb_H04"
        '
        'pb_H05
        '
        Me.pb_H05.Location = New System.Drawing.Point(204, 368)
        Me.pb_H05.Size = New System.Drawing.Size(47, 47)
        Me.pb_H05.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_H05.Tag = ""
        Me.pb_H05.Name = "pb_H05"
        '
        'pb_H06
        '
        Me.pb_H06.Location = New System.Drawing.Point(252, 368)
        Me.pb_H06.Size = New System.Drawing.Size(47, 47)
        Me.pb_H06.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_H06.Tag = ""
        Me.pb_H06.Name = "pb_H06"
        '
        'pb_H07
        '
        Me.pb_H07.Location = New System.Drawing.Point(300, 368)
        Me.pb_H07.Size = New System.Drawing.Size(47, 47)
        Me.pb_H07.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_H07.Tag = ""
        Me.pb_H07.Name = "pb_H07"
        '
        'pb_H08
        '
        Me.pb_H08.Location = New System.Drawing.Point(348, 368)
        Me.pb_H08.Size = New System.Drawing.Size(47, 47)
        Me.pb_H08.AccessibleDescription = "Double Word Score"
        Me.pb_H08.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_H08.Tag = ""
        Me.pb_H08.Name = "pb_H08"
        '
        'pb_H09
        '
        Me.pb_H09.Location = New System.Drawing.Point(396, 368)
        Me.pb_H09.Size = New System.Drawing.Size(47, 47)
        Me.pb_H09.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_H09.Tag = ""
        Me.pb_H09.Name = "pb_H09"
        '
        'pb_H10
        '
        Me.pb_H10.Location = New System.Drawing.Point(444, 368)
        Me.pb_H10.Size = New System.Drawing.Size(47, 47)
        Me.pb_H10.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_H10.Tag = ""
        Me.pb_H10.Name = "pb_H10"
        '
        'pb_H11
        '
        Me.pb_H11.Location = New System.Drawing.Point(492, 368)
        Me.pb_H11.Size = New System.Drawing.Size(47, 47)
        Me.pb_H11.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_H11.Tag = ""
        Me.pb_H11.Name = "pb_H11"
        '
        'pb_H12
        '
        Me.pb_H12.Location = New System.Drawing.Point(540, 368)
        Me.pb_H12.Size = New System.Drawing.Size(47, 47)
        Me.pb_H12.AccessibleDescription = "Double Letter Score"
        Me.pb_H12.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_H12.Tag = ""
        Me.pb_H12.Name = "pb_H12"
        '
        'pb_H13
        '
        Me.pb_H13.Location = New System.Drawing.Point(588, 368)
        Me.pb_H13.Size = New System.Drawing.Size(47, 47)
        Me.pb_H13.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_H13.Tag = ""
        Me.pb_H13.Name = "pb_H13"
        '
        'pb_H14
        '
        Me.pb_H14.Location = New System.Drawing.Point(636, 368)
        Me.pb_H14.Size = New System.Drawing.Size(47, 47)
        Me.pb_H14.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_H14.Tag = ""
        Me.pb_H14.Name = "pb_H14"
        '
        'pb_H15
        '
        Me.pb_H15.Location = New System.Drawing.Point(684, 368)
        Me.pb_H15.Size = New System.Drawing.Size(47, 47)
        Me.pb_H15.AccessibleDescription = "Triple Word Score"
        Me.pb_H15.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.pb_H15.Tag = ""
        Me.pb_H15.Name = "pb_H15"
        '
        'pb_I01
        '
        Me.pb_I01.Location = New System.Drawing.Point(12, 416)
        Me.pb_I01.Size = New System.Drawing.Size(47, 47)
        Me.pb_I01.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_I01.Tag = ""
        Me.pb_I01.Name = "pb_I01"
        '
        'pb_I02
        '
        Me.pb_I02.Location = New System.Drawing.Point(60, 416)
        Me.pb_I02.Size = New System.Drawing.Size(47, 47)
        Me.pb_I02.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_I02.Tag = ""
        Me.pb_I02.Name = "pb_I02"
        '
        'pb_I03
        '
        Me.pb_I03.Location = New System.Drawing.Point(108, 416)
        Me.pb_I03.Size = New System.Drawing.Size(47, 47)
        Me.pb_I03.AccessibleDescription = "Double Letter Score"
        Me.pb_I03.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_I03.Tag = ""
        Me.pb_I03.Name = "pb_I03"
        '
        'pb_I04
        '
        Me.pb_I04.Location = New System.Drawing.Point(156, 416)
        Me.pb_I04.Size = New System.Drawing.Size(47, 47)
        Me.pb_I04.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_I04.Tag = ""
        Me.pb_I04.Name = "pb_I04"
        '
        'pb_I05
        '
        Me.pb_I05.Location = New System.Drawing.Point(204, 416)
        Me.pb_I05.Size = New System.Drawing.Size(47, 47)
        Me.pb_I05.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_I05.Tag = ""
        Me.pb_I05.Name = "pb_I05"
        '
        'pb_I06
        '
        Me.pb_I06.Location = New System.Drawing.Point(252, 416)
        Me.pb_I06.Size = New System.Drawing.Size(47, 47)
        Me.pb_I06.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_I06.Tag = ""
        Me.pb_I06.Name = "pb_I06"
        '
        'pb_I07
        '
        Me.pb_I07.Location = New System.Drawing.Point(300, 416)
        Me.pb_I07.Size = New System.Drawing.Size(47, 47)
        Me.pb_I07.AccessibleDescription = "Double Letter Score"
        Me.pb_I07.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_I07.Tag = ""
        Me.pb_I07.Name = "pb_I07"
        '
        'pb_I08
        '
        Me.pb_I08.Location = New System.Drawing.Point(348, 416)
        Me.pb_I08.Size = New System.Drawing.Size(47, 47)
        Me.pb_I08.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_I08.Tag = ""
        Me.pb_I08.Name = "pb_I08"
        '
        'pb_I09
        '
        Me.pb_I09.Location = New System.Drawing.Point(396, 416)
        Me.pb_I09.Size = New System.Drawing.Size(47, 47)
        Me.pb_I09.AccessibleDescription = "Double Letter Score"
        Me.pb_I09.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_I09.Tag = ""
        Me.pb_I09.Name = "pb_I09"
        '
        'pb_I10
        '
        Me.pb_I10.Location = New System.Drawing.Point(444, 416)
        Me.pb_I10.Size = New System.Drawing.Size(47, 47)
        Me.pb_I10.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_I10.Tag = ""
        Me.pb_I10.Name = "pb_I10"
        '
        'pb_I11
        '
        Me.pb_I11.Location = New System.Drawing.Point(492, 416)
        Me.pb_I11.Size = New System.Drawing.Size(47, 47)
        Me.pb_I11.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_I11.Tag = ""
        Me.pb_I11.Name = "pb_I11"
        '
        'pb_I12
        '
        Me.pb_I12.Location = New System.Drawing.Point(540, 416)
        Me.pb_I12.Size = New System.Drawing.Size(47, 47)
        Me.pb_I12.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_I12.Tag = ""
        Me.pb_I12.Name = "pb_I12"
        '
        'pb_I13
        '
        Me.pb_I13.Location = New System.Drawing.Point(588, 416)
        Me.pb_I13.Size = New System.Drawing.Size(47, 47)
        Me.pb_I13.AccessibleDescription = "Double Letter Score"
        Me.pb_I13.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_I13.Tag = ""
        Me.pb_I13.Name = "pb_I13"
        '
        'pb_I14
        '
        Me.pb_I14.Location = New System.Drawing.Point(636, 416)
        Me.pb_I14.Size = New System.Drawing.Size(47, 47)
        Me.pb_I14.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_I14.Tag = ""
        Me.pb_I14.Name = "pb_I14"
        '
        'pb_I15
        '
        Me.pb_I15.Location = New System.Drawing.Point(684, 416)
        Me.pb_I15.Size = New System.Drawing.Size(47, 47)
        Me.pb_I15.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_I15.Tag = ""
        Me.pb_I15.Name = "pb_I15"
        '
        'pb_J01
        '
        Me.pb_J01.Location = New System.Drawing.Point(12, 464)
        Me.pb_J01.Size = New System.Drawing.Size(47, 47)
        Me.pb_J01.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_J01.Tag = ""
        Me.pb_J01.Name = "pb_J01"
        '
        'pb_J02
        '
        Me.pb_J02.Location = New System.Drawing.Point(60, 464)
        Me.pb_J02.Size = New System.Drawing.Size(47, 47)
        Me.pb_J02.AccessibleDescription = "Triple Letter Score"
        Me.pb_J02.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pb_J02.Tag = ""
        Me.pb_J02.Name = "pb_J02"
        '
        'pb_J03
        '
        Me.pb_J03.Location = New System.Drawing.Point(108, 464)
        Me.pb_J03.Size = New System.Drawing.Size(47, 47)
        Me.pb_J03.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_J03.Tag = ""
        Me.pb_J03.Name = "pb_J03"
        '
        'pb_J04
        '
        Me.pb_J04.Location = New System.Drawing.Point(156, 464)
        Me.pb_J04.Size = New System.Drawing.Size(47, 47)
        Me.pb_J04.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_J04.Tag = ""
        Me.pb_J04.Name = "pb_J04"
        '
        'pb_J05
        '
        Me.pb_J05.Location = New System.Drawing.Point(204, 464)
        Me.pb_J05.Size = New System.Drawing.Size(47, 47)
        Me.pb_J05.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_J05.Tag = ""
        Me.pb_J05.Name = "pb_J05"
        '
        'pb_J06
        '
        Me.pb_J06.Location = New System.Drawing.Point(252, 464)
        Me.pb_J06.Size = New System.Drawing.Size(47, 47)
        Me.pb_J06.AccessibleDescription = "Triple Letter Score"
        Me.pb_J06.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pb_J06.Tag = ""
        Me.pb_J06.Name = "pb_J06"
        '
        'pb_J07
        '
        Me.pb_J07.Location = New System.Drawing.Point(300, 464)
        Me.pb_J07.Size = New System.Drawing.Size(47, 47)
        Me.pb_J07.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_J07.Tag = ""
        Me.pb_J07.Name = "pb_J07"
        '
        'pb_J08
        '
        Me.pb_J08.Location = New System.Drawing.Point(348, 464)
        Me.pb_J08.Size = New System.Drawing.Size(47, 47)
        Me.pb_J08.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_J08.Tag = ""
        Me.pb_J08.Name = "pb_J08"
        '
        'pb_J09
        '
        Me.pb_J09.Location = New System.Drawing.Point(396, 464)
        Me.pb_J09.Size = New System.Drawing.Size(47, 47)
        Me.pb_J09.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_J09.Tag = ""
        Me.pb_J09.Name = "pb_J09"
        '
        'pb_J10
        '
        Me.pb_J10.Location = New System.Drawing.Point(444, 464)
        Me.pb_J10.Size = New System.Drawing.Size(47, 47)
        Me.pb_J10.AccessibleDescription = "Triple Letter Score"
        Me.pb_J10.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pb_J10.Tag = ""
        Me.pb_J10.Name = "pb_J10"
        '
        'pb_J11
        '
        Me.pb_J11.Location = New System.Drawing.Point(492, 464)
        Me.pb_J11.Size = New System.Drawing.Size(47, 47)
        Me.pb_J11.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_J11.Tag = ""
        Me.pb_J11.Name = "pb_J11"
        '
        'pb_J12
        '
        Me.pb_J12.Location = New System.Drawing.Point(540, 464)
        Me.pb_J12.Size = New System.Drawing.Size(47, 47)
        Me.pb_J12.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_J12.Tag = ""
        Me.pb_J12.Name = "pb_J12"
        '
        'pb_J13
        '
        Me.pb_J13.Location = New System.Drawing.Point(588, 464)
        Me.pb_J13.Size = New System.Drawing.Size(47, 47)
        Me.pb_J13.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_J13.Tag = ""
        Me.pb_J13.Name = "pb_J13"
        '
        'pb_J14
        '
        Me.pb_J14.Location = New System.Drawing.Point(636, 464)
        Me.pb_J14.Size = New System.Drawing.Size(47, 47)
        Me.pb_J14.AccessibleDescription = "Triple Letter Score"
        Me.pb_J14.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pb_J14.Tag = ""
        Me.pb_J14.Name = "pb_J14"
        '
        'pb_J15
        '
        Me.pb_J15.Location = New System.Drawing.Point(684, 464)
        Me.pb_J15.Size = New System.Drawing.Size(47, 47)
        Me.pb_J15.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_J15.Tag = ""
        Me.pb_J15.Name = "pb_J15"
        '
        'pb_K01
        '
        Me.pb_K01.Location = New System.Drawing.Point(12, 512)
        Me.pb_K01.Size = New System.Drawing.Size(47, 47)
        Me.pb_K01.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_K01.Tag = ""
        Me.pb_K01.Name = "pb_K01"
        '
        'pb_K02
        '
        Me.pb_K02.Location = New System.Drawing.Point(60, 512)
        Me.pb_K02.Size = New System.Drawing.Size(47, 47)
        Me.pb_K02.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_K02.Tag = ""
        Me.pb_K02.Name = "pb_K02"
        '
        'pb_K03
        '
        Me.pb_K03.Location = New System.Drawing.Point(108, 512)
        Me.pb_K03.Size = New System.Drawing.Size(47, 47)
        Me.pb_K03.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_K03.Tag = ""
        Me.pb_K03.Name = "pb_K03"
        '
        'pb_K04
        '
        Me.pb_K04.Location = New System.Drawing.Point(156, 512)
        Me.pb_K04.Size = New System.Drawing.Size(47, 47)
        Me.pb_K04.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_K04.Tag = ""
        Me.pb_K04.Name = "pb_K04"
        '
        'pb_K05
        '
        Me.pb_K05.Location = New System.Drawing.Point(204, 512)
        Me.pb_K05.Size = New System.Drawing.Size(47, 47)
        Me.pb_K05.AccessibleDescription = "Double Word Score"
        Me.pb_K05.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_K05.Tag = ""
        Me.pb_K05.Name = "pb_K05"
        '
        'pb_K06
        '
        Me.pb_K06.Location = New System.Drawing.Point(252, 512)
        Me.pb_K06.Size = New System.Drawing.Size(47, 47)
        Me.pb_K06.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_K06.Tag = ""
        Me.pb_K06.Name = "pb_K06"
        '
        'pb_K07
        '
        Me.pb_K07.Location = New System.Drawing.Point(300, 512)
        Me.pb_K07.Size = New System.Drawing.Size(47, 47)
        Me.pb_K07.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_K07.Tag = ""
        Me.pb_K07.Name = "pb_K07"
        '
        'pb_K08
        '
        Me.pb_K08.Location = New System.Drawing.Point(348, 512)
        Me.pb_K08.Size = New System.Drawing.Size(47, 47)
        Me.pb_K08.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_K08.Tag = ""
        Me.pb_K08.Name = "pb_K08"
        '
        'pb_K09
        '
        Me.pb_K09.Location = New System.Drawing.Point(396, 512)
        Me.pb_K09.Size = New System.Drawing.Size(47, 47)
        Me.pb_K09.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_K09.Tag = ""
        Me.pb_K09.Name = "pb_K09"
        '
        'pb_K10
        '
        Me.pb_K10.Location = New System.Drawing.Point(444, 512)
        Me.pb_K10.Size = New System.Drawing.Size(47, 47)
        Me.pb_K10.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_K10.Tag = ""
        Me.pb_K10.Name = "pb_K10"
        '
        'pb_K11
        '
        Me.pb_K11.Location = New System.Drawing.Point(492, 512)
        Me.pb_K11.Size = New System.Drawing.Size(47, 47)
        Me.pb_K11.AccessibleDescription = "Double Word Score"
        Me.pb_K11.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_K11.Tag = ""
        Me.pb_K11.Name = "pb_K11"
        '
        'pb_K12
        '
        Me.pb_K12.Location = New System.Drawing.Point(540, 512)
        Me.pb_K12.Size = New System.Drawing.Size(47, 47)
        Me.pb_K12.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_K12.Tag = ""
        Me.pb_K12.Name = "pb_K12"
        '
        'pb_K13
        '
        Me.pb_K13.Location = New System.Drawing.Point(588, 512)
        Me.pb_K13.Size = New System.Drawing.Size(47, 47)
        Me.pb_K13.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_K13.Tag = ""
        Me.pb_K13.Name = "pb_K13"
        '
        'pb_K14
        '
        Me.pb_K14.Location = New System.Drawing.Point(636, 512)
        Me.pb_K14.Size = New System.Drawing.Size(47, 47)
        Me.pb_K14.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_K14.Tag = ""
        Me.pb_K14.Name = "pb_K14"
        '
        'pb_K15
        '
        Me.pb_K15.Location = New System.Drawing.Point(684, 512)
        Me.pb_K15.Size = New System.Drawing.Size(47, 47)
        Me.pb_K15.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_K15.Tag = ""
        Me.pb_K15.Name = "pb_K15"
        '
        'pb_L01
        '
        Me.pb_L01.Location = New System.Drawing.Point(12, 560)
        Me.pb_L01.Size = New System.Drawing.Size(47, 47)
        Me.pb_L01.AccessibleDescription = "Double Letter Score"
        Me.pb_L01.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_L01.Tag = ""
        Me.pb_L01.Name = "pb_L01"
        '
        'pb_L02
        '
        Me.pb_L02.Location = New System.Drawing.Point(60, 560)
        Me.pb_L02.Size = New System.Drawing.Size(47, 47)
        Me.pb_L02.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_L02.Tag = ""
        Me.pb_L02.Name = "pb_L02"
        '
        'pb_L03
        '
        Me.pb_L03.Location = New System.Drawing.Point(108, 560)
        Me.pb_L03.Size = New System.Drawing.Size(47, 47)
        Me.pb_L03.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_L03.Tag = ""
        Me.pb_L03.Name = "pb_L03"
        '
        'pb_L04
        '
        Me.pb_L04.Location = New System.Drawing.Point(156, 560)
        Me.pb_L04.Size = New System.Drawing.Size(47, 47)
        Me.pb_L04.AccessibleDescription = "Double Word Score"
        Me.pb_L04.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_L04.Tag = ""
        Me.pb_L04.Name = "pb_L04"
        '
        'pb_L05
        '
        Me.pb_L05.Location = New System.Drawing.Point(204, 560)
        Me.pb_L05.Size = New System.Drawing.Size(47, 47)
        Me.pb_L05.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_L05.Tag = ""
        Me.pb_L05.Name = "pb_L05"
        '
        'pb_L06
        '
        Me.pb_L06.Location = New System.Drawing.Point(252, 560)
        Me.pb_L06.Size = New System.Drawing.Size(47, 47)
        Me.pb_L06.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_L06.Tag = ""
        Me.pb_L06.Name = "pb_L06"
        '
        'pb_L07
        '
        Me.pb_L07.Location = New System.Drawing.Point(300, 560)
        Me.pb_L07.Size = New System.Drawing.Size(47, 47)
        Me.pb_L07.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_L07.Tag = ""
        Me.pb_L07.Name = "pb_L07"
        '
        'pb_L08
        '
        Me.pb_L08.Location = New System.Drawing.Point(348, 560)
        Me.pb_L08.Size = New System.Drawing.Size(47, 47)
        Me.pb_L08.AccessibleDescription = "Double Letter Score"
        Me.pb_L08.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_L08.Tag = ""
        Me.pb_L08.Name = "pb_L08"
        '
        'pb_L09
        '
        Me.pb_L09.Location = New System.Drawing.Point(396, 560)
        Me.pb_L09.Size = New System.Drawing.Size(47, 47)
        Me.pb_L09.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_L09.Tag = ""
        Me.pb_L09.Name = "pb_L09"
        '
        'pb_L10
        '
        Me.pb_L10.Location = New System.Drawing.Point(444, 560)
        Me.pb_L10.Size = New System.Drawing.Size(47, 47)
        Me.pb_L10.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_L10.Tag = ""
        Me.pb_L10.Name = "pb_L10"
        '
        'pb_L11
        '
        Me.pb_L11.Location = New System.Drawing.Point(492, 560)
        Me.pb_L11.Size = New System.Drawing.Size(47, 47)
        Me.pb_L11.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_L11.Tag = ""
        Me.pb_L11.Name = "pb_L11"
        '
        'pb_L12
        '
        Me.pb_L12.Location = New System.Drawing.Point(540, 560)
        Me.pb_L12.Size = New System.Drawing.Size(47, 47)
        Me.pb_L12.AccessibleDescription = "Double Word Score"
        Me.pb_L12.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_L12.Tag = ""
        Me.pb_L12.Name = "pb_L12"
        '
        'pb_L13
        '
        Me.pb_L13.Location = New System.Drawing.Point(588, 560)
        Me.pb_L13.Size = New System.Drawing.Size(47, 47)
        Me.pb_L13.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_L13.Tag = ""
        Me.pb_L13.Name = "pb_L13"
        '
        'pb_L14
        '
        Me.pb_L14.Location = New System.Drawing.Point(636, 560)
        Me.pb_L14.Size = New System.Drawing.Size(47, 47)
        Me.pb_L14.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_L14.Tag = ""
        Me.pb_L14.Name = "pb_L14"
        '
        'pb_L15
        '
        Me.pb_L15.Location = New System.Drawing.Point(684, 560)
        Me.pb_L15.Size = New System.Drawing.Size(47, 47)
        Me.pb_L15.AccessibleDescription = "Double Letter Score"
        Me.pb_L15.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_L15.Tag = ""
        Me.pb_L15.Name = "pb_L15"
        '
        'pb_M01
        '
        Me.pb_M01.Location = New System.Drawing.Point(12, 608)
        Me.pb_M01.Size = New System.Drawing.Size(47, 47)
        Me.pb_M01.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_M01.Tag = ""
        Me.pb_M01.Name = "pb_M01"
        '
        'pb_M02
        '
        Me.pb_M02.Location = New System.Drawing.Point(60, 608)
        Me.pb_M02.Size = New System.Drawing.Size(47, 47)
        Me.pb_M02.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_M02.Tag = ""
        Me.pb_M02.Name = "pb_M02"
        '
        'pb_M03
        '
        Me.pb_M03.Location = New System.Drawing.Point(108, 608)
        Me.pb_M03.Size = New System.Drawing.Size(47, 47)
        Me.pb_M03.AccessibleDescription = "Double Word Score"
        Me.pb_M03.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_M03.Tag = ""
        Me.pb_M03.Name = "pb_M03"
        '
        'pb_M04
        '
        Me.pb_M04.Location = New System.Drawing.Point(156, 608)
        Me.pb_M04.Size = New System.Drawing.Size(47, 47)
        Me.pb_M04.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_M04.Tag = ""
        Me.pb_M04.Name = "pb_M04"
        '
        'pb_M05
        '
        Me.pb_M05.Location = New System.Drawing.Point(204, 608)
        Me.pb_M05.Size = New System.Drawing.Size(47, 47)
        Me.pb_M05.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_M05.Tag = ""
        Me.pb_M05.Name = "pb_M05"
        '
        'pb_M06
        '
        Me.pb_M06.Location = New System.Drawing.Point(252, 608)
        Me.pb_M06.Size = New System.Drawing.Size(47, 47)
        Me.pb_M06.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_M06.Tag = ""
        Me.pb_M06.Name = "pb_M06"
        '
        'pb_M07
        '
        Me.pb_M07.Location = New System.Drawing.Point(300, 608)
        Me.pb_M07.Size = New System.Drawing.Size(47, 47)
        Me.pb_M07.AccessibleDescription = "Double Letter Score"
        Me.pb_M07.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_M07.Tag = ""
        Me.pb_M07.Name = "pb_M07"
        '
        'pb_M08
        '
        Me.pb_M08.Location = New System.Drawing.Point(348, 608)
        Me.pb_M08.Size = New System.Drawing.Size(47, 47)
        Me.pb_M08.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_M08.Tag = ""
        Me.pb_M08.Name = "pb_M08"
        '
        'pb_M09
        '
        Me.pb_M09.Location = New System.Drawing.Point(396, 608)
        Me.pb_M09.Size = New System.Drawing.Size(47, 47)
        Me.pb_M09.AccessibleDescription = "Double Letter Score"
        Me.pb_M09.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_M09.Tag = ""
        Me.pb_M09.Name = "pb_M09"
        '
        'pb_M10
        '
        Me.pb_M10.Location = New System.Drawing.Point(444, 608)
        Me.pb_M10.Size = New System.Drawing.Size(47, 47)
        Me.pb_M10.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_M10.Tag = ""
        Me.pb_M10.Name = "pb_M10"
        '
        'pb_M11
        '
        Me.pb_M11.Location = New System.Drawing.Point(492, 608)
        Me.pb_M11.Size = New System.Drawing.Size(47, 47)
        Me.pb_M11.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_M11.Tag = ""
        Me.pb_M11.Name = "pb_M11"
        '
        'pb_M12
        '
        Me.pb_M12.Location = New System.Drawing.Point(540, 608)
        Me.pb_M12.Size = New System.Drawing.Size(47, 47)
        Me.pb_M12.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_M12.Tag = ""
        Me.pb_M12.Name = "pb_M12"
        '
        'pb_M13
        '
        Me.pb_M13.Location = New System.Drawing.Point(588, 608)
        Me.pb_M13.Size = New System.Drawing.Size(47, 47)
        Me.pb_M13.AccessibleDescription = "Double Word Score"
        Me.pb_M13.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_M13.Tag = ""
        Me.pb_M13.Name = "pb_M13"
        '
        'pb_M14
        '
        Me.pb_M14.Location = New System.Drawing.Point(636, 608)
        Me.pb_M14.Size = New System.Drawing.Size(47, 47)
        Me.pb_M14.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_M14.Tag = ""
        Me.pb_M14.Name = "pb_M14"
        '
        'pb_M15
        '
        Me.pb_M15.Location = New System.Drawing.Point(684, 608)
        Me.pb_M15.Size = New System.Drawing.Size(47, 47)
        Me.pb_M15.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_M15.Tag = ""
        Me.pb_M15.Name = "pb_M15"
        '
        'pb_N01
        '
        Me.pb_N01.Location = New System.Drawing.Point(12, 656)
        Me.pb_N01.Size = New System.Drawing.Size(47, 47)
        Me.pb_N01.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_N01.Tag = ""
        Me.pb_N01.Name = "pb_N01"
        '
        'pb_N02
        '
        Me.pb_N02.Location = New System.Drawing.Point(60, 656)
        Me.pb_N02.Size = New System.Drawing.Size(47, 47)
        Me.pb_N02.AccessibleDescription = "Double Word Score"
        Me.pb_N02.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_N02.Tag = ""
        Me.pb_N02.Name = "pb_N02"
        '
        'pb_N03
        '
        Me.pb_N03.Location = New System.Drawing.Point(108, 656)
        Me.pb_N03.Size = New System.Drawing.Size(47, 47)
        Me.pb_N03.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_N03.Tag = ""
        Me.pb_N03.Name = "pb_N03"
        '
        'pb_N04
        '
        Me.pb_N04.Location = New System.Drawing.Point(156, 656)
        Me.pb_N04.Size = New System.Drawing.Size(47, 47)
        Me.pb_N04.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_N04.Tag = ""
        Me.pb_N04.Name = "pb_N04"
        '
        'pb_N05
        '
        Me.pb_N05.Location = New System.Drawing.Point(204, 656)
        Me.pb_N05.Size = New System.Drawing.Size(47, 47)
        Me.pb_N05.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_N05.Tag = ""
        Me.pb_N05.Name = "pb_N05"
        '
        'pb_N06
        '
        Me.pb_N06.Location = New System.Drawing.Point(252, 656)
        Me.pb_N06.Size = New System.Drawing.Size(47, 47)
        Me.pb_N06.AccessibleDescription = "Triple Letter Score"
        Me.pb_N06.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pb_N06.Tag = ""
        Me.pb_N06.Name = "pb_N06"
        '
        'pb_N07
        '
        Me.pb_N07.Location = New System.Drawing.Point(300, 656)
        Me.pb_N07.Size = New System.Drawing.Size(47, 47)
        Me.pb_N07.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_N07.Tag = ""
        Me.pb_N07.Name = "pb_N07"
        '
        'pb_N08
        '
        Me.pb_N08.Location = New System.Drawing.Point(348, 656)
        Me.pb_N08.Size = New System.Drawing.Size(47, 47)
        Me.pb_N08.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_N08.Tag = ""
        Me.pb_N08.Name = "pb_N08"
        '
        'pb_N09
        '
        Me.pb_N09.Location = New System.Drawing.Point(396, 656)
        Me.pb_N09.Size = New System.Drawing.Size(47, 47)
        Me.pb_N09.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_N09.Tag = ""
        Me.pb_N09.Name = "pb_N09"
        '
        'pb_N10
        '
        Me.pb_N10.Location = New System.Drawing.Point(444, 656)
        Me.pb_N10.Size = New System.Drawing.Size(47, 47)
        Me.pb_N10.AccessibleDescription = "Triple Letter Score"
        Me.pb_N10.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.pb_N10.Tag = ""
        Me.pb_N10.Name = "pb_N10"
        '
        'pb_N11
        '
        Me.pb_N11.Location = New System.Drawing.Point(492, 656)
        Me.pb_N11.Size = New System.Drawing.Size(47, 47)
        Me.pb_N11.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_N11.Tag = ""
        Me.pb_N11.Name = "pb_N11"
        '
        'pb_N12
        '
        Me.pb_N12.Location = New System.Drawing.Point(540, 656)
        Me.pb_N12.Size = New System.Drawing.Size(47, 47)
        Me.pb_N12.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_N12.Tag = ""
        Me.pb_N12.Name = "pb_N12"
        '
        'pb_N13
        '
        Me.pb_N13.Location = New System.Drawing.Point(588, 656)
        Me.pb_N13.Size = New System.Drawing.Size(47, 47)
        Me.pb_N13.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_N13.Tag = ""
        Me.pb_N13.Name = "pb_N13"
        '
        'pb_N14
        '
        Me.pb_N14.Location = New System.Drawing.Point(636, 656)
        Me.pb_N14.Size = New System.Drawing.Size(47, 47)
        Me.pb_N14.AccessibleDescription = "Double Word Score"
        Me.pb_N14.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.pb_N14.Tag = ""
        Me.pb_N14.Name = "pb_N14"
        '
        'pb_N15
        '
        Me.pb_N15.Location = New System.Drawing.Point(684, 656)
        Me.pb_N15.Size = New System.Drawing.Size(47, 47)
        Me.pb_N15.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_N15.Tag = ""
        Me.pb_N15.Name = "pb_N15"
        '
        'pb_O01
        '
        Me.pb_O01.Location = New System.Drawing.Point(12, 704)
        Me.pb_O01.Size = New System.Drawing.Size(47, 47)
        Me.pb_O01.AccessibleDescription = "Triple Word Score"
        Me.pb_O01.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.pb_O01.Tag = ""
        Me.pb_O01.Name = "pb_O01"
        '
        'pb_O02
        '
        Me.pb_O02.Location = New System.Drawing.Point(60, 704)
        Me.pb_O02.Size = New System.Drawing.Size(47, 47)
        Me.pb_O02.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_O02.Tag = ""
        Me.pb_O02.Name = "pb_O02"
        '
        'pb_O03
        '
        Me.pb_O03.Location = New System.Drawing.Point(108, 704)
        Me.pb_O03.Size = New System.Drawing.Size(47, 47)
        Me.pb_O03.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_O03.Tag = ""
        Me.pb_O03.Name = "pb_O03"
        '
        'pb_O04
        '
        Me.pb_O04.Location = New System.Drawing.Point(156, 704)
        Me.pb_O04.Size = New System.Drawing.Size(47, 47)
        Me.pb_O04.AccessibleDescription = "Double Letter Score"
        Me.pb_O04.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_O04.Tag = ""
        Me.pb_O04.Name = "pb_O04"
        '
        'pb_O05
        '
        Me.pb_O05.Location = New System.Drawing.Point(204, 704)
        Me.pb_O05.Size = New System.Drawing.Size(47, 47)
        Me.pb_O05.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_O05.Tag = ""
        Me.pb_O05.Name = "pb_O05"
        '
        'pb_O06
        '
        Me.pb_O06.Location = New System.Drawing.Point(252, 704)
        Me.pb_O06.Size = New System.Drawing.Size(47, 47)
        Me.pb_O06.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_O06.Tag = ""
        Me.pb_O06.Name = "pb_O06"
        '
        'pb_O07
        '
        Me.pb_O07.Location = New System.Drawing.Point(300, 704)
        Me.pb_O07.Size = New System.Drawing.Size(47, 47)
        Me.pb_O07.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_O07.Tag = ""
        Me.pb_O07.Name = "pb_O07"
        '
        'pb_O08
        '
        Me.pb_O08.Location = New System.Drawing.Point(348, 704)
        Me.pb_O08.Size = New System.Drawing.Size(47, 47)
        Me.pb_O08.AccessibleDescription = "Triple Word Score"
        Me.pb_O08.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.pb_O08.Tag = ""
        Me.pb_O08.Name = "pb_O08"
        '
        'pb_O09
        '
        Me.pb_O09.Location = New System.Drawing.Point(396, 704)
        Me.pb_O09.Size = New System.Drawing.Size(47, 47)
        Me.pb_O09.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_O09.Tag = ""
        Me.pb_O09.Name = "pb_O09"
        '
        'pb_O10
        '
        Me.pb_O10.Location = New System.Drawing.Point(444, 704)
        Me.pb_O10.Size = New System.Drawing.Size(47, 47)
        Me.pb_O10.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_O10.Tag = ""
        Me.pb_O10.Name = "pb_O10"
        '
        'pb_O11
        '
        Me.pb_O11.Location = New System.Drawing.Point(492, 704)
        Me.pb_O11.Size = New System.Drawing.Size(47, 47)
        Me.pb_O11.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_O11.Tag = ""
        Me.pb_O11.Name = "pb_O11"
        '
        'pb_O12
        '
        Me.pb_O12.Location = New System.Drawing.Point(540, 704)
        Me.pb_O12.Size = New System.Drawing.Size(47, 47)
        Me.pb_O12.AccessibleDescription = "Double Letter Score"
        Me.pb_O12.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.pb_O12.Tag = ""
        Me.pb_O12.Name = "pb_O12"
        '
        'pb_O13
        '
        Me.pb_O13.Location = New System.Drawing.Point(588, 704)
        Me.pb_O13.Size = New System.Drawing.Size(47, 47)
        Me.pb_O13.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_O13.Tag = ""
        Me.pb_O13.Name = "pb_O13"
        '
        'pb_O14
        '
        Me.pb_O14.Location = New System.Drawing.Point(636, 704)
        Me.pb_O14.Size = New System.Drawing.Size(47, 47)
        Me.pb_O14.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.pb_O14.Tag = ""
        Me.pb_O14.Name = "pb_O14"
        '
        'pb_O15
        '
        Me.pb_O15.Location = New System.Drawing.Point(684, 704)
        Me.pb_O15.Size = New System.Drawing.Size(47, 47)
        Me.pb_O15.AccessibleDescription = "Triple Word Score"
        Me.pb_O15.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.pb_O15.Tag = ""
        Me.pb_O15.Name = "pb_O15"
        '
        'pb_new_game
        '
        Me.pb_new_game.Location = New System.Drawing.Point(750, 32)
        Me.pb_new_game.Size = New System.Drawing.Size(118, 28)
        Me.pb_new_game.Name = "pb_new_game"
        '
        'pb_stop_game
        '
        Me.pb_stop_game.Location = New System.Drawing.Point(874, 32)
        Me.pb_stop_game.Size = New System.Drawing.Size(111, 28)
        Me.pb_stop_game.Tag = "disabled"
        Me.pb_stop_game.Name = "pb_stop_game"
        '
        'pb_undo
        '
        Me.pb_undo.Location = New System.Drawing.Point(991, 33)
        Me.pb_undo.Size = New System.Drawing.Size(57, 26)
        Me.pb_undo.Tag = "disabled"
        Me.pb_undo.Name = "pb_undo"
        '
        'pb_shuffle_bag
        '
        Me.pb_shuffle_bag.Location = New System.Drawing.Point(1054, 33)
        Me.pb_shuffle_bag.Size = New System.Drawing.Size(80, 26)
        Me.pb_shuffle_bag.Tag = "disabled"
        Me.pb_shuffle_bag.Name = "pb_shuffle_bag"
        '
        'pb_letterbord_1
        '
        Me.pb_letterbord_1.Location = New System.Drawing.Point(750, 66)
        Me.pb_letterbord_1.Size = New System.Drawing.Size(374, 94)
        Me.pb_letterbord_1.Name = "pb_letterbord_1"
        '
        'pb_player1_letter1
        '
        Me.pb_player1_letter1.Location = New System.Drawing.Point(760, 67)
        Me.pb_player1_letter1.Size = New System.Drawing.Size(47, 47)
        Me.pb_player1_letter1.Tag = ""
        Me.pb_player1_letter1.Name = "pb_player1_letter1"
        '
        'pb_player1_letter2
        '
        Me.pb_player1_letter2.Location = New System.Drawing.Point(811, 67)
        Me.pb_player1_letter2.Size = New System.Drawing.Size(47, 47)
        Me.pb_player1_letter2.Tag = ""
        Me.pb_player1_letter2.Name = "pb_player1_letter2"
        '
        'pb_player1_letter3
        '
        Me.pb_player1_letter3.Location = New System.Drawing.Point(862, 67)
        Me.pb_player1_letter3.Size = New System.Drawing.Size(47, 47)
        Me.pb_player1_letter3.Tag = ""
        Me.pb_player1_letter3.Name = "pb_player1_letter3"
        '
        'pb_player1_letter4
        '
        Me.pb_player1_letter4.Location = New System.Drawing.Point(913, 67)
        Me.pb_player1_letter4.Size = New System.Drawing.Size(47, 47)
        Me.pb_player1_letter4.Tag = ""
        Me.pb_player1_letter4.Name = "pb_player1_letter4"
        '
        'pb_player1_letter5
        '
        Me.pb_player1_letter5.Location = New System.Drawing.Point(964, 67)
        Me.pb_player1_letter5.Size = New System.Drawing.Size(47, 47)
        Me.pb_player1_letter5.Tag = ""
        Me.pb_player1_letter5.Name = "pb_player1_letter5"
        '
        'pb_player1_letter6
        '
        Me.pb_player1_letter6.Location = New System.Drawing.Point(1015, 67)
        Me.pb_player1_letter6.Size = New System.Drawing.Size(47, 47)
        Me.pb_player1_letter6.Tag = ""
        Me.pb_player1_letter6.Name = "pb_player1_letter6"
        '
        'pb_player1_letter7
        '
        Me.pb_player1_letter7.Location = New System.Drawing.Point(1066, 67)
        Me.pb_player1_letter7.Size = New System.Drawing.Size(47, 47)
        Me.pb_player1_letter7.Tag = ""
        Me.pb_player1_letter7.Name = "pb_player1_letter7"
        '
        'pb_player1_play
        '
        Me.pb_player1_play.Location = New System.Drawing.Point(760, 121)
        Me.pb_player1_play.Size = New System.Drawing.Size(57, 26)
        Me.pb_player1_play.Tag = "disabled"
        Me.pb_player1_play.Name = "pb_player1_play"
        '
        'pb_player1_swap
        '
        Me.pb_player1_swap.Location = New System.Drawing.Point(823, 121)
        Me.pb_player1_swap.Size = New System.Drawing.Size(57, 26)
        Me.pb_player1_swap.Tag = "disabled"
        Me.pb_player1_swap.Name = "pb_player1_swap"
        '
        'pb_player1_pass
        '
        Me.pb_player1_pass.Location = New System.Drawing.Point(886, 121)
        Me.pb_player1_pass.Size = New System.Drawing.Size(57, 26)
        Me.pb_player1_pass.Tag = "disabled"
        Me.pb_player1_pass.Name = "pb_player1_pass"
        '
        'lbl_player1
        '
        Me.lbl_player1.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lbl_player1.Location = New System.Drawing.Point(1134, 76)
        Me.lbl_player1.Size = New System.Drawing.Size(140, 20)
        Me.lbl_player1.Text = "Player 1"
        Me.lbl_player1.Name = "lbl_player1"
        '
        'player1_score
        '
        Me.player1_score.Location = New System.Drawing.Point(1134, 100)
        Me.player1_score.Size = New System.Drawing.Size(140, 20)
        Me.player1_score.Text = "0000"
        Me.player1_score.Name = "player1_score"
        '
        'pb_letterbord_2
        '
        Me.pb_letterbord_2.Location = New System.Drawing.Point(750, 164)
        Me.pb_letterbord_2.Size = New System.Drawing.Size(374, 94)
        Me.pb_letterbord_2.Visible = False
        Me.pb_letterbord_2.Name = "pb_letterbord_2"
        '
        'pb_player2_letter1
        '
        Me.pb_player2_letter1.Location = New System.Drawing.Point(760, 165)
        Me.pb_player2_letter1.Size = New System.Drawing.Size(47, 47)
        Me.pb_player2_letter1.Tag = ""
        Me.pb_player2_letter1.Name = "pb_player2_letter1"
        '
        'pb_player2_letter2
        '
        Me.pb_player2_letter2.Location = New System.Drawing.Point(811, 165)
        Me.pb_player2_letter2.Size = New System.Drawing.Size(47, 47)
        Me.pb_player2_letter2.Tag = ""
        Me.pb_player2_letter2.Name = "pb_player2_letter2"
        '
        'pb_player2_letter3
        '
        Me.pb_player2_letter3.Location = New System.Drawing.Point(862, 165)
        Me.pb_player2_letter3.Size = New System.Drawing.Size(47, 47)
        Me.pb_player2_letter3.Tag = ""
        Me.pb_player2_letter3.Name = "pb_player2_letter3"
        '
        'pb_player2_letter4
        '
        Me.pb_player2_letter4.Location = New System.Drawing.Point(913, 165)
        Me.pb_player2_letter4.Size = New System.Drawing.Size(47, 47)
        Me.pb_player2_letter4.Tag = ""
        Me.pb_player2_letter4.Name = "pb_player2_letter4"
        '
        'pb_player2_letter5
        '
        Me.pb_player2_letter5.Location = New System.Drawing.Point(964, 165)
        Me.pb_player2_letter5.Size = New System.Drawing.Size(47, 47)
        Me.pb_player2_letter5.Tag = ""
        Me.pb_player2_letter5.Name = "pb_player2_letter5"
        '
        'pb_player2_letter6
        '
        Me.pb_player2_letter6.Location = New System.Drawing.Point(1015, 165)
        Me.pb_player2_letter6.Size = New System.Drawing.Size(47, 47)
        Me.pb_player2_letter6.Tag = ""
        Me.pb_player2_letter6.Name = "pb_player2_letter6"
        '
        'pb_player2_letter7
        '
        Me.pb_player2_letter7.Location = New System.Drawing.Point(1066, 165)
        Me.pb_player2_letter7.Size = New System.Drawing.Size(47, 47)
        Me.pb_player2_letter7.Tag = ""
        Me.pb_player2_letter7.Name = "pb_player2_letter7"
        '
        'pb_player2_play
        '
        Me.pb_player2_play.Location = New System.Drawing.Point(760, 219)
        Me.pb_player2_play.Size = New System.Drawing.Size(57, 26)
        Me.pb_player2_play.Tag = "disabled"
        Me.pb_player2_play.Name = "pb_player2_play"
        '
        'pb_player2_swap
        '
        Me.pb_player2_swap.Location = New System.Drawing.Point(823, 219)
        Me.pb_player2_swap.Size = New System.Drawing.Size(57, 26)
        Me.pb_player2_swap.Tag = "disabled"
        Me.pb_player2_swap.Name = "pb_player2_swap"
        '
        'pb_player2_pass
        '
        Me.pb_player2_pass.Location = New System.Drawing.Point(886, 219)
        Me.pb_player2_pass.Size = New System.Drawing.Size(57, 26)
        Me.pb_player2_pass.Tag = "disabled"
        Me.pb_player2_pass.Name = "pb_player2_pass"
        '
        'lbl_player2
        '
        Me.lbl_player2.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lbl_player2.Location = New System.Drawing.Point(1134, 174)
        Me.lbl_player2.Size = New System.Drawing.Size(140, 20)
        Me.lbl_player2.Text = "Player 2"
        Me.lbl_player2.Name = "lbl_player2"
        '
        'player2_score
        '
        Me.player2_score.Location = New System.Drawing.Point(1134, 198)
        Me.player2_score.Size = New System.Drawing.Size(140, 20)
        Me.player2_score.Text = "0000"
        Me.player2_score.Name = "player2_score"
        '
        'pb_letterbord_3
        '
        Me.pb_letterbord_3.Location = New System.Drawing.Point(750, 262)
        Me.pb_letterbord_3.Size = New System.Drawing.Size(374, 94)
        Me.pb_letterbord_3.Visible = False
        Me.pb_letterbord_3.Name = "pb_letterbord_3"
        '
        'pb_player3_letter1
        '
        Me.pb_player3_letter1.Location = New System.Drawing.Point(760, 263)
        Me.pb_player3_letter1.Size = New System.Drawing.Size(47, 47)
        Me.pb_player3_letter1.Tag = ""
        Me.pb_player3_letter1.Name = "pb_player3_letter1"
        '
        'pb_player3_letter2
        '
        Me.pb_player3_letter2.Location = New System.Drawing.Point(811, 263)
        Me.pb_player3_letter2.Size = New System.Drawing.Size(47, 47)
        Me.pb_player3_letter2.Tag = ""
        Me.pb_player3_letter2.Name = "pb_player3_letter2"
        '
        'pb_player3_letter3
        '
        Me.pb_player3_letter3.Location = New System.Drawing.Point(862, 263)
        Me.pb_player3_letter3.Size = New System.Drawing.Size(47, 47)
        Me.pb_player3_letter3.Tag = ""
        Me.pb_player3_letter3.Name = "pb_player3_letter3"
        '
        'pb_player3_letter4
        '
        Me.pb_player3_letter4.Location = New System.Drawing.Point(913, 263)
        Me.pb_player3_letter4.Size = New System.Drawing.Size(47, 47)
        Me.pb_player3_letter4.Tag = ""
        Me.pb_player3_letter4.Name = "pb_player3_letter4"
        '
        'pb_player3_letter5
        '
        Me.pb_player3_letter5.Location = New System.Drawing.Point(964, 263)
        Me.pb_player3_letter5.Size = New System.Drawing.Size(47, 47)
        Me.pb_player3_letter5.Tag = ""
        Me.pb_player3_letter5.Name = "pb_player3_letter5"
        '
        'pb_player3_letter6
        '
        Me.pb_player3_letter6.Location = New System.Drawing.Point(1015, 263)
        Me.pb_player3_letter6.Size = New System.Drawing.Size(47, 47)
        Me.pb_player3_letter6.Tag = ""
        Me.pb_player3_letter6.Name = "pb_player3_letter6"
        '
        'pb_player3_letter7
        '
        Me.pb_player3_letter7.Location = New System.Drawing.Point(1066, 263)
        Me.pb_player3_letter7.Size = New System.Drawing.Size(47, 47)
        Me.pb_player3_letter7.Tag = ""
        Me.pb_player3_letter7.Name = "pb_player3_letter7"
        '
        'pb_player3_play
        '
        Me.pb_player3_play.Location = New System.Drawing.Point(760, 317)
        Me.pb_player3_play.Size = New System.Drawing.Size(57, 26)
        Me.pb_player3_play.Tag = "disabled"
        Me.pb_player3_play.Name = "pb_player3_play"
        '
        'pb_player3_swap
        '
        Me.pb_player3_swap.Location = New System.Drawing.Point(823, 317)
        Me.pb_player3_swap.Size = New System.Drawing.Size(57, 26)
        Me.pb_player3_swap.Tag = "disabled"
        Me.pb_player3_swap.Name = "pb_player3_swap"
        '
        'pb_player3_pass
        '
        Me.pb_player3_pass.Location = New System.Drawing.Point(886, 317)
        Me.pb_player3_pass.Size = New System.Drawing.Size(57, 26)
        Me.pb_player3_pass.Tag = "disabled"
        Me.pb_player3_pass.Name = "pb_player3_pass"
        '
        'lbl_player3
        '
        Me.lbl_player3.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lbl_player3.Location = New System.Drawing.Point(1134, 272)
        Me.lbl_player3.Size = New System.Drawing.Size(140, 20)
        Me.lbl_player3.Text = "Player 3"
        Me.lbl_player3.Name = "lbl_player3"
        '
        'player3_score
        '
        Me.player3_score.Location = New System.Drawing.Point(1134, 296)
        Me.player3_score.Size = New System.Drawing.Size(140, 20)
        Me.player3_score.Text = "0000"
        Me.player3_score.Name = "player3_score"
        '
        'pb_letterbord_4
        '
        Me.pb_letterbord_4.Location = New System.Drawing.Point(750, 360)
        Me.pb_letterbord_4.Size = New System.Drawing.Size(374, 94)
        Me.pb_letterbord_4.Visible = False
        Me.pb_letterbord_4.Name = "pb_letterbord_4"
        '
        'pb_player4_letter1
        '
        Me.pb_player4_letter1.Location = New System.Drawing.Point(760, 361)
        Me.pb_player4_letter1.Size = New System.Drawing.Size(47, 47)
        Me.pb_player4_letter1.Tag = ""
        Me.pb_player4_letter1.Name = "pb_player4_letter1"
        '
        'pb_player4_letter2
        '
        Me.pb_player4_letter2.Location = New System.Drawing.Point(811, 361)
        Me.pb_player4_letter2.Size = New System.Drawing.Size(47, 47)
        Me.pb_player4_letter2.Tag = ""
        Me.pb_player4_letter2.Name = "pb_player4_letter2"
        '
        'pb_player4_letter3
        '
        Me.pb_player4_letter3.Location = New System.Drawing.Point(862, 361)
        Me.pb_player4_letter3.Size = New System.Drawing.Size(47, 47)
        Me.pb_player4_letter3.Tag = ""
        Me.pb_player4_letter3.Name = "pb_player4_letter3"
        '
        'pb_player4_letter4
        '
        Me.pb_player4_letter4.Location = New System.Drawing.Point(913, 361)
        Me.pb_player4_letter4.Size = New System.Drawing.Size(47, 47)
        Me.pb_player4_letter4.Tag = ""
        Me.pb_player4_letter4.Name = "pb_player4_letter4"
        '
        'pb_player4_letter5
        '
        Me.pb_player4_letter5.Location = New System.Drawing.Point(964, 361)
        Me.pb_player4_letter5.Size = New System.Drawing.Size(47, 47)
        Me.pb_player4_letter5.Tag = ""
        Me.pb_player4_letter5.Name = "pb_player4_letter5"
        '
        'pb_player4_letter6
        '
        Me.pb_player4_letter6.Location = New System.Drawing.Point(1015, 361)
        Me.pb_player4_letter6.Size = New System.Drawing.Size(47, 47)
        Me.pb_player4_letter6.Tag = ""
        Me.pb_player4_letter6.Name = "pb_player4_letter6"
        '
        'pb_player4_letter7
        '
        Me.pb_player4_letter7.Location = New System.Drawing.Point(1066, 361)
        Me.pb_player4_letter7.Size = New System.Drawing.Size(47, 47)
        Me.pb_player4_letter7.Tag = ""
        Me.pb_player4_letter7.Name = "pb_player4_letter7"
        '
        'pb_player4_play
        '
        Me.pb_player4_play.Location = New System.Drawing.Point(760, 415)
        Me.pb_player4_play.Size = New System.Drawing.Size(57, 26)
        Me.pb_player4_play.Tag = "disabled"
        Me.pb_player4_play.Name = "pb_player4_play"
        '
        'pb_player4_swap
        '
        Me.pb_player4_swap.Location = New System.Drawing.Point(823, 415)
        Me.pb_player4_swap.Size = New System.Drawing.Size(57, 26)
        Me.pb_player4_swap.Tag = "disabled"
        Me.pb_player4_swap.Name = "pb_player4_swap"
        '
        'pb_player4_pass
        '
        Me.pb_player4_pass.Location = New System.Drawing.Point(886, 415)
        Me.pb_player4_pass.Size = New System.Drawing.Size(57, 26)
        Me.pb_player4_pass.Tag = "disabled"
        Me.pb_player4_pass.Name = "pb_player4_pass"
        '
        'lbl_player4
        '
        Me.lbl_player4.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lbl_player4.Location = New System.Drawing.Point(1134, 370)
        Me.lbl_player4.Size = New System.Drawing.Size(140, 20)
        Me.lbl_player4.Text = "Player 4"
        Me.lbl_player4.Name = "lbl_player4"
        '
        'player4_score
        '
        Me.player4_score.Location = New System.Drawing.Point(1134, 394)
        Me.player4_score.Size = New System.Drawing.Size(140, 20)
        Me.player4_score.Text = "0000"
        Me.player4_score.Name = "player4_score"
        '
        'pb_crown
        '
        Me.pb_crown.Location = New System.Drawing.Point(1134, 124)
        Me.pb_crown.Size = New System.Drawing.Size(40, 30)
        Me.pb_crown.Visible = False
        Me.pb_crown.Name = "pb_crown"
        '
        'pb_swap1
        '
        Me.pb_swap1.Location = New System.Drawing.Point(760, 462)
        Me.pb_swap1.Size = New System.Drawing.Size(47, 47)
        Me.pb_swap1.Tag = ""
        Me.pb_swap1.Name = "pb_swap1"
        '
        'pb_swap2
        '
        Me.pb_swap2.Location = New System.Drawing.Point(811, 462)
        Me.pb_swap2.Size = New System.Drawing.Size(47, 47)
        Me.pb_swap2.Tag = ""
        Me.pb_swap2.Name = "pb_swap2"
        '
        'pb_swap3
        '
        Me.pb_swap3.Location = New System.Drawing.Point(862, 462)
        Me.pb_swap3.Size = New System.Drawing.Size(47, 47)
        Me.pb_swap3.Tag = ""
        Me.pb_swap3.Name = "pb_swap3"
        '
        'pb_swap4
        '
        Me.pb_swap4.Location = New System.Drawing.Point(913, 462)
        Me.pb_swap4.Size = New System.Drawing.Size(47, 47)
        Me.pb_swap4.Tag = ""
        Me.pb_swap4.Name = "pb_swap4"
        '
        'pb_swap5
        '
        Me.pb_swap5.Location = New System.Drawing.Point(964, 462)
        Me.pb_swap5.Size = New System.Drawing.Size(47, 47)
        Me.pb_swap5.Tag = ""
        Me.pb_swap5.Name = "pb_swap5"
        '
        'pb_swap6
        '
        Me.pb_swap6.Location = New System.Drawing.Point(1015, 462)
        Me.pb_swap6.Size = New System.Drawing.Size(47, 47)
        Me.pb_swap6.Tag = ""
        Me.pb_swap6.Name = "pb_swap6"
        '
        'pb_swap7
        '
        Me.pb_swap7.Location = New System.Drawing.Point(1066, 462)
        Me.pb_swap7.Size = New System.Drawing.Size(47, 47)
        Me.pb_swap7.Tag = ""
        Me.pb_swap7.Name = "pb_swap7"
        '
        'pb_tile_bag
        '
        Me.pb_tile_bag.Location = New System.Drawing.Point(1134, 462)
        Me.pb_tile_bag.Size = New System.Drawing.Size(80, 80)
        Me.pb_tile_bag.Name = "pb_tile_bag"
        '
        'lbl_tile_count
        '
        Me.lbl_tile_count.AutoSize = True
        Me.lbl_tile_count.BackColor = System.Drawing.Color.Transparent
        Me.lbl_tile_count.Location = New System.Drawing.Point(1166, 502)
        Me.lbl_tile_count.Size = New System.Drawing.Size(13, 13)
        Me.lbl_tile_count.Text = "0"
        Me.lbl_tile_count.Name = "lbl_tile_count"
        '
        'pb_flag
        '
        Me.pb_flag.Location = New System.Drawing.Point(1134, 552)
        Me.pb_flag.Size = New System.Drawing.Size(40, 24)
        Me.pb_flag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_flag.Name = "pb_flag"
        '
        'lst_log
        '
        Me.lst_log.FormattingEnabled = True
        Me.lst_log.Location = New System.Drawing.Point(750, 520)
        Me.lst_log.Size = New System.Drawing.Size(374, 160)
        Me.lst_log.Name = "lst_log"
        '
        'btn_clear
        '
        Me.btn_clear.Location = New System.Drawing.Point(750, 686)
        Me.btn_clear.Size = New System.Drawing.Size(75, 23)
        Me.btn_clear.Text = "Clear log"
        Me.btn_clear.UseVisualStyleBackColor = True
        Me.btn_clear.Name = "btn_clear"
        '
        'txt_highscore
        '
        Me.txt_highscore.Location = New System.Drawing.Point(831, 687)
        Me.txt_highscore.ReadOnly = True
        Me.txt_highscore.Size = New System.Drawing.Size(200, 20)
        Me.txt_highscore.Name = "txt_highscore"
        '
        'btn_erase_high_score
        '
        Me.btn_erase_high_score.Location = New System.Drawing.Point(1037, 686)
        Me.btn_erase_high_score.Size = New System.Drawing.Size(87, 23)
        Me.btn_erase_high_score.Text = "Reset high score"
        Me.btn_erase_high_score.UseVisualStyleBackColor = True
        Me.btn_erase_high_score.Visible = False
        Me.btn_erase_high_score.Name = "btn_erase_high_score"
        '
        'chk_words
        '
        Me.chk_words.Location = New System.Drawing.Point(750, 716)
        Me.chk_words.Size = New System.Drawing.Size(15, 14)
        Me.chk_words.Name = "chk_words"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(770, 716)
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(354, 13)
        Me.TextBox1.Name = "TextBox1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(750, 740)
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.Text = "Look up last word:"
        Me.Label1.Name = "Label1"
        '
        'LinkLabel
        '
        Me.LinkLabel.AutoSize = True
        Me.LinkLabel.Location = New System.Drawing.Point(860, 740)
        Me.LinkLabel.Size = New System.Drawing.Size(0, 13)
        Me.LinkLabel.Name = "LinkLabel"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(1134, 600)
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.Visible = False
        Me.TextBox2.Name = "TextBox2"
        '
        'pb_temp
        '
        Me.pb_temp.Location = New System.Drawing.Point(1134, 630)
        Me.pb_temp.Size = New System.Drawing.Size(47, 47)
        Me.pb_temp.Visible = False
        Me.pb_temp.Name = "pb_temp"
        '
        'pb_temp_4_swap
        '
        Me.pb_temp_4_swap.Location = New System.Drawing.Point(1184, 630)
        Me.pb_temp_4_swap.Size = New System.Drawing.Size(47, 47)
        Me.pb_temp_4_swap.Visible = False
        Me.pb_temp_4_swap.Name = "pb_temp_4_swap"
        '
        'pb_parkletters
        '
        Me.pb_parkletters.Location = New System.Drawing.Point(1134, 680)
        Me.pb_parkletters.Size = New System.Drawing.Size(47, 47)
        Me.pb_parkletters.Visible = False
        Me.pb_parkletters.Name = "pb_parkletters"
        '
        'Blanktile_1
        '
        Me.Blanktile_1.Location = New System.Drawing.Point(1134, 680)
        Me.Blanktile_1.Size = New System.Drawing.Size(47, 47)
        Me.Blanktile_1.Visible = False
        Me.Blanktile_1.Name = "Blanktile_1"
        '
        'Blanktile_2
        '
        Me.Blanktile_2.Location = New System.Drawing.Point(1184, 680)
        Me.Blanktile_2.Size = New System.Drawing.Size(47, 47)
        Me.Blanktile_2.Visible = False
        Me.Blanktile_2.Name = "Blanktile_2"
        '
        'lbl_status
        '
        Me.lbl_status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.status})
        Me.lbl_status.Location = New System.Drawing.Point(0, 764)
        Me.lbl_status.Size = New System.Drawing.Size(1286, 22)
        Me.lbl_status.Name = "lbl_status"
        '
        'status
        '
        Me.status.Size = New System.Drawing.Size(0, 17)
        Me.status.Name = "status"
        '
        'MainFrm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1286, 786)
        Me.Controls.Add(Me.pb_A01)
        Me.Controls.Add(Me.pb_A02)
        Me.Controls.Add(Me.pb_A03)
        Me.Controls.Add(Me.pb_A04)
        Me.Controls.Add(Me.pb_A05)
        Me.Controls.Add(Me.pb_A06)
        Me.Controls.Add(Me.pb_A07)
        Me.Controls.Add(Me.pb_A08)
        Me.Controls.Add(Me.pb_A09)
        Me.Controls.Add(Me.pb_A10)
        Me.Controls.Add(Me.pb_A11)
        Me.Controls.Add(Me.pb_A12)
        Me.Controls.Add(Me.pb_A13)
        Me.Controls.Add(Me.pb_A14)
        Me.Controls.Add(Me.pb_A15)
        Me.Controls.Add(Me.pb_B01)
        Me.Controls.Add(Me.pb_B02)
        Me.Controls.Add(Me.pb_B03)
        Me.Controls.Add(Me.pb_B04)
        Me.Controls.Add(Me.pb_B05)
        Me.Controls.Add(Me.pb_B06)
        Me.Controls.Add(Me.pb_B07)
        Me.Controls.Add(Me.pb_B08)
        Me.Controls.Add(Me.pb_B09)
        Me.Controls.Add(Me.pb_B10)
        Me.Controls.Add(Me.pb_B11)
        Me.Controls.Add(Me.pb_B12)
        Me.Controls.Add(Me.pb_B13)
        Me.Controls.Add(Me.pb_B14)
        Me.Controls.Add(Me.pb_B15)
        Me.Controls.Add(Me.pb_C01)
        Me.Controls.Add(Me.pb_C02)
        Me.Controls.Add(Me.pb_C03)
        Me.Controls.Add(Me.pb_C04)
        Me.Controls.Add(Me.pb_C05)
        Me.Controls.Add(Me.pb_C06)
        Me.Controls.Add(Me.pb_C07)
        Me.Controls.Add(Me.pb_C08)
        Me.Controls.Add(Me.pb_C09)
        Me.Controls.Add(Me.pb_C10)
        Me.Controls.Add(Me.pb_C11)
        Me.Controls.Add(Me.pb_C12)
        Me.Controls.Add(Me.pb_C13)
        Me.Controls.Add(Me.pb_C14)
        Me.Controls.Add(Me.pb_C15)
        Me.Controls.Add(Me.pb_D01)
        Me.Controls.Add(Me.pb_D02)
        Me.Controls.Add(Me.pb_D03)
        Me.Controls.Add(Me.pb_D04)
        Me.Controls.Add(Me.pb_D05)
        Me.Controls.Add(Me.pb_D06)
        Me.Controls.Add(Me.pb_D07)
        Me.Controls.Add(Me.pb_D08)
        Me.Controls.Add(Me.pb_D09)
        Me.Controls.Add(Me.pb_D10)
        Me.Controls.Add(Me.pb_D11)
        Me.Controls.Add(Me.pb_D12)
        Me.Controls.Add(Me.pb_D13)
        Me.Controls.Add(Me.pb_D14)
        Me.Controls.Add(Me.pb_D15)
        Me.Controls.Add(Me.pb_E01)
        Me.Controls.Add(Me.pb_E02)
        Me.Controls.Add(Me.pb_E03)
        Me.Controls.Add(Me.pb_E04)
        Me.Controls.Add(Me.pb_E05)
        Me.Controls.Add(Me.pb_E06)
        Me.Controls.Add(Me.pb_E07)
        Me.Controls.Add(Me.pb_E08)
        Me.Controls.Add(Me.pb_E09)
        Me.Controls.Add(Me.pb_E10)
        Me.Controls.Add(Me.pb_E11)
        Me.Controls.Add(Me.pb_E12)
        Me.Controls.Add(Me.pb_E13)
        Me.Controls.Add(Me.pb_E14)
        Me.Controls.Add(Me.pb_E15)
        Me.Controls.Add(Me.pb_F01)
        Me.Controls.Add(Me.pb_F02)
        Me.Controls.Add(Me.pb_F03)
        Me.Controls.Add(Me.pb_F04)
        Me.Controls.Add(Me.pb_F05)
        Me.Controls.Add(Me.pb_F06)
        Me.Controls.Add(Me.pb_F07)
        Me.Controls.Add(Me.pb_F08)
        Me.Controls.Add(Me.pb_F09)
        Me.Controls.Add(Me.pb_F10)
        Me.Controls.Add(Me.pb_F11)
        Me.Controls.Add(Me.pb_F12)
        Me.Controls.Add(Me.pb_F13)
        Me.Controls.Add(Me.pb_F14)
        Me.Controls.Add(Me.pb_F15)
        Me.Controls.Add(Me.pb_G01)
        Me.Controls.Add(Me.pb_G02)
        Me.Controls.Add(Me.pb_G03)
        Me.Controls.Add(Me.pb_G04)
        Me.Controls.Add(Me.pb_G05)
        Me.Controls.Add(Me.pb_G06)
        Me.Controls.Add(Me.pb_G07)
        Me.Controls.Add(Me.pb_G08)
        Me.Controls.Add(Me.pb_G09)
        Me.Controls.Add(Me.pb_G10)
        Me.Controls.Add(Me.pb_G11)
        Me.Controls.Add(Me.pb_G12)
        Me.Controls.Add(Me.pb_G13)
        Me.Controls.Add(Me.pb_G14)
        Me.Controls.Add(Me.pb_G15)
        Me.Controls.Add(Me.pb_H01)
        Me.Controls.Add(Me.pb_H02)
        Me.Controls.Add(Me.pb_H03)
        Me.Controls.Add(Me.pb_H04)
        Me.Controls.Add(Me.pb_H05)
        Me.Controls.Add(Me.pb_H06)
        Me.Controls.Add(Me.pb_H07)
        Me.Controls.Add(Me.pb_H08)
        Me.Controls.Add(Me.pb_H09)
        Me.Controls.Add(Me.pb_H10)
        Me.Controls.Add(Me.pb_H11)
        Me.Controls.Add(Me.pb_H12)
        Me.Controls.Add(Me.pb_H13)
        Me.Controls.Add(Me.pb_H14)
        Me.Controls.Add(Me.pb_H15)
        Me.Controls.Add(Me.pb_I01)
        Me.Controls.Add(Me.pb_I02)
        Me.Controls.Add(Me.pb_I03)
        Me.Controls.Add(Me.pb_I04)
        Me.Controls.Add(Me.pb_I05)
        Me.Controls.Add(Me.pb_I06)
        Me.Controls.Add(Me.pb_I07)
        Me.Controls.Add(Me.pb_I08)
        Me.Controls.Add(Me.pb_I09)
        Me.Controls.Add(Me.pb_I10)
        Me.Controls.Add(Me.pb_I11)
        Me.Controls.Add(Me.pb_I12)
        Me.Controls.Add(Me.pb_I13)
        Me.Controls.Add(Me.pb_I14)
        Me.Controls.Add(Me.pb_I15)
        Me.Controls.Add(Me.pb_J01)
        Me.Controls.Add(Me.pb_J02)
        Me.Controls.Add(Me.pb_J03)
        Me.Controls.Add(Me.pb_J04)
        Me.Controls.Add(Me.pb_J05)
        Me.Controls.Add(Me.pb_J06)
        Me.Controls.Add(Me.pb_J07)
        Me.Controls.Add(Me.pb_J08)
        Me.Controls.Add(Me.pb_J09)
        Me.Controls.Add(Me.pb_J10)
        Me.Controls.Add(Me.pb_J11)
        Me.Controls.Add(Me.pb_J12)
        Me.Controls.Add(Me.pb_J13)
        Me.Controls.Add(Me.pb_J14)
        Me.Controls.Add(Me.pb_J15)
        Me.Controls.Add(Me.pb_K01)
        Me.Controls.Add(Me.pb_K02)
        Me.Controls.Add(Me.pb_K03)
        Me.Controls.Add(Me.pb_K04)
        Me.Controls.Add(Me.pb_K05)
        Me.Controls.Add(Me.pb_K06)
        Me.Controls.Add(Me.pb_K07)
        Me.Controls.Add(Me.pb_K08)
        Me.Controls.Add(Me.pb_K09)
        Me.Controls.Add(Me.pb_K10)
        Me.Controls.Add(Me.pb_K11)
        Me.Controls.Add(Me.pb_K12)
        Me.Controls.Add(Me.pb_K13)
        Me.Controls.Add(Me.pb_K14)
        Me.Controls.Add(Me.pb_K15)
        Me.Controls.Add(Me.pb_L01)
        Me.Controls.Add(Me.pb_L02)
        Me.Controls.Add(Me.pb_L03)
        Me.Controls.Add(Me.pb_L04)
        Me.Controls.Add(Me.pb_L05)
        Me.Controls.Add(Me.pb_L06)
        Me.Controls.Add(Me.pb_L07)
        Me.Controls.Add(Me.pb_L08)
        Me.Controls.Add(Me.pb_L09)
        Me.Controls.Add(Me.pb_L10)
        Me.Controls.Add(Me.pb_L11)
        Me.Controls.Add(Me.pb_L12)
        Me.Controls.Add(Me.pb_L13)
        Me.Controls.Add(Me.pb_L14)
        Me.Controls.Add(Me.pb_L15)
        Me.Controls.Add(Me.pb_M01)
        Me.Controls.Add(Me.pb_M02)
        Me.Controls.Add(Me.pb_M03)
        Me.Controls.Add(Me.pb_M04)
        Me.Controls.Add(Me.pb_M05)
        Me.Controls.Add(Me.pb_M06)
        Me.Controls.Add(Me.pb_M07)
        Me.Controls.Add(Me.pb_M08)
        Me.Controls.Add(Me.pb_M09)
        Me.Controls.Add(Me.pb_M10)
        Me.Controls.Add(Me.pb_M11)
        Me.Controls.Add(Me.pb_M12)
        Me.Controls.Add(Me.pb_M13)
        Me.Controls.Add(Me.pb_M14)
        Me.Controls.Add(Me.pb_M15)
        Me.Controls.Add(Me.pb_N01)
        Me.Controls.Add(Me.pb_N02)
        Me.Controls.Add(Me.pb_N03)
        Me.Controls.Add(Me.pb_N04)
        Me.Controls.Add(Me.pb_N05)
        Me.Controls.Add(Me.pb_N06)
        Me.Controls.Add(Me.pb_N07)
        Me.Controls.Add(Me.pb_N08)
        Me.Controls.Add(Me.pb_N09)
        Me.Controls.Add(Me.pb_N10)
        Me.Controls.Add(Me.pb_N11)
        Me.Controls.Add(Me.pb_N12)
        Me.Controls.Add(Me.pb_N13)
        Me.Controls.Add(Me.pb_N14)
        Me.Controls.Add(Me.pb_N15)
        Me.Controls.Add(Me.pb_O01)
        Me.Controls.Add(Me.pb_O02)
        Me.Controls.Add(Me.pb_O03)
        Me.Controls.Add(Me.pb_O04)
        Me.Controls.Add(Me.pb_O05)
        Me.Controls.Add(Me.pb_O06)
        Me.Controls.Add(Me.pb_O07)
        Me.Controls.Add(Me.pb_O08)
        Me.Controls.Add(Me.pb_O09)
        Me.Controls.Add(Me.pb_O10)
        Me.Controls.Add(Me.pb_O11)
        Me.Controls.Add(Me.pb_O12)
        Me.Controls.Add(Me.pb_O13)
        Me.Controls.Add(Me.pb_O14)
        Me.Controls.Add(Me.pb_O15)
        Me.Controls.Add(Me.pb_new_game)
        Me.Controls.Add(Me.pb_stop_game)
        Me.Controls.Add(Me.pb_undo)
        Me.Controls.Add(Me.pb_shuffle_bag)
        Me.Controls.Add(Me.pb_letterbord_1)
        Me.Controls.Add(Me.pb_player1_letter1)
        Me.Controls.Add(Me.pb_player1_letter2)
        Me.Controls.Add(Me.pb_player1_letter3)
        Me.Controls.Add(Me.pb_player1_letter4)
        Me.Controls.Add(Me.pb_player1_letter5)
        Me.Controls.Add(Me.pb_player1_letter6)
        Me.Controls.Add(Me.pb_player1_letter7)
        Me.Controls.Add(Me.pb_player1_play)
        Me.Controls.Add(Me.pb_player1_swap)
        Me.Controls.Add(Me.pb_player1_pass)
        Me.Controls.Add(Me.lbl_player1)
        Me.Controls.Add(Me.player1_score)
        Me.Controls.Add(Me.pb_letterbord_2)
        Me.Controls.Add(Me.pb_player2_letter1)
        Me.Controls.Add(Me.pb_player2_letter2)
        Me.Controls.Add(Me.pb_player2_letter3)
        Me.Controls.Add(Me.pb_player2_letter4)
        Me.Controls.Add(Me.pb_player2_letter5)
        Me.Controls.Add(Me.pb_player2_letter6)
        Me.Controls.Add(Me.pb_player2_letter7)
        Me.Controls.Add(Me.pb_player2_play)
        Me.Controls.Add(Me.pb_player2_swap)
        Me.Controls.Add(Me.pb_player2_pass)
        Me.Controls.Add(Me.lbl_player2)
        Me.Controls.Add(Me.player2_score)
        Me.Controls.Add(Me.pb_letterbord_3)
        Me.Controls.Add(Me.pb_player3_letter1)
        Me.Controls.Add(Me.pb_player3_letter2)
        Me.Controls.Add(Me.pb_player3_letter3)
        Me.Controls.Add(Me.pb_player3_letter4)
        Me.Controls.Add(Me.pb_player3_letter5)
        Me.Controls.Add(Me.pb_player3_letter6)
        Me.Controls.Add(Me.pb_player3_letter7)
        Me.Controls.Add(Me.pb_player3_play)
        Me.Controls.Add(Me.pb_player3_swap)
        Me.Controls.Add(Me.pb_player3_pass)
        Me.Controls.Add(Me.lbl_player3)
        Me.Controls.Add(Me.player3_score)
        Me.Controls.Add(Me.pb_letterbord_4)
        Me.Controls.Add(Me.pb_player4_letter1)
        Me.Controls.Add(Me.pb_player4_letter2)
        Me.Controls.Add(Me.pb_player4_letter3)
        Me.Controls.Add(Me.pb_player4_letter4)
        Me.Controls.Add(Me.pb_player4_letter5)
        Me.Controls.Add(Me.pb_player4_letter6)
        Me.Controls.Add(Me.pb_player4_letter7)
        Me.Controls.Add(Me.pb_player4_play)
        Me.Controls.Add(Me.pb_player4_swap)
        Me.Controls.Add(Me.pb_player4_pass)
        Me.Controls.Add(Me.lbl_player4)
        Me.Controls.Add(Me.player4_score)
        Me.Controls.Add(Me.pb_crown)
        Me.Controls.Add(Me.pb_swap1)
        Me.Controls.Add(Me.pb_swap2)
        Me.Controls.Add(Me.pb_swap3)
        Me.Controls.Add(Me.pb_swap4)
        Me.Controls.Add(Me.pb_swap5)
        Me.Controls.Add(Me.pb_swap6)
        Me.Controls.Add(Me.pb_swap7)
        Me.Controls.Add(Me.pb_tile_bag)
        Me.Controls.Add(Me.lbl_tile_count)
        Me.Controls.Add(Me.pb_flag)
        Me.Controls.Add(Me.lst_log)
        Me.Controls.Add(Me.btn_clear)
        Me.Controls.Add(Me.txt_highscore)
        Me.Controls.Add(Me.btn_erase_high_score)
        Me.Controls.Add(Me.chk_words)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LinkLabel)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.pb_temp)
        Me.Controls.Add(Me.pb_temp_4_swap)
        Me.Controls.Add(Me.pb_parkletters)
        Me.Controls.Add(Me.Blanktile_1)
        Me.Controls.Add(Me.Blanktile_2)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "MainFrm"
        Me.Text = "Scrabble"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.lbl_status.ResumeLayout(False)
        Me.lbl_status.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents lbl_status As System.Windows.Forms.StatusStrip
    Friend WithEvents status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pb_A01 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A02 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A03 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A04 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A05 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A06 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A07 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A08 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A09 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A13 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O13 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O09 As System.Windows.Forms.PictureBox
End Class
End Namespace
