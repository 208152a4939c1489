Namespace Scrabble
Partial Module MainMod

    Public Sub DoPlay(sender As Object)
        Try
            ' The played word is read from UserMoves in array order, and the first and last
            ' entries give its start and end, so the moves must be in board order.
            SortMovesArray()
            Dim tmpWord As String = ""
            Dim tmpPlayedWord As String = ""
            Dim LetterIndex As Integer
            Dim theScore As Integer = 0
            Dim theExtraWordScores As Integer = 0
            Dim Wordscore As Integer = 0
            Dim lDubbleWordScore As Integer = 0
            Dim lTripleWordScore As Integer = 0
            Dim lLetterMultiplier As Integer = 1
            Dim msgtxt As String = ""
            Dim pb As PictureBox = Nothing
            Dim tmpScore As Integer

            ' --- Second run for dezelfde speler meldt een foutieve woordlengte en het bord wordt niet opgeschoond ---------------
            ' ---- de status "PreviousTurnWasPassed" staat geforceerd aan voor de activeplayer voor deze sequence -------------------------
            PlayerSequence(CurrentPlayer).PreviousTurnWasPassed = False

            ' Takes the score before this turn's points are added.
            If PlayerSequence.Count = 1 Then
                SinglePlayerScore = MainFrm.player1_score.Text
            End If

            ' Stel dat gebruiker woord veroorzaakt dat er andere letters automatisch worden toegevoegd vervolgens foutief aan elkaar ligt...
            ' Neem deze letters en waarde uit de spel-rijen.
            doStripDeviatingLetters()

            ' Voeg ontbrekende letters toe aan de UserMoves array
            ' Initieert de Usermoves arry, indien het eerste woord
            AddMissingLetters()

            ' --- Valideer of de Letters die de gebruiker toevoegde, op 1 rij liggen en dat alle ontbrekende tussenletters zijn toegevoegd. ----
            ' --- Controleer dat de 1e letter auto aansluit op het woord ---------------
            ' --- Eventuele extra woorden worden gecontroleerd nadat de hoofd-woord is goedgekeurd ---------------
            If ValidateMove(tmpWord) = False Then
                ' ValidateMove fills tmpWord with the reason through its ByRef parameter.
                MsgBox("Invalid move: " & vbLf & tmpWord & vbLf & "Please correct misplaced letters.", vbCritical, "Scrabble says:")
                Exit Sub
            End If

            ' Premium squares apply only to tiles placed this turn; tiles already on the board
            ' count at face value. Letter multipliers apply per tile, and word multipliers are
            ' only counted here and applied after the sum.
            For Each tmpMove In UserMoves
                Wordscore = 0
                lLetterMultiplier = 1

                If tmpMove.AutomatedAddition = False Then
                    ' Aan te passen als t bordjes niet liggen zoals wij qhent hebben...
                    Select Case tmpMove.VeldText
                        Case "Double Word Score"
                            lDubbleWordScore += 1
                            lLetterMultiplier = 1
                        Case "Triple Word Score"
                            lTripleWordScore += 1
                            lLetterMultiplier = 1
                        Case "Double Letter Score"
                            lLetterMultiplier = 2
                        Case "Triple Letter Score"
                            lLetterMultiplier = 3
                    End Select
                End If

                ' lLetterMultiplier is reset to 1 for every tile, so a letter premium never
                ' carries over. Example: tiles worth 1, 2 and 3 with a double letter on the 2 give
                ' 1 + 4 + 3 = 8.
                Wordscore = tmpMove.Waarde * lLetterMultiplier
                theScore = theScore + Wordscore

                ' A blank tile holds " " and shows as "." here; the stored word drops the dots.
                If tmpMove.letter = " " Then
                    tmpPlayedWord = tmpPlayedWord & "."
                Else
                    tmpPlayedWord = tmpPlayedWord & tmpMove.letter
                End If
            Next

            Dim tmpNewWord As String = tmpPlayedWord.Replace(".", "") ' Set NewWord.Woord without spaces.

            ' ----- Set Startlocation and Eindlocation of new word ----
            Dim NewPlayedWordStartPoint As PictureBox = TryCast(MainFrm.Controls(UserMoves(0).CurrentLocation), PictureBox)
            Dim NewPlayedWordEndPoint As PictureBox = TryCast(MainFrm.Controls(UserMoves(UserMoves.Length - 1).CurrentLocation), PictureBox)
            ' ----- Determine Orientation of new word ----
            Dim NewWordBeginAsc As Integer = Asc(Mid(UserMoves(0).CurrentLocation, 4, 1))
            Dim NewWordEndAsc As Integer = Asc(Mid(UserMoves(UserMoves.Length - 1).CurrentLocation, 4, 1))
            Dim NewWordLoc As String = ""
            Dim PrevNewWordLoc As Integer = 0

            ' Character 4 of a location name is its letter part. If the first and last tiles share
            ' it, the word is stored as Horizontal, and a single tile also ends up Horizontal.
            If NewWordBeginAsc = NewWordEndAsc Then
                NewWordLoc = "Horizontal"
            Else
                NewWordLoc = "Vertical"
            End If

            ' Appends one record; the first record creates the array.
            If IsNothing(WordsOnBoard) Then
                PrevNewWordLoc = 0
                ReDim WordsOnBoard(0)
            Else
                PrevNewWordLoc = WordsOnBoard.Length
                ReDim Preserve WordsOnBoard(PrevNewWordLoc)
            End If

            WordsOnBoard(PrevNewWordLoc).Woord = tmpNewWord
            WordsOnBoard(PrevNewWordLoc).StartLocatie = NewPlayedWordStartPoint
            WordsOnBoard(PrevNewWordLoc).EindLocatie = NewPlayedWordEndPoint
            WordsOnBoard(PrevNewWordLoc).Richting = NewWordLoc
            WordsOnBoard(PrevNewWordLoc).RuimteBegin = 0
            WordsOnBoard(PrevNewWordLoc).RuimteEinde = 0
            WordsOnBoard(PrevNewWordLoc).LangerWoord = ""
            WordsOnBoard(PrevNewWordLoc).NieuweStartLocatie = Nothing
            WordsOnBoard(PrevNewWordLoc).NieuweEindLocatie = Nothing
            WordsOnBoard(PrevNewWordLoc).NieuweLengte = 0

            ' Calculate the word bonus.
            Select Case lTripleWordScore
                Case 1
                    theScore = theScore * 3
                Case 2
                    theScore = theScore * 3 * 3
                Case 3
                    theScore = theScore * 3 * 3 * 3
            End Select
            ' Calculate the word bonus.
            Select Case lDubbleWordScore
                Case 1
                    theScore = theScore * 2
                Case 2
                    theScore = theScore * 2 * 2
                Case 3
                    theScore = theScore * 2 * 2 * 2
            End Select
            ' Determine the length of the play, player words es. 1..7 woords
            Dim lengthOfPlay As String = 0
            For Each tmpmove In UserMoves
                If tmpmove.AutomatedAddition = False Then
                    lengthOfPlay = lengthOfPlay + 1
                End If
            Next

            ' The main word is looked up in its dotted form, with blanks as ".". Any failure exits
            ' before scores, tiles or the player turn change.
            If ValidateWord(tmpPlayedWord) = False Then
                Select Case My.Settings.Dictionary
                    Case "Dutch"
                        msgtxt = tmpPlayedWord & " niet gevonden in het woordenboek."
                    Case "English"
                        msgtxt = tmpPlayedWord & " not found in the dictionary."
                End Select

                MsgBox(msgtxt, vbExclamation, "Scrabble says:")
                Exit Sub
            End If

            ' --- Controleer eventuele extra ontstane woorden ----------------------------------------------------------
            If ExtraWoord IsNot Nothing Then
                For Each extraWord In ExtraWoord
                    If ValidateWord(extraWord.Woord) = False Then
                        Select Case My.Settings.Dictionary
                            Case "Dutch"
                                msgtxt = extraWord.Woord & " niet gevonden in het woordenboek."
                            Case "English"
                                msgtxt = extraWord.Woord & " not found in the dictionary."
                        End Select
                        MsgBox(msgtxt, vbExclamation, "Scrabble says:")
                        Exit Sub
                    End If
                Next
            End If

            ' --- The word is correct.
            If ExtraWoord IsNot Nothing Then
                For Each extraWord In ExtraWoord
                    Log("Player " & PlayerSequence(CurrentPlayer).Name & " played additional " & extraWord.Woord & " with a score of " & extraWord.Waarde)
                    ' Extra word values are added exactly as they are stored. The premium and
                    ' full-rack logic above does not touch them.
                    theExtraWordScores = theExtraWordScores + extraWord.Waarde
                Next
            End If

            Log("Player " & PlayerSequence(CurrentPlayer).Name & " played " & tmpPlayedWord & " with a score of " & theScore)

            ' The 50-point bonus is added after the word multipliers, so it is never multiplied,
            ' and after the log line above, so that line shows the score without it.
            If lengthOfPlay = 7 Then
                theScore = theScore + 50
                ' Add 50 bonus points.
                Log("Player " & PlayerSequence(CurrentPlayer).Name & " played all seven letters and receives a 50 point Bonus.")
            End If
            MainFrm.LinkLabel.Text = tmpPlayedWord

            ' --- Verhoog de score van player  ----------------------
            Select Case CurrentPlayer
                ' CurrentPlayer 0 to 3 maps to the player1 to player4 score labels.
                Case 0
                    ' --- Verhoog de score van player  ----------------------
                    tmpScore = CInt(MainFrm.player1_score.Text) + theScore + theExtraWordScores
                    ' Scores are shown with three digits, for example 7 becomes "007" and 45
                    ' becomes "045".
                    MainFrm.player1_score.Text = Right("00" & tmpScore.ToString, 3)
                Case 1
                    ' --- Verhoog de score van player  ----------------------
                    tmpScore = CInt(MainFrm.player2_score.Text) + theScore + theExtraWordScores
                    MainFrm.player2_score.Text = Right("00" & tmpScore.ToString, 3)
                Case 2
                    ' --- Verhoog de score van player  ----------------------
                    tmpScore = CInt(MainFrm.player3_score.Text) + theScore + theExtraWordScores
                    MainFrm.player3_score.Text = Right("00" & tmpScore.ToString, 3)
                Case 3
                    ' --- Verhoog de score van player  ----------------------
                    tmpScore = CInt(MainFrm.player4_score.Text) + theScore + theExtraWordScores
                    MainFrm.player4_score.Text = Right("00" & tmpScore.ToString, 3)
            End Select

            ' --- Sla de nieuwe score op bij de speler ----------
            PlayerSequence(CurrentPlayer).Score = tmpScore

            ' --- Na play moet_ uiteraard de speler de aangekopte letters terug krijgen ------------ 
            ReplenishLettersForPlayer()

            Dim i As Integer = -1
            For Each tmpMove In UserMoves
                i = i + 1
                If DebugRun = True Then
                    WriteLog("[doplay] lock in place userinx " & i.ToString & " " & tmpMove.CurrentLocation & "letter=" & tmpMove.letter)
                End If
            Next

            ' --- Lock the tiles, so they can't be picked up.
            For Each tmpMove In UserMoves
                ' Every tile of the play is locked, including existing tiles the word ran through.
                pb = TryCast(MainFrm.Controls(tmpMove.CurrentLocation), PictureBox)

                LetterIndex = tmpMove.LetterIndex
                Letters(LetterIndex).IsLocked = True
                ' Mark letter as having become part of word. 
                Letters(LetterIndex).PartOfExistingWord = True

                ' Disable Drag and Drop for this field.
                If Not LetterIndex = BlankTile1 And Not LetterIndex = BlankTile2 Then
                    pb.AllowDrop = False
                End If
            Next

            ' ---------- Lock the replaced letter ----------------
            Letters(ReplacedTileToLock).IsLocked = True

            ' --- Handle Endgame rule 1: No more letters parked
            If Count_Parked_Letters() = 0 Then
                ' --- Look if there isn't a winning player ------------------
                If Check4Winner() = True Then
                    Log("Player " & PlayerSequence(CurrentPlayer).Name & " has no more letters, determining the final score..  ")
                    DeclareWinnerAndCloseGame(True)
                    Exit Sub
                End If
            End If
            MainFrm.pb_undo.Tag = "enabled"
            MainFrm.pb_undo.Image = graphics.pb_undo_enabled.Image
            ' --- Prevent that Cursor will animate for tiles that have been Locked
            FirstMoveHasBeenmade = True
            SelectNextPlayer()
        Catch ex As Exception
            MsgBox("[DoPlay] unexpected error: " & ex.Message, vbOKCancel, "Scrabble says:")
            If DebugRun = True Then WriteLog("[DoPlay] unexpected error: " & ex.Message)
            ResetTurn()
        End Try
    End Sub

    ''' <summary>
    ''' Marks every tile along a stored word as part of an existing word. A square's Tag holds the
    ''' index into Letters, and an empty Tag means an empty square.
    ''' </summary>
    Private Sub Fixateletters(ByRef WoordInx As Integer)
        ' Fixeer de letters in userMoves waarbij het Wordonboard(WordsONboardRecord)

        ' Bepaal of het woord een increment of decrement op gaat.
        Dim tmpBeginAsc As Integer = Asc(Mid(WordsOnBoard(WoordInx).StartLocatie.Name, 4, 1))
        Dim tmpEndAsc As Integer = Asc(Mid(WordsOnBoard(WoordInx).EindLocatie.Name, 4, 1))
        Dim BeginRow As Integer = CInt(Right(WordsOnBoard(WoordInx).StartLocatie.Name, 2))
        Dim EndRow As Integer = CInt(Right(WordsOnBoard(WoordInx).EindLocatie.Name, 2))
        Dim lLetterIndex As Integer = -1
        Dim i As Integer = 0
        Dim Pb As PictureBox = Nothing

        ' Bepaal de richting van het Woord LangerWoord om te kunnen bepalen welke
        If DebugRun = True Then WriteLog("[Fixateletters] richting = " & WordsOnBoard(WoordInx).Richting)
        Select Case WordsOnBoard(WoordInx).Richting
            ' A word going down steps the letter part of the name from start to end, with the
            ' two-digit number held fixed.
            Case "D" ' Words goes  DOWN
                For i = tmpBeginAsc To tmpEndAsc
                    ' Right("0" & BeginRow, 2) rebuilds the name format, for example row 8 gives
                    ' "08".
                    Pb = TryCast(MainFrm.Controls("pb_" & Chr(i) & Right("0" & BeginRow, 2)), PictureBox)
                    If Not IsNothing(Pb) Then
                        If Pb.Tag <> "" Then
                            lLetterIndex = CInt(Pb.Tag)
                            Letters(lLetterIndex).PartOfExistingWord = True
                        End If
                    End If
                Next i

            Case "U" ' Words goes  UP
                For i = tmpBeginAsc To tmpEndAsc Step -1
                    Pb = TryCast(MainFrm.Controls("pb_" & Chr(i) & Right("0" & BeginRow, 2)), PictureBox)
                    If Not IsNothing(Pb) Then
                        If Pb.Tag <> "" Then
                            lLetterIndex = CInt(Pb.Tag)
                            Letters(lLetterIndex).PartOfExistingWord = True
                        End If
                    End If
                Next i

            ' A word going right steps the two-digit number from start to end, with the letter
            ' held fixed.
            Case "R" ' Words goes  RIGHT
                For i = BeginRow To EndRow
                    Pb = TryCast(MainFrm.Controls("pb_" & Chr(tmpBeginAsc) & Right("0" & i, 2)), PictureBox)
                    If Not IsNothing(Pb) Then
                        If Pb.Tag <> "" Then
                            lLetterIndex = CInt(Pb.Tag)
                            Letters(lLetterIndex).PartOfExistingWord = True
                        End If
                    End If
                Next

            Case "L" ' Words goes  LEFT
                For i = BeginRow To EndRow Step -1
                    Pb = TryCast(MainFrm.Controls("pb_" & Chr(tmpBeginAsc) & Right("0" & i, 2)), PictureBox)
                    If Not IsNothing(Pb) Then
                        If Pb.Tag <> "" Then
                            lLetterIndex = CInt(Pb.Tag)
                            Letters(lLetterIndex).PartOfExistingWord = True
                        End If
                    End If
                Next
        End Select

    End Sub

