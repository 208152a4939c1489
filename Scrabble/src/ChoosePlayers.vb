' Lets the user choose one to four players in strict order, with an alias and a player type per
' slot, and stores the result in the shared PlayerSequence array. On Load, VulWaardenIn copies the
' current PlayerSequence back into the alias boxes and type combos. When the Dictionary setting is
' "Dutch", it also locks every type combo at index 0 and shows a warning. The four checkbox
' handlers keep the checked boxes a run starting at player 1, so AantalPlayers' count names
' exactly the slots to use. OK rebuilds PlayerSequence from that count and closes; Cancel only
' raises Init.CancelWasPressed and closes.
Namespace Scrabble
Public Class ChoosePlayers
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Cancelling leaves PlayerSequence exactly as it was; this flag is the only record that
        ' the form closed without a new selection.
        Init.CancelWasPressed = True
        Me.Close()
    End Sub
    Private Sub chk_player1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_player1.CheckedChanged
        ' Player 1 may only be unchecked when no later slot is checked. Setting Checked back to
        ' True raises this handler again, but then the test is False, so it does not loop.
        If Not chk_player1.Checked AndAlso (chk_player2.Checked Or chk_player3.Checked Or chk_player4.Checked) Then
            MsgBox("There has to be a first, cannot unselect now", MsgBoxStyle.Information, "Scrabble says:")
            chk_player1.Checked = True
        End If
    End Sub
    Private Sub chk_player2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_player2.CheckedChanged
        ' Checking slot 2 needs slot 1. Resetting to False re-enters this handler; the second test
        ' then finds 3 and 4 unchecked, because they cannot be checked without 2, so nothing more
        ' happens.
        If chk_player2.Checked AndAlso Not chk_player1.Checked Then
            MsgBox("There is no first player, cannot choose player 2", MsgBoxStyle.Exclamation, "Scrabble says:")
            chk_player2.Checked = False
            Exit Sub
        End If
        ' Unchecking 2 is refused while 3 or 4 is checked, which would otherwise leave a gap that
        ' AantalPlayers could not see.
        If Not chk_player2.Checked AndAlso (chk_player3.Checked Or chk_player4.Checked) Then
            MsgBox("There has to be a second player while a third and/or a fourth remains, cannot unselect this player",
                   MsgBoxStyle.Information, "Scrabble says:")
            chk_player2.Checked = True
            Exit Sub
        End If
    End Sub
    Private Sub chk_player3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_player3.CheckedChanged
        ' The prerequisites are tested from the lowest slot up, so the message names the first
        ' missing slot; e.g. with only 1 checked, ticking 3 reports that there is no second
        ' player.
        If chk_player3.Checked Then
            If Not chk_player1.Checked Then
                MsgBox("There is no first player, cannot choose player 3", MsgBoxStyle.Exclamation, "Scrabble says:")
                chk_player3.Checked = False
                Exit Sub
            End If
            If Not chk_player2.Checked Then
                MsgBox("There is no second player, cannot choose player 3", MsgBoxStyle.Exclamation, "Scrabble says:")
                chk_player3.Checked = False
                Exit Sub
            End If
        End If
        ' Same gap rule as for slot 2: slot 3 cannot be dropped while slot 4 depends on it.
        If Not chk_player3.Checked AndAlso chk_player4.Checked Then
            MsgBox("There has to be a third player while player 4 remains, cannot unselect this player",
                   MsgBoxStyle.Information, "Scrabble says:")
            chk_player3.Checked = True
            Exit Sub
        End If
    End Sub
    Private Sub chk_player4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_player4.CheckedChanged
        ' Slot 4 has only the checking rule, because no later slot depends on it being kept.
        If chk_player4.Checked Then
            If Not chk_player1.Checked Then
                MsgBox("There is no first player, cannot choose player 4", MsgBoxStyle.Exclamation, "Scrabble says:")
                chk_player4.Checked = False
                Exit Sub
            End If
            If Not chk_player2.Checked Then
                MsgBox("There is no second player, cannot choose player 4", MsgBoxStyle.Exclamation, "Scrabble says:")
                chk_player4.Checked = False
                Exit Sub
            End If
            If Not chk_player3.Checked Then
                MsgBox("There is no third player, cannot choose player 4", MsgBoxStyle.Exclamation, "Scrabble says:")
                chk_player4.Checked = False
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Counts the ticked boxes, giving 0 to 4. Because the handlers forbid gaps, a count of n means
    ''' slots 1 to n are the chosen ones; e.g. boxes 1, 2 and 3 ticked gives 3, and slot 4's alias
    ''' and type are ignored.
    ''' </summary>
    Public Function AantalPlayers() As Int32
        Dim lAantal As Int32 = 0
        If chk_player1.Checked Then lAantal += 1
        If chk_player2.Checked Then lAantal += 1
        If chk_player3.Checked Then lAantal += 1
        If chk_player4.Checked Then lAantal += 1
        Return lAantal
    End Function
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Dim localNumberOfPlayers As Int32 = AantalPlayers()

        ' With nothing ticked the form stays open and PlayerSequence is untouched.
        If AantalPlayers() = 0 Then
            MsgBox("No players defined, cannot start game", MsgBoxStyle.Information, "Scrabble says:")
            Exit Sub
        End If

        ' ReDim without Preserve throws away the previous entries and gives new elements default
        ' values, so every field is assigned again below. For 3 players the array gets elements 0
        ' to 2.
        ReDim PlayerSequence(localNumberOfPlayers - 1)
        ' Each case fills the first n elements the same way: slot k's alias and combo text go to
        ' element k-1, Index is the one-based slot number, Player is "Player k", and Score,
        ' StartsAsFirst and PreviousTurnWasPassed start at 0 or False. myTypeOfPlayer stores the
        ' combo's visible text, which VulWaardenIn later compares with "Human Opponent".
        Select Case localNumberOfPlayers
            Case 1
                PlayerSequence(0).Index = 1
                PlayerSequence(0).Name = Me.txt_alias_player1.Text
                PlayerSequence(0).myTypeOfPlayer = Me.cmb_player1.Text
                PlayerSequence(0).Player = "Player 1"
                PlayerSequence(0).StartsAsFirst = False
                PlayerSequence(0).Score = 0
                PlayerSequence(0).PreviousTurnWasPassed = False
            Case 2
                PlayerSequence(0).Index = 1
                PlayerSequence(0).Name = Me.txt_alias_player1.Text
                PlayerSequence(0).myTypeOfPlayer = Me.cmb_player1.Text
                PlayerSequence(0).Player = "Player 1"
                PlayerSequence(0).StartsAsFirst = False
                PlayerSequence(0).Score = 0
                PlayerSequence(0).PreviousTurnWasPassed = False
                PlayerSequence(1).Index = 2
                PlayerSequence(1).Name = Me.txt_alias_player2.Text
                PlayerSequence(1).myTypeOfPlayer = Me.cmb_player2.Text
                PlayerSequence(1).Player = "Player 2"
                PlayerSequence(1).StartsAsFirst = False
                PlayerSequence(1).Score = 0
                PlayerSequence(1).PreviousTurnWasPassed = False
            Case 3
                PlayerSequence(0).Index = 1
                PlayerSequence(0).Name = Me.txt_alias_player1.Text
                PlayerSequence(0).myTypeOfPlayer = Me.cmb_player1.Text
                PlayerSequence(0).Player = "Player 1"
                PlayerSequence(0).StartsAsFirst = False
                PlayerSequence(0).Score = 0
                PlayerSequence(0).PreviousTurnWasPassed = False
                PlayerSequence(1).Index = 2
                PlayerSequence(1).Name = Me.txt_alias_player2.Text
                PlayerSequence(1).myTypeOfPlayer = Me.cmb_player2.Text
                PlayerSequence(1).Player = "Player 2"
                PlayerSequence(1).StartsAsFirst = False
                PlayerSequence(1).Score = 0
                PlayerSequence(1).PreviousTurnWasPassed = False
                PlayerSequence(2).Index = 3
                PlayerSequence(2).Name = Me.txt_alias_player3.Text
                PlayerSequence(2).myTypeOfPlayer = Me.cmb_player3.Text
                PlayerSequence(2).Player = "Player 3"
                PlayerSequence(2).StartsAsFirst = False
                PlayerSequence(2).Score = 0
                PlayerSequence(2).PreviousTurnWasPassed = False
            Case 4
                PlayerSequence(0).Index = 1
                PlayerSequence(0).Name = Me.txt_alias_player1.Text
                PlayerSequence(0).myTypeOfPlayer = Me.cmb_player1.Text
                PlayerSequence(0).Player = "Player 1"
                PlayerSequence(0).StartsAsFirst = False
                PlayerSequence(0).Score = 0
                PlayerSequence(0).PreviousTurnWasPassed = False
                PlayerSequence(1).Index = 2
                PlayerSequence(1).Name = Me.txt_alias_player2.Text
                PlayerSequence(1).myTypeOfPlayer = Me.cmb_player2.Text
                PlayerSequence(1).Player = "Player 2"
                PlayerSequence(1).StartsAsFirst = False
                PlayerSequence(1).Score = 0
                PlayerSequence(1).PreviousTurnWasPassed = False
                PlayerSequence(2).Index = 3
                PlayerSequence(2).Name = Me.txt_alias_player3.Text
                PlayerSequence(2).myTypeOfPlayer = Me.cmb_player3.Text
                PlayerSequence(2).Player = "Player 3"
                PlayerSequence(2).StartsAsFirst = False
                PlayerSequence(2).Score = 0
                PlayerSequence(2).PreviousTurnWasPassed = False
                PlayerSequence(3).Index = 4
                PlayerSequence(3).Name = Me.txt_alias_player4.Text
                PlayerSequence(3).myTypeOfPlayer = Me.cmb_player4.Text
                PlayerSequence(3).Player = "Player 4"
                PlayerSequence(3).StartsAsFirst = False
                PlayerSequence(3).Score = 0
                PlayerSequence(3).PreviousTurnWasPassed = False
        End Select
        ' The form closes only after PlayerSequence has been rebuilt. This path does not touch
        ' Init.CancelWasPressed.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills the controls from PlayerSequence. All four combos are first put at index 0, so any
    ''' slot beyond PlayerSequence's length shows index 0. The checkboxes are not set here.
    ''' </summary>
    Private Sub VulWaardenIn()
        cmb_player1.SelectedIndex = 0
        cmb_player2.SelectedIndex = 0
        cmb_player3.SelectedIndex = 0
        cmb_player4.SelectedIndex = 0
        ' For the Dutch dictionary, every slot is forced to index 0 and its combo is disabled, so
        ' no other type can be chosen; only the aliases are restored.
        If My.Settings.Dictionary = "Dutch" Then
            txt_warning.Visible = True
            '
            ' At the moment, the Computer cannot handle more than one language
            ' The dictionaries are more or less files with an 'indexed sequented list of checked words'
            '
            cmb_player1.SelectedIndex = 0 ' index 0 stands for Human Opponent
            cmb_player1.Enabled = False
            cmb_player2.SelectedIndex = 0 ' index 0 stands for Human Opponent
            cmb_player2.Enabled = False
            cmb_player3.SelectedIndex = 0 ' index 0 stands for Human Opponent
            cmb_player3.Enabled = False
            cmb_player4.SelectedIndex = 0 ' index 0 stands for Human Opponent
            cmb_player4.Enabled = False
            ' Only lengths 1 to 4 copy anything. Any other length leaves the alias boxes
            ' unchanged.
            Select Case PlayerSequence.Length
                Case 1
                    txt_alias_player1.Text = PlayerSequence(0).Name
                Case 2
                    txt_alias_player1.Text = PlayerSequence(0).Name
                    txt_alias_player2.Text = PlayerSequence(1).Name
                Case 3
                    txt_alias_player1.Text = PlayerSequence(0).Name
                    txt_alias_player2.Text = PlayerSequence(1).Name
                    txt_alias_player3.Text = PlayerSequence(2).Name
                Case 4
                    txt_alias_player1.Text = PlayerSequence(0).Name
                    txt_alias_player2.Text = PlayerSequence(1).Name
                    txt_alias_player3.Text = PlayerSequence(2).Name
                    txt_alias_player4.Text = PlayerSequence(3).Name
            End Select
            ' Leaving here is required. Otherwise the code below would hide the warning again and
            ' re-enable the locked combos.
            Exit Sub
        End If

        ' For any other dictionary the warning is hidden and every combo can be changed again.
        txt_warning.Visible = False
        cmb_player1.Enabled = True
        cmb_player2.Enabled = True
        cmb_player3.Enabled = True
        cmb_player4.Enabled = True
        ' Names are restored slot by slot, and the stored type text is mapped back to an index:
        ' exactly "Human Opponent" gives 0, and any other text gives 1. For example, a length of 2
        ' whose second entry is not "Human Opponent" sets cmb_player2 to 1, while cmb_player3 and
        ' cmb_player4 stay at 0.
        Select Case PlayerSequence.Length
            Case 1
                txt_alias_player1.Text = PlayerSequence(0).Name
                If PlayerSequence(0).myTypeOfPlayer = "Human Opponent" Then
                    cmb_player1.SelectedIndex = 0
                Else
                    cmb_player1.SelectedIndex = 1
                End If
            Case 2
                txt_alias_player1.Text = PlayerSequence(0).Name
                If PlayerSequence(0).myTypeOfPlayer = "Human Opponent" Then
                    cmb_player1.SelectedIndex = 0
                Else
                    cmb_player1.SelectedIndex = 1
                End If

                txt_alias_player2.Text = PlayerSequence(1).Name
                If PlayerSequence(1).myTypeOfPlayer = "Human Opponent" Then
                    cmb_player2.SelectedIndex = 0
                Else
                    cmb_player2.SelectedIndex = 1
                End If
            Case 3
                txt_alias_player1.Text = PlayerSequence(0).Name
                If PlayerSequence(0).myTypeOfPlayer = "Human Opponent" Then
                    cmb_player1.SelectedIndex = 0
                Else
                    cmb_player1.SelectedIndex = 1
                End If

                txt_alias_player2.Text = PlayerSequence(1).Name
                If PlayerSequence(1).myTypeOfPlayer = "Human Opponent" Then
                    cmb_player2.SelectedIndex = 0
                Else
                    cmb_player2.SelectedIndex = 1
                End If

                txt_alias_player3.Text = PlayerSequence(2).Name
                If PlayerSequence(2).myTypeOfPlayer = "Human Opponent" Then
                    cmb_player3.SelectedIndex = 0
                Else
                    cmb_player3.SelectedIndex = 1
                End If
            Case 4
                txt_alias_player1.Text = PlayerSequence(0).Name
                If PlayerSequence(0).myTypeOfPlayer = "Human Opponent" Then
                    cmb_player1.SelectedIndex = 0
                Else
                    cmb_player1.SelectedIndex = 1
                End If

                txt_alias_player2.Text = PlayerSequence(1).Name
                If PlayerSequence(1).myTypeOfPlayer = "Human Opponent" Then
                    cmb_player2.SelectedIndex = 0
                Else
                    cmb_player2.SelectedIndex = 1
                End If

                txt_alias_player3.Text = PlayerSequence(2).Name
                If PlayerSequence(2).myTypeOfPlayer = "Human Opponent" Then
                    cmb_player3.SelectedIndex = 0
                Else
                    cmb_player3.SelectedIndex = 1
                End If

                txt_alias_player4.Text = PlayerSequence(3).Name
                If PlayerSequence(3).myTypeOfPlayer = "Human Opponent" Then
                    cmb_player4.SelectedIndex = 0
                Else
                    cmb_player4.SelectedIndex = 1
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Each time the form loads, it shows the aliases and types last written to PlayerSequence,
    ''' whether by OK or by other code.
    ''' </summary>
    Private Sub ChoosePlayers_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VulWaardenIn()
    End Sub
End Class
End Namespace
