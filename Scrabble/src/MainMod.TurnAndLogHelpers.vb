' Manages turn bookkeeping and on-screen feedback for the board form. It returns a turn's
' unconfirmed tiles to the rack, snapshots and restores per-player state, handles mouse input on
' board and rack tiles, sorts the move list, and writes status and log text. A tile's identity is
' the string index into Letters held in each PictureBox's Tag, and an empty Tag means no tile.
' State passes between routines through module fields: MouseIsDown links the mouse-down handlers
' to DoMatrixLetterMouseMove, and values saved by SaveStartPositionStartingPlayer are read back by
' RollBackScore through PreviousPlayer.
Imports System.IO

Namespace Scrabble
Partial Module MainMod
    ''' <summary>
    ''' Walks every board cell and moves each tile not yet part of an existing word back to a free
    ''' slot returned by GetEmptyLetterPlace, then clears the turn's move tracking. If no free slot
    ''' comes back, that tile stays on the board. Any exception is reported in a message box instead
    ''' of being rethrown.
    ''' </summary>
    Public Sub ResetTurn()
        Try
            MsgBox("Due to an unexpected error, the players moves will rollback." & vbCrLf & _
                                "Player " & PlayerSequence(CurrentPlayer).Name & " please try again.", MsgBoxStyle.Information, "Rollback of turn")

            Dim pb As PictureBox = Nothing
            Dim ltrInx As Integer = 0
            Dim sourcePB As PictureBox = Nothing
            Dim targetPB As PictureBox = Nothing

            ' Cell names combine a column letter A to O with a zero-padded row, e.g. n = Asc("C")
            ' and x = 7 give "pb_C07".
            For n As Integer = Asc("A") To Asc("O")
                For x As Integer = 1 To 15
                    pb = TryCast(MainFrm.Controls("pb_" & Chr(n) & Microsoft.VisualBasic.Right("0" & x.ToString, 2)), PictureBox)
                    If pb.Tag <> "" Then
                        ltrInx = CInt(pb.Tag)
                        ' Tiles from earlier turns are fixed, so only tiles placed this turn are
                        ' taken back.
                        If Letters(ltrInx).PartOfExistingWord = False Then
                            sourcePB = pb
                            targetPB = GetEmptyLetterPlace()
                            If Not IsNothing(targetPB) Then
                                targetPB.Image = sourcePB.Image
                                targetPB.Tag = sourcePB.Tag
                                ' Pending window messages are processed here, so the rack slot can
                                ' repaint before the board cell is emptied.
                                Application.DoEvents()
                                sourcePB.Image = Nothing
                                sourcePB.Tag = ""
                                ' The emptied cell must accept drops again, or the player could
                                ' not place a tile there on the retry.
                                sourcePB.AllowDrop = True
                            End If
                        End If
                    End If
                Next
            Next

            ' Move list and counters are reset so the retried turn starts from zero.
            UserMoves = Nothing
            UserMoveCount = 0
            AutomatedAdditions = 0
            AllowDropOnSwap(True)
        Catch ex As Exception
            MsgBox("[ResetTurn] new error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Snapshots the current player (index 0 to 3) at turn start: it clears their move list, stores
    ''' the score as four digits (87 becomes "0087"), keeps Bag, and joins the seven rack Tags with
    ''' commas. An empty slot leaves an empty entry, as in "12,,40,...". Only index 0 also fills the
    ''' single-player copies that RollBackScore uses when there is one player. Any other index
    ''' changes nothing.
    ''' </summary>
    Public Sub SaveStartPositionStartingPlayer()
        Select Case CurrentPlayer
            Case 0
                Player1Moves = Nothing
                Player1Score = Format(PlayerSequence(CurrentPlayer).Score, "0000")
                SinglePlayerScore = Format(PlayerSequence(CurrentPlayer).Score, "0000")
                Player1Bag = Bag
                Player1Letters = MainFrm.pb_player1_letter1.Tag & "," & MainFrm.pb_player1_letter2.Tag & "," & MainFrm.pb_player1_letter3.Tag & "," & MainFrm.pb_player1_letter4.Tag & "," & MainFrm.pb_player1_letter5.Tag & "," & MainFrm.pb_player1_letter6.Tag & "," & MainFrm.pb_player1_letter7.Tag
                SinglePlayerLetters = Player1Letters
            Case 1
                Player2Moves = Nothing
                Player2Score = Format(PlayerSequence(CurrentPlayer).Score, "0000")
                Player2Bag = Bag
                Player2Letters = MainFrm.pb_player2_letter1.Tag & "," & MainFrm.pb_player2_letter2.Tag & "," & MainFrm.pb_player2_letter3.Tag & "," & MainFrm.pb_player2_letter4.Tag & "," & MainFrm.pb_player2_letter5.Tag & "," & MainFrm.pb_player2_letter6.Tag & "," & MainFrm.pb_player2_letter7.Tag
            Case 2
                Player3Moves = Nothing
                Player3Score = Format(PlayerSequence(CurrentPlayer).Score, "0000")
                Player3Bag = Bag
                Player3Letters = MainFrm.pb_player3_letter1.Tag & "," & MainFrm.pb_player3_letter2.Tag & "," & MainFrm.pb_player3_letter3.Tag & "," & MainFrm.pb_player3_letter4.Tag & "," & MainFrm.pb_player3_letter5.Tag & "," & MainFrm.pb_player3_letter6.Tag & "," & MainFrm.pb_player3_letter7.Tag
            Case 3
                Player4Moves = Nothing
                Player4Score = Format(PlayerSequence(CurrentPlayer).Score, "0000")
                Player4Bag = Bag
                Player4Letters = MainFrm.pb_player4_letter1.Tag & "," & MainFrm.pb_player4_letter2.Tag & "," & MainFrm.pb_player4_letter3.Tag & "," & MainFrm.pb_player4_letter4.Tag & "," & MainFrm.pb_player4_letter5.Tag & "," & MainFrm.pb_player4_letter6.Tag & "," & MainFrm.pb_player4_letter7.Tag
        End Select
    End Sub

    ''' <summary>
    ''' Appends the sender's control name to the current player's move array. The first call creates
    ''' a one-element array. Later calls grow it by one, e.g. from 2 entries ary becomes 3, the
    ''' array is resized to upper bound 2, and index 2 gets the name. Sender is expected to be a
    ''' PictureBox, and only Field is set.
    ''' </summary>
    public sub Add2PlayerMoves(byval Sender as object)
        Dim pb As PictureBox = Sender
        Dim ary As Integer

        Select Case CurrentPlayer
            Case 0
                If Player1Moves Is Nothing Then
                    Player1Moves = New FieldRecord(0) {}
                    Player1Moves(0).Field = pb.Name
                Else
                    ary = (Player1Moves).Count + 1
                    ReDim Preserve Player1Moves(ary - 1)
                    Player1Moves(ary - 1).Field = pb.Name
                End If
            Case 1
                If Player2Moves Is Nothing Then
                    Player2Moves = New FieldRecord(0) {}
                    Player2Moves(0).Field = pb.Name
                Else
                    ary = (Player2Moves).Count + 1
                    ReDim Preserve Player2Moves(ary - 1)
                    Player2Moves(ary - 1).Field = pb.Name
                End If
            Case 2
                If Player3Moves Is Nothing Then
                    Player3Moves = New FieldRecord(0) {}
                    Player3Moves(0).Field = pb.Name
                Else
                    ary = (Player3Moves).Count + 1
                    ReDim Preserve Player3Moves(ary - 1)
                    Player3Moves(ary - 1).Field = pb.Name
                End If
            Case 3
                If Player4Moves Is Nothing Then
                    Player4Moves = New FieldRecord(0) {}
                    Player4Moves(0).Field = pb.Name
                Else
                    ary = (Player4Moves).Count + 1
                    ReDim Preserve Player4Moves(ary - 1)
                    Player4Moves(ary - 1).Field = pb.Name
                End If
        End Select
    End sub

    ''' <summary>
    ''' A drag starts only when a left press was recorded by DoMatrixletterMouseDown and the tile is
    ''' neither part of an existing word nor locked. An empty cell just clears the press flag.
    ''' </summary>
    Public Sub DoMatrixLetterMouseMove(ByRef sender As Object, ByRef e As System.Windows.Forms.MouseEventArgs)
        Dim ltrInx As Integer = -1
        If sender.tag = "" Then
            MouseIsDown = False
            Exit Sub
        End If
        ltrInx = CInt(sender.tag)
        If MouseIsDown And Letters(ltrInx).PartOfExistingWord Then
            Exit Sub
        ElseIf MouseIsDown And Letters(ltrInx).IsLocked Then
            MsgBox("This letter has been erroneously locked in place. You may unlock it by a mouse right click." & vbCrLf,
                   MsgBoxStyle.Information, "Scrabble says:")
            MouseIsDown = False
            Exit Sub
        Else
            ' The PictureBox itself is the drag data, so the drop handler receives the source
            ' control. The flag is cleared afterwards so further movement does not start a second
            ' drag.
            If MouseIsDown Then sender.DoDragDrop(sender, DragDropEffects.Copy)
            MouseIsDown = False
        End If
    End Sub

    ''' <summary>
    ''' Works only while GameStage is "Running". It places Blanktile_1 over the first non-empty name
    ''' in BlankTileInField and Blanktile_2 over the second. Reparenting to the cell with Top and
    ''' Left at 0 puts the marker at the cell's corner.
    ''' </summary>
    Public Sub Do_H_Hotkey_Keydown()
        If GameStage = "Running" Then
            If CountBlankTileInField() = 0 Then
                Log("No blank tiles present in field.")
                Exit Sub
            End If

            Dim pb As PictureBox = Nothing
            Dim blkTilesDone As Integer = 0
            For n As Integer = 0 To 1
                If BlankTileInField(n) <> "" Then
                    pb = TryCast(MainFrm.Controls(BlankTileInField(n)), PictureBox)
                    If blkTilesDone = 0 Then
                        blkTilesDone += 1
                        MainFrm.Blanktile_1.Parent = pb
                        MainFrm.Blanktile_1.Top = 0
                        MainFrm.Blanktile_1.Left = 0
                        MainFrm.Blanktile_1.Visible = True
                        MainFrm.Blanktile_1.BringToFront()
                    Else
                        MainFrm.Blanktile_2.Parent = pb
                        MainFrm.Blanktile_2.Top = 0
                        MainFrm.Blanktile_2.Left = 0
                        MainFrm.Blanktile_2.Visible = True
                        MainFrm.Blanktile_2.BringToFront()
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' A Tag of "" or "-1" means no tile. A left press arms dragging for DoMatrixLetterMouseMove. A
    ''' right click fills VeldInfo with cell and tile details and opens it modally, with VeldInfoInx
    ''' holding the tile index for the dialog. The unlock button is enabled only for a locked tile
    ''' that is not part of an existing word.
    ''' </summary>
    Public Sub DoMatrixletterMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim pb As PictureBox = sender
        Dim ltrInx As Integer
        If pb.Tag = "" Or pb.Tag = "-1" Then
            ltrInx = -1
        Else
            ltrInx = CInt(pb.Tag)
        End If

        If e.Button = Windows.Forms.MouseButtons.Left Then
            MouseIsDown = True
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            If ltrInx = -1 Then
                MsgBox("No Letter info available", MsgBoxStyle.Information, "Scrabble says")
            Else
                VeldInfo.TextBox1.Text = pb.Name
                VeldInfo.TextBox2.Text = Letters(ltrInx).Letter
                VeldInfo.TextBox3.Text = Letters(ltrInx).Waarde
                VeldInfo.TextBox4.Text = Letters(ltrInx).IsLocked
                If Letters(ltrInx).PartOfExistingWord Then
                    VeldInfo.btn_unlock.Enabled = False
                Else
                    VeldInfo.btn_unlock.Enabled = Letters(ltrInx).IsLocked
                End If

                VeldInfo.TextBox5.Text = pb.AccessibleDescription
                VeldInfo.TextBox6.Text = pb.AllowDrop
                VeldInfo.TextBox7.Text = pb.Tag
                VeldInfo.TextBox8.Text = Letters(ltrInx).PartOfExistingWord
                VeldInfoInx = ltrInx
                VeldInfo.ShowDialog()
            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Rack-tile press handler. An empty Tag is set to "-1" for the duration so CInt succeeds, and
    ''' it is set back to empty at the end. LetterBeingDragged receives the tile's letter, or ""
    ''' when the slot is empty.
    ''' </summary>
    Public Sub DoPlayerLetterMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim pb As PictureBox = sender
        Dim ltrInx As Integer
        If pb.Tag = "" Then pb.Tag = "-1"
        ltrInx = CInt(pb.Tag)
        If ltrInx = -1 Then
            LetterBeingDragged = ""
        Else
            LetterBeingDragged = Letters(ltrInx).Letter
        End If

        ' Only an occupied slot arms a drag. Right-click tile details appear only when DebugRun is
        ' set.
        If e.Button = Windows.Forms.MouseButtons.Left And ltrInx <> -1 Then
            MouseIsDown = True
        ElseIf e.Button = Windows.Forms.MouseButtons.Right And DebugRun Then
            If ltrInx = -1 Then
                MsgBox("No Letter info available", MsgBoxStyle.Information, "Scrabble says")
            Else
                MsgBox("Letter Info:" & vbCrLf & _
                    "Letter : " & Letters(ltrInx).Letter & vbCrLf & _
                    "Value : " & Letters(ltrInx).Waarde & vbCrLf, _
                    MsgBoxStyle.Information, "Scrabble says")
            End If
        End If
        If pb.Tag = "-1" Then pb.Tag = ""
    End Sub

    ''' <summary>
    ''' Sorts UserMoves by CurrentLocation in ascending order, in place. Arrays with zero or one
    ''' element are left untouched.
    ''' </summary>
    Public Sub SortMovesArray()
        Dim iEndCycle As Integer
        Dim iCompare As Integer
        Dim sUserMove As UserMovesRecord
        Dim iSwapped As Integer

        If (UserMoves).Count > 1 Then
            iCompare = UserMoves.Length - 1
            Do
                ' The gap shrinks by a factor of 1.3, rounded down. For 10 moves it starts at 9,
                ' then goes 6, 4, 3, 2, 1, and stays at 1 until a pass makes no swaps.
                iCompare = Int(iCompare / 1.3)
                If iCompare < 1 Then    'This loop isan improved "bubble sort". The value of "iCompare" divides down as it cycles,
                    iCompare = 1        'until it reaches one, at which point the array is force-checked again and again,
                End If                  'until no more swaps are effected.

                iSwapped = 0            'Set the swapped flag to false, just before a cycle of checking.
                For iEndCycle = 0 To (UserMoves.Length - 1) - iCompare 'This limit decrements as the value of "iCompare" reduces.
                    If UserMoves(iEndCycle).CurrentLocation > UserMoves(iEndCycle + iCompare).CurrentLocation Then
                        sUserMove = UserMoves(iEndCycle)
                        UserMoves(iEndCycle) = UserMoves(iEndCycle + iCompare)
                        UserMoves(iEndCycle + iCompare) = sUserMove
                        iSwapped = iSwapped + 1 'Increment the "iSwapped" counter to indicate a swap has been done.
                    End If
                Next

            Loop Until iSwapped = 0 And iCompare = 1  'Exit only when "iSwapped" indicates no swaps were made, and "iCompare" indicates that the array has been fully bubbled from bottom to top.

        End If
    End Sub

    ''' <summary>
    ''' Clears the status-bar item. DoEvents lets the change show while a long operation continues.
    ''' </summary>
    Public Sub LeegStatus()
        MainFrm.lbl_status.Items("status").Text = ""
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Shows the given text in the status-bar item and processes pending messages so it paints at
    ''' once.
    ''' </summary>
    Public Sub MeldStatus(ByVal Bericht As String)
        MainFrm.lbl_status.Items("status").Text = Bericht
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Inserts text at the top of the log list so the newest entry comes first, without changing
    ''' the selection.
    ''' </summary>
    Public Sub Bericht(ByRef Txt As String)
        MainFrm.lst_log.Items.Insert(0, Txt)
    End Sub

    ''' <summary>
    ''' Like Bericht, but also selects the new top entry so it is highlighted.
    ''' </summary>
    Public Sub Log(ByVal Txt As String)
        MainFrm.lst_log.Items.Insert(0, Txt)
        MainFrm.lst_log.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Appends one line to DebugLogFile, first creating LogDir if it is missing. File.AppendText
    ''' creates the file when absent. The Using block closes the file after each message. Failures
    ''' appear in a message box and are not rethrown.
    ''' </summary>
    Public Sub WriteLog(ByVal Msg As String)
        Try
            If Directory.Exists(LogDir) = False Then
                Directory.CreateDirectory(LogDir)
            End If
            Using w As StreamWriter = File.AppendText(DebugLogFile)
                w.Write(Msg & vbCrLf)
                w.Flush()
            End Using
        Catch ex As Exception
            MsgBox("[WriteLog] error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Counts occupied swap slots by checking for a non-empty Tag, so the result ranges from 0 to
    ''' 7.
    ''' </summary>
    Public Function CountLettersInSwapArea() As Integer
        Dim letterCounter As Integer = 0
        If MainFrm.pb_swap1.Tag <> "" Then letterCounter += 1
        If MainFrm.pb_swap2.Tag <> "" Then letterCounter += 1
        If MainFrm.pb_swap3.Tag <> "" Then letterCounter += 1
        If MainFrm.pb_swap4.Tag <> "" Then letterCounter += 1
        If MainFrm.pb_swap5.Tag <> "" Then letterCounter += 1
        If MainFrm.pb_swap6.Tag <> "" Then letterCounter += 1
        If MainFrm.pb_swap7.Tag <> "" Then letterCounter += 1

        Return letterCounter
    End Function

    ''' <summary>
    ''' Board cell names are exactly six characters, like "pb_H08". A name matches only if a
    ''' PictureBox directly on MainFrm has that name and that length, so longer names such as
    ''' "pb_swap1" never match.
    ''' </summary>
    Public Function PictureBoxIsInMatrix(ByVal pb_name As String) As Boolean
        Dim Found As Boolean = False
        For Each pb As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            If Len(pb.Name) = 6 And pb_name = pb.Name Then Found = True : Exit For
        Next
        Return Found
    End Function

    ''' <summary>
    ''' Puts back the score saved at turn start for PreviousPlayer, in both its label and
    ''' PlayerSequence, e.g. "0087" becomes 87. With a single player the single-player copy and the
    ''' first label are used. It relies on SaveStartPositionStartingPlayer having run for that
    ''' player.
    ''' </summary>
    Public Sub RollBackScore()
        If PlayerSequence.Count = 1 Then
            MainFrm.player1_score.Text = SinglePlayerScore
            PlayerSequence(PreviousPlayer).Score = CInt(SinglePlayerScore)
        Else
            Select Case PreviousPlayer
                Case 0
                    MainFrm.player1_score.Text = Player1Score
                    PlayerSequence(PreviousPlayer).Score = CInt(Player1Score)
                Case 1
                    MainFrm.player2_score.Text = Player2Score
                    PlayerSequence(PreviousPlayer).Score = CInt(Player2Score)
                Case 2
                    MainFrm.player3_score.Text = Player3Score
                    PlayerSequence(PreviousPlayer).Score = CInt(Player3Score)
                Case 3
                    MainFrm.player4_score.Text = Player4Score
                    PlayerSequence(PreviousPlayer).Score = CInt(Player4Score)
            End Select
        End If
    End Sub

End Module
End Namespace
