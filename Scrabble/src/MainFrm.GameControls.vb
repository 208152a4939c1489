' Implements the main form's startup and the handlers behind its menus, picture-box buttons and
' swap slot. On Load, MainFrm_Load sets up log paths and game objects, restores the high score,
' dictionary flag and word-check option from My.Settings, and raises FormStartingUp so that
' setting the checkbox in code is not saved back. Each PictureBox used as a button keeps its state
' in a Tag string ("enabled", "disabled" and, for the shuffle bag, "gotfocus"). MouseEnter and
' MouseLeave swap images from the graphics form based on that Tag, and Click checks it before
' handing off to DoSwap, DoPass, DoPlay, DoUndo or ShuffleBag. Starting a new game depends on
' GameStage, the ChoosePlayers dialog and the shared CancelWasPressed flag.
Imports System.Windows.Forms.Control
Imports System.IO
Imports Microsoft.VisualBasic
Namespace Scrabble
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the designer-created controls; this must run before Load touches any of them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Mainframe"

    ''' <summary>
    ''' Runs once when the form is first shown. It prepares state in a fixed order and ends by
    ''' clearing FormStartingUp, which it raised at the start.
    ''' </summary>
    Private Sub MainFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' While this is True, chk_words_CheckedChanged returns at once, so CheckGoedZetten can set
        ' the checkbox without writing the setting back.
        FormStartingUp = True
        MeldStatus("Welcome to Scrabble! (This Windows version is for educational purposes only)")
        ' Log files go in a "log" folder beside the application's executable.
        LogDir = Path.Combine(My.Application.Info.DirectoryPath, "log")
        ' The file name joins year, month, day, hour, minute and second with no separators or
        ' padding, giving a per-run name built from the start time.
        DebugLogFile = Path.Combine(LogDir, "Debugrun_" + Date.Now.Year.ToString + Date.Now.Month.ToString + Date.Now.Day.ToString + Date.Now.Hour.ToString + Date.Now.Minute.ToString + Date.Now.Second.ToString + ".log")
        ' With KeyPreview on, the form receives key events before the focused control does.
        KeyPreview = True

        Fixate_Parent_LetterBordjes()

        ' Initialize Players object
        InitPlayers()

        ' Initialize Letters object
        InitLetters()

        ' Initialize Buren array
        InitBuren()
        ' The four directional neighbour arrays are filled right after the base Buren array.
        InitUpBuren()
        InitDownBuren()
        InitLeftBuren()
        InitRightBuren()

        ' Set tile count label to 0
        SetTileCountlabel()
        ' Gives the new-game button the initial focus.
        pb_new_game.Select()

        ' letter can be dropped here
        pb_H08.AllowDrop = True

        ' Fill the High Score, if any
        If My.Settings.HighScorePlayer = "none" Or My.Settings.HighScorePlayer = "" Then
            ' A player name of "none" or empty means no high score is stored, so the label stays
            ' hidden.
            txt_highscore.Visible = False
        Else
            ' Shows the stored value and player name, and makes the reset button available.
            txt_highscore.Text = "High score " + My.Settings.HighScoreValue + " (" + My.Settings.HighScorePlayer + ")"
            txt_highscore.Visible = True
            btn_erase_high_score.Visible = True
        End If

        ' Set an appropriate flag for the Dictionary in use
        Select Case My.Settings.Dictionary
            ' The flag image and caption follow the Dictionary setting. Only "Dutch" and "English"
            ' are handled.
            Case "Dutch"
                pb_flag.Image = graphics.pb_nl.Image
                TextBox1.Text = "Validate words in the Dutch dictionary"
                Label1.Visible = False
                LinkLabel.Visible = False
            Case "English"
                pb_flag.Image = graphics.pb_en.Image
                TextBox1.Text = "Validate words in the English dictionary"
                ' The extra label and link are shown only for the English dictionary.
                Label1.Visible = True
                LinkLabel.Visible = True

            ' Any other Dictionary value leaves the flag and caption as designed.
            Case Else
                ' there is none so far
        End Select

        ' Load Settings for 'Check word validity'
        CheckGoedZetten()

        ' Startup is done; from now on, checkbox changes by the user are saved.
        FormStartingUp = False

    End Sub

    ''' <summary>
    ''' Restores the word-check checkbox from the integer setting. 0 leaves it unchecked, and any
    ''' other value checks it.
    ''' </summary>
    Private Sub CheckGoedZetten()
        If My.Settings.CheckWords = 0 Then
            chk_words.Checked = False

        Else
            chk_words.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the settings dialog modally; the main form waits until it closes.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        Settings.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click

        ' Opens the dictionary-checker web page with the system's default handler. Any failure is
        ' shown in a message box instead of ending the program.
        Try
            System.Diagnostics.Process.Start("https://scrabblewordfinder.org//dictionary-checker")
        Catch ex As Exception
            MsgBox("Unexpected error: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Exits the program. A running game needs confirmation and is closed out through
    ''' DeclareWinnerAndCloseGame before the form closes.
    ''' </summary>
    Private Sub ExitGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitGameToolStripMenuItem.Click
        If Init.GameStage = "Running" Then
            Dim result As MsgBoxResult = MsgBox(" Please confirm to Stop and Exit this game.", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Scrabble asks:")
            ' MsgBoxResult 1 is Ok and 6 is Yes; either one confirms.
            If result = 1 Or result = 6 Then
                DeclareWinnerAndCloseGame(False)

                ' The form is closed and the application told to exit; End then stops the process
                ' at once.
                Me.Close()
                Application.Exit()
                End
            Else
                ' On Cancel the game stays as it was, and only a log line is written.
                Log("Game continues..")
            End If

        Else
            ' With no running game, exit happens without asking.
            Me.Close()
            Application.Exit()
            End
        End If

    End Sub

    Private Sub AboutScrabbleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutScrabbleToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        FrmDistribution.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reuses the new-game button handler; that handler ignores its sender and event arguments, so
    ''' Nothing is passed.
    ''' </summary>
    Private Sub NewGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewGameToolStripMenuItem.Click
        pb_new_game_Click(Nothing, Nothing)
    End Sub

    Private Sub ResetHighScoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetHighScoreToolStripMenuItem.Click
        btn_erase_high_score_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Copies the checkbox into the CheckWordsInDictionary field and the persisted CheckWords
    ''' setting (1 or 0), saving at once so the choice survives a restart.
    ''' </summary>
    Private Sub setCheckWordsInDictionary()
        ' Set Check Words In Dictionary
        If chk_words.Checked = True Then
            CheckWordsInDictionary = True
            My.Settings.CheckWords = 1
        Else
            CheckWordsInDictionary = False
            My.Settings.CheckWords = 0
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Ignored during startup, so loading the saved value does not trigger a save of that same
    ''' value.
    ''' </summary>
    Private Sub chk_words_CheckedChanged(sender As Object, e As EventArgs) Handles chk_words.CheckedChanged
        If FormStartingUp Then Exit Sub
        setCheckWordsInDictionary()
    End Sub

    ''' <summary>
    ''' Clears the stored high score after confirmation and hides its label and reset button.
    ''' </summary>
    Private Sub btn_erase_high_score_Click(sender As Object, e As EventArgs) Handles btn_erase_high_score.Click
        ' The setting is compared as the text "0", which means there is nothing to reset.
        If My.Settings.HighScoreValue = "0" Then
            MsgBox("No High Score present to reset.", , "Scrabble says:")
        Else
            ' Only Yes (6) can confirm here; No or Cancel leave the high score untouched.
            Dim responseValue As MsgBoxResult = MsgBox("Please confirm a reset of the High Score.", MsgBoxStyle.YesNoCancel, "Scrabble says:")
            If responseValue = 1 Or responseValue = 6 Then
                My.Settings.HighScorePlayer = "none"
                My.Settings.HighScoreValue = 0
                My.Settings.Save()

                txt_highscore.Visible = False
                btn_erase_high_score.Visible = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Empties only the items shown in lst_log.
    ''' </summary>
    Private Sub btn_clear_Click(sender As Object, e As EventArgs) Handles btn_clear.Click

        lst_log.Items.Clear()

    End Sub

    ''' <summary>
    ''' Hover pattern shared by the picture buttons: the highlighted image appears only when Tag is
    ''' "enabled", so a disabled button shows no hover effect.
    ''' </summary>
    Private Sub pb_stop_game_MouseEnter(sender As Object, e As EventArgs) Handles pb_stop_game.MouseEnter
        If pb_stop_game.Tag = "enabled" Then
            pb_stop_game.Image = graphics.pb_stop_game_gotfocus.Image

        End If

    End Sub

    ''' <summary>
    ''' Restores the image that matches the current Tag. Any Tag other than "enabled" shows the
    ''' disabled image.
    ''' </summary>
    Private Sub pb_stop_game_MouseLeave(sender As Object, e As EventArgs) Handles pb_stop_game.MouseLeave
        If pb_stop_game.Tag = "enabled" Then
            pb_stop_game.Image = graphics.pb_stop_game_enabled.Image
        Else
            pb_stop_game.Image = graphics.pb_stop_game_disabled.Image
        End If
    End Sub

    ''' <summary>
    ''' Unlike most buttons here, this one acts on any Tag except "disabled".
    ''' </summary>
    Private Sub pb_stop_game_Click(sender As Object, e As EventArgs) Handles pb_stop_game.Click
        If pb_stop_game.Tag <> "disabled" Then
            Dim result As MsgBoxResult = MsgBox(" Please confirm to Stop and Finish this game.", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Scrabble asks:")
            If result = 1 Or result = 6 Then
                ' After confirmation (Ok = 1), the game is ended and a winner is declared; Cancel
                ' only logs that play continues.
                DeclareWinnerAndCloseGame(False)
            Else
                Log("Game continues..")
            End If
        End If
    End Sub

    Private Sub pb_undo_MouseEnter(sender As Object, e As EventArgs) Handles pb_undo.MouseEnter
        If pb_undo.Tag = "enabled" Then

            pb_undo.Image = graphics.pb_undo_gotfocus.Image
        End If

    End Sub

    Private Sub pb_undo_MouseLeave(sender As Object, e As EventArgs) Handles pb_undo.MouseLeave
        If pb_undo.Tag = "enabled" Then
            pb_undo.Image = graphics.pb_undo_enabled.Image
        Else
            pb_undo.Image = graphics.pb_undo_disabled.Image
        End If
    End Sub

    ''' <summary>
    ''' Nothing happens when the button is disabled or PreviousPlayer holds the sentinel -1;
    ''' otherwise DoUndo runs.
    ''' </summary>
    Private Sub pb_undo_Click(sender As Object, e As EventArgs) Handles pb_undo.Click
        If pb_undo.Tag = "disabled" Or PreviousPlayer = -1 Then

        Else
            DoUndo()
        End If
    End Sub

    ''' <summary>
    ''' The new-game button has no disabled state, so its hover always switches images.
    ''' </summary>
    Private Sub pb_new_game_MouseEnter(sender As Object, e As EventArgs) Handles pb_new_game.MouseEnter
        pb_new_game.Image = graphics.pb_new_game_gotfocus.Image
    End Sub

    Private Sub pb_new_game_MouseLeave(sender As Object, e As EventArgs) Handles pb_new_game.MouseLeave
        pb_new_game.Image = graphics.pb_new_game_enabled.Image
    End Sub

    ''' <summary>
    ''' The shuffle button's state comes from the tile-count label, not from a preset Tag. With a
    ''' count of 0, hovering changes nothing.
    ''' </summary>
    Private Sub pb_shuffle_bag_MouseEnter(sender As Object, e As EventArgs) Handles pb_shuffle_bag.MouseEnter
        If CInt(lbl_tile_count.Text) <> 0 Then
            pb_shuffle_bag.Image = graphics.pb_shuffle_gotfocus.Image
            pb_shuffle_bag.Tag = "gotfocus"
        End If

    End Sub

    ''' <summary>
    ''' Leaving the button writes a Tag of "enabled" or "disabled" from the current tile count, so
    ''' its Tag reflects the count seen at the last hover.
    ''' </summary>
    Private Sub pb_shuffle_bag_MouseLeave(sender As Object, e As EventArgs) Handles pb_shuffle_bag.MouseLeave
        If CInt(lbl_tile_count.Text) <> 0 Then
            pb_shuffle_bag.Image = graphics.pb_shuffle_enabled.Image
            pb_shuffle_bag.Tag = "enabled"
        Else
            pb_shuffle_bag.Image = graphics.pb_shuffle_disabled.Image
            pb_shuffle_bag.Tag = "disabled"
        End If
    End Sub

    ''' <summary>
    ''' A Tag of "gotfocus" still passes this check, because only "disabled" blocks the click.
    ''' </summary>
    Private Sub pb_shuffle_bag_Click(sender As Object, e As EventArgs) Handles pb_shuffle_bag.Click
        If pb_shuffle_bag.Tag <> "disabled" Then
            ' The count is read again, since the Tag is only refreshed on hover and may be out of
            ' date. At 0 tiles, only a log line is written.
            If CInt(lbl_tile_count.Text) <> 0 Then
                ShuffleBag()
                Log("Letter bag contents shuffled")
            Else
                Log("No letters left in bag to shuffle")
            End If
        End If
    End Sub

#End Region

#Region "Crown"

    ''' <summary>
    ''' Hides the crown image wherever it is currently attached.
    ''' </summary>
    Public Sub HideCrown()
        pb_crown.Visible = False
    End Sub

    ''' <summary>
    ''' Moves the crown onto the letter board of the player at PlayerInx, where 0 through 3 map to
    ''' boards 1 through 4. Any other index leaves the current parent in place but still shows the
    ''' crown.
    ''' </summary>
    Public Sub CrownTheVictor(PlayerInx As Integer)
        Select Case PlayerInx
            Case 0
                pb_crown.Parent = pb_letterbord_1
            Case 1
                pb_crown.Parent = pb_letterbord_2
            Case 2
                pb_crown.Parent = pb_letterbord_3
            Case 3
                pb_crown.Parent = pb_letterbord_4
        End Select
        ' The location is relative to the new parent board, so the crown sits at the same spot on
        ' whichever board it is attached to.
        pb_crown.Location = New System.Drawing.Point(136, 53)
        pb_crown.BringToFront()
        pb_crown.Visible = True
    End Sub

#End Region

#Region "New Game"

    ''' <summary>
    ''' Starting a new game depends on GameStage: "Running" needs confirmation first, "SetUp" is
    ''' refused, and "Idle" goes straight to player selection. Any other value does nothing.
    ''' </summary>
    Private Sub pb_new_game_Click(sender As Object, e As EventArgs) Handles pb_new_game.Click

        Dim Result As MsgBoxResult

        Select Case GameStage
            Case "Running"
                ' Ok (1) goes on to player selection; Cancel leaves the Select with the current
                ' game untouched.
                Result = MsgBox("Realy abondon current game?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Scrabble says:")
                If Result = 1 Or Result = 6 Then
                    ' Ok, move on
                Else
                    Exit Select
                End If
                ' ChoosePlayers signals cancellation through the shared CancelWasPressed flag. The
                ' flag is cleared here so the next dialog starts fresh.
                ChoosePlayers.ShowDialog()

                If CancelWasPressed = True Then
                    CancelWasPressed = False
                    Exit Select
                End If

                ' SetupNewGame runs only after players were chosen without cancelling.
                SetupNewGame()

            Case "SetUp"
                MsgBox("Game is setting up, please wait until setup is done")

            Case "Idle"
                ChoosePlayers.ShowDialog()

                If CancelWasPressed = True Then
                    CancelWasPressed = False
                    Exit Select
                End If

                SetupNewGame()
        End Select
    End Sub

#End Region

#Region "Swap letters"

    ''' <summary>
    ''' The four swap buttons differ only in the Tag they check. Each passes its own sender on to
    ''' DoSwap.
    ''' </summary>
    Private Sub pb_player1_swap_Click(sender As Object, e As EventArgs) Handles pb_player1_swap.Click
        If pb_player1_swap.Tag = "enabled" Then

            DoSwap(sender, e)

        End If
    End Sub

    Private Sub pb_player1_swap_MouseEnter(sender As Object, e As EventArgs) Handles pb_player1_swap.MouseEnter
        If pb_player1_swap.Tag = "enabled" Then
            pb_player1_swap.Image = graphics.pb_swap_gotfocus.Image
        End If
    End Sub

    Private Sub pb_player1_swap_MouseLeave(sender As Object, e As EventArgs) Handles pb_player1_swap.MouseLeave
        If pb_player1_swap.Tag = "enabled" Then
            pb_player1_swap.Image = graphics.pb_swap_enabled.Image
        Else
            pb_player1_swap.Image = graphics.pb_swap_disabled.Image
        End If
    End Sub

    Private Sub pb_player2_swap_Click(sender As Object, e As EventArgs) Handles pb_player2_swap.Click
        If pb_player2_swap.Tag = "enabled" Then

            DoSwap(sender, e)

        End If
    End Sub

    Private Sub pb_player2_swap_MouseEnter(sender As Object, e As EventArgs) Handles pb_player2_swap.MouseEnter
        If pb_player2_swap.Tag = "enabled" Then
            pb_player2_swap.Image = graphics.pb_swap_gotfocus.Image
        End If
    End Sub

    Private Sub pb_player2_swap_MouseLeave(sender As Object, e As EventArgs) Handles pb_player2_swap.MouseLeave
        If pb_player2_swap.Tag = "enabled" Then
            pb_player2_swap.Image = graphics.pb_swap_enabled.Image
        Else
            pb_player2_swap.Image = graphics.pb_swap_disabled.Image
        End If
    End Sub

    Private Sub pb_player3_swap_Click(sender As Object, e As EventArgs) Handles pb_player3_swap.Click
        If pb_player3_swap.Tag = "enabled" Then

            DoSwap(sender, e)

        End If
    End Sub

    Private Sub pb_player3_swap_MouseEnter(sender As Object, e As EventArgs) Handles pb_player3_swap.MouseEnter
        If pb_player3_swap.Tag = "enabled" Then
            pb_player3_swap.Image = graphics.pb_swap_gotfocus.Image
        End If
    End Sub

    Private Sub pb_player3_swap_MouseLeave(sender As Object, e As EventArgs) Handles pb_player3_swap.MouseLeave
        If pb_player3_swap.Tag = "enabled" Then
            pb_player3_swap.Image = graphics.pb_swap_enabled.Image
        Else
            pb_player3_swap.Image = graphics.pb_swap_disabled.Image
        End If
    End Sub

    Private Sub pb_player4_swap_Click(sender As Object, e As EventArgs) Handles pb_player4_swap.Click
        If pb_player4_swap.Tag = "enabled" Then

            DoSwap(sender, e)

        End If
    End Sub

    Private Sub pb_player4_swap_MouseEnter(sender As Object, e As EventArgs) Handles pb_player4_swap.MouseEnter
        If pb_player4_swap.Tag = "enabled" Then
            pb_player4_swap.Image = graphics.pb_swap_gotfocus.Image
        End If
    End Sub

    Private Sub pb_player4_swap_MouseLeave(sender As Object, e As EventArgs) Handles pb_player4_swap.MouseLeave
        If pb_player4_swap.Tag = "enabled" Then
            pb_player4_swap.Image = graphics.pb_swap_enabled.Image
        Else
            pb_player4_swap.Image = graphics.pb_swap_disabled.Image
        End If
    End Sub

#End Region

#Region "Pass the turn"

    Private Sub pb_player1_pass_MouseEnter(sender As Object, e As EventArgs) Handles pb_player1_pass.MouseEnter
        If pb_player1_pass.Tag = "enabled" Then
            pb_player1_pass.Image = graphics.pb_pass_gotfocus.Image
        End If
    End Sub

    Private Sub pb_player1_pass_MouseLeave(sender As Object, e As EventArgs) Handles pb_player1_pass.MouseLeave
        If pb_player1_pass.Tag = "enabled" Then
            pb_player1_pass.Image = graphics.pb_pass_enabled.Image
        Else
            pb_player1_pass.Image = graphics.pb_pass_disabled.Image
        End If
    End Sub

    ''' <summary>
    ''' DoPass takes no argument, so the four pass handlers differ only in which button's Tag they
    ''' check.
    ''' </summary>
    Private Sub pb_player1_pass_Click(sender As Object, e As EventArgs) Handles pb_player1_pass.Click
        If pb_player1_pass.Tag = "enabled" Then

            DoPass()

        End If
    End Sub

    Private Sub pb_player2_pass_MouseEnter(sender As Object, e As EventArgs) Handles pb_player2_pass.MouseEnter
        If pb_player2_pass.Tag = "enabled" Then
            pb_player2_pass.Image = graphics.pb_pass_gotfocus.Image
        End If
    End Sub

    Private Sub pb_player2_pass_MouseLeave(sender As Object, e As EventArgs) Handles pb_player2_pass.MouseLeave
        If pb_player2_pass.Tag = "enabled" Then
            pb_player2_pass.Image = graphics.pb_pass_enabled.Image
        Else
            pb_player2_pass.Image = graphics.pb_pass_disabled.Image
        End If
    End Sub

    Private Sub pb_player2_pass_Click(sender As Object, e As EventArgs) Handles pb_player2_pass.Click
        If pb_player2_pass.Tag = "enabled" Then

            DoPass()

        End If
    End Sub

    Private Sub pb_player3_pass_MouseEnter(sender As Object, e As EventArgs) Handles pb_player3_pass.MouseEnter
        If pb_player3_pass.Tag = "enabled" Then
            pb_player3_pass.Image = graphics.pb_pass_gotfocus.Image
        End If
    End Sub

    Private Sub pb_player3_pass_MouseLeave(sender As Object, e As EventArgs) Handles pb_player3_pass.MouseLeave
        If pb_player3_pass.Tag = "enabled" Then
            pb_player3_pass.Image = graphics.pb_pass_enabled.Image
        Else
            pb_player3_pass.Image = graphics.pb_pass_disabled.Image
        End If
    End Sub

    Private Sub pb_player3_pass_Click(sender As Object, e As EventArgs) Handles pb_player3_pass.Click
        If pb_player3_pass.Tag = "enabled" Then

            DoPass()

        End If
    End Sub

    Private Sub pb_player4_pass_MouseEnter(sender As Object, e As EventArgs) Handles pb_player4_pass.MouseEnter
        If pb_player4_pass.Tag = "enabled" Then
            pb_player4_pass.Image = graphics.pb_pass_gotfocus.Image
        End If
    End Sub

    Private Sub pb_player4_pass_MouseLeave(sender As Object, e As EventArgs) Handles pb_player4_pass.MouseLeave
        If pb_player4_pass.Tag = "enabled" Then
            pb_player4_pass.Image = graphics.pb_pass_enabled.Image
        Else
            pb_player4_pass.Image = graphics.pb_pass_disabled.Image
        End If
    End Sub

    Private Sub pb_player4_pass_Click(sender As Object, e As EventArgs) Handles pb_player4_pass.Click
        If pb_player4_pass.Tag = "enabled" Then

            DoPass()

        End If
    End Sub

#End Region

#Region "Play the turn"

    ''' <summary>
    ''' Play buttons use the same Tag-driven hover pattern as swap and pass.
    ''' </summary>
    Private Sub pb_player1_play_MouseEnter(sender As Object, e As EventArgs) Handles pb_player1_play.MouseEnter
        If pb_player1_play.Tag = "enabled" Then
            pb_player1_play.Image = graphics.pb_play_gotfocus.Image
        End If

    End Sub

    Private Sub pb_player1_play_MouseLeave(sender As Object, e As EventArgs) Handles pb_player1_play.MouseLeave
        If pb_player1_play.Tag = "enabled" Then
            pb_player1_play.Image = graphics.pb_play_enabled.Image
        Else
            pb_player1_play.Image = graphics.pb_play_disabled.Image
        End If
    End Sub

    Private Sub pb_player2_play_MouseEnter(sender As Object, e As EventArgs) Handles pb_player2_play.MouseEnter
        If pb_player2_play.Tag = "enabled" Then
            pb_player2_play.Image = graphics.pb_play_gotfocus.Image
        End If
    End Sub

    Private Sub pb_player2_play_MouseLeave(sender As Object, e As EventArgs) Handles pb_player2_play.MouseLeave
        If pb_player2_play.Tag = "enabled" Then
            pb_player2_play.Image = graphics.pb_play_enabled.Image
        Else
            pb_player2_play.Image = graphics.pb_play_disabled.Image
        End If
    End Sub

    Private Sub pb_player3_play_MouseEnter(sender As Object, e As EventArgs) Handles pb_player3_play.MouseEnter
        If pb_player3_play.Tag = "enabled" Then
            pb_player3_play.Image = graphics.pb_play_gotfocus.Image
        End If
    End Sub

    Private Sub pb_player3_play_MouseLeave(sender As Object, e As EventArgs) Handles pb_player3_play.MouseLeave
        If pb_player3_play.Tag = "enabled" Then
            pb_player3_play.Image = graphics.pb_play_enabled.Image
        Else
            pb_player3_play.Image = graphics.pb_play_disabled.Image
        End If
    End Sub

    Private Sub pb_player4_play_MouseEnter(sender As Object, e As EventArgs) Handles pb_player4_play.MouseEnter
        If pb_player4_play.Tag = "enabled" Then
            pb_player4_play.Image = graphics.pb_play_gotfocus.Image
        End If
    End Sub

    Private Sub pb_player4_play_MouseLeave(sender As Object, e As EventArgs) Handles pb_player4_play.MouseLeave
        If pb_player4_play.Tag = "enabled" Then
            pb_player4_play.Image = graphics.pb_play_enabled.Image
        Else
            pb_player4_play.Image = graphics.pb_play_disabled.Image
        End If
    End Sub

    ''' <summary>
    ''' Declared Public, unlike the other click handlers, so code outside this form can also trigger
    ''' a play. The clicked button is passed to DoPlay as sender.
    ''' </summary>
    Public Sub pb_player1_play_Click(sender As Object, e As EventArgs) Handles pb_player1_play.Click
        If pb_player1_play.Tag = "enabled" Then

            DoPlay(sender)

        End If
    End Sub

    Public Sub pb_player2_play_Click(sender As Object, e As EventArgs) Handles pb_player2_play.Click
        If pb_player2_play.Tag = "enabled" Then

            DoPlay(sender)

        End If
    End Sub

    Public Sub pb_player3_play_Click(sender As Object, e As EventArgs) Handles pb_player3_play.Click
        If pb_player3_play.Tag = "enabled" Then

            DoPlay(sender)

        End If
    End Sub

    Public Sub pb_player4_play_Click(sender As Object, e As EventArgs) Handles pb_player4_play.Click
        If pb_player4_play.Tag = "enabled" Then

            DoPlay(sender)

        End If
    End Sub

    ''' <summary>
    ''' A dropped tile is handed to MoveLetterToSwapArea together with the target slot and the drag
    ''' data.
    ''' </summary>
    Private Sub pb_swap1_DragDrop(sender As Object, e As DragEventArgs) Handles pb_swap1.DragDrop
        MoveLetterToSwapArea(sender, e)

    End Sub

    Private Sub pb_swap1_DragEnter(sender As Object, e As DragEventArgs) Handles pb_swap1.DragEnter
        ' Only a swap slot whose Tag is empty accepts a drop, and only of a tile (a PictureBox).
        ' Tag is read late-bound from sender.
        If sender.tag <> "" OrElse Not e.Data.GetDataPresent(GetType(PictureBox)) Then
            e.Effect = DragDropEffects.None
        Else
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Passes a press on the swap slot to DoPlayerLetterMouseDown, with this slot as sender.
    ''' </summary>
    Private Sub pb_swap1_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_swap1.MouseDown
        DoPlayerLetterMouseDown(sender, e)

    End Sub

#End Region

End Class
End Namespace
