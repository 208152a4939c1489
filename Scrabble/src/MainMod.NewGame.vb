' Sets up a new game. It resets the board and bag state, configures the four player racks, labels
' and scores for the number of players in PlayerSequence, and has each player draw one tile to
' pick who starts. It then fills every rack to seven tiles and hands control to the first player,
' starting the computer turn at once when that player is a computer opponent. DrawLetter picks a
' random bag entry and returns its Letters index. RegisterLetterTakenFromBag marks that index as
' out of the bag, stores it in the destination picture box's Tag and copies the image found
' through LetterPictureName, so these Tags are the shared link back to Letters that the
' start-player comparison reads.
Imports System.IO.File
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Media
Namespace Scrabble
Partial Module MainMod

#Region "Declarations"

#End Region

#Region "Subs and functions"

    ''' <summary>
    ''' Runs on the UI thread and mixes in DoEvents and Sleep so each drawn tile is painted as it
    ''' appears. The step order matters: the bag is rebuilt and shuffled before any draw, the
    ''' first-letter draw comes before CurrentPlayer is chosen, and the rack enabling happens only
    ''' once CurrentPlayer is known.
    ''' </summary>
    Sub SetupNewGame()

        'this sub prepares the board to receive the letters
        'players are given initial 7 letters etc

        Dim AantalPlayers As Integer = PlayerSequence.Count
        ' The AppStarting cursor stays up while setup runs; the Finally block at the end puts back
        ' the default cursor.
        MainFrm.Cursor = Cursors.AppStarting
        If AantalPlayers = 1 Then
            Log("Setting up Game for one Player")
        Else
            Log("Setting up Game for " & AantalPlayers.ToString & " Players")
        End If
        Park_Blanktile_indicators()
        ' Both entries of BlankTileInField are cleared so no blank-tile assignment carries over
        ' into the new game.
        BlankTileInField(0) = ""
        BlankTileInField(1) = ""

        ''clear the Fixed letters from the Computerword construction
        ResetFixedletters()

        'remove the words on board
        If Not IsNothing(Init.WordsOnBoard) Then Init.WordsOnBoard = Nothing


        ''This resets the visibility of the letters
        ResetAllPictureBoxes()
        ' The letters are re-initialised, then the bag is updated from them and shuffled, so every
        ' DrawLetter call below works on the fresh set.
        InitLetters()
        UpdateBag()
        ShuffleBag() ''shuffles and applies hsuffeled values to bag
        SetTileCountlabel()
        ' Cleared so the next placement on the board is handled as the opening move.
        FirstMoveHasBeenmade = False
        ' Button state is kept in two places, the Tag string and the image, and both are set
        ' together here and in the blocks below.
        MainFrm.pb_stop_game.Tag = "disabled"
        MainFrm.pb_stop_game.Image = graphics.pb_stop_game_disabled.Image
        MainFrm.HideCrown()
        ' Reads the tile count label back as a number; the shuffle button is enabled only when
        ' that count is nonzero.
        If CInt(MainFrm.lbl_tile_count.Text) <> 0 Then
            MainFrm.pb_shuffle_bag.Image = graphics.pb_shuffle_enabled.Image
            MainFrm.pb_shuffle_bag.Tag = "enabled"
        Else
            MainFrm.pb_shuffle_bag.Image = graphics.pb_shuffle_disabled.Image
            MainFrm.pb_shuffle_bag.Tag = "disabled"
        End If



        ' disable all controls 
        MainFrm.pb_player1_play.Image = graphics.pb_play_disabled.Image
        MainFrm.pb_player1_play.Tag = "disabled"
        MainFrm.pb_player2_play.Image = graphics.pb_play_disabled.Image
        MainFrm.pb_player2_play.Tag = "disabled"
        MainFrm.pb_player3_play.Image = graphics.pb_play_disabled.Image
        MainFrm.pb_player3_play.Tag = "disabled"
        MainFrm.pb_player4_play.Image = graphics.pb_play_disabled.Image
        MainFrm.pb_player4_play.Tag = "disabled"
        MainFrm.pb_player1_swap.Image = graphics.pb_swap_disabled.Image
        MainFrm.pb_player1_swap.Tag = "disabled"
        MainFrm.pb_player2_swap.Image = graphics.pb_swap_disabled.Image
        MainFrm.pb_player2_swap.Tag = "disabled"
        MainFrm.pb_player3_swap.Image = graphics.pb_swap_disabled.Image
        MainFrm.pb_player3_swap.Tag = "disabled"
        MainFrm.pb_player4_swap.Image = graphics.pb_swap_disabled.Image
        MainFrm.pb_player4_swap.Tag = "disabled"
        MainFrm.pb_player1_pass.Image = graphics.pb_pass_disabled.Image
        MainFrm.pb_player1_pass.Tag = "disabled"
        MainFrm.pb_player2_pass.Image = graphics.pb_pass_disabled.Image
        MainFrm.pb_player2_pass.Tag = "disabled"
        MainFrm.pb_player3_pass.Image = graphics.pb_pass_disabled.Image
        MainFrm.pb_player3_pass.Tag = "disabled"
        MainFrm.pb_player4_pass.Image = graphics.pb_pass_disabled.Image
        MainFrm.pb_player4_pass.Tag = "disabled"

        ' Every player label starts in the neutral grey; EnableLetterBordCurrentPlayer later
        ' changes only the current player's label to the highlight colour.
        MainFrm.lbl_player1.BackColor = Color.FromArgb(153, 157, 160)
        MainFrm.lbl_player2.BackColor = Color.FromArgb(153, 157, 160)
        MainFrm.lbl_player3.BackColor = Color.FromArgb(153, 157, 160)
        MainFrm.lbl_player4.BackColor = Color.FromArgb(153, 157, 160)


        ' Each rack's Tag carries its player name, which is separate from the letter boxes' Tags
        ' that hold Letters indexes.
        MainFrm.pb_letterbord_1.Tag = "Player 1"
        MainFrm.pb_letterbord_2.Tag = "Player 2"
        MainFrm.pb_letterbord_3.Tag = "Player 3"
        MainFrm.pb_letterbord_4.Tag = "Player 4"

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''ENABLING THE PICTUREBOXES
        MainFrm.pb_letterbord_1.Enabled = True
        MainFrm.pb_letterbord_2.Enabled = True
        MainFrm.pb_letterbord_3.Enabled = True
        MainFrm.pb_letterbord_4.Enabled = True


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ''SETTING VISIBILITY OF PB_LETTERBORDS AND PLAYER LABELS

        Select Case PlayerSequence.Count
            ' Cases 1 to 3 show only that many racks, labels and scores and hide the rest.
            Case 1 ''ONLY PLAYER 1 VISIBLE
                MainFrm.pb_letterbord_1.Visible = True
                MainFrm.lbl_player1.Text = PlayerSequence(0).Name
                MainFrm.lbl_player1.Visible = True
                MainFrm.lbl_player2.Visible = False
                MainFrm.lbl_player3.Visible = False
                MainFrm.lbl_player4.Visible = False
                MainFrm.pb_letterbord_2.Visible = False
                MainFrm.pb_letterbord_3.Visible = False
                MainFrm.pb_letterbord_4.Visible = False
                ' Scores start as the four-digit text "0000".
                MainFrm.player1_score.Text = "0000"
                MainFrm.player1_score.Visible = True
                MainFrm.player2_score.Visible = False
                MainFrm.player3_score.Visible = False
                MainFrm.player4_score.Visible = False
            Case 2  ''ONLY PLAYER 1 AND 2 VISIBLE

                MainFrm.pb_letterbord_1.Visible = True
                MainFrm.lbl_player1.Text = PlayerSequence(0).Name
                MainFrm.lbl_player2.Text = PlayerSequence(1).Name
                MainFrm.lbl_player1.Visible = True
                MainFrm.lbl_player2.Visible = True
                MainFrm.lbl_player3.Visible = False
                MainFrm.lbl_player4.Visible = False
                MainFrm.pb_letterbord_2.Visible = True
                MainFrm.pb_letterbord_3.Visible = False
                MainFrm.pb_letterbord_4.Visible = False
                MainFrm.player1_score.Text = "0000"
                MainFrm.player2_score.Text = "0000"
                MainFrm.player1_score.Visible = True
                MainFrm.player2_score.Visible = True
                MainFrm.player3_score.Visible = False
                MainFrm.player4_score.Visible = False
            Case 3  ''ONLY PLAYER 1,2 AND 3 VISIBLE

                MainFrm.lbl_player1.Text = PlayerSequence(0).Name
                MainFrm.lbl_player2.Text = PlayerSequence(1).Name
                MainFrm.lbl_player3.Text = PlayerSequence(2).Name
                MainFrm.lbl_player1.Visible = True
                MainFrm.lbl_player2.Visible = True
                MainFrm.lbl_player3.Visible = True
                MainFrm.lbl_player4.Visible = False
                MainFrm.pb_letterbord_1.Visible = True
                MainFrm.pb_letterbord_2.Visible = True
                MainFrm.pb_letterbord_3.Visible = True
                MainFrm.pb_letterbord_4.Visible = False
                MainFrm.player1_score.Text = "0000"
                MainFrm.player2_score.Text = "0000"
                MainFrm.player3_score.Text = "0000"
                MainFrm.player1_score.Visible = True
                MainFrm.player2_score.Visible = True
                MainFrm.player3_score.Visible = True
                MainFrm.player4_score.Visible = False
            ' Four players: every rack, label and score is shown, and names are read from
            ' PlayerSequence(0) to PlayerSequence(3).
            Case Else ''All players visible

                MainFrm.lbl_player1.Text = PlayerSequence(0).Name
                MainFrm.lbl_player2.Text = PlayerSequence(1).Name
                MainFrm.lbl_player3.Text = PlayerSequence(2).Name
                MainFrm.lbl_player4.Text = PlayerSequence(3).Name
                MainFrm.lbl_player1.Visible = True
                MainFrm.lbl_player2.Visible = True
                MainFrm.lbl_player3.Visible = True
                MainFrm.lbl_player4.Visible = True
                MainFrm.pb_letterbord_1.Visible = True
                MainFrm.pb_letterbord_2.Visible = True
                MainFrm.pb_letterbord_3.Visible = True
                MainFrm.pb_letterbord_4.Visible = True

                MainFrm.player1_score.Text = "0000"
                MainFrm.player2_score.Text = "0000"
                MainFrm.player3_score.Text = "0000"
                MainFrm.player4_score.Text = "0000"
                MainFrm.player1_score.Visible = True
                MainFrm.player2_score.Visible = True
                MainFrm.player3_score.Visible = True
                MainFrm.player4_score.Visible = True
        End Select
        Log("Board has been prepared, drawing first letter for each  player")

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''   Here each player draws his first letter to determine starting player
        ''
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim drawn As Integer = -1, DestinationPB As PictureBox = Nothing
        ' Each player draws one tile into slot 1 of the rack that matches Player.Index (1 to 4);
        ' the Log line for that case names the player at the same-numbered position in
        ' PlayerSequence.
        For Each Player In PlayerSequence
            Select Case Player.Index
                Case 1
                    DestinationPB = MainFrm.pb_player1_letter1
                    ' drawn is a Letters index, and RegisterLetterTakenFromBag stores it in the
                    ' box's Tag, where the start-player check reads it back.
                    drawn = DrawLetter()
                    RegisterLetterTakenFromBag(drawn, DestinationPB)
                    Log(PlayerSequence(0).Name & " drew letter " & Letters(drawn).Letter & " from the bag")
                    Application.DoEvents()
                Case 2
                    DestinationPB = MainFrm.pb_player2_letter1
                    drawn = DrawLetter()
                    RegisterLetterTakenFromBag(drawn, DestinationPB)
                    Log(PlayerSequence(1).Name & " drew letter " & Letters(drawn).Letter & " from the bag")
                    Application.DoEvents()
                Case 3
                    DestinationPB = MainFrm.pb_player3_letter1
                    drawn = DrawLetter()
                    RegisterLetterTakenFromBag(drawn, DestinationPB)
                    Log(PlayerSequence(2).Name & " drew letter " & Letters(drawn).Letter & " from the bag")
                    Application.DoEvents()
                Case 4
                    DestinationPB = MainFrm.pb_player4_letter1
                    drawn = DrawLetter()
                    RegisterLetterTakenFromBag(drawn, DestinationPB)
                    Log(PlayerSequence(3).Name & " drew letter " & Letters(drawn).Letter & " from the bag")
                    Application.DoEvents()
            End Select
            ' The DoEvents call before this pause lets the rack repaint, so each draw stays
            ' visible for 300 ms before the next player draws.
            Threading.Thread.Sleep(300)
        Next


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' finding the player whose letter is closest to A

        If PlayerSequence.Count > 1 Then

            Log("Determining which player starts first (closest to A starts)")

            ' mintile starts at "Z" and is overwritten by player 1's tile. Later players replace
            ' it only with a letter whose character code is strictly lower, so a tie keeps the
            ' earlier player. Example: tiles E, B and B for players 1 to 3 give CurrentPlayer 1.
            Dim mintile As String = "Z"
            For Each Player In PlayerSequence
                Dim tag As Integer
                Select Case Player.Index
                    Case 1
                        ' The Tag holds the Letters index stored by RegisterLetterTakenFromBag,
                        ' converted back to Integer here.
                        tag = MainFrm.pb_player1_letter1.Tag
                        mintile = Letters(tag).Letter
                        ' CurrentPlayer is zero-based: Player.Index 1 gives 0, up to Index 4
                        ' giving 3, matching the cases in EnableLetterBordCurrentPlayer.
                        CurrentPlayer = 0
                    Case 2
                        tag = MainFrm.pb_player2_letter1.Tag
                        ' Asc reads only the first character, so a two-character tile such as "IJ"
                        ' compares as "I".
                        If Asc(Letters(tag).Letter) < Asc(mintile) Then
                            mintile = Letters(tag).Letter
                            CurrentPlayer = 1
                        End If
                    Case 3
                        tag = MainFrm.pb_player3_letter1.Tag
                        If Asc(Letters(tag).Letter) < Asc(mintile) Then

                            mintile = Letters(tag).Letter
                            CurrentPlayer = 2
                        End If
                    Case 4
                        tag = MainFrm.pb_player4_letter1.Tag
                        If Asc(Letters(tag).Letter) < Asc(mintile) Then
                            mintile = Letters(tag).Letter
                            CurrentPlayer = 3
                        End If
                End Select
            Next

        Else
            ' With a single player there is nothing to compare, and that player starts.
            CurrentPlayer = 0
        End If

        Log("Player " & PlayerSequence(CurrentPlayer).Name & " will start the Game")
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        'more letters are added to set the picture boxes letters are moved to the
        'playerbords with the tag of the bag

        If PlayerSequence.Count > 1 Then
            Log("Selecting the rest of the letters for all players..")
        Else
            Log("Selecting the rest of the letters for player " & PlayerSequence(0).Name)
        End If

        Dim PB As PictureBox = Nothing
        ' Racks are filled by position 1 to Count, slots 2 to 7, one player after another. Slot 1
        ' already holds the first drawn tile, which brings each rack to seven.
        For playeridx As Integer = 1 To PlayerSequence.Count
            For i As Integer = 2 To 7
                Select Case playeridx
                    Case 1
                        ' The box is looked up by name inside its rack's Controls; for example i =
                        ' 5 gives "pb_player1_letter5".
                        PB = TryCast(MainFrm.pb_letterbord_1.Controls("pb_player1_letter" & i.ToString), PictureBox)
                    Case 2
                        PB = TryCast(MainFrm.pb_letterbord_2.Controls("pb_player2_letter" & i.ToString), PictureBox)
                    Case 3
                        PB = TryCast(MainFrm.pb_letterbord_3.Controls("pb_player3_letter" & i.ToString), PictureBox)
                    Case 4
                        PB = TryCast(MainFrm.pb_letterbord_4.Controls("pb_player4_letter" & i.ToString), PictureBox)
                End Select
                drawn = DrawLetter()
                RegisterLetterTakenFromBag(drawn, PB)
                Application.DoEvents()
            Next
        Next playeridx

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'enabling the current player board
        EnableLetterBordCurrentPlayer()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ''CLEAN UP LOGBOX
        MainFrm.lst_log.Items.Clear()

        'stores current situation (pictureboxes with letter, fixed letter,
        'blanktile, words added to board, board contents)
        SaveStartPositionStartingPlayer()
        ' -1 marks that no turn has been taken yet and lies outside CurrentPlayer's 0 to 3 range.
        PreviousPlayer = -1
        ' In a one-player game this switches off the pass button that
        ' EnableLetterBordCurrentPlayer just enabled, so it must stay after that call.
        If ChoosePlayers.AantalPlayers() = 1 Then
            MainFrm.pb_player1_pass.Image = graphics.pb_pass_disabled.Image
            MainFrm.pb_player1_pass.Tag = "disabled"
        End If
        ' The move history and counters are reset here. The Finally block runs whether or not this
        ' succeeds, so the game is always marked Running, the cursor restored and the first turn
        ' started.
        Try
            UserMoves = Nothing
            UserMoveCount = 0
            AutomatedAdditions = 0

        Catch ex As Exception

        Finally
            GameStage = "Running"
            MainFrm.Cursor = Cursors.Default
            ' When the starting player is a computer opponent its turn begins here inside setup;
            ' otherwise control returns to the UI to wait for the human move.
            If PlayerSequence(CurrentPlayer).myTypeOfPlayer = "Computer Opponent" Then
                Log("Computer Opponent looking for possibilities..")
                DoComputerTurn()
            Else
                Log("Player " & PlayerSequence(CurrentPlayer).Name & " make your move.")
            End If
        End Try

    End Sub

    ''' <summary>
    ''' First disables every board with its inactive image and pass button, then enables and
    ''' highlights only the one for CurrentPlayer (0 to 3); any other value leaves all four
    ''' disabled. Label BackColor is set only for the current player, and the other labels keep
    ''' whatever colour they already had.
    ''' </summary>
    Sub EnableLetterBordCurrentPlayer()
        ''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''PlayerBordEnabling
        ''''''''''''''''''''''''''''''''''''''''''''''''''''
        MainFrm.pb_letterbord_1.Enabled = False
        MainFrm.pb_letterbord_1.Image = graphics.pb_letterbord_inactive.Image
        MainFrm.pb_player1_pass.Tag = "disabled"
        MainFrm.pb_player1_pass.Image = graphics.pb_pass_disabled.Image


        MainFrm.pb_letterbord_2.Enabled = False
        MainFrm.pb_letterbord_2.Image = graphics.pb_letterbord_inactive.Image
        MainFrm.pb_player2_pass.Tag = "disabled"
        MainFrm.pb_player2_pass.Image = graphics.pb_pass_disabled.Image


        MainFrm.pb_letterbord_3.Enabled = False
        MainFrm.pb_letterbord_3.Image = graphics.pb_letterbord_inactive.Image
        MainFrm.pb_player3_pass.Tag = "disabled"
        MainFrm.pb_player3_pass.Image = graphics.pb_pass_disabled.Image

        MainFrm.pb_letterbord_4.Enabled = False
        MainFrm.pb_letterbord_4.Image = graphics.pb_letterbord_inactive.Image
        MainFrm.pb_player4_pass.Tag = "disabled"
        MainFrm.pb_player4_pass.Image = graphics.pb_pass_disabled.Image

        Select Case CurrentPlayer
            Case 0
                MainFrm.pb_letterbord_1.Enabled = True
                MainFrm.pb_letterbord_1.Image = graphics.pb_letterbord_active.Image
                MainFrm.pb_player1_pass.Tag = "enabled"
                MainFrm.pb_player1_pass.Image = graphics.pb_pass_enabled.Image
                MainFrm.lbl_player1.BackColor = Color.FromArgb(9, 107, 110)
            Case 1
                MainFrm.pb_letterbord_2.Enabled = True
                MainFrm.pb_letterbord_2.Image = graphics.pb_letterbord_active.Image
                MainFrm.pb_player2_pass.Tag = "enabled"
                MainFrm.pb_player2_pass.Image = graphics.pb_pass_enabled.Image
                MainFrm.lbl_player2.BackColor = Color.FromArgb(9, 107, 110)
            Case 2
                MainFrm.pb_letterbord_3.Enabled = True
                MainFrm.pb_letterbord_3.Image = graphics.pb_letterbord_active.Image
                MainFrm.pb_player3_pass.Tag = "enabled"
                MainFrm.pb_player3_pass.Image = graphics.pb_pass_enabled.Image
                MainFrm.lbl_player3.BackColor = Color.FromArgb(9, 107, 110)
            Case 3
                MainFrm.pb_letterbord_4.Enabled = True
                MainFrm.pb_letterbord_4.Image = graphics.pb_letterbord_active.Image
                MainFrm.pb_player4_pass.Tag = "enabled"
                MainFrm.pb_player4_pass.Image = graphics.pb_pass_enabled.Image
                MainFrm.lbl_player4.BackColor = Color.FromArgb(9, 107, 110)

        End Select
    End Sub

    ''' <summary>
    ''' Returns a Letters index, not a bag position: it picks a random position in Bag and returns
    ''' that entry's Inx.
    ''' </summary>
    Function DrawLetter() As Integer
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''   Draw from remaining tiles in the bag
        ''   in first sub: bag is shuffled once so second choice of index is random
        ''   but order of bag is constant so fight fair by selecting random from bag
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        ''draws a number between 0 and the number of tiles in the bag minus one
        Dim Randomvalue As Integer
        ' Randomize reseeds the generator from the system timer on every call.
        Randomize()
        ' Rnd gives a value from 0 up to but not including 1, so the floor lies between 0 and
        ' Bag.Count minus 1. Example: 98 tiles and Rnd 0.4 give 39.2, floored to 39.
        Randomvalue = Math.Floor(Bag.Count * Rnd())
        Return Bag(Randomvalue).Inx
    End Function

    ''' <summary>
    ''' The name of the graphics control that pictures tile Inx on a rack, as drawn from the bag or
    ''' as put back by an undo.
    ''' </summary>
    Function LetterPictureName(Inx As Integer) As String
        ' Stays empty unless the NL distribution setting and the letter call for the NL-prefixed
        ' picture.
        Dim BorderLetterList As String = ""

        ''''nederlandse border map test
        Select Case My.Settings.LetterVerdeling
            ' Only the "NL" value of LetterVerdeling is handled; any other setting leaves the
            ' prefix empty.
            Case "NL"
                ' InStr returns a 1-based position or 0, so any letter in the list gets the
                ' prefix, while a letter such as A returns 0 and keeps the plain name.
                If InStr("CGJKLRSTUWYZ", Letters(Inx).Letter) >= 1 Then BorderLetterList = "NL"
                ' "IJ" needs its own check because that two-character string does not occur in the
                ' list above.
                If Letters(Inx).Letter = "IJ" Then BorderLetterList = "NL"
        End Select

        ' The control name is the optional "NL" prefix plus "pb_" plus the trimmed letter. For
        ' example, K under the NL setting gives "NLpb_K", otherwise "pb_K".
        Return BorderLetterList & "pb_" & Trim(Letters(Inx).Letter)
    End Function

    ''' <summary>
    ''' Besides marking the tile as out of the bag, it writes Inx into Destination.Tag, which is how
    ''' later code finds out which Letters entry a rack box holds.
    ''' </summary>
    Sub RegisterLetterTakenFromBag(Inx As String, ByRef Destination As PictureBox)
        ''verwerk letters in main functions
        ''wordt gebruikt bij start van belletjes per speler , bij neerzetten letters op bord en bij wisselen en neerleggen letters



        '' inx verwijst naar index in array Letters
        ''letters is een ordered array, letters(4)= pictureboxvalue van de Inx waarde
        Dim PB As PictureBox

        ' If graphics has no control of that name, PB is Nothing and reading PB.Image fails.
        PB = TryCast(graphics.Controls(LetterPictureName(Inx)), PictureBox)


        ''action in bag
        Letters(Inx).InBag = False

        ''input of picturebox in display field
        Destination.Tag = Inx
        Destination.Image = PB.Image
        ' UpdateBag runs after InBag is set to False, so it already sees this tile as taken.
        UpdateBag()
        ' The bag is reshuffled only when Count_Parked_Letters returns more than 1.
        If Count_Parked_Letters() > 1 Then ShuffleBag()
        ''verwijder tile count
        SetTileCountlabel()
    End Sub

#End Region

End Module
End Namespace
