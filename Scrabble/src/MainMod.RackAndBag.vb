' Moves tiles between the board, the racks, the swap area and the bag, and keeps the players'
' buttons in step with each move. Each tile is a PictureBox whose Image shows the letter and whose
' Tag holds its integer letter index, or "" for an empty slot. The drag-drop handlers move Image
' and Tag together, and then set each button's Tag to "enabled" or "disabled" with a matching
' image for CurrentPlayer. UserMoves, AutomatedAdditions and UserMoveCount record the placed
' letters, and RemoveFromUserMoves keeps them consistent. Bag is rebuilt from the Letters entries
' flagged InBag, and the tile count label shows its size.
Namespace Scrabble
Partial Module MainMod

    ''' <summary>
    ''' Drops the UserMoves entry whose LetterIndex matches the sender's Tag and decrements the
    ''' counter for its kind. When no counted letters remain, it re-enables swapping and undo and
    ''' disables the current player's play button. A Tag that cannot convert to Integer raises an
    ''' exception, which the Catch only logs.
    ''' </summary>
    Public Sub RemoveFromUserMoves(sender)

        Try

            Dim LetterIndex As Integer = CType(CType(sender, PictureBox).Tag, Integer)

            ' The removal is done on this list copy after the search, and the array is rebuilt
            ' from it, so the loop below indexes an array that does not change while it runs.
            Dim ColUserMoves As List(Of UserMovesRecord) = UserMoves.ToList

            Dim IndexToRemove = -1

            ' Only the first entry with a matching LetterIndex is removed, and only that entry's
            ' counter is decremented.
            For i As Integer = 0 To UserMoves.Count - 1
                If UserMoves(i).LetterIndex = LetterIndex Then
                    IndexToRemove = i
                    If UserMoves(i).AutomatedAddition Then
                        AutomatedAdditions -= 1
                    Else
                        UserMoveCount -= 1
                    End If
                    Exit For
                End If
            Next

            If IndexToRemove <> -1 Then
                ColUserMoves.RemoveAt(IndexToRemove)
                UserMoves = ColUserMoves.ToArray
            End If

            ' If only automated additions remain, or the array is now empty, the loop finds no
            ' user entry and everything is reset to zero. Example: one user letter plus one
            ' automated letter, and the user letter is removed, so UserMoves becomes Nothing and
            ' both counters become 0.
            Dim NoUserMoves As Boolean = True
            For i = 0 To UserMoves.Count - 1
                If UserMoves(i).AutomatedAddition = False Then
                    NoUserMoves = False
                    Exit For
                End If
            Next
            If NoUserMoves Then
                UserMoves = Nothing
                AutomatedAdditions = 0
                UserMoveCount = 0
            End If

            ' Both counters are zero here after a full reset or after the last counted letter is
            ' removed, so the current player cannot press play with no letters placed.
            If AutomatedAdditions + UserMoveCount = 0 Then
                AllowDropOnSwap(True) ' Toggle drop on swap(enable) if there are no more userletters left on the letter bord: 
                If PreviousPlayer <> -1 Then
                    MainFrm.pb_undo.Tag = "enabled"
                    MainFrm.pb_undo.Image = graphics.pb_undo_enabled.Image
                End If
                Select Case CurrentPlayer
                    Case 0
                        MainFrm.pb_player1_play.Tag = "disabled"
                        MainFrm.pb_player1_play.Image = graphics.pb_play_disabled.Image
                    Case 1
                        MainFrm.pb_player2_play.Tag = "disabled"
                        MainFrm.pb_player2_play.Image = graphics.pb_play_disabled.Image
                    Case 2
                        MainFrm.pb_player3_play.Tag = "disabled"
                        MainFrm.pb_player3_play.Image = graphics.pb_play_disabled.Image
                    Case 3
                        MainFrm.pb_player4_play.Tag = "disabled"
                        MainFrm.pb_player4_play.Image = graphics.pb_play_disabled.Image
                End Select
            End If

        Catch ex As Exception
            Log("RemovefromUserMoves error: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Handles a tile dropped on a board or rack PictureBox (sender). Bordje is a name fragment
    ''' that the sender's name must contain before a rack-to-rack move or exchange happens.
    ''' </summary>
    Sub DoLetterBordDragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs, Bordje As String)

        'swap pb_1_1 with pb_1_2
        Dim PicBoxLetter As PictureBox
        Dim PicBoxBord As PictureBox
        Dim MsgResult As MsgBoxResult
        Dim ParentName As String

        PicBoxLetter = e.Data.GetData(GetType(System.Windows.Forms.PictureBox))
        PicBoxBord = sender

        ' A parent named "MainFrm" means the dragged tile sits directly on the form (a board
        ' square or a swap slot) rather than inside a rack container.
        ParentName = PicBoxLetter.Parent.Name

        If GameStage <> "Running" Then
            ' OkCancel (1) plus AbortRetryIgnore (2) adds up to 3, which is the Yes/No/Cancel
            ' button set, so vbYes is the answer that actually starts a game. Either way the drop
            ' itself is discarded by the Exit Sub below.
            MsgResult = MsgBox("Game is idle. Do you wish to start a new game?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Scrabble says:")
            If MsgResult = vbOK OrElse MsgResult = vbYes Then
                ChoosePlayers.ShowDialog()
                If CancelWasPressed Then
                    CancelWasPressed = False
                    Exit Sub
                Else
                    SetupNewGame()
                End If
            End If
            Exit Sub
        End If

        If ParentName = "MainFrm" Then
            Dim LetterIndex As Integer
            LetterIndex = CType(PicBoxLetter.Tag, Integer)
            Select Case LetterIndex
                ' A blank tile goes back to showing the empty blank image, and its letter is reset
                ' to a space, so a letter chosen for it earlier does not carry over.
                Case BlankTile1, BlankTile2
                    PicBoxBord.Image = graphics.pb_.Image
                    Init.Letters(LetterIndex).Letter = " "
                    RemoveBlankTile(PicBoxLetter.Name) ' make sure the value on [BlankTile] is removed on the PictureBox name.
                Case Else
                    PicBoxBord.Image = PicBoxLetter.Image
            End Select
            ' The target's Tag is set before RemoveFromUserMoves(sender) runs below, because that
            ' method reads the letter index from the sender's Tag.
            PicBoxBord.Tag = PicBoxLetter.Tag
            ' A tile taken back from the board matrix leaves an empty square and must come out of
            ' UserMoves. A tile taken from a swap slot leaves the focus frame behind instead.
            If PictureBoxIsInMatrix(PicBoxLetter.Name) Then
                PicBoxLetter.Image = Nothing
                PicBoxLetter.Tag = "" ' make sure letters in the matrix are empty
                Application.DoEvents()

                ' CHECK WHETHER THIS ASSIGNED SHEET LETTER YOU TOSS UP ON THE GAMEBORD IS A PREDICTION, OR A SHEET LETTER. IF IT IS PREDICTED (AUTO GENERATED)
                ' YOU WILL HAVE TO REMOVE IT FROM THE 'USERMOVES ARRAY' MANUALLY, OTHERWISE PREDICTION CAN NOT BE USED.

                RemoveFromUserMoves(sender)

            Else
                PicBoxLetter.Image = graphics.pb_focuskader2.Image ' make sure the letter leaves a rectangle behind
                PicBoxLetter.Tag = ""
                Application.DoEvents()
            End If
            ' Once the swap area is empty, swap is disabled and pass enabled for the current
            ' player, which reverses what MoveLetterToSwapArea set.
            If CountLettersInSwapArea() <> 0 Then
                ' nop
            Else  ' set pass to enabled
                Select Case CurrentPlayer
                    Case 0
                        MainFrm.pb_player1_swap.Image = graphics.pb_swap_disabled.Image
                        MainFrm.pb_player1_swap.Tag = "disabled"
                        MainFrm.pb_player1_pass.Image = graphics.pb_pass_enabled.Image
                        MainFrm.pb_player1_pass.Tag = "enabled"
                    Case 1
                        MainFrm.pb_player2_swap.Image = graphics.pb_swap_disabled.Image
                        MainFrm.pb_player2_swap.Tag = "disabled"
                        MainFrm.pb_player2_pass.Image = graphics.pb_pass_enabled.Image
                        MainFrm.pb_player2_pass.Tag = "enabled"
                    Case 2
                        MainFrm.pb_player3_swap.Image = graphics.pb_swap_disabled.Image
                        MainFrm.pb_player3_swap.Tag = "disabled"
                        MainFrm.pb_player3_pass.Image = graphics.pb_pass_enabled.Image
                        MainFrm.pb_player3_pass.Tag = "enabled"
                    Case 3
                        MainFrm.pb_player4_swap.Image = graphics.pb_swap_disabled.Image
                        MainFrm.pb_player4_swap.Tag = "disabled"
                        MainFrm.pb_player4_pass.Image = graphics.pb_pass_enabled.Image
                        MainFrm.pb_player4_pass.Tag = "enabled"
                End Select
            End If
        Else
            ' The target's current image and Tag are stashed in pb_temp_4_swap so an occupied
            ' target can trade places with the dragged tile.
            MainFrm.pb_temp_4_swap.Image = PicBoxBord.Image
            MainFrm.pb_temp_4_swap.Tag = PicBoxBord.Tag
            ' InStr returns a position of 1 or more when Bordje occurs in the target's name, so
            ' nothing moves when the name does not contain it.
            If InStr(sender.name, Bordje) Then '  Instr returns 0 if bord "bordje" is not in sender.name, a value other than zero otherwise
                If PicBoxBord.Image Is Nothing Then
                    PicBoxBord.Image = PicBoxLetter.Image()
                    PicBoxBord.Tag = PicBoxLetter.Tag
                    PicBoxLetter.Image = graphics.pb_focuskader2.Image
                    PicBoxLetter.Tag = ""
                Else
                    PicBoxBord.Image = PicBoxLetter.Image()
                    PicBoxBord.Tag = PicBoxLetter.Tag
                    PicBoxLetter.Image = MainFrm.pb_temp_4_swap.Image()
                    PicBoxLetter.Tag = MainFrm.pb_temp_4_swap.Tag
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fisher–Yates shuffle of Letters in place. R.Next(i + 1) picks from 0 to i, so each element
    ''' swaps with itself or an earlier one. Example: with 3 letters, i = 2 picks from 0..2 and i =
    ''' 1 picks from 0..1.
    ''' </summary>
    Sub ShuffleLetters()

        Dim RandomTile As Integer
        Dim SwapLetter As LettersRecord
        Dim R As New Random()

        For i As Integer = Letters.Count - 1 To 0 Step -1
            RandomTile = R.Next(i + 1)
            SwapLetter = Letters(i)
            Letters(i) = Letters(RandomTile)
            Letters(RandomTile) = SwapLetter
        Next

    End Sub

    ''' <summary>
    ''' Hides both blank-tile indicators by moving them into the parking picture box behind other
    ''' controls, and restores the default cursor.
    ''' </summary>
    Public Sub Park_Blanktile_indicators()

        MainFrm.Blanktile_1.Parent = MainFrm.pb_parkletters
        MainFrm.Blanktile_2.Parent = MainFrm.pb_parkletters
        MainFrm.Blanktile_1.Visible = False
        MainFrm.Blanktile_2.Visible = False
        MainFrm.Blanktile_1.SendToBack()
        MainFrm.Blanktile_2.SendToBack()
        MainFrm.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Repeats the same in-place Fisher–Yates pass over Bag 30 times, using R.Next(0, i + 1), which
    ''' is the range 0..i.
    ''' </summary>
    Sub ShuffleBag()

        Dim RandomTile As Integer
        Dim SwapLetter As LettersRecord
        Dim R As New Random()

        For shuffle As Integer = 1 To 30
            For i As Integer = Bag.Count - 1 To 0 Step -1
                RandomTile = R.Next(0, i + 1)
                SwapLetter = Bag(i)
                Bag(i) = Bag(RandomTile)
                Bag(RandomTile) = SwapLetter
            Next
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds Bag from scratch, in Letters order, keeping only the entries flagged InBag and
    ''' clearing IsLocked on each element stored in Bag. If no letter is in the bag, Bag stays
    ''' Nothing, a case that Count_Parked_Letters and MoveLetterToSwapArea both check for.
    ''' </summary>
    Public Sub UpdateBag()

        Dim CurrentInx = -1

        If Not Bag Is Nothing Then Bag = Nothing

        For i As Integer = 0 To Letters.Count - 1
            If Letters(i).InBag Then
                CurrentInx += 1
                ' The array grows by one element for each matching letter, so its final length
                ' equals the number of InBag letters.
                ReDim Preserve Bag(CurrentInx)
                Bag(CurrentInx) = Letters(i)
                Bag(CurrentInx).IsLocked = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns the position of the first entry in Letters whose Letter equals L, or -1 if there is
    ''' none. After a shuffle, the position reflects the current order.
    ''' </summary>
    Public Function GetIndex4Letter(L As String) As Integer
        Dim RetVal As Integer = -1

        For i As Integer = 0 To Letters.Length - 1
            If Letters(i).Letter = L Then
                RetVal = i
                Exit For
            End If
        Next

        Return RetVal

    End Function

    ''' <summary>
    ''' Maps a letter's Inx field to its current position in Letters, or returns -1. Shuffling
    ''' reorders Letters, so a position and an Inx can differ.
    ''' </summary>
    Public Function GetArrayIndexFromLetters(Inx As Integer) As Integer

        Dim RetVal As Integer = -1

        For i As Integer = 0 To Letters.Count - 1
            If Letters(i).Inx = Inx Then
                RetVal = i
                Exit For
            End If
        Next

        Return RetVal

    End Function

    ''' <summary>
    ''' Shows the bag size on the bag image. The label is parented to the bag box, so its Location
    ''' is relative to that box and is shifted left further for longer numbers. Example: a width of
    ''' 80 and a count of 42 give a text length of 2, an offset of 12, and x = 40 - 12 = 28.
    ''' </summary>
    Public Sub SetTileCountlabel()

        Dim Position As Integer

        MainFrm.lbl_tile_count.Parent = MainFrm.pb_tile_bag
        MainFrm.lbl_tile_count.Text = Count_Parked_Letters()
        Select Case Len(MainFrm.lbl_tile_count.Text)
            Case 1
                Position = 8
            Case 2
                Position = 12
            Case Else
                Position = 16
        End Select
        MainFrm.lbl_tile_count.Location = New Point(CInt(MainFrm.pb_tile_bag.Width / 2 - Position), CInt(MainFrm.pb_tile_bag.Height / 2))
        MainFrm.pb_tile_bag.SendToBack()
        MainFrm.lbl_tile_count.BringToFront()

    End Sub

    ''' <summary>
    ''' Returns the number of tiles in Bag, treating a Nothing Bag as 0.
    ''' </summary>
    Function Count_Parked_Letters() As Integer

        Dim ReturnValue As Integer = 0

        If Bag Is Nothing Then
            ReturnValue = 0
        Else
            ReturnValue = Bag.Count
        End If

        Return ReturnValue

    End Function

    ''' <summary>
    ''' Handles a tile dropped on a swap slot. The drop is refused when it would put more tiles in
    ''' the swap area than the bag holds. If it is accepted, the tile moves, undo is disabled, and
    ''' swap replaces pass for the current player.
    ''' </summary>
    Sub MoveLetterToSwapArea(sender As Object, e As System.Windows.Forms.DragEventArgs)

        Dim PicBoxLetter As PictureBox
        Dim PicBoxSwap2 As PictureBox
        Dim MsgResult As MsgBoxResult
        Dim CurrentLettersInSwapArea As Integer
        Dim LettersInBag As Integer

        PicBoxLetter = e.Data.GetData(GetType(System.Windows.Forms.PictureBox))
        PicBoxSwap2 = sender
        ' Dropping a tile onto its own slot does nothing.
        If PicBoxLetter.Name = PicBoxSwap2.Name Then Exit Sub

        If GameStage <> "Running" Then
            MsgResult = MsgBox("Game is idle. Do you wish to start a new game?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Scrabble says:")
            If MsgResult = vbOK OrElse MsgResult = vbYes Then
                ChoosePlayers.ShowDialog()
                If CancelWasPressed Then
                    CancelWasPressed = False
                    Exit Sub
                Else
                    SetupNewGame()
                End If
            End If
            Exit Sub
        End If

        ' NOW CHECK WHETHER THE USER IS NOT DROPPING MORE LETTERS IN THE SWAP AREA
        ' THAN ACTUALLY AVAILABLE IN THE BAG (= MORE LETTERS IN SWAP AREA THEN IN BAG) 

        CurrentLettersInSwapArea = CountLettersInSwapArea()
        If Bag Is Nothing Then
            MsgBox("No available letters in bag to swap!", MsgBoxStyle.Information, "Scrabble says:")
        Else
            LettersInBag = Bag.Count
            ' Counts the tile being dropped as well. Example: with 2 tiles already in the swap
            ' area and 2 in the bag, 3 > 2, so the drop is refused.
            If CurrentLettersInSwapArea + 1 > LettersInBag Then
                MsgBox("No more letters in bag to swap!", MsgBoxStyle.Information, "Scrabble says:")
            Else
                MainFrm.pb_undo.Tag = "disabled"
                MainFrm.pb_undo.Image = graphics.pb_undo_disabled.Image
                PicBoxSwap2.Image = PicBoxLetter.Image()
                PicBoxSwap2.Tag = PicBoxLetter.Tag
                PicBoxLetter.Tag = ""
                PicBoxLetter.Image = graphics.pb_focuskader2.Image
                Select Case CurrentPlayer
                    Case 0
                        MainFrm.pb_player1_swap.Image = graphics.pb_swap_enabled.Image
                        MainFrm.pb_player1_swap.Tag = "enabled"
                        MainFrm.pb_player1_pass.Image = graphics.pb_pass_disabled.Image
                        MainFrm.pb_player1_pass.Tag = "disabled"
                    Case 1
                        MainFrm.pb_player2_swap.Image = graphics.pb_swap_enabled.Image
                        MainFrm.pb_player2_swap.Tag = "enabled"
                        MainFrm.pb_player2_pass.Image = graphics.pb_pass_disabled.Image
                        MainFrm.pb_player2_pass.Tag = "disabled"
                    Case 2
                        MainFrm.pb_player3_swap.Image = graphics.pb_swap_enabled.Image
                        MainFrm.pb_player3_swap.Tag = "enabled"
                        MainFrm.pb_player3_pass.Image = graphics.pb_pass_disabled.Image
                        MainFrm.pb_player3_pass.Tag = "disabled"
                    Case 3
                        MainFrm.pb_player4_swap.Image = graphics.pb_swap_enabled.Image
                        MainFrm.pb_player4_swap.Tag = "enabled"
                        MainFrm.pb_player4_pass.Image = graphics.pb_pass_disabled.Image
                        MainFrm.pb_player4_pass.Tag = "disabled"
                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mouse-down handler for a tile. A missing or non-numeric Tag gives -1. A left click sets
    ''' MouseIsDown, and a right click shows the letter and its Waarde only when DebugRun is set.
    ''' </summary>
    Sub DoPlayerLetterFromSwapToLetterBord(sender As Object, e As System.Windows.Forms.MouseEventArgs)

        Dim LetterIndex As Integer
        If Not Integer.TryParse(CStr(CType(sender, PictureBox).Tag), LetterIndex) Then LetterIndex = -1

        If e.Button = MouseButtons.Left Then
            MouseIsDown = True
        Else
            If e.Button = MouseButtons.Right And DebugRun Then
                If LetterIndex = -1 Then
                    MsgBox("No Letter info available", MsgBoxStyle.Information, "Scrabble says")
                Else
                    MsgBox("Letter Info:" & vbNewLine &
                        "Letter : " & Letters(LetterIndex).Letter & vbNewLine &
                        "Value : " & Letters(LetterIndex).Waarde & vbNewLine,
                        MsgBoxStyle.Information, "Scrabble says")
                End If
            End If
        End If
        ' Undo is re-enabled only while the swap area is empty and PreviousPlayer is not -1, the
        ' same condition RemoveFromUserMoves uses.
        If CountLettersInSwapArea() = 0 Then
            If PreviousPlayer <> -1 Then
                MainFrm.pb_undo.Tag = "enabled"
                MainFrm.pb_undo.Image = graphics.pb_undo_enabled.Image
            End If
        End If

    End Sub

End Module
End Namespace
