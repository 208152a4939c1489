' Scores the crossing words a move creates, settles the end of a game, and manages the current
' player's rack. Board squares are PictureBox controls on MainFrm named "pb_" plus a letter A–O
' and a two-digit number 01–15. Each occupied square or rack slot holds an index into Letters in
' its Tag, and an empty Tag means the square or slot is empty. AddToExtraWords reads those tags to
' build and score one crossing word into ExtraWoord, while ReplenishLettersForPlayer and
' Check4Winner act on the rack of CurrentPlayer. DeclareWinnerAndCloseGame uses
' AddUpRemaingLetters to deduct rack values, picks the winner, saves any new high score and then
' calls DisAbleInterface to lock the board.
Namespace Scrabble
Partial Module MainMod
    ''' <summary>
    ''' Builds and scores the word that crosses the tile at r.CurrentLocation at right angles to
    ''' OrientatieExtraWoord. A Horizontaal move scans the squares that share its letter and differ
    ''' in number, and a Verticaal move scans the squares that share its number and differ in
    ''' letter. The word runs between the nearest empty square on each side. Letter premiums and
    ''' word multipliers are applied, and the result is appended to ExtraWoord unless
    ''' AlreadyInExtraWoord already holds the same text.
    ''' </summary>
    Public Sub AddToExtraWords(ByVal OrientatieExtraWoord As String, ByVal r As UserMovesRecord)

        Dim ExtraWord As String = ""
        Dim TotaleWaarde As Integer = 0
        Dim DubbelWoordCount As Integer = 0
        Dim TripleWoordCount As Integer = 0
        Dim LetterMultyPly As Integer = 1

        Dim Sections() As String = Buren.item(r.CurrentLocation).Split(",")
        Dim vak As PictureBox = Nothing
        Dim Kolom As Integer
        Dim StartPoint As Integer
        Dim EndPoint As String
        Dim NextRecord As String
        Dim z As Integer
        Dim AccessibleDescription As String

        '---------------------
        ' Start with house coordinates
        '---------------------
        Kolom = CInt(Mid(r.CurrentLocation, 5, 2))
        StartPoint = 0
        EndPoint = 0

        Select Case OrientatieExtraWoord
            Case "Horizontaal"
                ' Get Word Vertical 
                ' First we have to set the start and end points
                ' Get starting point upwards
                For z = Kolom To 1 Step -1
                    vak = TryCast(MainFrm.Controls(Mid(r.CurrentLocation, 1, 4) & Right("0" & z.ToString, 2)), PictureBox)
                    If vak.Tag = "" Then
                        StartPoint = z + 1
                        Exit For
                    ElseIf z = 1 And vak.Tag <> "" Then
                        StartPoint = 1
                    End If
                Next

                ' Get Ending point downwards
                For z = Kolom To 15
                    vak = TryCast(MainFrm.Controls(Mid(r.CurrentLocation, 1, 4) & Right("0" & z.ToString, 2)), PictureBox)
                    If vak.Tag = "" Then
                        EndPoint = z - 1
                        Exit For
                    ElseIf z = 15 And vak.Tag <> "" Then
                        EndPoint = 15
                    End If
                Next

            Case "Verticaal"
                ' Here the bounds are character codes, 65 for A through 79 for O. Chr turns them
                ' back into the letter part of the square name, so the same loop shape works
                ' across letters.
                Kolom = Asc(Mid(r.CurrentLocation, 4, 1))

                ' Get Word Horizontal
                ' First we have to set the start and end points
                ' Get starting point to left
                For z = Kolom To 65 Step -1
                    vak = TryCast(MainFrm.Controls("pb_" & Chr(z) & Mid(r.CurrentLocation, 5, 2)), PictureBox)
                    If vak.Tag = "" Then
                        StartPoint = z + 1
                        Exit For
                    ElseIf z = 65 And vak.Tag <> "" Then
                        StartPoint = 65
                    End If
                Next

                ' Get Ending point to right
                For z = Kolom To 79
                    vak = TryCast(MainFrm.Controls("pb_" & Chr(z) & Mid(r.CurrentLocation, 5, 2)), PictureBox)
                    If vak.Tag = "" Then
                        EndPoint = z - 1
                        Exit For
                    ElseIf z = 79 And vak.Tag <> "" Then
                        EndPoint = 79
                    End If
                Next

            ' Any other orientation string leaves ExtraWoord unchanged.
            Case Else
                Exit Sub
        End Select

        '-------------------------------------------------
        ' Now we have the start and end point of the word
        ' Add word together
        '
        ' Start with determining if it is a double word
        ' score or a double letter score
        '-------------------------------------------------

        For z = StartPoint To EndPoint
            Select Case OrientatieExtraWoord
                Case "Horizontaal"
                    vak = TryCast(MainFrm.Controls(Mid(r.CurrentLocation, 1, 4) & Right("0" & z.ToString, 2)), PictureBox)
                Case "Verticaal"
                    vak = TryCast(MainFrm.Controls("pb_" & Chr(z) & Mid(r.CurrentLocation, 5, 2)), PictureBox)
            End Select

            ' Reset for every square so that a letter premium multiplies only its own tile.
            LetterMultyPly = 1
            ' Premiums count only on squares whose AllowDrop is still True. Squares with AllowDrop
            ' False add their plain letter value and no word multiplier.
            If vak.AllowDrop = True Then
                AccessibleDescription = vak.AccessibleDescription
                Select Case vak.AccessibleDescription
                    Case "Double Word Score"
                        DubbelWoordCount += 1
                    Case "Triple Word Score"
                        TripleWoordCount += 1
                    Case "Double Letter Score"
                        LetterMultyPly = 2
                    Case "Triple Letter Score"
                        LetterMultyPly = 3
                End Select
            End If
            ' The Tag indexes Letters, which gives both the character and its point value.
            ' Example: tiles worth 1, 2 and 3 with the middle one on a Double Letter Score sum to
            ' 1 + 4 + 3 = 8.
            ExtraWord &= Letters(CInt(vak.Tag)).Letter
            TotaleWaarde += Letters(CInt(vak.Tag)).Waarde * LetterMultyPly
        Next

        ' Apply double and triple word score
        Select Case TripleWoordCount
            Case 1
                TotaleWaarde *= 3
            Case 2
                TotaleWaarde *= (3 * 3)
            Case 3
                TotaleWaarde *= (3 * 3 * 3)
        End Select

        ' Applied after the triple factor, which does not change the product. The 8 from the
        ' example above, with one Double Word Score, becomes 16.
        Select Case DubbelWoordCount
            Case 1
                TotaleWaarde *= 2
            Case 2
                TotaleWaarde *= (2 * 2)
            Case 3
                TotaleWaarde *= (2 * 2 * 2)
        End Select

        ' A word whose text is already recorded is dropped, whatever its score.
        If AlreadyInExtraWoord(ExtraWord) = True Then Exit Sub

        '---------------------------------
        ' Save word in Extra Words Table
        '---------------------------------
        If ExtraWoord Is Nothing Then
            ReDim ExtraWoord(0)
            ExtraWoord(0).Woord = ExtraWord
            ExtraWoord(0).Waarde = TotaleWaarde
        Else
            ' Count equals the next free index, so ReDim Preserve grows the array by exactly one
            ' and keeps the earlier entries.
            NextRecord = ExtraWoord.Count.ToString
            ReDim Preserve ExtraWoord(NextRecord)
            ExtraWoord(NextRecord).Woord = ExtraWord
            ExtraWoord(NextRecord).Waarde = TotaleWaarde
        End If
    End Sub

    ''' <summary>
    ''' Ends the game in five steps: it deducts each rack's remaining tile value, picks the highest
    ''' score, shows the final scores, records a new high score and locks the interface. When
    ''' EndsByWin is True, CurrentPlayer keeps their score untouched and only the other players lose
    ''' points.
    ''' </summary>
    Public Sub DeclareWinnerAndCloseGame(ByVal EndsByWin As Boolean)

        Dim highscore As Integer
        Dim Player As Integer
        Dim Winner As Integer = -1


        '----------------------------------------------------------
        ' Remove the total of points for the remaining letters
        '----------------------------------------------------------
        For Player = 0 To PlayerSequence.Count - 1
            If EndsByWin = True Then
                If Player = CurrentPlayer Then
                    Continue For
                Else
                    highscore = PlayerSequence(Player).Score - AddUpRemaingLetters(Player)
                    PlayerSequence(Player).Score = highscore
                End If
            Else
                highscore = PlayerSequence(Player).Score - AddUpRemaingLetters(Player)
                PlayerSequence(Player).Score = highscore
            End If
        Next


        '----------------------------------------------------------
        ' Determine the winner by grabbing the highest score
        '----------------------------------------------------------
        highscore = 0
        For Player = 0 To PlayerSequence.Count - 1
            If PlayerSequence(Player).Score > highscore Then
                highscore = PlayerSequence(Player).Score
                Winner = Player
            End If
        Next


        '----------------------------------------------------------
        ' Show the final score
        '----------------------------------------------------------
        Select Case PlayerSequence.Count
            Case 1
                MainFrm.player1_score.Text = PlayerSequence(0).Score
            Case 2
                MainFrm.player1_score.Text = PlayerSequence(0).Score
                MainFrm.player2_score.Text = PlayerSequence(1).Score
            Case 3
                MainFrm.player1_score.Text = PlayerSequence(0).Score
                MainFrm.player2_score.Text = PlayerSequence(1).Score
                MainFrm.player3_score.Text = PlayerSequence(2).Score
            Case 4
                MainFrm.player1_score.Text = PlayerSequence(0).Score
                MainFrm.player2_score.Text = PlayerSequence(1).Score
                MainFrm.player3_score.Text = PlayerSequence(2).Score
                MainFrm.player4_score.Text = PlayerSequence(3).Score
        End Select

        ' CrownTheVictor receives the zero-based index into PlayerSequence.
        If Winner <> -1 Then
            MainFrm.CrownTheVictor(Winner)
            Log("Player " & PlayerSequence(Winner).Name & " wins the game with a score of " & highscore.ToString)

        Else
            Log("No Winners in this Game.")
        End If

        ' The winning score is compared with the stored high score. When it is beaten, the new
        ' value and name are written through My.Settings.Save so they persist, and the high-score
        ' text and erase button are shown.
        If highscore > CInt(My.Settings.HighScoreValue) Then
            My.Settings.HighScorePlayer = PlayerSequence(Winner).Name
            My.Settings.HighScoreValue = highscore
            My.Settings.Save()
            MainFrm.txt_highscore.Text = "High score " & My.Settings.HighScoreValue & " (" & My.Settings.HighScorePlayer & ")"
            MainFrm.txt_highscore.Visible = True
            MainFrm.btn_erase_high_score.Visible = True
        End If
        Log("Game over.")

        ' Marks the game as finished before the controls are locked.
        GameStage = "Idle"

        ' Disable Interface Play Again
        DisAbleInterface()

    End Sub

    ''' <summary>
    ''' Locks every control a player could act on. All 225 board squares and the seven swap squares
    ''' stop accepting drops. The pass, play and swap buttons of all four players, plus shuffle,
    ''' stop and undo, get their disabled image and a Tag of "disabled". All four player sets are
    ''' changed regardless of how many players are seated.
    ''' </summary>
    Public Sub DisAbleInterface()

        Dim column As Integer
        Dim RijNummer As Integer

        ' Disable square
        For column = Asc("A") To Asc("O")
            For RijNummer = 1 To 15
                Dim vak As PictureBox
                vak = TryCast(MainFrm.Controls("pb_" & Chr(column) & Right("0" & RijNummer.ToString, 2)), PictureBox)
                vak.AllowDrop = False
            Next
        Next

        ' Disable swap squares
        MainFrm.pb_swap1.AllowDrop = False
        MainFrm.pb_swap2.AllowDrop = False
        MainFrm.pb_swap3.AllowDrop = False
        MainFrm.pb_swap4.AllowDrop = False
        MainFrm.pb_swap5.AllowDrop = False
        MainFrm.pb_swap6.AllowDrop = False
        MainFrm.pb_swap7.AllowDrop = False


        ' Disable pass buttons
        MainFrm.pb_player1_pass.Image = graphics.pb_pass_disabled.Image
        MainFrm.pb_player1_pass.Tag = "disabled"

        MainFrm.pb_player2_pass.Image = graphics.pb_pass_disabled.Image
        MainFrm.pb_player2_pass.Tag = "disabled"

        MainFrm.pb_player3_pass.Image = graphics.pb_pass_disabled.Image
        MainFrm.pb_player3_pass.Tag = "disabled"

        MainFrm.pb_player4_pass.Image = graphics.pb_pass_disabled.Image
        MainFrm.pb_player4_pass.Tag = "disabled"

        ' Disable Play Words buttons
        MainFrm.pb_player1_play.image = graphics.pb_play_disabled.Image
        MainFrm.pb_player1_play.Tag = "disabled"

        MainFrm.pb_player2_play.image = graphics.pb_play_disabled.Image
        MainFrm.pb_player2_play.Tag = "disabled"

        MainFrm.pb_player3_play.image = graphics.pb_play_disabled.Image
        MainFrm.pb_player3_play.Tag = "disabled"

        MainFrm.pb_player4_play.image = graphics.pb_play_disabled.Image
        MainFrm.pb_player4_play.Tag = "disabled"

        ' Disable Play Swap Letters Buttons
        MainFrm.pb_player1_swap.image = graphics.pb_swap_disabled.Image
        MainFrm.pb_player1_swap.Tag = "disabled"

        MainFrm.pb_player2_swap.image = graphics.pb_swap_disabled.Image
        MainFrm.pb_player2_swap.Tag = "disabled"

        MainFrm.pb_player3_swap.image = graphics.pb_swap_disabled.Image
        MainFrm.pb_player3_swap.Tag = "disabled"

        MainFrm.pb_player4_swap.image = graphics.pb_swap_disabled.Image
        MainFrm.pb_player4_swap.Tag = "disabled"

        ' Disable Shuffle Bag
        MainFrm.pb_shuffle_bag.Image = graphics.pb_shuffle_disabled.Image
        MainFrm.pb_shuffle_bag.Tag = "disabled"

        ' Disable Stop Game
        MainFrm.pb_stop_game.Image = graphics.pb_stop_game_disabled.Image
        MainFrm.pb_stop_game.Tag = "disabled"

        ' Disable Undo
        MainFrm.pb_undo.Image = graphics.pb_undo_disabled.Image
        MainFrm.pb_undo.Tag = "disabled"

    End Sub

    ''' <summary>
    ''' Sums the point values of the tiles still on one player's rack. Player is a zero-based index,
    ''' so 0 reads pb_letterbord_1 and its slots pb_player1_letter1 to pb_player1_letter7. Empty
    ''' slots add nothing, and an index outside 0–3 returns 0. Example: a rack holding tiles worth
    ''' 10 and 1 returns 11.
    ''' </summary>
    Public Function AddUpRemaingLetters(ByVal Player As Integer) As Integer

        Dim RemaingPoints As Integer = 0
        Dim vak As PictureBox = Nothing
        Dim LetterIdx As Integer = -1

        Select Case Player
            Case 0
                For SubPlayer = 1 To 7
                    vak = TryCast(MainFrm.pb_letterbord_1.Controls("pb_player1_letter" & SubPlayer.ToString), PictureBox)
                    If vak.Tag <> "" Then
                        LetterIdx = CInt(vak.Tag)
                        RemaingPoints += Letters(LetterIdx).Waarde
                    End If
                Next
            Case 1
                For SubPlayer = 1 To 7
                    vak = TryCast(MainFrm.pb_letterbord_2.Controls("pb_player2_letter" & SubPlayer.ToString), PictureBox)
                    If vak.Tag <> "" Then
                        LetterIdx = CInt(vak.Tag)
                        RemaingPoints += Letters(LetterIdx).Waarde
                    End If
                Next
            Case 2
                For SubPlayer = 1 To 7
                    vak = TryCast(MainFrm.pb_letterbord_3.Controls("pb_player3_letter" & SubPlayer.ToString), PictureBox)
                    If vak.Tag <> "" Then
                        LetterIdx = CInt(vak.Tag)
                        RemaingPoints += Letters(LetterIdx).Waarde
                    End If
                Next
            Case 3
                For SubPlayer = 1 To 7
                    vak = TryCast(MainFrm.pb_letterbord_4.Controls("pb_player4_letter" & SubPlayer.ToString), PictureBox)
                    If vak.Tag <> "" Then
                        LetterIdx = CInt(vak.Tag)
                        RemaingPoints += Letters(LetterIdx).Waarde
                    End If
                Next
        End Select

        Return (RemaingPoints)
    End Function

    ''' <summary>
    ''' Refills the empty slots of CurrentPlayer's rack in order from slot 1 to slot 7. Each empty
    ''' slot gets one DrawLetter result, registered to that slot and logged.
    ''' </summary>
    Public Sub ReplenishLettersForPlayer()

        Dim LetterIDX As Integer = -1
        Dim vak As PictureBox = Nothing

        ' First check if active player still needs a letter from the bag
        If Count_Parked_Letters() = 0 Then
            Exit Sub
        End If

        Select Case CurrentPlayer
            Case 0
                For SubPlayer = 1 To 7
                    vak = TryCast(MainFrm.pb_letterbord_1.Controls("pb_player1_letter" & SubPlayer.ToString), PictureBox)
                    ' The count is checked again for every slot, so if it runs out partway through
                    ' the rack, the remaining empty slots stay empty.
                    If vak.Tag = "" And Count_Parked_Letters() >= 1 Then
                        LetterIDX = DrawLetter()
                        RegisterLetterTakenFromBag(LetterIDX, vak)
                        Log(PlayerSequence(CurrentPlayer).Name & " drew letter " & Letters(LetterIDX).Letter & " from the bag")
                        ' DoEvents lets the form repaint, so each drawn tile appears as it is
                        ' placed.
                        System.Windows.Forms.Application.DoEvents()
                    End If
                Next
            Case 1
                For SubPlayer = 1 To 7
                    vak = TryCast(MainFrm.pb_letterbord_2.Controls("pb_player2_letter" & SubPlayer.ToString), PictureBox)
                    If vak.Tag = "" And Count_Parked_Letters() >= 1 Then
                        LetterIDX = DrawLetter()
                        RegisterLetterTakenFromBag(LetterIDX, vak)
                        Log(PlayerSequence(CurrentPlayer).Name & " drew letter " & Letters(LetterIDX).Letter & " from the bag")
                        System.Windows.Forms.Application.DoEvents()
                    End If
                Next
            Case 2
                For SubPlayer = 1 To 7
                    vak = TryCast(MainFrm.pb_letterbord_3.Controls("pb_player3_letter" & SubPlayer.ToString), PictureBox)
                    If vak.Tag = "" And Count_Parked_Letters() >= 1 Then
                        LetterIDX = DrawLetter()
                        RegisterLetterTakenFromBag(LetterIDX, vak)
                        Log(PlayerSequence(CurrentPlayer).Name & " drew letter " & Letters(LetterIDX).Letter & " from the bag")
                        System.Windows.Forms.Application.DoEvents()
                    End If
                Next
            Case 3
                For SubPlayer = 1 To 7
                    vak = TryCast(MainFrm.pb_letterbord_4.Controls("pb_player4_letter" & SubPlayer.ToString), PictureBox)
                    If vak.Tag = "" And Count_Parked_Letters() >= 1 Then
                        LetterIDX = DrawLetter()
                        RegisterLetterTakenFromBag(LetterIDX, vak)
                        Log(PlayerSequence(CurrentPlayer).Name & " drew letter " & Letters(LetterIDX).Letter & " from the bag")
                        System.Windows.Forms.Application.DoEvents()
                    End If
                Next
        End Select

    End Sub

    ''' <summary>
    ''' Returns True only when all seven of CurrentPlayer's rack slots have an empty Tag, and any
    ''' filled slot makes it False. A CurrentPlayer outside 0–3 matches no case and leaves the
    ''' initial True.
    ''' </summary>
    Public Function Check4Winner() As Boolean

        Dim FoundWinner As Boolean = True
        Select Case CurrentPlayer
            Case 0
                For SubPlayer = 1 To 7
                    Dim vak As PictureBox = TryCast(MainFrm.pb_letterbord_1.Controls("pb_player1_letter" & SubPlayer.ToString), PictureBox)
                    If vak.Tag <> "" Then
                        FoundWinner = False
                    End If
                Next
            Case 1
                For SubPlayer = 1 To 7
                    Dim vak As PictureBox = TryCast(MainFrm.pb_letterbord_2.Controls("pb_player2_letter" & SubPlayer.ToString), PictureBox)
                    If vak.Tag <> "" Then
                        FoundWinner = False
                    End If
                Next
            Case 2
                For SubPlayer = 1 To 7
                    Dim vak As PictureBox = TryCast(MainFrm.pb_letterbord_3.Controls("pb_player3_letter" & SubPlayer.ToString), PictureBox)
                    If vak.Tag <> "" Then
                        FoundWinner = False
                    End If
                Next
            Case 3
                For SubPlayer = 1 To 7
                    Dim vak As PictureBox = TryCast(MainFrm.pb_letterbord_4.Controls("pb_player4_letter" & SubPlayer.ToString), PictureBox)
                    If vak.Tag <> "" Then
                        FoundWinner = False
                    End If
                Next
        End Select

        Return (FoundWinner)
    End Function



End Module
End Namespace