#Region "ValidateMoves and StripDeviatingletters"

    ''' <summary>
    ''' Runs three checks in turn and does not stop at the first failure, so a later failing check
    ''' overwrites RedenInvalid and the message shown is the last failing one. Returns False on any
    ''' exception.
    ''' </summary>
    Public Function ValidateMove(ByRef RedenInvalid As String) As Boolean
        Try
            Dim bolIsValid = True
            Dim isAangesloten = False
            Dim isauto As Boolean = False
            Dim laatsteBorderRow As String = ""
            Dim currenturBorderRow As String = ""

            For Each Usermove As UserMovesRecord In UserMoves
                If Usermove.AutomatedAddition = False Then
                    isAangesloten = False
                    ' Controleer dat de user zijn nieuwe letters, aan een bestaand woord aaneengesloten liggen.
                    For Each BurenLoc As String In Buren(Usermove.CurrentLocation).Split(",")
                        ' A non-empty Tag marks an occupied square. The player's own new tiles
                        ' count too, so two adjacent new tiles satisfy each other, while a lone
                        ' tile with no occupied neighbour fails.
                        If MainFrm.Controls(BurenLoc).Tag <> "" Then
                            isAangesloten = True
                            Exit For
                        End If
                    Next
                    ' Controleer dat alles aaneengesloten liggen.
                    ' Centrale cel moet gevuld zijn.
                    If isAangesloten = False Then
                        bolIsValid = False
                        Select Case My.Settings.Dictionary
                            Case "Dutch"
                                RedenInvalid = "Letters liggen niet aaneengesloten."
                            Case "English"
                                RedenInvalid = "Letters are Not aligned."
                        End Select
                        Exit For
                    End If
                End If
            Next

            ' Controleer dat er een aansluiting is met voorheen gelegde letters.
            If FirstMoveHasBeenmade = True Then
                ' Loop thrue the moves made by player to see if he tapped into extra letters
                For Each tmpUsermove As UserMovesRecord In UserMoves
                    If tmpUsermove.AutomatedAddition = True Then
                        ' THERE WERE AUTOMADED PLAYED
                        isauto = True
                        Exit For
                    End If
                Next
                ' IF NOT ANY USERMOVE ARE AUTOMATED, SEND A MSG TO 
                If isauto = False Then
                    bolIsValid = False
                    Select Case My.Settings.Dictionary
                        Case "Dutch"
                            RedenInvalid = "Er Is geen aansluiting met een eerder gelegde letter." & vbLf &
                                  "Tip: Zorg dat de eerst gelegde letter aansluit op een woord op het bord."
                        Case "English"
                            RedenInvalid = "The word is not connected to a previous played word." & vbLf &
                                  "Tip: Make sure that the first played letter is connected to a previous word."
                    End Select
                End If
            End If

            ' Vertical play requires the same characters 5 and 6 for every own tile, and
            ' horizontal play the same character 4. The first own tile sets the reference.
            Select Case Woordorientatie
                Case "Verticaal"
                    ' Controleer dat alle letters op 1 verticale lijn liggen.
                    For Each tmpUserMove As UserMovesRecord In UserMoves
                        If tmpUserMove.AutomatedAddition = False Then
                            currenturBorderRow = Mid(tmpUserMove.CurrentLocation, 5, 2)       ' Returns letter and not ascii-value
                            If laatsteBorderRow = "" Then laatsteBorderRow = currenturBorderRow
                            If Not currenturBorderRow = laatsteBorderRow Then
                                ' Letter ligt niet op de juiste verticale lijn.
                                bolIsValid = False
                                Select Case My.Settings.Dictionary
                                    Case "Dutch"
                                        RedenInvalid = "Alle letters moet op 1 verticale lijn liggen."
                                    Case "English"
                                        RedenInvalid = "Letters are not all in one continuous virtical line."
                                End Select
                                Exit For
                            End If
                        End If
                    Next
                Case "Horizontaal"
                    ' Controleer dat alle letters op 1 horizontale lijn liggen.
                    For Each tmpUserMove As UserMovesRecord In UserMoves
                        If tmpUserMove.AutomatedAddition = False Then
                            currenturBorderRow = Mid(tmpUserMove.CurrentLocation, 4, 1)       ' Returns letter and not ascii-value
                            If laatsteBorderRow = "" Then laatsteBorderRow = currenturBorderRow
                            If Not currenturBorderRow = laatsteBorderRow Then
                                ' Letter ligt niet op de juiste horizontale lijn.
                                Select Case My.Settings.Dictionary
                                    Case "Dutch"
                                        RedenInvalid = "Alle letters moet op 1 horizontale lijn liggen."
                                    Case "English"
                                        RedenInvalid = "Letters are not all in one continuous horizontal line."
                                End Select
                                bolIsValid = False
                                Exit For
                            End If
                        End If
                    Next
            End Select

            Return bolIsValid

        Catch ex As Exception
            MsgBox("[ValidateMove] unexpected error: " & ex.Message, vbOKCancel, "Scrabble says:")
            If DebugRun = True Then WriteLog("[ValidateMove] unexpected error: " & ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Moves the automated tiles that lie off the player's line into ExtraWoord as crossing words
    ''' and removes them from UserMoves, so only the main word is left in UserMoves.
    ''' </summary>
    Public Sub doStripDeviatingLetters()
        Try
            ' Determine which borderrow the player played so the topword remains the prime word.
            Dim Borderrow As String = ""
            Dim Vraagrichting As String = ""
            If Woordorientatie = "Horizontaal" Then
                ' The loop keeps the line of the last own tile; all own tiles are expected to
                ' share it.
                For Each tmpUserMove As UserMovesRecord In UserMoves
                    If tmpUserMove.AutomatedAddition = False Then
                        Borderrow = Mid(tmpUserMove.CurrentLocation, 4, 1)  ' DISPLAY THE ROW 
                    End If
                Next
            Else
                For Each tmpUserMove As UserMovesRecord In UserMoves
                    If tmpUserMove.AutomatedAddition = False Then
                        Borderrow = Mid(tmpUserMove.CurrentLocation, 5, 2)  ' DISPLAY THE COLUM
                    End If
                Next
            End If

            ' Make sure the global variables are empty
            ExtraWoord = Nothing

            For Each tmpUserMove As UserMovesRecord In UserMoves
                ' Check if userMove is automated
                If tmpUserMove.AutomatedAddition = True Then
                    ' compare the automated extra move from Usermoves with the character #Borderrow
                    If InStr(tmpUserMove.CurrentLocation, Borderrow) = 0 Then
                        ' Since no match, the child 
                        If Woordorientatie = "Horizontaal" Then
                            Vraagrichting = "Verticaal"
                        Else
                            Vraagrichting = "Horizontaal"
                        End If
                        ' add to the extra words
                        AddToExtraWords(Vraagrichting, tmpUserMove)
                        ' Remove the child from the usermoves and userboard 
                        RemoveFromUserMoves(TryCast(MainFrm.Controls(tmpUserMove.CurrentLocation), PictureBox))
                    End If
                End If
            Next

        Catch ex As Exception
            MsgBox("[doStripDeviatingLetters] unexpected error: " & ex.Message, vbOKCancel, "Scrabble says:")
            If DebugRun = True Then WriteLog("[doStripDeviatingLetters] unexpected error: " & ex.Message)
        End Try
    End Sub

#End Region


End Module

End Namespace
