' Runs the turn flow between the board and the racks: accepting drags onto board squares, undoing
' the previous player's turn, passing, returning a tile to the bag and handing the turn to the
' next player. SelectNextPlayer is the hinge. It records the outgoing player in PreviousPlayer and
' saves the incoming player's score, bag and rack as the state at the start of that turn. DoUndo
' later relies on PreviousPlayer and on the per-player move lists to roll that turn back. DoPass
' and each player's PreviousTurnWasPassed flag together detect two passes in a row. All of these
' share module state such as CurrentPlayer, Letters, Bag and the per-player fields, and they read
' or change MainFrm controls directly.
Namespace Scrabble
Partial Module MainMod


    ''' <summary>
    ''' Drag-enter handler for the board square pb, and the effect it sets decides whether the drop
    ''' is allowed. A square holding one of the two blank tiles accepts a drag only when the dragged
    ''' letter equals the letter that blank stands for. Any other occupied square refuses the drag,
    ''' and an empty one accepts it.
    ''' </summary>
    Public Sub DoMatrixLetterDragEnter(ByRef sender As Object, ByRef e As System.Windows.Forms.DragEventArgs, ByVal pb As PictureBox)
        ' While any tile sits in the swap area, the board accepts no drops, so a turn cannot mix
        ' swapping and playing. A drag from another program carries no tile and is refused too.
        If CountLettersInSwapArea() <> 0 OrElse Not e.Data.GetDataPresent(GetType(PictureBox)) Then
            e.Effect = DragDropEffects.None
        Else
            ' A square's Tag holds the Letters index of the tile on it, or is empty. Comparing it
            ' with the two blank indices picks out squares covered by a blank.
            If sender.tag = CStr(BlankTile1) Or sender.tag = CStr(BlankTile2) Then
                If Letters(sender.tag).Letter = LetterBeingDragged Then
                    pb.AllowDrop = True
                    e.Effect = DragDropEffects.Copy
                Else
                    pb.AllowDrop = False
                    e.Effect = DragDropEffects.None
                    pb.AllowDrop = True
                End If
            Else
                If sender.Tag <> "" Then
                    e.Effect = DragDropEffects.None
                Else
                    e.Effect = DragDropEffects.Copy
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' After the user confirms, gives the turn back to PreviousPlayer and restores the state saved
    ''' when that player's turn began. A single-player game restores the board and rack from the
    ''' SinglePlayer copies, while a game with more players rolls back board and bag together. Both
    ''' roll back the score.
    ''' </summary>
    Public Sub DoUndo()
        Dim result = MsgBox("This action will give the turn back to previous player " + PlayerSequence(PreviousPlayer).Name + vbCrLf + _
        " and rollback and undo his previous move.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Scrabble says:")
        ' The dialog offers only OK and Cancel, though Yes is accepted as well. Any other answer
        ' just logs the cancel.
        If result = MsgBoxResult.Ok Or result = MsgBoxResult.Yes Then
            Log("Rolling back the actions of previous player " + PlayerSequence(PreviousPlayer).Name)
            ' DoEvents processes pending window messages so the log line can show before the
            ' rollback work starts.
            System.Windows.Forms.Application.DoEvents()
            If PlayerSequence.Count = 1 Then
                SetTileCountlabel()
                ResetBordjeSinglePlayer()
                ' The turn begins again with the restored rack, which the next handover saves.
                Player1Letters = SinglePlayerLetters
            Else
                RollBackBordjeAndBag()
            End If
            RollBackScore()
            ' An undone pass no longer counts: only a first pass hands the turn on, so the flag was
            ' off before it.
            PlayerSequence(PreviousPlayer).PreviousTurnWasPassed = False
            ' The tiles that player laid come from their own move list. In single player this is
            ' SinglePlayerMoves, because SelectNextPlayer clears Player1Moves at each handover.
            ' Otherwise PreviousPlayer 0 to 3 picks the list.
            Dim pb As PictureBox = Nothing
            Dim UndoMoves() As FieldRecord
            If PlayerSequence.Count = 1 Then
                UndoMoves = SinglePlayerMoves
            Else
                Select Case PreviousPlayer
                    Case 0
                        UndoMoves = Player1Moves
                    Case 1
                        UndoMoves = Player2Moves
                    Case 2
                        UndoMoves = Player3Moves
                    Case 3
                        UndoMoves = Player4Moves
                End Select
            End If
            ' A turn that laid no tile (a pass or a swap) has no squares to clear.
            If UndoMoves Is Nothing Then UndoMoves = {}
            For Each m As FieldRecord In UndoMoves
                ' Entries with a blank Field are skipped. For every other entry the square is
                ' looked up by control name, and the tile on it, if any, is unlocked through the
                ' Letters index in its Tag. The square is then emptied and reopened for drops.
                If Trim(m.Field) <> "" Then
                    pb = TryCast(MainFrm.Controls(m.Field), PictureBox)
                    If pb.Tag <> "" Then
                        Letters(pb.Tag).IsLocked = False
                    End If
                    pb.Tag = ""
                    pb.Image = Nothing
                    pb.AllowDrop = True
                End If
            Next
            ' Only the previous player's rack is left enabled. The in-progress move of the
            ' abandoned turn is discarded so that no partial placement outlives the rollback.
            DisAbleAllBordjes()
            EnableBordjePreviousPlayer()
            UserMoves = Nothing
            UserMoveCount = 0
            AutomatedAdditions = 0

            AllowDropOnSwap(True)

            ' With the centre square H08 empty again, the next move must once more be handled as
            ' the opening move.
            If MainFrm.pb_H08.Tag = "" Then
                FirstMoveHasBeenmade = False
            End If
            ' PreviousPlayer is left unchanged here, so it still names the player who now holds
            ' the turn.
            CurrentPlayer = PreviousPlayer

            Log("Rollback complete, player " + PlayerSequence(CurrentPlayer).Name + " make your move")
        Else
            Log("Undo cancelled")
        End If
    End Sub

    ''' <summary>
    ''' Returns the tile whose Letters index is in Tag to the bag. The new slot index is the value
    ''' of Count_Parked_Letters(). For example, if that returns 5, InBagCount is 6, Bag is resized
    ''' to indices 0 to 5, and slot 5 receives the tile's index, letter and value, unlocked and
    ''' marked as in the bag. CInt fails on a Tag that is not a number.
    ''' </summary>
    Public Sub PutBackInBag(ByVal Tag As String)
        Dim InBagCount = Count_Parked_Letters() + 1
        Dim i As Integer = CInt(Tag)
        Letters(i).IsLocked = False
        Letters(i).InBag = True
        ' The bag grows by one slot and the returned tile is appended.
        ReDim Preserve Bag(InBagCount - 1)
        Bag(InBagCount - 1).Inx = i
        Bag(InBagCount - 1).Letter = Letters(i).Letter
        Bag(InBagCount - 1).Waarde = Letters(i).Waarde
        Bag(InBagCount - 1).InBag = True
        Bag(InBagCount - 1).IsLocked = False
        ' The bag is reshuffled with the returned tile in it, and the tile counter is refreshed.
        ShuffleBag()
        SetTileCountlabel()
    End Sub

    ''' <summary>
    ''' A first pass sets the current player's PreviousTurnWasPassed flag and hands the turn on. A
    ''' second pass while the flag is still set asks whether to end the game. Yes ends it through
    ''' DeclareWinnerAndCloseGame(False). No or Cancel keeps the turn with the same player, who must
    ''' then play or swap, and the flag stays set.
    ''' </summary>
    Public Sub DoPass()
        If PlayerSequence(CurrentPlayer).PreviousTurnWasPassed = True Then
            Dim result = MsgBox("Player " + PlayerSequence(CurrentPlayer).Name + " Passed for a second time in a row." + vbCrLf + _
            "According to Scrabble rules, passing twice in a row will end the game." + vbCrLf + _
            "Do you want the game to end? If not, you need to play or swap letters.", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Scrabble says:")
            If result = MsgBoxResult.Ok Or result = MsgBoxResult.Yes Then
                Log("Player " + PlayerSequence(CurrentPlayer).Name + " Passed for a second time in a row. Game ends")
                DeclareWinnerAndCloseGame(False)
            Else
                Log("Player " + PlayerSequence(CurrentPlayer).Name + " make your move.")
            End If
        Else
            PlayerSequence(CurrentPlayer).PreviousTurnWasPassed = True
            Log("Player " + PlayerSequence(CurrentPlayer).Name + " passed, turn goes to next player")
            SelectNextPlayer()
        End If
    End Sub

    ''' <summary>
    ''' Ends the current turn and starts the next one, and does nothing while GameStage is "Idle".
    ''' The first Select greys out the outgoing player's play, pass and swap buttons and rack. It
    ''' also records that player in PreviousPlayer, which DoUndo reads.
    ''' </summary>
    Public Sub SelectNextPlayer()
        If GameStage <> "Idle" Then
            Select Case CurrentPlayer
                Case 0 'Player 1 had turn
                    PreviousPlayer = 0
                    MainFrm.pb_player1_play.Image = graphics.pb_play_disabled.Image
                    MainFrm.pb_player1_play.Tag = "disabled"
                    MainFrm.pb_player1_pass.Image = graphics.pb_pass_disabled.Image
                    MainFrm.pb_player1_pass.Tag = "disabled"
                    MainFrm.pb_player1_swap.Image = graphics.pb_swap_disabled.Image
                    MainFrm.pb_player1_swap.Tag = "disabled"
                    MainFrm.pb_letterbord_1.Image = graphics.pb_letterbord_inactive.Image
                    MainFrm.lbl_player1.BackColor = Color.FromArgb(153, 157, 160)
                    MainFrm.pb_letterbord_1.SendToBack()
                    MainFrm.pb_letterbord_1.Enabled = False
                Case 1
                    PreviousPlayer = 1
                    MainFrm.pb_player2_play.Image = graphics.pb_play_disabled.Image
                    MainFrm.pb_player2_play.Tag = "disabled"
                    MainFrm.pb_player2_pass.Image = graphics.pb_pass_disabled.Image
                    MainFrm.pb_player2_pass.Tag = "disabled"
                    MainFrm.pb_player2_swap.Image = graphics.pb_swap_disabled.Image
                    MainFrm.pb_player2_swap.Tag = "disabled"
                    MainFrm.pb_letterbord_2.Image = graphics.pb_letterbord_inactive.Image
                    MainFrm.lbl_player2.BackColor = Color.FromArgb(153, 157, 160)
                    MainFrm.pb_letterbord_2.SendToBack()
                    MainFrm.pb_letterbord_2.Enabled = False
                Case 2
                    PreviousPlayer = 2
                    MainFrm.pb_player3_play.Image = graphics.pb_play_disabled.Image
                    MainFrm.pb_player3_play.Tag = "disabled"
                    MainFrm.pb_player3_pass.Image = graphics.pb_pass_disabled.Image
                    MainFrm.pb_player3_pass.Tag = "disabled"
                    MainFrm.pb_player3_swap.Image = graphics.pb_swap_disabled.Image
                    MainFrm.pb_player3_swap.Tag = "disabled"
                    MainFrm.pb_letterbord_3.Image = graphics.pb_letterbord_inactive.Image
                    MainFrm.lbl_player3.BackColor = Color.FromArgb(153, 157, 160)
                    MainFrm.pb_letterbord_3.SendToBack()
                    MainFrm.pb_letterbord_3.Enabled = False
                Case 3
                    PreviousPlayer = 3
                    MainFrm.pb_player4_play.Image = graphics.pb_play_disabled.Image
                    MainFrm.pb_player4_play.Tag = "disabled"
                    MainFrm.pb_player4_pass.Image = graphics.pb_pass_disabled.Image
                    MainFrm.pb_player4_pass.Tag = "disabled"
                    MainFrm.pb_player4_swap.Image = graphics.pb_swap_disabled.Image
                    MainFrm.pb_player4_swap.Tag = "disabled"
                    MainFrm.pb_letterbord_4.Image = graphics.pb_letterbord_inactive.Image
                    MainFrm.lbl_player4.BackColor = Color.FromArgb(153, 157, 160)
                    MainFrm.pb_letterbord_4.SendToBack()
                    MainFrm.pb_letterbord_4.Enabled = False
            End Select

            ' Seats wrap around. With three players, CurrentPlayer 2 becomes 3, which reaches the
            ' count, so it returns to 0. With one player it comes back to 0 every time.
            CurrentPlayer += 1
            If CurrentPlayer >= PlayerSequence.Count Then
                CurrentPlayer = 0
            End If

            ' Only the incoming player's rack and pass button are enabled here. That player's move
            ' list is cleared, and the score text, the bag and the rack are saved as the starting
            ' state of the turn. Assigning Bag shares the same array instead of copying it.
            Select Case CurrentPlayer
                Case 0 'Player 1 gets turn
                    MainFrm.pb_letterbord_1.Enabled = True
                    MainFrm.pb_player1_pass.Image = graphics.pb_pass_enabled.Image
                    MainFrm.pb_player1_pass.Tag = "enabled"
                    MainFrm.pb_letterbord_1.Image = graphics.pb_letterbord_active.Image
                    MainFrm.lbl_player1.BackColor = Color.FromArgb(9, 107, 110)
                    MainFrm.pb_letterbord_1.SendToBack()
                    ' A turn that laid no tile (a swap or a pass) leaves Player1Moves Nothing; the
                    ' move saved before it is kept.
                    If PlayerSequence.Count = 1 AndAlso Player1Moves IsNot Nothing Then
                        'In single player game the moves of a previous player are deleted after each turn
                        'unless the player swaps or gives back a letter, the former moves would then be lost
                        'therefore we temporarily save the moves, just in case.
                        ReDim SinglePlayerMoves(Player1Moves.Count - 1)
                        SinglePlayerMoves = Player1Moves
                        SinglePlayerLetters = Player1Letters
                    End If
                    Player1Moves = Nothing
                    Player1Score = MainFrm.player1_score.Text
                    Player1Bag = Bag
                    ' The rack is saved as the seven slot Tags joined by commas, so an empty slot
                    ' gives an empty field. For example, "12,,40,3,7,21,9" is a rack missing its
                    ' second tile.
                    Player1Letters = MainFrm.pb_player1_letter1.Tag & "," & MainFrm.pb_player1_letter2.Tag & "," & MainFrm.pb_player1_letter3.Tag & "," & MainFrm.pb_player1_letter4.Tag & "," & MainFrm.pb_player1_letter5.Tag & "," & MainFrm.pb_player1_letter6.Tag & "," & MainFrm.pb_player1_letter7.Tag
                Case 1 'Player 2 gets turn
                    MainFrm.pb_letterbord_2.Enabled = True
                    MainFrm.pb_player2_pass.Image = graphics.pb_pass_enabled.Image
                    MainFrm.pb_player2_pass.Tag = "enabled"
                    MainFrm.pb_letterbord_2.Image = graphics.pb_letterbord_active.Image
                    MainFrm.lbl_player2.BackColor = Color.FromArgb(9, 107, 110)
                    MainFrm.pb_letterbord_2.SendToBack()
                    Player2Moves = Nothing
                    Player2Score = MainFrm.player2_score.Text
                    Player2Bag = Bag
                    Player2Letters = MainFrm.pb_player2_letter1.Tag & "," & MainFrm.pb_player2_letter2.Tag & "," & MainFrm.pb_player2_letter3.Tag & "," & MainFrm.pb_player2_letter4.Tag & "," & MainFrm.pb_player2_letter5.Tag & "," & MainFrm.pb_player2_letter6.Tag & "," & MainFrm.pb_player2_letter7.Tag
                Case 2 'Player 3 gets turn
                    MainFrm.pb_letterbord_3.Enabled = True
                    MainFrm.pb_player3_pass.Image = graphics.pb_pass_enabled.Image
                    MainFrm.pb_player3_pass.Tag = "enabled"
                    MainFrm.pb_letterbord_3.Image = graphics.pb_letterbord_active.Image
                    MainFrm.lbl_player3.BackColor = Color.FromArgb(9, 107, 110)
                    MainFrm.pb_letterbord_3.SendToBack()
                    Player3Moves = Nothing
                    Player3Score = MainFrm.player3_score.Text
                    Player3Bag = Bag
                    Player3Letters = MainFrm.pb_player3_letter1.Tag & "," & MainFrm.pb_player3_letter2.Tag & "," & MainFrm.pb_player3_letter3.Tag & "," & MainFrm.pb_player3_letter4.Tag & "," & MainFrm.pb_player3_letter5.Tag & "," & MainFrm.pb_player3_letter6.Tag & "," & MainFrm.pb_player3_letter7.Tag
                Case 3 'Player 4 gets turn
                    MainFrm.pb_letterbord_4.Enabled = True
                    MainFrm.pb_player4_pass.Image = graphics.pb_pass_enabled.Image
                    MainFrm.pb_player4_pass.Tag = "enabled"
                    MainFrm.pb_letterbord_4.Image = graphics.pb_letterbord_active.Image
                    MainFrm.lbl_player4.BackColor = Color.FromArgb(9, 107, 110)
                    MainFrm.pb_letterbord_4.SendToBack()
                    Player4Moves = Nothing
                    Player4Score = MainFrm.player4_score.Text
                    Player4Bag = Bag
                    Player4Letters = MainFrm.pb_player4_letter1.Tag & "," & MainFrm.pb_player4_letter2.Tag & "," & MainFrm.pb_player4_letter3.Tag & "," & MainFrm.pb_player4_letter4.Tag & "," & MainFrm.pb_player4_letter5.Tag & "," & MainFrm.pb_player4_letter6.Tag & "," & MainFrm.pb_player4_letter7.Tag
            End Select

            ' Undo becomes available after every handover, and the bookkeeping of the move in
            ' progress starts over for the new turn.
            MainFrm.pb_undo.Tag = "enabled"
            MainFrm.pb_undo.Image = graphics.pb_undo_enabled.Image
            UserMoves = Nothing
            UserMoveCount = 0
            AutomatedAdditions = 0
            AllowDropOnSwap(True)
            ' In a one-player game the pass button is switched off again right after being enabled
            ' above.
            If ChoosePlayers.AantalPlayers() = 1 Then
                MainFrm.pb_player1_pass.Image = graphics.pb_pass_disabled.Image
                MainFrm.pb_player1_pass.Tag = "disabled"
            End If
            ' A computer seat's turn is started from inside this call, while a human seat only
            ' gets a prompt in the log.
            If PlayerSequence(CurrentPlayer).myTypeOfPlayer = "Computer Opponent" Then
                Log("Computer Opponent looking for possibilities..")
                PC_Wordfinder.DoComputerTurn()
            Else
                Log("Player " + PlayerSequence(CurrentPlayer).Name + " make your move.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the current player's rack control by name and checks its child slots 1 to 7 in order.
    ''' It returns the first slot whose empty Tag shows it holds no tile. It returns Nothing when
    ''' all seven slots are filled or no slot is found under the expected name.
    ''' </summary>
    Public Function GetEmptyLetterPlace() As PictureBox
        Dim pic2 As PictureBox = Nothing
        Dim pic As PictureBox = Nothing
        Dim pb As PictureBox = TryCast(MainFrm.Controls("pb_letterbord_" + (CurrentPlayer + 1).ToString), PictureBox)
        For i As Integer = 1 To 7
            pic = TryCast(pb.Controls("pb_player" + (CurrentPlayer + 1).ToString + "_letter" + i.ToString), PictureBox)
            If Not IsNothing(pic) Then
                If pic.Tag = "" Then
                    pic2 = pic
                    Exit For
                End If
            End If
        Next
        Return pic2
    End Function

End Module
End Namespace
