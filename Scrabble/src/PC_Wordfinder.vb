' Plays a computer turn by searching a word list file and replaying the chosen move as if a user
' had dragged the tiles. DoComputerTurn opens the game from pb_H08 when the centre is empty.
' Otherwise, for each space in Ruimte, it pools the rack with the board letter, sets FixedLetters
' as the required prefix or suffix and keeps the longest fitting word. It then places the longest
' result through MockDragDrop, which fills UserMoves, and runs the player's play handler. Failing
' that it lengthens a board word by one tile, or else passes. GetLetters must fill the rack fields
' before the pool is built or searched.
Namespace Scrabble
Module PC_Wordfinder
    ''' <summary>
    ''' One letter pattern that a candidate must match. FixedLetters(0) is the required start of a
    ''' word and FixedLetters(1) the required end. An empty Letter means no restriction, because
    ''' FindPossibleWords tests for "" before comparing.
    ''' </summary>
    Structure VastePlaats
        Dim Letter As String
    End Structure
    ''' <summary>
    ''' One dictionary word that can be built for the space being searched. It holds the score from
    ''' AddGevondenWoord and, when a blank was needed, a text naming the letter the blank stands
    ''' for; this text is empty for words built from real tiles only.
    ''' </summary>
    Structure Zoekresultaat
        Dim Woord As String
        Dim Waarde As Integer
        Dim WildCardInfo As String
    End Structure
    ''' <summary>
    ''' Holds the candidates for the current space only. FindPossibleWords sets it to Nothing at its
    ''' start, AddGevondenWoord grows it by one entry per accepted word, and SorteerArray puts the
    ''' longest word at index 0, which is the one kept.
    ''' </summary>
    Dim GevondenWoorden() As Zoekresultaat
    ''' <summary>
    ''' Set by ConcatenateLettersUnfixed when any rack slot holds a blank (letter " "), and by
    ''' RemoveUsedBlankTile. FindPossibleWords copies it into WildCardUsable before each candidate,
    ''' so it decides whether a blank may fill a missing letter.
    ''' </summary>
    Dim WildCardPresent As Boolean = False
    Dim AbortSearch As Boolean = False
    ''' <summary>
    ''' Two entries: index 0 is the required prefix and index 1 the required suffix. DoComputerTurn
    ''' clears both before each space and fills the one that matches the space's direction, so at
    ''' most one pattern is active during a space search.
    ''' </summary>
    Dim FixedLetters(1) As VastePlaats
    ''' <summary>
    ''' pb_letter2 to pb_letter8 hold the letters of rack slots 1 to 7 as GetLetters reads them, so
    ''' each name is one number ahead of its slot. An empty slot leaves "" and is skipped when
    ''' ConcatenateLettersUnfixed joins them into the pool.
    ''' </summary>
    Dim pb_letter1 As String = ""
    Dim pb_letter2 As String = ""
    Dim pb_letter3 As String = ""
    Dim pb_letter4 As String = ""
    Dim pb_letter5 As String = ""
    Dim pb_letter6 As String = ""
    Dim pb_letter7 As String = ""
    Dim pb_letter8 As String = ""
    Dim pb_letter9 As String = ""
    ''' <summary>
    ''' pc_letter1 to pc_letter7 point at the current player's seven rack boxes on MainFrm.
    ''' GetLetters sets them, FindLetterOnPlayersRow searches them in slot order, and
    ''' RemoveUsedBlankTile clears their Tag and Image.
    ''' </summary>
    Dim pc_letter1 As PictureBox = Nothing
    Dim pc_letter2 As PictureBox = Nothing
    Dim pc_letter3 As PictureBox = Nothing
    Dim pc_letter4 As PictureBox = Nothing
    Dim pc_letter5 As PictureBox = Nothing
    Dim pc_letter6 As PictureBox = Nothing
    Dim pc_letter7 As PictureBox = Nothing
    ''' <summary>
    ''' Full path of the word list file in the executable's folder, chosen by DoComputerTurn from
    ''' My.Settings.LetterVerdeling. TryProlongueWord and FindPossibleWords both open it and read it
    ''' line by line from the top on every call.
    ''' </summary>
    Dim Woordenboek As String = ""
    ''' <summary>
    ''' Letter pool for the current search: the rack letters, plus the space's board letter placed
    ''' in front or at the end. A blank shows as " " and counts toward the pool's length, which
    ''' bounds the word length in FindPossibleWords.
    ''' </summary>
    Dim DeLetters As String = ""
    ''' <summary>
    ''' The rack letters alone, without any board letter. DoComputerTurn builds it once per turn and
    ''' reuses it for every space, and AddGevondenWoord tests the 7-letter bonus against it.
    ''' </summary>
    Dim DeLettersUnfixed As String = ""
    ''' <summary>
    ''' Private to this module and never assigned here, so it stays 0. MoveFirstLettersOnBoard and
    ''' BepaaltargetEersteZet therefore work on Ruimte entry 0, which is the only entry
    ''' MakeFirstMove creates.
    ''' </summary>
    Dim Inx As Integer = 0
    Dim AantalFixed As Integer = 0
    ''' <summary>
    ''' Added to the allowed word length in FindPossibleWords. DoComputerTurn sets it to 1 under the
    ''' NL distribution when DeLetters holds the sequence "IJ".
    ''' </summary>
    Dim ExtraLengteVoorIJ As Integer = 0
    ''' <summary>
    ''' Scratch state for FindPossibleWords. HuidigeLetter is the letter being checked, and Work is
    ''' the pool left after the letters already matched have been crossed out.
    ''' </summary>
    Dim HuidigeLetter As String = ""
    Dim Work As String = ""
    Dim HitCount As Integer = 0
    ''' <summary>
    ''' Index into Init.Letters of a tile carrying the letter that a blank replaces.
    ''' FindPossibleWords uses it only to read that letter's value as the score correction.
    ''' </summary>
    Dim LetterArrayInx As Integer = 0
    ''' <summary>
    ''' Per-candidate flag that the blank is still free. The initializer only gives a start value,
    ''' because FindPossibleWords reloads it from WildCardPresent before testing each word.
    ''' </summary>
    Dim WildCardUsable As Boolean = WildCardPresent
    ''' <summary>
    ''' Text appended to a candidate when the blank was used, and empty otherwise. AddGevondenWoord
    ''' stores it as Zoekresultaat.WildCardInfo, and FindPossibleWords reads it back to set
    ''' Ruimte(i).WildCard.
    ''' </summary>
    Dim WildCardUsed As String = ""
    Dim WildCardScoreCorrection As Integer = 0 'per gevonden woord
    ''' <summary>
    ''' Clears both fixed-letter patterns, so a following FindPossibleWords call applies no prefix
    ''' or suffix filter.
    ''' </summary>
    Public Function ResetFixedletters()
        FixedLetters(0).Letter = ""
        FixedLetters(1).Letter = ""
    End Function
    ''' <summary>
    ''' Plays the opening word into a single space at pb_H08 that runs rightwards with room for 7
    ''' tiles and has no board letter. The pool is therefore the rack alone. The word found is laid
    ''' from H08 onward, and the current player's play handler is invoked as it is for any other
    ''' turn.
    ''' </summary>
    Private Sub MakeFirstMove()
        'vul de letters 
        GetLetters()
        ' Replaces any spaces left from an earlier turn with this single fresh entry, whose fields
        ' start at their defaults. FindPossibleWords(0), BepaaltargetEersteZet and
        ' MoveFirstLettersOnBoard all read entry 0.
        ReDim Init.Ruimte(0)
        'voeg ruimte toe (de eerste zet moet in het midden beginnen)
        Init.Ruimte(0).Cel = MainFrm.pb_H08
        'zet de toekomstige zet richting in 
        Init.Ruimte(0).Richting = "R"
        'de tot de beschikking staande ruimte is 7
        Init.Ruimte(0).Speelruimte = 7

        ' With Speelruimte 7 the space check in FindPossibleWords admits words of up to 8 letters.
        ' The pool-length check there, plus ExtraLengteVoorIJ, is the other bound, so the rack
        ' size limits the opening word.
        DeLetters = ConcatenateLettersUnfixed()
        ' The longest fitting word goes into Ruimte(0).Word and Lengte. When nothing fits, Lengte
        ' stays 0 from the fresh ReDim, so the next two calls place no tiles, and the play handler
        ' below still runs.
        FindPossibleWords(0)
        BepaaltargetEersteZet()
        MoveFirstLettersOnBoard()
        ' Calls the current player's play button handler directly, with no sender and no event
        ' args, as if the button had been clicked. A player number outside 0 to 3 calls nothing.
        Select Case Init.CurrentPlayer
            Case 0
                MainFrm.pb_player1_play_Click(Nothing, Nothing)
            Case 1
                MainFrm.pb_player2_play_Click(Nothing, Nothing)
            Case 2
                MainFrm.pb_player3_play_Click(Nothing, Nothing)
            Case 3
                MainFrm.pb_player4_play_Click(Nothing, Nothing)
        End Select
    End Sub
    ''' <summary>
    ''' Entry point of a computer turn. It returns at once while the game is idle, picks the word
    ''' list, and then either opens the game or evaluates every space from GetRuimte. It plays the
    ''' longest word found and presses play; otherwise it tries to lengthen a board word, and it
    ''' passes when nothing fits.
    ''' </summary>
    Public Sub DoComputerTurn()

        If DebugRun Then WriteLog("[DoComputerTurn] start")

        If Init.GameStage = "Idle" Then Exit Sub

        ' Only the NL and UK distributions set a path. Any other value leaves Woordenboek as it
        ' was from an earlier turn, or "" on the first turn.
        Select Case My.Settings.LetterVerdeling
            Case "NL"
                Woordenboek = IO.Path.Combine( _
                           IO.Path.GetDirectoryName(Application.ExecutablePath), _
                         "sowpods.nl.dic")
                ' Once set to 1, this lets FindPossibleWords admit words one character longer than
                ' the pool.
                If InStr(DeLetters, "IJ") <> 0 Then ExtraLengteVoorIJ = 1
            Case "UK"
                Woordenboek = IO.Path.Combine( _
                        IO.Path.GetDirectoryName(Application.ExecutablePath), _
                        "sowpods.en.dic")
        End Select

        ' A missing file only shows a message, in the language chosen by My.Settings.Dictionary.
        ' The turn goes on after the message.
        If Not IO.File.Exists(Woordenboek) Then
            Select Case My.Settings.Dictionary
                Case "Dutch"
                    MsgBox("Scrabble kan het woordenboek sowpods.nl.dic niet vinden.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Scrabble zegt:")
                Case "English"
                    MsgBox("Scrabble cannot find dictionary sowpods.en.dic", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Scrabble says:")
            End Select
        End If

        ' An empty Tag on the centre cell means no tile has been played there yet. The opening
        ' move is made instead of a space search, and the rest of this Sub is skipped.
        If MainFrm.pb_H08.Tag = "" Then
            If DebugRun Then WriteLog("[DoComputerTurn] making first turn")
            MakeFirstMove()
            Exit Sub
        Else
            If DebugRun Then WriteLog("[DoComputerTurn] getting ruimte")
            GetRuimte()
            If DebugRun Then WriteLog("[DoComputerTurn] getting ruimte EINDE")
        End If
        ' Nothing means no space was left to build on. The player passes without any dictionary
        ' search, and the play handler is not called.
        If IsNothing(Ruimte) Then
            Log("Player " & PlayerSequence(Init.CurrentPlayer).Name & " sees no possibilities and forgoes this turn.")
            LeegStatus()
            DoPass()
            Exit Sub
        End If
        ' The rack is read only after the pass check, so the pc_letter and pb_letter fields refer
        ' to the current player's row before the pool is built from them.
        GetLetters()


        ' Built once and reused for every space. Each space adds its own board letter to a copy in
        ' DeLetters, so the rack string itself is never changed by the loop.
        DeLettersUnfixed = ConcatenateLettersUnfixed()


        ' Each space is searched on its own. Word, Lengte and Waarde are cleared first, so a space
        ' with no fitting word ends with Lengte 0 and is dropped later by Verwijder0Ruimten.
        For ix As Integer = 0 To Ruimte.Length - 1
            'initialiseer variables
            FixedLetters(0).Letter = ""
            FixedLetters(1).Letter = ""
            Ruimte(ix).Word = ""
            Ruimte(ix).Lengte = 0
            Ruimte(ix).Waarde = 0
            'bepaal letterstring 
            Select Case Ruimte(ix).Richting
                Case "U"
                    DeLetters = DeLettersUnfixed & Ruimte(ix).Letter
                    FixedLetters(1).Letter = Ruimte(ix).Letter
                Case "D" 'schraplig begin
                    DeLetters = Ruimte(ix).Letter & DeLettersUnfixed
                    FixedLetters(0).Letter = Ruimte(ix).Letter
                Case "L" 'schraplig einde
                    DeLetters = DeLettersUnfixed & Ruimte(ix).Letter
                    FixedLetters(1).Letter = Ruimte(ix).Letter
                Case "R"
                    DeLetters = Ruimte(ix).Letter & DeLettersUnfixed
                    FixedLetters(0).Letter = Ruimte(ix).Letter
            End Select
            'nu zoek
            FindPossibleWords(ix)
        Next
        'haal alle lege ruimtes weg
        Verwijder0Ruimten()
        ' Verwijder0Ruimten erases the array when no space kept a word, so Nothing here means the
        ' dictionary search found nothing for every space and the fallbacks are tried.
        If IsNothing(Ruimte) = False Then
            'kies het woord met de hoogste score
            Dim BestRuimtenIndex As Integer = 0
            'zorg dat de ruimtes gesorteerd staan op lengte
            SorteerOpLengte()
            'bepaal de doel cellen
            BepaalTargetCells(BestRuimtenIndex)
            'meldt de te spelen zet
            MeldStatus("Playing word " & Ruimte(BestRuimtenIndex).Word)
            ' DoEvents lets the "Playing word" status text paint before the tiles start moving.
            Application.DoEvents()
            ' After SorteerOpLengte, entry 0 holds the longest word, so the move chosen is the
            ' longest one and not the one with the highest Waarde. BepaalTargetCells must already
            ' have filled Cel1 onward for this same entry, because the placing loop reads those
            ' cells.
            MoveAppropiateLetters(BestRuimtenIndex)
        Else
            If DebugRun Then WriteLog("[DoComputerTurn] ruimtes onbeschikbaar,zoeken naar verleningen")
            ' The fallbacks run in order: first lengthen a board word by one tile, then
            ' TryVeryicalRight. Only when both return False does the player pass, and in that case
            ' the play handler below is not invoked.
            If Not Look4WordstoProlongue() Then
                If Not TryVeryicalRight() Then
                    'no moves found 
                    Log("Player " & PlayerSequence(Init.CurrentPlayer).Name & " sees no possibilities and forgoes this turn.")
                    LeegStatus()
                    DoPass()
                    Exit Sub
                End If
            End If
        End If


        ' Reached after a normal move or a successful lengthening. The move recorded in UserMoves
        ' by MockDragDrop is handed to the current player's play handler, exactly as a click would
        ' hand it over.
        Select Case Init.CurrentPlayer
            Case 0
                MainFrm.pb_player1_play_Click(Nothing, Nothing)
            Case 1
                MainFrm.pb_player2_play_Click(Nothing, Nothing)
            Case 2
                MainFrm.pb_player3_play_Click(Nothing, Nothing)
            Case 3
                MainFrm.pb_player4_play_Click(Nothing, Nothing)
        End Select
        LeegStatus()
        ' FindPossibleWords sets the cursor to AppStarting while it scans, and the cursor is set
        ' back here once the turn is finished.
        MainFrm.Cursor = Cursors.Default
        If DebugRun Then WriteLog("[DoComputerTurn] einde")

    End Sub
    Private Function TryVeryicalRight() As Boolean
        'zoekt naar een woord dat verticaal rechts van de eerste letter kan worden gezet
    End Function
    ''' <summary>
    ''' Fallback move. It marks each board word that has a usable cell just before or just after it.
    ''' It then plays the first word, in WordsOnBoard order, that a dictionary word one letter
    ''' longer extends, using one tile from the rack. It returns True when a tile was placed.
    ''' </summary>
    Private Function Look4WordstoProlongue() As Boolean
        Dim Buitenkant As Integer
        Dim Binnenkant As Integer
        Dim Buitenkant2 As Integer
        Dim Binnenkant2 As Integer
        Dim Treffer As String = ""
        Dim WordWasFound As Boolean
        Dim IsWildCard As Boolean
        Dim Kaartje As String
        Dim pi_teplaatsen As PictureBox
        For WoordIX As Integer = 0 To WordsOnBoard.Length - 1
            ' Cell names look like pb_H08: the fourth character is the row letter, kept as its
            ' character code, and the last two characters are the column number. Example: pb_H08
            ' gives Binnenkant 72 and Buitenkant 8, and the end cell is parsed the same way.
            Buitenkant = CInt(Right(WordsOnBoard(WoordIX).StartLocatie.Name, 2))
            Binnenkant = Asc(Mid(WordsOnBoard(WoordIX).StartLocatie.Name, 4, 1))
            Buitenkant2 = CInt(Right(WordsOnBoard(WoordIX).EindLocatie.Name, 2))
            Binnenkant2 = Asc(Mid(WordsOnBoard(WoordIX).EindLocatie.Name, 4, 1))
            Select Case WordsOnBoard(WoordIX).Richting
                Case "Horizontal"
                    ' Column 1 has no cell to its left. LeftBuren maps a cell name to a comma list
                    ' of cell names, and AreaIsFree decides from that list whether the word may be
                    ' extended at its front.
                    If Buitenkant > 1 Then      'kan naar links worden uitgebreid
                        'als er ruimte is neem dan de koppeling
                        Dim temp() As String
                        With WordsOnBoard(WoordIX)
                            temp = LeftBuren.Item(.StartLocatie.Name).split(",")
                        End With
                        If AreaIsFree(temp) Then WordsOnBoard(WoordIX).RuimteBegin = 1
                    End If
                    ' Columns run from 1 to 15, so a word ending in column 15 cannot grow to the
                    ' right, and RightBuren is not consulted for it.
                    If Buitenkant2 < 15 Then    'kan naar rechts worden uitgebreied
                        Dim temp() As String
                        With WordsOnBoard(WoordIX)
                            temp = RightBuren.Item(.EindLocatie.Name).split(",")
                        End With
                        If AreaIsFree(temp) Then WordsOnBoard(WoordIX).RuimteEinde = 1
                    End If
                Case "Vertical"
                    ' Row codes run from 65 (A) to 79 (O). A vertical word can grow before its
                    ' start only when it starts after row A, and past its end only when it ends
                    ' before row O.
                    If Binnenkant > 65 Then     'kan naar boven worden uitgebreid
                        Dim temp() As String
                        With WordsOnBoard(WoordIX)
                            temp = UpBuren.Item(.StartLocatie.Name).split(",")
                        End With
                        If AreaIsFree(temp) Then WordsOnBoard(WoordIX).RuimteBegin = 1
                    End If
                    If Binnenkant2 < 79 Then    'kan naar onder worden uitgebreid
                        Dim temp() As String
                        With WordsOnBoard(WoordIX)
                            temp = DownBuren.Item(.EindLocatie.Name).split(",")
                        End With
                        If AreaIsFree(temp) Then WordsOnBoard(WoordIX).RuimteEinde = 1
                    End If
            End Select
        Next
        ' TryProlongueWord's outputs are reset once before the search. hitIX stays -1 when nothing
        ' is found, and in that case the placement block below is skipped.
        Treffer = "" : WordWasFound = False : pi_teplaatsen = Nothing : IsWildCard = False : Kaartje = ""
        Dim hitIX As Integer = -1
        ' Each word tries a front extension first and then an end extension. The first success
        ' ends the search, and the other flag of the hit word is cleared, so the Select below
        ' takes the side that succeeded.
        For WoordIX As Integer = 0 To WordsOnBoard.Length - 1
            If WordsOnBoard(WoordIX).RuimteBegin = 1 Then
                WordWasFound = TryProlongueWord(WordsOnBoard(WoordIX).Woord, "Voor", Treffer, pi_teplaatsen, IsWildCard, Kaartje)
                If WordWasFound Then
                    WordsOnBoard(WoordIX).RuimteEinde = 0
                    hitIX = WoordIX
                    Exit For
                End If
            End If
            If WordsOnBoard(WoordIX).RuimteEinde = 1 Then
                WordWasFound = TryProlongueWord(WordsOnBoard(WoordIX).Woord, "Achter", Treffer, pi_teplaatsen, IsWildCard, Kaartje)
                If WordWasFound Then
                    WordsOnBoard(WoordIX).RuimteBegin = 0
                    hitIX = WoordIX
                    Exit For
                End If
            End If
        Next
        ' The result is set before the placement, so it reports whether a word was found; the tile
        ' itself is moved afterwards.
        Look4WordstoProlongue = WordWasFound
        'bepaal naar welke positie moet worden geschoven
        Dim targetcel As PictureBox = Nothing
        If WordWasFound Then
            'bepaal het aanpunt van de bestaande woord locatie
            Buitenkant = CInt(Right(WordsOnBoard(hitIX).StartLocatie.Name, 2))
            Binnenkant = Asc(Mid(WordsOnBoard(hitIX).StartLocatie.Name, 4, 1))
            Buitenkant2 = CInt(Right(WordsOnBoard(hitIX).EindLocatie.Name, 2))
            Binnenkant2 = Asc(Mid(WordsOnBoard(hitIX).EindLocatie.Name, 4, 1))
            ' The single pass compares 1 with the two flags, and exactly one of them is still 1
            ' for the hit word. The front of a horizontal word is one column left of its start and
            ' the end is one column right of its end; vertical words use the row before the start
            ' or after the end. Example: a word on pb_H05 to pb_H07 grows at pb_H04 or pb_H08.
            For QIX As Integer = 1 To 1
                Select Case QIX
                    Case WordsOnBoard(hitIX).RuimteBegin 'controleer  het begin 
                        Select Case WordsOnBoard(hitIX).Richting
                            Case "Horizontal"
                                ' Right("0" & n, 2) pads single-digit columns, so column 4 becomes
                                ' "04" and column 12 stays "12", matching the cell control names.
                                targetcel = MainFrm.Controls("pb_" & Chr(Binnenkant) & Right("0" & CStr(Buitenkant - 1), 2))
                            Case "Vertical"
                                targetcel = MainFrm.Controls("pb_" & Chr(Binnenkant - 1) & Right("0" & CStr(Buitenkant), 2))
                        End Select
                    Case WordsOnBoard(hitIX).RuimteEinde 'controleer  het einde
                        Select Case WordsOnBoard(hitIX).Richting
                            Case "Horizontal"
                                targetcel = MainFrm.Controls("pb_" & Chr(Binnenkant) & Right("0" & CStr(Buitenkant2 + 1), 2))
                            Case "Vertical"
                                targetcel = MainFrm.Controls("pb_" & Chr(Binnenkant2 + 1) & Right("0" & CStr(Buitenkant2), 2))
                        End Select
                End Select
            Next

            If DebugRun Then WriteLog("[Look4WordstoProlongue] treffer gevonden = " & Treffer & " gaat naar " & targetcel.Name)

            WordsOnBoard(hitIX).RuimteBegin = 0
            WordsOnBoard(hitIX).RuimteEinde = 0
            ' The rack tile index goes into the target's Tag before the move, because MockDragDrop
            ' reads sender.Tag first to tell an exchange with a blank apart from a normal drop.
            targetcel.Tag = Kaartje
            'verplaats de korrekte letter
            MoveFromA2B(pi_teplaatsen, targetcel)
            ' A blank from the row stands for the letter that Treffer adds to the word.
            MockDragDrop(targetcel, pi_teplaatsen, targetcel, Kaartje, Replace(Treffer, WordsOnBoard(hitIX).Woord, "", 1, 1))

        End If
    End Function 'verleng een woord op het bord
    ''' <summary>
    ''' Scans the word list in file order for a word exactly one letter longer than Word that ends
    ''' with it (Voor) or starts with it (Achter). The extra letter must be available on the rack,
    ''' directly or through a blank. On success it returns True with Treffer set to that word and
    ''' Bron set to the rack box. Otherwise it returns False after reading the whole file.
    ''' </summary>
    Private Function TryProlongueWord(ByRef Word As String, ByVal VoorOfAchter As String, ByRef Treffer As String, ByRef Bron As PictureBox, ByRef IsWildCard As Boolean, ByRef Kaartje As String) As Boolean
        Dim woord As String
        Dim letterstoinsert As String = ""
        Dim Naam As String = ""
        Dim Kaartje2 As String = ""

        TryProlongueWord = False
        Naam = Woordenboek
        Dim myStream As New System.IO.StreamReader(Naam)
        woord = ""
        'doorzoek het woordenbestand
        Do While myStream.Peek <> -1
            ' Lines are trimmed and upper-cased, so Word only matches when it is also in upper
            ' case.
            woord = UCase(Trim(myStream.ReadLine))
            If Len(woord) <> Len(Word) + 1 Then Continue Do 'ga naar het volgende woord
            Select Case VoorOfAchter
                Case "Voor"
                    ' Voor keeps words that end with the board word, so their first letter is the
                    ' new one. Example: Word CAT accepts SCAT, which needs an S on the rack or a
                    ' blank.
                    If Right(woord, Len(Word)) <> Word Then Continue Do 'ga naar het volgende woord
                    If DebugRun Then WriteLog("[TryProlongueWord] geschikt woord VOOR is " & woord)
                    'controleer voorletter
                    letterstoinsert = Left(woord, 1)
                    If DebugRun Then WriteLog("[TryProlongueWord] benodigde aanvulling VOOR= " & letterstoinsert)

                    ' The extra letter is turned into an Init.Letters index, because
                    ' FindLetterOnPlayersRow compares the Letter at that index with the rack
                    ' tiles. Any index carrying that letter gives the same match.
                    Kaartje2 = GetIndex4Letter(letterstoinsert).ToString

                    Bron = FindLetterOnPlayersRow(Kaartje2, IsWildCard, Kaartje) 'werkt ook voor wildcards
                    ' A word whose extra letter is not on the rack and cannot be covered by a
                    ' blank is skipped, and the scan goes on with the next line.
                    If IsNothing(Bron) Then Continue Do
                    TryProlongueWord = True
                    Treffer = woord
                    Exit Do

                Case "Achter"

                    ' Achter keeps words that start with the board word, so their last letter is
                    ' the new one. Example: Word CAT accepts CATS, which needs an S on the rack or
                    ' a blank.
                    If Left(woord, Len(Word)) <> Word Then Continue Do 'ga naar het volgende woord
                    If DebugRun Then WriteLog("[TryProlongueWord] geschikt woord ACHTER is " & woord)
                    letterstoinsert = Right(woord, 1)
                    If DebugRun Then WriteLog("[TryProlongueWord] benodigde aanvulling ACHTER= " & letterstoinsert)

                    Kaartje2 = GetIndex4Letter(letterstoinsert).ToString

                    Bron = FindLetterOnPlayersRow(Kaartje2, IsWildCard, Kaartje) 'werkt ook voor wildcards
                    If IsNothing(Bron) Then Continue Do
                    TryProlongueWord = True
                    Treffer = woord
                    Exit Do
            End Select
        Loop
        ' Exit Do and the end of the file both lead here, so the reader is closed on both the
        ' found and the not-found path.
        myStream.Close()
        myStream.Dispose()
        myStream = Nothing
    End Function
    ''' <summary>
    ''' Places each letter of the opening word, in word order, from the rack onto Cel1 to Cel7 of
    ''' entry 0. A drag and drop is replayed for each tile, so the move is recorded just like a
    ''' user's.
    ''' </summary>
    Private Sub MoveFirstLettersOnBoard()
        Dim LetterOK As Boolean = False
        Dim LetterPic As PictureBox = Nothing
        Dim TeBewegenPic As PictureBox = Nothing
        Dim teller As Integer = 0
        Dim kaartje As String = ""
        Dim WildeLetter As String = ""
        MeldStatus("Playing word " & Init.Ruimte(Inx).Word)
        For iyk As Integer = 1 To Init.Ruimte(0).Lengte
            teller = teller + 1
            'ga zoeken naar de letter op het bordje dat voor deze beurt staat 
            'search: Inx is de index van het gevonden woord
            LetterOK = False
            WildeLetter = ""
            ' The letter is turned into a tile index only to look up a rack tile with the same
            ' letter. When none exists, the first blank is taken and LetterOK becomes True.
            Dim LetterIndex As Integer = GetIndex4Letter(Mid(Init.Ruimte(Inx).Word, iyk, 1))
            LetterPic = FindLetterOnPlayersRow(LetterIndex, LetterOK, kaartje)

            ' For a blank, WildeLetter carries the letter the blank must stand for into
            ' MockDragDrop. For a normal tile it stays empty, and the blank step there is skipped.
            If LetterOK Then
                WildeLetter = Mid(Init.Ruimte(Inx).Word, iyk, 1)
            End If

            ' teller counts up from 1 together with iyk, so letter n goes to cell Cel n as set by
            ' BepaaltargetEersteZet.
            Select Case teller
                Case 1
                    TeBewegenPic = Init.Ruimte(Inx).Cel1
                Case 2
                    TeBewegenPic = Init.Ruimte(Inx).Cel2
                Case 3
                    TeBewegenPic = Init.Ruimte(Inx).Cel3
                Case 4
                    TeBewegenPic = Init.Ruimte(Inx).Cel4
                Case 5
                    TeBewegenPic = Init.Ruimte(Inx).Cel5
                Case 6
                    TeBewegenPic = Init.Ruimte(Inx).Cel6
                Case 7
                    TeBewegenPic = Init.Ruimte(Inx).Cel7
            End Select
            ' The cell's Tag is set to the tile index before the drop, because MockDragDrop
            ' inspects sender.Tag first. FindLetterOnPlayersRow writes kaartje only on a direct
            ' letter match.
            TeBewegenPic.Tag = kaartje
            MoveFromA2B(LetterPic, TeBewegenPic)

            'even de drag_drop complete wandeling dupliceren
            MockDragDrop(TeBewegenPic, LetterPic, TeBewegenPic, kaartje, WildeLetter)
        Next
    End Sub
    ''' <summary>
    ''' Places the new tiles of Ruimte entry Inx onto Cel1 onward and skips the letter already on
    ''' the board, which is the last letter for U and L and the first for D and R. It stops with a
    ''' message if a needed letter is not on the rack, and it stops after any drop that leaves the
    ''' game idle.
    ''' </summary>
    Private Sub MoveAppropiateLetters(ByVal Inx As Integer)
        Dim LetterIndex As Integer = 0
        Dim LetterOK As Boolean = False
        Dim LetterPic As PictureBox = Nothing
        Dim TeBewegenPic As PictureBox = Nothing
        Dim teller As Integer = 0
        Dim kaartje As String = ""
        Dim WildeLetter As String = ""

        If Init.GameStage = "Idle" Then Exit Sub
        Select Case Init.Ruimte(Inx).Richting
            Case "U", "L"
                ' Letters 1 to Lengte-1 are new, and the last letter is the board letter. Example:
                ' CAT on a U space at pb_H08 puts C on Cel1 (pb_F08) and A on Cel2 (pb_G08).
                For iyk As Integer = 1 To Init.Ruimte(Inx).Lengte - 1
                    teller = teller + 1
                    'ga zoeken naar de letter op het bordje dat voor deze beurt staat 
                    'search: Inx is de index van het gevonden woord
                    LetterOK = False
                    WildeLetter = ""
                    LetterIndex = GetIndex4Letter(Mid(Init.Ruimte(Inx).Word, iyk, 1))
                    LetterPic = FindLetterOnPlayersRow(LetterIndex, LetterOK, kaartje)
                    ' Nothing comes back only when the letter is missing and no blank is left.
                    ' Tiles already placed for this word stay on the board when the Sub exits
                    ' here.
                    If IsNothing(LetterPic) Then
                        MsgBox("Onverwachte fout: letter " & Mid$(Init.Ruimte(Inx).Word, iyk, 1) & " verwacht op spelers bordje maar niet gevonden.")
                        Exit Sub
                    End If

                    If LetterOK Then
                        WildeLetter = Mid(Init.Ruimte(Inx).Word, iyk, 1)
                    End If

                    Select Case teller
                        Case 1
                            TeBewegenPic = Init.Ruimte(Inx).Cel1
                        Case 2
                            TeBewegenPic = Init.Ruimte(Inx).Cel2
                        Case 3
                            TeBewegenPic = Init.Ruimte(Inx).Cel3
                        Case 4
                            TeBewegenPic = Init.Ruimte(Inx).Cel4
                        Case 5
                            TeBewegenPic = Init.Ruimte(Inx).Cel5
                        Case 6
                            TeBewegenPic = Init.Ruimte(Inx).Cel6
                    End Select
                    TeBewegenPic.Tag = kaartje

                    MoveFromA2B(LetterPic, TeBewegenPic)
                    'even de drag_drop complete wandeling dupliceren
                    MockDragDrop(TeBewegenPic, LetterPic, TeBewegenPic, kaartje, WildeLetter)
                    ' GameStage is checked after each drop, so no further tiles move once the game
                    ' has become Idle.
                    If GameStage = "Idle" Then Exit Sub
                Next
            Case "D", "R"
                ' Letter 1 is the board letter, so only letters 2 to Lengte are placed. Example:
                ' AXE on an R space at pb_H08 puts X on pb_H09 and E on pb_H10.
                For iyk As Integer = 2 To Init.Ruimte(Inx).Lengte
                    teller = teller + 1
                    'ga zoeken naar de letter op het bordje dat voor deze beurt staat 
                    'search: Inx is de index van het gevonden woord
                    LetterOK = False
                    WildeLetter = ""
                    LetterIndex = GetIndex4Letter(Mid(Init.Ruimte(Inx).Word, iyk, 1))
                    LetterPic = FindLetterOnPlayersRow(LetterIndex, LetterOK, kaartje)
                    If IsNothing(LetterPic) Then
                        MsgBox("Onverwachte fout: letter " & Mid$(Init.Ruimte(Inx).Word, iyk, 1) & " verwacht op spelers bordje maar niet gevonden.")
                        Exit Sub
                    End If

                    If LetterOK Then
                        WildeLetter = Mid(Init.Ruimte(Inx).Word, iyk, 1)
                    End If

                    Select Case teller
                        Case 1
                            TeBewegenPic = Init.Ruimte(Inx).Cel1
                        Case 2
                            TeBewegenPic = Init.Ruimte(Inx).Cel2
                        Case 3
                            TeBewegenPic = Init.Ruimte(Inx).Cel3
                        Case 4
                            TeBewegenPic = Init.Ruimte(Inx).Cel4
                        Case 5
                            TeBewegenPic = Init.Ruimte(Inx).Cel5
                        Case 6
                            TeBewegenPic = Init.Ruimte(Inx).Cel6
                    End Select
                    TeBewegenPic.Tag = kaartje

                    MoveFromA2B(LetterPic, TeBewegenPic)
                    'even de drag_drop complete wandeling dupliceren
                    MockDragDrop(TeBewegenPic, LetterPic, TeBewegenPic, kaartje, WildeLetter)

                    If GameStage = "Idle" Then Exit Sub
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Replays the bookkeeping of a user drag and drop. It moves the picture and tile index from
    ''' pb_source to sender, fixes the letter of a blank, and appends a record to UserMoves. It adds
    ''' locked tiles next to or in line with the cell as automated additions, works out the word
    ''' orientation and then sets the buttons. Every call in this module passes the same board cell
    ''' as sender and pb_sender.
    ''' </summary>
    Private Sub MockDragDrop(ByRef sender As Object, ByRef pb_source As PictureBox, ByRef pb_sender As PictureBox, ByVal Kaartje As String, ByRef WildeWaarde As String)
        ' Dropping a box onto itself changes nothing and records nothing.
        If pb_sender.Name = pb_source.Name Then Exit Sub
        '************** begin stuk het is of een drag n drop of een drag 
        'en dan een dubbelklik doet 
        'kopieer nu de image van source 2 dest als eerste en laatste letter
        If sender.name = "pb_H08" Then AllowDropOnAllPictureboxes()
        AllowDropOnSwap(False)
        ' Undo and swap are switched off as soon as a tile is placed. The Tag strings "enabled"
        ' and "disabled" hold the button state that the images show.
        MainFrm.pb_undo.Tag = "disabled"
        MainFrm.pb_undo.Image = My.Forms.graphics.pb_undo_disabled.Image

        If DebugRun Then WriteLog("[MockDragDrop] sendertag=" & sender.tag & " en sourcetag=" & pb_source.Tag)

        ' A target whose Tag is one of the two blank tile indices, and whose blank already stands
        ' for Init.LetterBeingDragged, is treated as an exchange. The dragged tile takes the
        ' blank's place on the board and is locked. The blank goes back to the rack box
        ' unassigned, with Letter " " and Waarde 0. The Sub ends there without touching UserMoves.
        If sender.tag = CStr(BlankTile1) Or sender.tag = CStr(BlankTile2) Then
            If Init.Letters(sender.tag).Letter = Init.LetterBeingDragged Then 'picture is gelijk 
                'ff switchen van plaats
                Dim Pic2Letter1 As String = pb_source.Tag
                Dim Pic2Letter2 As String = sender.tag
                Init.Letters(Pic2Letter1).Letter = Init.LetterBeingDragged
                Init.Letters(Pic2Letter1).Waarde = Init.Letters(pb_source.Tag).Waarde
                Init.ReplacedTileToLock = Pic2Letter1    'stel in dat de tile die zojuist is vervangen, de laatste beurt is en dus niet lang mag worden
                Init.Letters(sender.tag).Letter = " "
                Init.Letters(sender.tag).Waarde = 0
                sender.Image = pb_source.Image()
                sender.Tag = Pic2Letter1
                pb_source.Image = graphics.pb_.Image
                pb_source.Tag = Pic2Letter2
                sender.allowdrop = False
                '11-2-2014
                'ga nu het highlight los koppelen van de wildcard
                'vergeet het oude kaartje
                RemoveBlankTile(sender.name)
                '================
                Init.Letters(Pic2Letter1).IsLocked = True   'deze mag niet in een woord worden opgenomen
                Log("Player " & PlayerSequence(Init.CurrentPlayer).Name & " exchanged letter " & Init.LetterBeingDragged & " for a blank tile")
                Exit Sub
            End If
        Else
            '************** einde stuk  

            'initieel de staande sturen naar de leegstaande ruimte
            sender.image = pb_source.Image
            sender.tag = pb_source.Tag()
            ' A source whose parent is MainFrm is a board cell, so its earlier move is withdrawn
            ' from UserMoves and the cell is emptied. Otherwise the source is a rack box, which
            ' shows the focus frame image and loses its tile.
            If pb_source.parent.name = "MainFrm" Then
                RemoveFromUserMoves(pb_source)
                pb_source.image = Nothing
                pb_source.Tag = ""
            Else
                pb_source.image = graphics.pb_focuskader2.Image
                pb_source.Tag = ""
            End If
        End If
        ' UserMoves holds user drops and automated additions in one array, so the new record's
        ' index is their combined count minus 1. Example: with 2 automated additions and this
        ' being the third drop, the record goes to index 4.
        UserMoveCount = UserMoveCount + 1
        Dim Last_Z_Move As Integer = AutomatedAdditions + UserMoveCount - 1

        ' After the copy above, the Tag is the moved tile's index. A value of -1 is reported in a
        ' message and ends the Sub before the record is written.
        Dim LetterArrayIndex As Integer = sender.tag

        If LetterArrayIndex = -1 Then
            MsgBox("[doMatrixLetterDragDrop 2 ]" & sender.Name & " has a tag of -1, exit sub")
            Exit Sub
        End If

        ' The first drop of a turn starts a fresh array and discards any earlier records. Later
        ' drops grow the array and keep what is already there.
        If UserMoveCount = 1 Then
            'initialization 
            ReDim UserMoves(Last_Z_Move)
        Else
            ReDim Preserve UserMoves(Last_Z_Move)
        End If
        'voer homework uit
        If LetterArrayIndex = BlankTile1 Or LetterArrayIndex = BlankTile2 Then
            ' A blank that is still " " is given WildeWaarde and that letter's picture, taken from
            ' the graphics control named pb_ plus the letter plus 0 (pb_E0 for E).
            ' RemoveUsedBlankTile then clears any rack box still holding an assigned blank and
            ' refreshes the wildcard flags.
            If Init.Letters(LetterArrayIndex).Letter = " " Then
                Init.Letters(LetterArrayIndex).Letter = WildeWaarde
                Dim pbWW As PictureBox = graphics.Controls("pb_" & WildeWaarde & "0")
                pb_sender.Image = pbWW.Image
                AddBlankTile(sender.name)
                RemoveUsedBlankTile()
            End If
        End If

        '********** deel van do lettermovement in grote lijnen
        UserMoves(Last_Z_Move).PlayerRecordIndex = CurrentPlayer
        ' Letter and Waarde are read after the blank step, so an assigned blank records the letter
        ' it stands for together with the value stored on its own tile.
        UserMoves(Last_Z_Move).LetterIndex = LetterArrayIndex
        UserMoves(Last_Z_Move).letter = Init.Letters(LetterArrayIndex).Letter
        UserMoves(Last_Z_Move).Waarde = Init.Letters(LetterArrayIndex).Waarde
        UserMoves(Last_Z_Move).CurrentLocation = sender.Name
        UserMoves(Last_Z_Move).VeldText = pb_sender.AccessibleDescription
        UserMoves(Last_Z_Move).AutomatedAddition = False
        'voeg deze stap toe aan het logboek
        Add2PlayerMoves(sender)
        ' Buren maps a cell name to a comma list of its neighbouring cell names. Only neighbours
        ' that hold a tile are examined, and empty ones are passed over.
        Dim Neighbours() As String = CStr(Buren.Item(sender.Name)).Split(","c)
        Dim controle As PictureBox = Nothing
        Dim richting As String = "X" 'richting -> X=geen U,L,R,D=boven links rechts onder
        Dim cvoor As String = " " 'kolom van
        Dim crichting As String = " " 'kolom richting
        Dim letter2check As Integer
        Dim rvoor As Integer
        Dim rrichting As Integer
        For Each pi_naam As String In Neighbours
            controle = MainFrm.Controls(pi_naam)
            'zoek de naaste buur leeg is dan controleer de kolom waarde
            If Not controle.Tag = "" Then
                'dit stuk horen alleen de pictureboxes
                'als we eenmaal een afwijking in een kolom hebben 
                'voer stukje controleren 1 keer uit
                letter2check = controle.Tag
                If letter2check = -1 Then
                    MsgBox(controle.Name & "[DoMatrixLetterDragdrop 1] has a tag of -1, exit sub")
                    Exit Sub
                End If
                ' cvoor and crichting are the row letters of the dropped cell and of the
                ' neighbour, and rvoor and rrichting are their columns. They are overwritten for
                ' every neighbour that holds a tile, so the line scan below uses the last such
                ' neighbour.
                cvoor = Mid(sender.name, 4, 1)
                crichting = Mid(controle.Name, 4, 1)
                rvoor = CInt(Mid(sender.name, 5, 2))
                rrichting = CInt(Mid(controle.Name, 5, 2))
                ' A locked tile not yet in the move counts as part of the word and is recorded
                ' with AutomatedAddition True. richting names where that neighbour lies: L or R in
                ' the same row by column, U when its row letter comes after the dropped cell's,
                ' and D when it comes before. Example: a drop on pb_H08 beside a locked tile on
                ' pb_I08 gives U.
                If Init.Letters(letter2check).IsLocked And Not AlreadyInWoord(letter2check) Then
                    'al geraakt werd de wildcard niet in userchoice verwijderd
                    AutomatedAdditions = AutomatedAdditions + 1
                    Last_Z_Move = AutomatedAdditions + UserMoveCount - 1
                    ReDim Preserve UserMoves(Last_Z_Move)
                    UserMoves(Last_Z_Move).PlayerRecordIndex = CurrentPlayer
                    UserMoves(Last_Z_Move).LetterIndex = letter2check
                    UserMoves(Last_Z_Move).letter = Init.Letters(letter2check).Letter
                    UserMoves(Last_Z_Move).Waarde = Init.Letters(letter2check).Waarde
                    UserMoves(Last_Z_Move).CurrentLocation = controle.Name
                    UserMoves(Last_Z_Move).VeldText = controle.AccessibleDescription
                    UserMoves(Last_Z_Move).AutomatedAddition = True
                    If cvoor = crichting Then
                        If rvoor > rrichting Then
                            richting = "L"
                        Else
                            richting = "R"
                        End If
                    Else
                        If cvoor < crichting Then
                            richting = "U"
                        Else
                            richting = "D"
                        End If
                    End If
                End If
            End If
        Next
        ' With exactly two records, the orientation is first set by comparing their row letters:
        ' the same row means Horizontaal, otherwise Verticaal. WordOrientationChanged starts
        ' False.
        If Last_Z_Move = 1 Then 'first letter drop
            Dim rij1 As String
            Dim rij2 As String
            WordOrientationChanged = False
            rij1 = Mid(UserMoves(0).CurrentLocation, 4, 1)
            rij2 = Mid(UserMoves(1).CurrentLocation, 4, 1)
            If rij1 = rij2 Then WoordOrientatie = "Horizontaal" Else WoordOrientatie = "Verticaal"
        End If

        ' From the second record on, the first and the latest record are compared. A different row
        ' relation switches WoordOrientatie and sets WordOrientationChanged.
        If Last_Z_Move >= 1 Then
            'controleer de oriëntatie 
            Dim rij1 As String
            Dim rij2 As String
            Dim o_nieuw As String
            rij1 = Mid(UserMoves(0).CurrentLocation, 4, 1)
            rij2 = Mid(UserMoves(Last_Z_Move).CurrentLocation, 4, 1)
            If rij1 = rij2 Then o_nieuw = "Horizontaal" Else o_nieuw = "Verticaal"
            If o_nieuw = WoordOrientatie Then
            Else
                'er is wat veranderd toch, verander de oriëntatie
                WordOrientationChanged = True
                WoordOrientatie = o_nieuw
            End If
        End If
        ' The row letter of the first automated addition, if there is one, is taken as the word's
        ' row. Each user record then sets WoordOrientatie by whether its row matches that letter,
        ' so the last user record decides.
        Dim execute_this_part As String = ""
        For Each tmpUserMove In UserMoves
            With tmpUserMove
                If .AutomatedAddition Then
                    execute_this_part = Mid(.CurrentLocation, 4, 1)
                    Exit For
                End If
            End With
        Next
        If Not execute_this_part = "" Then
            For Each tmpUserMove In UserMoves
                With tmpUserMove
                    If .AutomatedAddition Then
                    Else
                        'controleer alle user choices 
                        'zolang de kolom hetzelfde is
                        If InStr(.CurrentLocation, execute_this_part) = 4 Then
                            WoordOrientatie = "Horizontaal"
                        Else
                            WoordOrientatie = "Verticaal"
                        End If
                    End If
                End With
            Next
        End If
        ' This pass runs last and compares each later user record with the row of the first one.
        ' With two or more user records, its result is the one that stays in WoordOrientatie.
        Dim Counter As Integer = 0
        Dim kol As String = ""
        For Each tmpUserMove In UserMoves
            With tmpUserMove
                If Not .AutomatedAddition Then
                    Counter = Counter + 1
                    If Counter = 1 Then
                        kol = Mid(.CurrentLocation, 4, 1)
                    Else
                        If Mid(.CurrentLocation, 4, 1) = kol Then
                            WoordOrientatie = "Horizontaal"
                        Else
                            WoordOrientatie = "Verticaal"
                        End If
                    End If
                End If
            End With
        Next

        'shift en knipper controle horen
        Dim testPic As PictureBox = Nothing
        ' The line scan adds the locked tiles that lie beyond the neighbour in direction richting.
        ' It stops at the first empty cell and skips tiles that AlreadyInWoord reports. X means no
        ' locked neighbour was found, so nothing is scanned.
        Select Case richting
            Case "X"
            Case "L" 'controleer naar links
                ' L walks leftward in the dropped cell's row, from the column before the neighbour
                ' down to column 1. Example: a neighbour on pb_H07 leads to scanning pb_H06, then
                ' pb_H05, and so on.
                For qix As Integer = rrichting - 1 To 1 Step -1
                    If rrichting = 0 Then Exit For
                    testPic = MainFrm.Controls(Left(pb_sender.Name, 4) & Right("0" & qix.ToString, 2))
                    If testPic.Tag = "" Then Exit For
                    letter2check = CInt(testPic.Tag)
                    If AlreadyInWoord(letter2check) Then Continue For 'ga naar de volgende loop
                    AutomatedAdditions = AutomatedAdditions + 1
                    Last_Z_Move = AutomatedAdditions + UserMoveCount - 1
                    ReDim Preserve UserMoves(Last_Z_Move)
                    UserMoves(Last_Z_Move).PlayerRecordIndex = CurrentPlayer
                    UserMoves(Last_Z_Move).LetterIndex = letter2check
                    UserMoves(Last_Z_Move).letter = Init.Letters(letter2check).Letter
                    UserMoves(Last_Z_Move).Waarde = Init.Letters(letter2check).Waarde
                    UserMoves(Last_Z_Move).CurrentLocation = testPic.Name
                    UserMoves(Last_Z_Move).VeldText = testPic.AccessibleDescription
                    UserMoves(Last_Z_Move).AutomatedAddition = True
                Next
            Case "R" 'controleer naar rechts
                ' R walks rightward in the dropped cell's row, from the column after the neighbour
                ' up to column 15.
                For qix As Integer = rrichting + 1 To 15
                    If qix = 16 Then Exit For
                    testPic = MainFrm.Controls(Left(pb_sender.Name, 4) & Right("0" & qix.ToString, 2))
                    If testPic.Tag = "" Then Exit For
                    letter2check = CInt(testPic.Tag)
                    If AlreadyInWoord(letter2check) Then Continue For 'ga naar de volgende loop
                    AutomatedAdditions = AutomatedAdditions + 1
                    Last_Z_Move = AutomatedAdditions + UserMoveCount - 1
                    ReDim Preserve UserMoves(Last_Z_Move)
                    UserMoves(Last_Z_Move).PlayerRecordIndex = CurrentPlayer
                    UserMoves(Last_Z_Move).LetterIndex = letter2check
                    UserMoves(Last_Z_Move).letter = Init.Letters(letter2check).Letter
                    UserMoves(Last_Z_Move).Waarde = Init.Letters(letter2check).Waarde
                    UserMoves(Last_Z_Move).CurrentLocation = testPic.Name
                    UserMoves(Last_Z_Move).VeldText = testPic.AccessibleDescription
                    UserMoves(Last_Z_Move).AutomatedAddition = True
                Next
            Case "D" 'controleer naar onder
                ' D walks from the dropped cell's own row letter back toward A (65), in the
                ' dropped cell's column.
                For qix As Integer = Asc(cvoor) To 65 Step -1
                    testPic = MainFrm.Controls(Left(controle.Name, 3) & Chr(qix) & Right("0" & CStr(rvoor), 2))
                    If testPic.Tag = "" Then
                        Exit For
                    Else
                        letter2check = CInt(testPic.Tag)
                        If AlreadyInWoord(letter2check) Then Continue For 'ga naar de volgende loop
                        AutomatedAdditions = AutomatedAdditions + 1
                        Last_Z_Move = AutomatedAdditions + UserMoveCount - 1
                        ReDim Preserve UserMoves(Last_Z_Move)
                        UserMoves(Last_Z_Move).PlayerRecordIndex = CurrentPlayer
                        UserMoves(Last_Z_Move).LetterIndex = letter2check
                        UserMoves(Last_Z_Move).letter = Init.Letters(letter2check).Letter
                        UserMoves(Last_Z_Move).Waarde = Init.Letters(letter2check).Waarde
                        UserMoves(Last_Z_Move).CurrentLocation = testPic.Name
                        UserMoves(Last_Z_Move).VeldText = testPic.AccessibleDescription
                        UserMoves(Last_Z_Move).AutomatedAddition = True
                    End If
                Next
            Case "U" 'controleer naar boven
                ' U walks from the row after the dropped cell's toward O (79), in the same column.
                For qix As Integer = Asc(cvoor) + 1 To 79
                    testPic = MainFrm.Controls(Left(pb_sender.Name, 3) & Chr(qix) & Right("0" & CStr(rvoor), 2))
                    If testPic.Tag = "" Then
                        Exit For
                    Else
                        letter2check = CInt(testPic.Tag)
                        If AlreadyInWoord(letter2check) Then Continue For 'ga naar de volgende loop
                        AutomatedAdditions = AutomatedAdditions + 1
                        Last_Z_Move = AutomatedAdditions + UserMoveCount - 1
                        ReDim Preserve UserMoves(Last_Z_Move)
                        UserMoves(Last_Z_Move).PlayerRecordIndex = CurrentPlayer
                        UserMoves(Last_Z_Move).LetterIndex = letter2check
                        UserMoves(Last_Z_Move).letter = Init.Letters(letter2check).Letter
                        UserMoves(Last_Z_Move).Waarde = Init.Letters(letter2check).Waarde
                        UserMoves(Last_Z_Move).CurrentLocation = testPic.Name
                        UserMoves(Last_Z_Move).VeldText = testPic.AccessibleDescription
                        UserMoves(Last_Z_Move).AutomatedAddition = True
                    End If
                Next
        End Select

        'activeer de play en pass buttons voor de current player
        Select Case Init.CurrentPlayer
            ' Once a tile is down, the current player may play or stop the game but may not pass
            ' or swap. Each button's Tag is kept in step with the image it shows.
            Case 0
                MainFrm.pb_player1_pass.Image = graphics.pb_pass_disabled.Image
                MainFrm.pb_player1_pass.Tag = "disabled"
                MainFrm.pb_player1_swap.Image = graphics.pb_swap_disabled.Image
                MainFrm.pb_player1_swap.Tag = "disabled"
                MainFrm.pb_player1_play.Image = graphics.pb_play_enabled.Image
                MainFrm.pb_player1_play.Tag = "enabled"
            Case 1
                MainFrm.pb_player2_pass.Image = graphics.pb_pass_disabled.Image
                MainFrm.pb_player2_pass.Tag = "disabled"
                MainFrm.pb_player2_swap.Image = graphics.pb_swap_disabled.Image
                MainFrm.pb_player2_swap.Tag = "disabled"
                MainFrm.pb_player2_play.Image = graphics.pb_play_enabled.Image
                MainFrm.pb_player2_play.Tag = "enabled"
            Case 2
                MainFrm.pb_player3_pass.Image = graphics.pb_pass_disabled.Image
                MainFrm.pb_player3_pass.Tag = "disabled"
                MainFrm.pb_player3_swap.Image = graphics.pb_swap_disabled.Image
                MainFrm.pb_player3_swap.Tag = "disabled"
                MainFrm.pb_player3_play.Image = graphics.pb_play_enabled.Image
                MainFrm.pb_player3_play.Tag = "enabled"
            Case 3
                MainFrm.pb_player4_pass.Image = graphics.pb_pass_disabled.Image
                MainFrm.pb_player4_pass.Tag = "disabled"
                MainFrm.pb_player4_swap.Image = graphics.pb_swap_disabled.Image
                MainFrm.pb_player4_swap.Tag = "disabled"
                MainFrm.pb_player4_play.Image = graphics.pb_play_enabled.Image
                MainFrm.pb_player4_play.Tag = "enabled"
        End Select
        MainFrm.pb_stop_game.Tag = "enabled"
        MainFrm.pb_stop_game.Image = graphics.pb_stop_game_enabled.Image


    End Sub 'LettersNaarBestewoorden verplaatsen
    ''' <summary>
    ''' Returns the first box of the current player's row, scanned from slot 1 to 7, whose tile has
    ''' the same letter as Init.Letters(LetterIndex), or else the first blank. Returns Nothing when
    ''' neither is found. IsWildcard is only ever set to True here, so callers reset it before each
    ''' call.
    ''' </summary>
    Private Function FindLetterOnPlayersRow(ByRef LetterIndex As String, ByRef IsWildcard As Boolean, ByRef Kaartje As String) As PictureBox
        'FindLetterOnPlayersRow
        'ga zoeken naar de letter op het bordje dat voor deze beurt staat 
        'search: Inx is de index van het gevonden woord
        Dim GevondenBox As PictureBox = Nothing
        Dim BlankBox As PictureBox = Nothing
        Dim starchk As Integer
        ' LetterIndex arrives as text. Init.Letters(LetterIndex) converts it back to an index, and
        ' rack tiles are compared by Letter, so any index carrying the wanted letter gives the
        ' same result.
        If DebugRun Then WriteLog("[FindLetterOnPlayersRow] LetterIndex =" & LetterIndex & " zoeken naar letter " & Init.Letters(LetterIndex).Letter)
        ' Each slot repeats the same test in order from 1 to 7. An empty Tag means an empty slot
        ' and is skipped. Kaartje receives the matching box's Tag, which is the tile index as
        ' text.
        If Not pc_letter1.Tag = "" Then
            If Init.Letters(pc_letter1.Tag).Letter = Init.Letters(LetterIndex).Letter Then
                Kaartje = pc_letter1.Tag
                GevondenBox = pc_letter1
                GoTo einde
            Else
                'controleer op sterretjes
                starchk = CInt(pc_letter1.Tag)
                ' A tile with Waarde 0 is treated as a blank. It is only noted here: a matching
                ' tile in a later slot still wins over it. Kaartje is left unchanged for a blank.
                If Init.Letters(starchk).Waarde = 0 AndAlso BlankBox Is Nothing Then
                    BlankBox = pc_letter1
                End If
            End If
        End If
        If Not pc_letter2.Tag = "" Then
            If Init.Letters(pc_letter2.Tag).Letter = Init.Letters(LetterIndex).Letter Then
                Kaartje = pc_letter2.Tag
                GevondenBox = pc_letter2
                GoTo einde
            Else
                'controleer op sterretjes
                starchk = CInt(pc_letter2.Tag)
                If Init.Letters(starchk).Waarde = 0 AndAlso BlankBox Is Nothing Then
                    BlankBox = pc_letter2
                End If
            End If
        End If
        If Not pc_letter3.Tag = "" Then
            If Init.Letters(pc_letter3.Tag).Letter = Init.Letters(LetterIndex).Letter Then
                Kaartje = pc_letter3.Tag
                GevondenBox = pc_letter3
                GoTo einde
            Else
                'controleer op sterretjes
                starchk = CInt(pc_letter3.Tag)
                If Init.Letters(starchk).Waarde = 0 AndAlso BlankBox Is Nothing Then
                    BlankBox = pc_letter3
                End If
            End If
        End If
        If Not pc_letter4.Tag = "" Then
            If Init.Letters(pc_letter4.Tag).Letter = Init.Letters(LetterIndex).Letter Then
                Kaartje = pc_letter4.Tag
                GevondenBox = pc_letter4
                GoTo einde
            Else
                'controleer op sterretjes
                starchk = CInt(pc_letter4.Tag)
                If Init.Letters(starchk).Waarde = 0 AndAlso BlankBox Is Nothing Then
                    BlankBox = pc_letter4
                End If
            End If
        End If
        If Not pc_letter5.Tag = "" Then
            If Init.Letters(pc_letter5.Tag).Letter = Init.Letters(LetterIndex).Letter Then
                Kaartje = pc_letter5.Tag
                GevondenBox = pc_letter5
                GoTo einde
            Else
                'controleer op sterretjes
                starchk = CInt(pc_letter5.Tag)
                If Init.Letters(starchk).Waarde = 0 AndAlso BlankBox Is Nothing Then
                    BlankBox = pc_letter5
                End If
            End If
        End If
        If Not pc_letter6.Tag = "" Then
            If Init.Letters(pc_letter6.Tag).Letter = Init.Letters(LetterIndex).Letter Then
                Kaartje = pc_letter6.Tag
                GevondenBox = pc_letter6
                GoTo einde
            Else
                'controleer op sterretjes
                starchk = CInt(pc_letter6.Tag)
                If Init.Letters(starchk).Waarde = 0 AndAlso BlankBox Is Nothing Then
                    BlankBox = pc_letter6
                End If
            End If
        End If
        If Not pc_letter7.Tag = "" Then
            If Init.Letters(pc_letter7.Tag).Letter = Init.Letters(LetterIndex).Letter Then
                Kaartje = pc_letter7.Tag
                GevondenBox = pc_letter7
                GoTo einde
            Else
                'controleer op sterretjes
                starchk = CInt(pc_letter7.Tag)
                If Init.Letters(starchk).Waarde = 0 AndAlso BlankBox Is Nothing Then
                    BlankBox = pc_letter7
                End If
            End If
        End If
        ' No slot holds the letter itself, so the first blank met stands in for it.
        If Not IsNothing(BlankBox) Then
            GevondenBox = BlankBox
            IsWildcard = True
            GoTo einde
        End If
        If DebugRun Then WriteLog("[FindLetterOnPlayersRow] LetterIndex NIET GEVONDEN =" & LetterIndex & " zoeken naar letter " & Chr(LetterIndex))
einde:
        If Not IsNothing(GevondenBox) Then
            If DebugRun Then WriteLog("[FindLetterOnPlayersRow] letter gevonden op bordje " & GevondenBox.Name)
        Else
            If DebugRun Then WriteLog("[FindLetterOnPlayersRow] letter NIET gevonden ")
        End If
        Return GevondenBox
    End Function
    ''' <summary>
    ''' Fills Cel1 onward of entry Inx with the Lengte-1 empty cells the new tiles go to, next to
    ''' the board letter in Cel. The cells are ordered as MoveAppropiateLetters places the letters.
    ''' Counts of 1 to 6 new tiles are handled, and any other count assigns no cells.
    ''' </summary>
    Private Sub BepaalTargetCells(ByVal Inx As Integer)
        ' i_name is the character code of the row letter and i_num is the column. A row is stepped
        ' by changing the code, and a column by changing the number.
        Dim i_name As Integer = Asc(Mid$(Init.Ruimte(Inx).Cel.Name, 4, 1))
        Dim i_num As Integer = CInt(Right$(Init.Ruimte(Inx).Cel.Name, 2))

        Select Case Init.Ruimte(Inx).Richting
            ' U uses the rows before Cel, farthest first, so Cel1 receives the word's first
            ' letter. Example: Lengte 3 at pb_H08 gives Cel1 pb_F08 and Cel2 pb_G08.
            Case "U"
                'het is soms nodig eerst gewenste ruimte te genereren
                '"zet de target cellen in het Init.Ruimte(inx).cellen array
                Select Case Init.Ruimte(Inx).Lengte - 1
                    Case 1
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name - 1) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                    Case 2
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name - 2) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name - 1) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                    Case 3
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name - 3) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name - 2) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name - 1) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                    Case 4
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name - 4) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name - 3) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name - 2) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel4 = MainFrm.Controls("pb_" & Chr(i_name - 1) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                    Case 5
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name - 5) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name - 4) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name - 3) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel4 = MainFrm.Controls("pb_" & Chr(i_name - 2) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel5 = MainFrm.Controls("pb_" & Chr(i_name - 1) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                    Case 6
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name - 6) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name - 5) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name - 4) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel4 = MainFrm.Controls("pb_" & Chr(i_name - 3) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel5 = MainFrm.Controls("pb_" & Chr(i_name - 2) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel6 = MainFrm.Controls("pb_" & Chr(i_name - 1) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                End Select
            ' D uses the rows after Cel, nearest first, because Cel holds the first letter.
            ' Example: Lengte 3 at pb_H08 gives pb_I08 and then pb_J08.
            Case "D"
                Select Case Init.Ruimte(Inx).Lengte - 1
                    Case 1
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name + 1) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                    Case 2
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name + 1) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name + 2) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                    Case 3
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name + 1) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name + 2) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name + 3) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                    Case 4
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name + 1) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name + 2) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name + 3) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel4 = MainFrm.Controls("pb_" & Chr(i_name + 4) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                    Case 5
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name + 1) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name + 2) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name + 3) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel4 = MainFrm.Controls("pb_" & Chr(i_name + 4) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel5 = MainFrm.Controls("pb_" & Chr(i_name + 5) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                    Case 6
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name + 1) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name + 2) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name + 3) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel4 = MainFrm.Controls("pb_" & Chr(i_name + 4) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel5 = MainFrm.Controls("pb_" & Chr(i_name + 5) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                        Init.Ruimte(Inx).Cel6 = MainFrm.Controls("pb_" & Chr(i_name + 6) & Right$(Init.Ruimte(Inx).Cel.Name, 2))
                End Select
            ' L uses the columns before Cel, farthest first. Example: Lengte 3 at pb_H08 gives
            ' Cel1 pb_H06 and Cel2 pb_H07.
            Case "L"
                Select Case Init.Ruimte(Inx).Lengte - 1
                    Case 1
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 1).ToString, 2))
                    Case 2
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 2).ToString, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 1).ToString, 2))
                    Case 3
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 3).ToString, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 2).ToString, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 1).ToString, 2))
                    Case 4
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 4).ToString, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 3).ToString, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 2).ToString, 2))
                        Init.Ruimte(Inx).Cel4 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 1).ToString, 2))
                    Case 5
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 5).ToString, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 4).ToString, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 3).ToString, 2))
                        Init.Ruimte(Inx).Cel4 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 2).ToString, 2))
                        Init.Ruimte(Inx).Cel5 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 1).ToString, 2))
                    Case 6
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 6).ToString, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 5).ToString, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 4).ToString, 2))
                        Init.Ruimte(Inx).Cel4 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 3).ToString, 2))
                        Init.Ruimte(Inx).Cel5 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 2).ToString, 2))
                        Init.Ruimte(Inx).Cel6 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num - 1).ToString, 2))
                End Select
            ' R uses the columns after Cel, nearest first. Example: Lengte 3 at pb_H08 gives
            ' pb_H09 and pb_H10, and the padding yields "10", not "010".
            Case "R"
                Select Case Init.Ruimte(Inx).Lengte - 1
                    Case 1
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 1).ToString, 2))
                    Case 2
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 1).ToString, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 2).ToString, 2))
                    Case 3
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 1).ToString, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 2).ToString, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 3).ToString, 2))
                    Case 4
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 1).ToString, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 2).ToString, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 3).ToString, 2))
                        Init.Ruimte(Inx).Cel4 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 4).ToString, 2))
                    Case 5
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 1).ToString, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 2).ToString, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 3).ToString, 2))
                        Init.Ruimte(Inx).Cel4 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 4).ToString, 2))
                        Init.Ruimte(Inx).Cel5 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 5).ToString, 2))
                    Case 6
                        Init.Ruimte(Inx).Cel1 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 1).ToString, 2))
                        Init.Ruimte(Inx).Cel2 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 2).ToString, 2))
                        Init.Ruimte(Inx).Cel3 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 3).ToString, 2))
                        Init.Ruimte(Inx).Cel4 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 4).ToString, 2))
                        Init.Ruimte(Inx).Cel5 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 5).ToString, 2))
                        Init.Ruimte(Inx).Cel6 = MainFrm.Controls("pb_" & Chr(i_name) & Right$("0" & (i_num + 6).ToString, 2))
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Assigns the opening word's cells in row H, from the centre cell pb_H08 rightwards, one per
    ''' letter, for words of 1 to 7 letters. Every letter is new here, unlike in BepaalTargetCells,
    ''' where Cel already holds one. Example: a 4-letter word gets pb_H08 to pb_H11.
    ''' </summary>
    Private Sub BepaaltargetEersteZet()
        Dim i_name As Integer = Asc(Mid$(Init.Ruimte(inx).Cel.Name, 4, 1))
        Dim i_num As Integer = CInt(Right$(Init.Ruimte(inx).Cel.Name, 2))
        With Init.Ruimte(inx)
            Select Case Init.Ruimte(inx).Lengte
                Case 1
                    Init.Ruimte(inx).Cel1 = MainFrm.pb_H08
                Case 2
                    Init.Ruimte(inx).Cel1 = MainFrm.pb_H08
                    Init.Ruimte(inx).Cel2 = MainFrm.pb_H09
                Case 3
                    Init.Ruimte(inx).Cel1 = MainFrm.pb_H08
                    Init.Ruimte(inx).Cel2 = MainFrm.pb_H09
                    Init.Ruimte(inx).Cel3 = MainFrm.pb_H10
                Case 4
                    Init.Ruimte(inx).Cel1 = MainFrm.pb_H08
                    Init.Ruimte(inx).Cel2 = MainFrm.pb_H09
                    Init.Ruimte(inx).Cel3 = MainFrm.pb_H10
                    Init.Ruimte(inx).Cel4 = MainFrm.pb_H11
                Case 5
                    Init.Ruimte(inx).Cel1 = MainFrm.pb_H08
                    Init.Ruimte(inx).Cel2 = MainFrm.pb_H09
                    Init.Ruimte(inx).Cel3 = MainFrm.pb_H10
                    Init.Ruimte(inx).Cel4 = MainFrm.pb_H11
                    Init.Ruimte(inx).Cel5 = MainFrm.pb_H12
                Case 6
                    Init.Ruimte(inx).Cel1 = MainFrm.pb_H08
                    Init.Ruimte(inx).Cel2 = MainFrm.pb_H09
                    Init.Ruimte(inx).Cel3 = MainFrm.pb_H10
                    Init.Ruimte(inx).Cel4 = MainFrm.pb_H11
                    Init.Ruimte(inx).Cel5 = MainFrm.pb_H12
                    Init.Ruimte(inx).Cel6 = MainFrm.pb_H13
                Case 7
                    Init.Ruimte(inx).Cel1 = MainFrm.pb_H08
                    Init.Ruimte(inx).Cel2 = MainFrm.pb_H09
                    Init.Ruimte(inx).Cel3 = MainFrm.pb_H10
                    Init.Ruimte(inx).Cel4 = MainFrm.pb_H11
                    Init.Ruimte(inx).Cel5 = MainFrm.pb_H12
                    Init.Ruimte(inx).Cel6 = MainFrm.pb_H13
                    Init.Ruimte(inx).Cel7 = MainFrm.pb_H14
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Searches the whole word list for words that fit space i and can be made from DeLetters,
    ''' allowing one missing letter per word to be covered by a blank, and stores the longest in
    ''' Ruimte(i). The caller must set DeLetters, FixedLetters, WildCardPresent and Woordenboek
    ''' first. When nothing fits, Ruimte(i) keeps what the caller left.
    ''' </summary>
    Private Sub FindPossibleWords(ByVal i As Integer)
        Try
            ' Results from the previous space are dropped, so each space picks only from its own
            ' candidates.
            If Not IsNothing(GevondenWoorden) Then GevondenWoorden = Nothing
            Dim myStream As New IO.StreamReader(Woordenboek)

            Dim woord As String = ""
            Dim LetterWasWildCard As Boolean = False

            MeldStatus("[FindPossibleWords] for letter " & Ruimte(i).Letter & " in de richting " & Init.Ruimte(i).Richting)
            If DebugRun Then
                WriteLog("[FindPossibleWords] for letter " & Ruimte(i).Letter & " in de richting " & Init.Ruimte(i).Richting)
            End If


            ' The busy cursor and DoEvents let the status line show before the long file scan,
            ' which runs in the same thread.
            MainFrm.Cursor = Cursors.AppStarting
            Application.DoEvents()
            If DebugRun Then WriteLog("[FindPossibleWord] zoeken naar woorden met beschikbare letters " & DeLetters)
            'doorzoek het woordenbestand
            Do While myStream.Peek <> -1
                ' Lines are trimmed and upper-cased, so the comparisons with the pool and the
                ' fixed letters use upper case.
                woord = UCase(Trim(myStream.ReadLine))

                'enkel kandidaten controleren die minder letters bevatten
                'als a bordjes beschikbaar zijn mogen er max. a letters op
                'er liggen, zijn er fixed letters met i.e. b dan mogen er op z'n hoogst a-b letters
                'op het bordje liggen, (a= de speelruimte die beschikbaar is)
                ' de meest elementaire check
                If woord.Length > DeLetters.Length + ExtraLengteVoorIJ Then Continue Do
                ' Speelruimte counts the free cells of the space, and the +1 is the board letter
                ' itself.
                If woord.Length > Ruimte(i).Speelruimte + 1 Then Continue Do

                'enkel de woorden die met de fixed letters beginnen en eindigen selecteren
                'de fixe  letters bepalen richting in 
                'als er maar 1 drager is het gewoon zijn (fl invullen)
                If FixedLetters(0).Letter = "" OrElse Left(woord, FixedLetters(0).Letter.Length) = FixedLetters(0).Letter Then
                    ' An empty pattern passes every word. Example: with FixedLetters(0) = S, STARE
                    ' passes and TEARS is skipped; with FixedLetters(1) = S it is the other way
                    ' round.
                    If FixedLetters(1).Letter = "" OrElse Right(woord, FixedLetters(1).Letter.Length) = FixedLetters(1).Letter Then
                        ' WildCardUsed and WildCardScoreCorrection are cleared as well, so a word
                        ' that needs no blank carries neither a blank note nor a deduction.
                        WildCardUsable = WildCardPresent
                        WildCardUsed = ""
                        WildCardScoreCorrection = 0

                        'vul Work met de letters die kunnen worden benut

                        Work = DeLetters

                        ' Runs to the word length. Every letter must come
                        ' from Work or from the one blank, otherwise Continue Do drops the whole
                        ' candidate.
                        For K As Integer = 1 To woord.Length
                            HuidigeLetter = Mid(woord, K, 1)
                            'kijk of deze letter voorhanden is
                            If InStr(Work, HuidigeLetter) > 0 Then
                                'voer een wegstreep uit 
                                Work = Replace(Work, HuidigeLetter, "", 1, 1)
                            Else
                                'zoek bij net blank tile
                                If InStr(Work, HuidigeLetter) = 0 And WildCardUsable Then
                                    ' A blank covers at most one missing letter per candidate.
                                    ' WildCardPresent stays set, so every later candidate may use
                                    ' the blank again from the reset above.
                                    WildCardUsed = vbTab & " - (Blank Tile = " & HuidigeLetter & ")"
                                    LetterWasWildCard = True
                                    WildCardUsable = False
                                    'als een BlankTile = deze letter is
                                    'bepaal dan de scorecorrectie
                                    LetterArrayInx = WordFinder.FindLetterInx(HuidigeLetter)
                                    WildCardScoreCorrection = Init.Letters(LetterArrayInx).Waarde
                                Else
                                    'er is geen vervanger voor deze letter
                                    Continue Do 'start van het volgende woord
                                End If
                            End If
                        Next

                        ' Under NL, a pool that holds IJ keeps only words that contain IJ, and a
                        ' pool without IJ keeps every word that got this far. Other distributions
                        ' keep every such word.
                        If My.Settings.LetterVerdeling = "NL" Then
                            If InStr(DeLetters, "IJ") = 0 OrElse InStr(woord, "IJ") <> 0 Then AddGevondenWoord(woord, DeLettersUnfixed, WildCardUsed, WildCardScoreCorrection, LetterWasWildCard)
                        Else
                            AddGevondenWoord(woord, DeLettersUnfixed, WildCardUsed, WildCardScoreCorrection, LetterWasWildCard)
                        End If
                    End If
                End If

            Loop
            myStream.Close()
            myStream.Dispose()
            myStream = Nothing
            MainFrm.Cursor = Cursors.Default
            ' With no candidate, the Sub returns with the cursor already reset and Ruimte(i) as
            ' the caller left it.
            If IsNothing(GevondenWoorden) Then
                If DebugRun Then WriteLog("[FindPossibleWords] for PC for letter " & Ruimte(i).Letter & " in de richting " & Init.Ruimte(i).Richting & " =  <NONE FOUND>")
                Exit Sub
            End If

            ' After sorting, entry 0 is a longest candidate. Waarde plays no part in the choice,
            ' and among words of equal length the order left by the sort decides.
            SorteerArray()
            If GevondenWoorden(0).WildCardInfo <> "" Then
                ' WildCard records whether the chosen word relies on the blank.
                Ruimte(i).WildCard = True
                If DebugRun Then WriteLog("{FindPossibleWords]  wildcard gebruik voor letter " & GevondenWoorden(0).WildCardInfo)
            Else
                Ruimte(i).WildCard = False
            End If
            Ruimte(i).Word = GevondenWoorden(0).Woord
            Ruimte(i).Lengte = Len(GevondenWoorden(0).Woord)
            Ruimte(i).Waarde = GevondenWoorden(0).Waarde
            If DebugRun Then WriteLog("[FindPossibleWords] for PC for letter " & Ruimte(i).Letter & " in de richting " & Init.Ruimte(i).Richting & " = " & Ruimte(i).Word)
        Catch ex As Exception
            ' Any exception during the scan is shown as its message only. Ruimte(i) is set only
            ' after a completed scan, so it keeps its earlier values in that case.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Compacts Ruimte to the entries whose Lengte is not 0 and keeps their order. With none left
    ''' it erases the array, so Ruimte becomes Nothing, which DoComputerTurn tests. Example: lengths
    ''' 4, 0, 3 leave two entries, with lengths 4 and 3.
    ''' </summary>
    Private Sub Verwijder0Ruimten()
        Dim tmpRuimtes() As Init.RuimteRecord = Nothing
        Dim TempRuimtesIndex As Integer = 0
        For ix As Integer = 0 To Ruimte.Length - 1
            If Init.Ruimte(ix).Lengte <> 0 Then
                If IsNothing(tmpRuimtes) Then
                    TempRuimtesIndex = 0
                    ReDim tmpRuimtes(TempRuimtesIndex)
                Else
                    TempRuimtesIndex = TempRuimtesIndex + 1
                    ReDim Preserve tmpRuimtes(TempRuimtesIndex)
                End If
                tmpRuimtes(TempRuimtesIndex) = Init.Ruimte(ix)
            End If
        Next
        If IsNothing(tmpRuimtes) Then
            Erase Ruimte
        Else
            ' Ruimte ends up referring to the compacted array, because tmpRuimtes is assigned to
            ' it right after the ReDim.
            ReDim Ruimte(tmpRuimtes.Length - 1)
            Ruimte = tmpRuimtes
            tmpRuimtes = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Appends a candidate with its score: the sum of its letter values, plus 50 when the row holds
    ''' 7 letters that all, the blank aside, occur in a word of at least 7, minus WildCardScoreCorrection. Board
    ''' squares do not enter this score.
    ''' </summary>
    Private Sub AddGevondenWoord(ByRef Woord As String, ByRef DeLettersUnfixed As String, ByRef WildCard As String, ByRef WildCardScoreCorrection As Integer, ByRef LetterWasWildCard As Boolean)
        Dim inx As Integer = -1
        Dim LetterArrayInx As Integer = 0
        Dim WoordWaarde As Integer = 0
        Dim HuidigeLetter As String = ""
        Dim GebruikAlleLetters As Boolean = True
        If DebugRun Then WriteLog("[AddGevondenWoord] start")
        ' The array grows by one entry per call, and inx is the index of the new last entry.
        If IsNothing(GevondenWoorden) Then
            inx = 0
        Else
            inx = GevondenWoorden.Length
        End If

        ReDim Preserve GevondenWoorden(inx)
        ' Each letter is looked up through FindLetterInx and its Waarde is added, so a letter
        ' covered by the blank first counts at full value and is deducted afterwards. Example: if
        ' the letters of STARE are worth 1 each, the sum is 5, and with a blank for E worth 1 the
        ' stored Waarde is 4.
        For ix As Integer = 1 To Woord.Length
            HuidigeLetter = Mid$(UCase(Woord), ix, 1)
            LetterArrayInx = WordFinder.FindLetterInx(HuidigeLetter)
            WoordWaarde = WoordWaarde + Init.Letters(LetterArrayInx).Waarde
        Next
        ' The bonus check only tests that each row letter occurs somewhere in the word, so two
        ' equal tiles are satisfied by one occurrence. A blank is held as " " and is left out.
        If DeLettersUnfixed.Length = 7 And Woord.Length >= 7 Then
            For TempIx As Integer = 1 To 7
                HuidigeLetter = Mid$(UCase(DeLettersUnfixed), TempIx, 1)
                If HuidigeLetter <> " " AndAlso InStr(Woord, HuidigeLetter) = 0 Then
                    GebruikAlleLetters = False
                End If
            Next
            ' Example: rack RETAINS with the word RETAINS, or with a longer word that holds all
            ' seven letters, gets 50 added.
            If GebruikAlleLetters Then
                WoordWaarde = WoordWaarde + 50
            End If
        End If
        If DebugRun Then WriteLog("[AddGevondenWoord] " & Woord)
        GevondenWoorden(inx).Woord = Woord
        GevondenWoorden(inx).Waarde = WoordWaarde - WildCardScoreCorrection 'als er een blank tile wordt benutr tel dan af
        GevondenWoorden(inx).WildCardInfo = WildCard
    End Sub
    ''' <summary>
    ''' Comb sort of GevondenWoorden by word length, longest first. The gap starts at Length-1 and
    ''' is divided by 1.3 and truncated each pass, never below 1. The loop stops after a pass at gap
    ''' 1 with no swap. Example: 10 entries use gaps 6, 4, 3, 2, 1, and then 1 until sorted.
    ''' </summary>
    Private Sub SorteerArray()
        If IsNothing(GevondenWoorden) OrElse GevondenWoorden.Length = 1 Then Exit Sub
        Dim rak As Zoekresultaat
        Dim increment As Long
        Dim switch As Integer
        Dim basis As Long
        Dim top As Long


        increment = GevondenWoorden.Length - 1

        Do
            increment = Int(increment / 1.3)
            If increment < 1 Then increment = 1

            switch = 0
            For basis = 0 To GevondenWoorden.Length - 1 - increment
                top = basis + increment
                ' Swapping when the lower index holds the shorter word gives descending length.
                ' Entries of equal length are never swapped with each other.
                If Len(GevondenWoorden(basis).Woord) < Len(GevondenWoorden(top).Woord) Then
                    rak = GevondenWoorden(basis)
                    GevondenWoorden(basis) = GevondenWoorden(top)
                    GevondenWoorden(top) = rak
                    switch = 1
                End If
            Next
        Loop Until switch = 0 And increment = 1
    End Sub
    ''' <summary>
    ''' Joins the letters of the player's row (pb_letter2 to pb_letter8) in slot order and skips
    ''' empty slots. A blank is held as " " and sets WildCardPresent, which is cleared first.
    ''' </summary>
    Private Function ConcatenateLettersUnfixed() As String
        Dim ret As String = ""
        ' Cleared first, so the flag reflects only the slots read now. FindPossibleWords copies it
        ' into WildCardUsable for every candidate.
        WildCardPresent = False
        ' Example: slots holding A, B, empty, a blank, C, D, E give "AB CDE" and set
        ' WildCardPresent to True.
        If Not pb_letter2 = "" Then
            If pb_letter2 = " " Then WildCardPresent = True
            ret = ret & pb_letter2 'append()
        End If
        If Not pb_letter3 = "" Then
            If pb_letter3 = " " Then WildCardPresent = True
            ret = ret & pb_letter3 'append()
        End If
        If Not pb_letter4 = "" Then
            If pb_letter4 = " " Then WildCardPresent = True
            ret = ret & pb_letter4 'append()
        End If
        If Not pb_letter5 = "" Then
            If pb_letter5 = " " Then WildCardPresent = True
            ret = ret & pb_letter5 'append()
        End If
        If Not pb_letter6 = "" Then
            If pb_letter6 = " " Then WildCardPresent = True
            ret = ret & pb_letter6 'append()
        End If
        If Not pb_letter7 = "" Then
            If pb_letter7 = " " Then WildCardPresent = True
            ret = ret & pb_letter7 'append()
        End If
        If Not pb_letter8 = "" Then
            ret = ret & pb_letter8 'append()
            If pb_letter8 = " " Then WildCardPresent = True
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Empties one box of the player's row that still holds a blank that has been given its letter,
    ''' the first matched by the checks below; a blank still " " is kept. It then sets both
    ''' wildcard flags again if any box still holds a tile whose letter is " ".
    ''' </summary>
    Private Sub RemoveUsedBlankTile()
        If DebugRun Then WriteLog("[RemoveUsedBlankTile]  start")
        ' Both flags are cleared first, so they end False when no unassigned blank is left on the
        ' rack.
        WildCardUsable = False
        WildCardPresent = False
        ' The ElseIf chain empties at most one box. For each slot it first tests whether the Tag
        ' is one of the two blank tile indices, and then whether the tile has Waarde 0; in both
        ' cases its Letter must no longer be " ".
        If (pc_letter1.Tag = BlankTile1.ToString Or pc_letter1.Tag = BlankTile2.ToString) AndAlso Init.Letters(pc_letter1.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 1")
            pc_letter1.Image = Nothing : pc_letter1.Tag = ""
        ElseIf Not pc_letter1.Tag = "" AndAlso Init.Letters(pc_letter1.Tag).Waarde = 0 AndAlso Init.Letters(pc_letter1.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 1")
            pc_letter1.Image = Nothing : pc_letter1.Tag = ""
        ElseIf (pc_letter2.Tag = BlankTile1.ToString Or pc_letter2.Tag = BlankTile2.ToString) AndAlso Init.Letters(pc_letter2.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 2")
            pc_letter2.Image = Nothing : pc_letter2.Tag = ""
        ElseIf Not pc_letter2.Tag = "" AndAlso Init.Letters(pc_letter2.Tag).Waarde = 0 AndAlso Init.Letters(pc_letter2.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 2")
            pc_letter2.Image = Nothing : pc_letter2.Tag = ""
        ElseIf (pc_letter3.Tag = BlankTile1.ToString Or pc_letter3.Tag = BlankTile2.ToString) AndAlso Init.Letters(pc_letter3.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 3")
            pc_letter3.Image = Nothing : pc_letter3.Tag = ""
        ElseIf Not pc_letter3.Tag = "" AndAlso Init.Letters(pc_letter3.Tag).Waarde = 0 AndAlso Init.Letters(pc_letter3.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 3")
            pc_letter3.Image = Nothing : pc_letter3.Tag = ""
        ElseIf (pc_letter4.Tag = BlankTile1.ToString Or pc_letter4.Tag = BlankTile2.ToString) AndAlso Init.Letters(pc_letter4.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 4")
            pc_letter4.Image = Nothing : pc_letter4.Tag = ""
        ElseIf Not pc_letter4.Tag = "" AndAlso Init.Letters(pc_letter4.Tag).Waarde = 0 AndAlso Init.Letters(pc_letter4.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 4")
            pc_letter4.Image = Nothing : pc_letter4.Tag = ""
        ElseIf (pc_letter5.Tag = BlankTile1.ToString Or pc_letter5.Tag = BlankTile2.ToString) AndAlso Init.Letters(pc_letter5.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 5")
            pc_letter5.Image = Nothing : pc_letter5.Tag = ""
        ElseIf Not pc_letter5.Tag = "" AndAlso Init.Letters(pc_letter5.Tag).Waarde = 0 AndAlso Init.Letters(pc_letter5.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 5")
            pc_letter5.Image = Nothing : pc_letter5.Tag = ""
        ElseIf (pc_letter6.Tag = BlankTile1.ToString Or pc_letter6.Tag = BlankTile2.ToString) AndAlso Init.Letters(pc_letter6.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 6")
            pc_letter6.Image = Nothing : pc_letter6.Tag = ""
        ElseIf Not pc_letter6.Tag = "" AndAlso Init.Letters(pc_letter6.Tag).Waarde = 0 AndAlso Init.Letters(pc_letter6.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 6")
            pc_letter6.Image = Nothing : pc_letter6.Tag = ""
        ElseIf (pc_letter7.Tag = BlankTile1.ToString Or pc_letter7.Tag = BlankTile2.ToString) AndAlso Init.Letters(pc_letter7.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 7")
            pc_letter7.Image = Nothing : pc_letter7.Tag = ""
        ElseIf Not pc_letter7.Tag = "" AndAlso Init.Letters(pc_letter7.Tag).Waarde = 0 AndAlso Init.Letters(pc_letter7.Tag).Letter <> " " Then
            If DebugRun Then WriteLog("[RemoveUsedBlankTile]  removed form tile 7")
            pc_letter7.Image = Nothing : pc_letter7.Tag = ""
        End If

        ' The first slot still holding an unassigned blank sets both flags and ends the Sub. The
        ' last slot needs no Exit Sub.
        If Not pc_letter1.Tag = "" Then
            If Init.Letters(pc_letter1.Tag).Letter = " " Then WildCardUsable = True : WildCardPresent = True : Exit Sub
        End If
        If Not pc_letter2.Tag = "" Then
            If Init.Letters(pc_letter2.Tag).Letter = " " Then WildCardUsable = True : WildCardPresent = True : Exit Sub
        End If
        If Not pc_letter3.Tag = "" Then
            If Init.Letters(pc_letter3.Tag).Letter = " " Then WildCardUsable = True : WildCardPresent = True : Exit Sub
        End If
        If Not pc_letter4.Tag = "" Then
            If Init.Letters(pc_letter4.Tag).Letter = " " Then WildCardUsable = True : WildCardPresent = True : Exit Sub
        End If
        If Not pc_letter5.Tag = "" Then
            If Init.Letters(pc_letter5.Tag).Letter = " " Then WildCardUsable = True : WildCardPresent = True : Exit Sub
        End If
        If Not pc_letter6.Tag = "" Then
            If Init.Letters(pc_letter6.Tag).Letter = " " Then WildCardUsable = True : WildCardPresent = True : Exit Sub
        End If
        If Not pc_letter7.Tag = "" Then
            If Init.Letters(pc_letter7.Tag).Letter = " " Then WildCardUsable = True : WildCardPresent = True
        End If

    End Sub
    ''' <summary>
    ''' Loads the current player's row: box n becomes pc_letter(n) and its letter goes to
    ''' pb_letter(n+1). The box Tag is the index into Init.Letters as text. An empty Tag marks an
    ''' empty slot, which leaves pb_letter as "" and pc_letter on that empty box.
    ''' </summary>
    Private Sub GetLetters()
        Dim startix As Integer = 0

        ' All seven letters are cleared first, so a slot emptied since the last call does not keep
        ' an old letter.
        pb_letter2 = ""
        pb_letter3 = ""
        pb_letter4 = ""
        pb_letter5 = ""
        pb_letter6 = ""
        pb_letter7 = ""
        pb_letter8 = ""

        ' The four cases differ only in which player's boxes they read. A CurrentPlayer outside 0
        ' to 3 leaves the pc_letter fields from the previous call and all letters empty.
        Select Case Init.CurrentPlayer
            Case 0
                pc_letter1 = MainFrm.pb_player1_letter1
                ' CInt turns the Tag text back into the Init.Letters index before the letter is
                ' read. The pc_letter field is set even for an empty slot, so later code can test
                ' its Tag.
                If Not MainFrm.pb_player1_letter1.Tag = "" Then
                    startix = CInt(MainFrm.pb_player1_letter1.Tag)
                    pb_letter2 = Init.Letters(startix).Letter
                End If
                pc_letter2 = MainFrm.pb_player1_letter2
                If Not MainFrm.pb_player1_letter2.Tag = "" Then
                    startix = CInt(MainFrm.pb_player1_letter2.Tag)
                    pb_letter3 = Init.Letters(startix).Letter
                End If
                pc_letter3 = MainFrm.pb_player1_letter3
                If Not MainFrm.pb_player1_letter3.Tag = "" Then
                    startix = CInt(MainFrm.pb_player1_letter3.Tag)
                    pb_letter4 = Init.Letters(startix).Letter
                End If
                pc_letter4 = MainFrm.pb_player1_letter4
                If Not MainFrm.pb_player1_letter4.Tag = "" Then
                    startix = CInt(MainFrm.pb_player1_letter4.Tag)
                    pb_letter5 = Init.Letters(startix).Letter
                End If
                pc_letter5 = MainFrm.pb_player1_letter5
                If Not MainFrm.pb_player1_letter5.Tag = "" Then
                    startix = CInt(MainFrm.pb_player1_letter5.Tag)
                    pb_letter6 = Init.Letters(startix).Letter
                End If
                pc_letter6 = MainFrm.pb_player1_letter6
                If Not MainFrm.pb_player1_letter6.Tag = "" Then
                    startix = CInt(MainFrm.pb_player1_letter6.Tag)
                    pb_letter7 = Init.Letters(startix).Letter
                End If
                pc_letter7 = MainFrm.pb_player1_letter7
                If Not MainFrm.pb_player1_letter7.Tag = "" Then
                    startix = CInt(MainFrm.pb_player1_letter7.Tag)
                    pb_letter8 = Init.Letters(startix).Letter
                End If
            Case 1
                pc_letter1 = MainFrm.pb_player2_letter1
                If Not MainFrm.pb_player2_letter1.Tag = "" Then
                    startix = CInt(MainFrm.pb_player2_letter1.Tag)
                    pb_letter2 = Init.Letters(startix).Letter
                End If
                pc_letter2 = MainFrm.pb_player2_letter2
                If Not MainFrm.pb_player2_letter2.Tag = "" Then
                    startix = CInt(MainFrm.pb_player2_letter2.Tag)
                    pb_letter3 = Init.Letters(startix).Letter
                End If
                pc_letter3 = MainFrm.pb_player2_letter3
                If Not MainFrm.pb_player2_letter3.Tag = "" Then
                    startix = CInt(MainFrm.pb_player2_letter3.Tag)
                    pb_letter4 = Init.Letters(startix).Letter
                End If
                pc_letter4 = MainFrm.pb_player2_letter4
                If Not MainFrm.pb_player2_letter4.Tag = "" Then
                    startix = CInt(MainFrm.pb_player2_letter4.Tag)
                    pb_letter5 = Init.Letters(startix).Letter
                End If
                pc_letter5 = MainFrm.pb_player2_letter5
                If Not MainFrm.pb_player2_letter5.Tag = "" Then
                    startix = CInt(MainFrm.pb_player2_letter5.Tag)
                    pb_letter6 = Init.Letters(startix).Letter
                End If
                pc_letter6 = MainFrm.pb_player2_letter6
                If Not MainFrm.pb_player2_letter6.Tag = "" Then
                    startix = CInt(MainFrm.pb_player2_letter6.Tag)
                    pb_letter7 = Init.Letters(startix).Letter
                End If
                pc_letter7 = MainFrm.pb_player2_letter7
                If Not MainFrm.pb_player2_letter7.Tag = "" Then
                    startix = CInt(MainFrm.pb_player2_letter7.Tag)
                    pb_letter8 = Init.Letters(startix).Letter
                End If
            Case 2
                pc_letter1 = MainFrm.pb_player3_letter1
                If Not MainFrm.pb_player3_letter1.Tag = "" Then
                    startix = CInt(MainFrm.pb_player3_letter1.Tag)
                    pb_letter2 = Init.Letters(startix).Letter
                End If
                pc_letter2 = MainFrm.pb_player3_letter2
                If Not MainFrm.pb_player3_letter2.Tag = "" Then
                    startix = CInt(MainFrm.pb_player3_letter2.Tag)
                    pb_letter3 = Init.Letters(startix).Letter
                End If
                pc_letter3 = MainFrm.pb_player3_letter3
                If Not MainFrm.pb_player3_letter3.Tag = "" Then
                    startix = CInt(MainFrm.pb_player3_letter3.Tag)
                    pb_letter4 = Init.Letters(startix).Letter
                End If
                pc_letter4 = MainFrm.pb_player3_letter4
                If Not MainFrm.pb_player3_letter4.Tag = "" Then
                    startix = CInt(MainFrm.pb_player3_letter4.Tag)
                    pb_letter5 = Init.Letters(startix).Letter
                End If
                pc_letter5 = MainFrm.pb_player3_letter5
                If Not MainFrm.pb_player3_letter5.Tag = "" Then
                    startix = CInt(MainFrm.pb_player3_letter5.Tag)
                    pb_letter6 = Init.Letters(startix).Letter
                End If
                pc_letter6 = MainFrm.pb_player3_letter6
                If Not MainFrm.pb_player3_letter6.Tag = "" Then
                    startix = CInt(MainFrm.pb_player3_letter6.Tag)
                    pb_letter7 = Init.Letters(startix).Letter
                End If
                pc_letter7 = MainFrm.pb_player3_letter7
                If Not MainFrm.pb_player3_letter7.Tag = "" Then
                    startix = CInt(MainFrm.pb_player3_letter7.Tag)
                    pb_letter8 = Init.Letters(startix).Letter
                End If
            Case 3
                pc_letter1 = MainFrm.pb_player4_letter1
                If Not MainFrm.pb_player4_letter1.Tag = "" Then
                    startix = CInt(MainFrm.pb_player4_letter1.Tag)
                    pb_letter2 = Init.Letters(startix).Letter
                End If
                pc_letter2 = MainFrm.pb_player4_letter2
                If Not MainFrm.pb_player4_letter2.Tag = "" Then
                    startix = CInt(MainFrm.pb_player4_letter2.Tag)
                    pb_letter3 = Init.Letters(startix).Letter
                End If
                pc_letter3 = MainFrm.pb_player4_letter3
                If Not MainFrm.pb_player4_letter3.Tag = "" Then
                    startix = CInt(MainFrm.pb_player4_letter3.Tag)
                    pb_letter4 = Init.Letters(startix).Letter
                End If
                pc_letter4 = MainFrm.pb_player4_letter4
                If Not MainFrm.pb_player4_letter4.Tag = "" Then
                    startix = CInt(MainFrm.pb_player4_letter4.Tag)
                    pb_letter5 = Init.Letters(startix).Letter
                End If
                pc_letter5 = MainFrm.pb_player4_letter5
                If Not MainFrm.pb_player4_letter5.Tag = "" Then
                    startix = CInt(MainFrm.pb_player4_letter5.Tag)
                    pb_letter6 = Init.Letters(startix).Letter
                End If
                pc_letter6 = MainFrm.pb_player4_letter6
                If Not MainFrm.pb_player4_letter6.Tag = "" Then
                    startix = CInt(MainFrm.pb_player4_letter6.Tag)
                    pb_letter7 = Init.Letters(startix).Letter
                End If
                pc_letter7 = MainFrm.pb_player4_letter7
                If Not MainFrm.pb_player4_letter7.Tag = "" Then
                    startix = CInt(MainFrm.pb_player4_letter7.Tag)
                    pb_letter8 = Init.Letters(startix).Letter
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Orders Init.Ruimte by Lengte, longest first, with the same comb sort as SorteerArray, so
    ''' DoComputerTurn can take entry 0 as its move. A single entry is left as it is.
    ''' </summary>
    Private Sub SorteerOpLengte()
        If Init.Ruimte.Length = 1 Then
        Else
            Dim rak As RuimteRecord
            Dim increment As Long
            Dim switch As Integer
            Dim basis As Long
            Dim top As Long

            increment = Init.Ruimte.Length - 1

            Do
                increment = Int(increment / 1.3)
                If increment < 1 Then increment = 1

                switch = 0
                For basis = 0 To Init.Ruimte.Length - 1 - increment
                    top = basis + increment
                    ' Equal lengths are never swapped with each other, but other swaps can move
                    ' them, so among spaces with equally long words the sort decides which one is
                    ' played.
                    If Init.Ruimte(basis).Lengte < Init.Ruimte(top).Lengte Then
                        rak = Init.Ruimte(basis)
                        Init.Ruimte(basis) = Init.Ruimte(top)
                        Init.Ruimte(top) = rak
                        switch = 1
                    End If
                Next
            Loop Until switch = 0 And increment = 1
        End If
    End Sub
End Module
End Namespace
