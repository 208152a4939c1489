' Holds the game's shared state as module-level fields, along with the routines that set up
' players, letters and the board cells on MainFrm. InitLetters fills the Letters table.
' ResetRuimte later reads that table through the numeric Tag of each occupied board cell.
' ResetAllPictureBoxes empties every cell's image and Tag, leaving only pb_H08 and the swap boxes
' open for dropping, and AllowDropOnAllPictureboxes reopens all 225 cells. ResetRuimte builds the
' Ruimte list, and CleanImpossibleRuimtes must run after it to filter that list by board edge and
' direction.
Namespace Scrabble
Partial Module Init

#Region "Records"
  ''' <summary>
  ''' InitLetters resizes this to 100 entries, indexes 0 to 99, for the default letter set.
  ''' </summary>
  Public Letters(99) As LettersRecord

  Public LetterCursor As Cursor

  Public MouseIsDown As Boolean = False
  Public CancelWasPressed As Boolean = False
  Public LetterBeingDragged As String = ""
  Public ico As Icon

  Public Const HumanOpponent As String = "Human Opponent"
  Public Const ComputerOpponent As String = "Computer Opponent"
  Public PlayerSequence() As PlayerRecord = Nothing
  Public CurrentPlayer As Integer = 0
  ''' <summary>
  ''' Two slots, indexes 0 and 1.
  ''' </summary>
  Public BlankTileInField(1) As String
  Public FirstMoveHasBeenmade As Boolean = False
  Public FormStartingUp As Boolean = False
  Public UserMoveCount As Integer = 0
  Public AutomatedAdditions As Integer = 0
  Public GameStage As String = "Idle"
  ''' <summary>
  ''' The five Buren dictionaries are declared As Object, so member access on them is late-bound.
  ''' Each one starts empty.
  ''' </summary>
  Public UpBuren As Object = New Dictionary(Of String, String)
  Public DownBuren As Object = New Dictionary(Of String, String)
  Public LeftBuren As Object = New Dictionary(Of String, String)
  Public RightBuren As Object = New Dictionary(Of String, String)
  Public Buren As Object = New Dictionary(Of String, String)
  Public WordOrientationChanged As Boolean = False
  Public ReplacedTileToLock As Integer
  ''' <summary>
  ''' Starts at -1, below any index PlayerSequence can hold.
  ''' </summary>
  Public PreviousPlayer As Integer = -1
  Public CheckWordsInDictionary As Boolean = True

  Public LogDir As String = ""
  Public DebugLogFile As String = ""
  Public DebugRun As Boolean = False
#End Region
#Region "Init Letters"


  Public Sub InitPlayers()
    ' ReDim without Preserve discards any earlier players, so PlayerSequence always ends with
    ' exactly one entry, a human player.
    ReDim PlayerSequence(0)
    PlayerSequence(0).Name = "Player 1"
    PlayerSequence(0).myTypeOfPlayer = HumanOpponent
  End Sub


#End Region
#Region "Init Board"
  Public WordsOnBoard() As WordsOnBoardRecord
  Public VeldInfoInx As Integer = -1

#End Region
#Region "WordEngine"

  Public Const Horizontaal As String = "Horizontaal"
  Public Const Verticaal As String = "Verticaal"
  Public WoordOrientatie As String
  ''' <summary>
  ''' These defaults equal the indexes that InitLetters gives the two blank tiles, so they hold even
  ''' before InitLetters runs.
  ''' </summary>
  Public BlankTile1 As Integer = 93
  Public BlankTile2 As Integer = 94

  Public Player1Letters As String
  Public Player2Letters As String
  Public Player3Letters As String
  Public Player4Letters As String
  Public SinglePlayerLetters As String

  Public Player1Moves() As FieldRecord
  Public Player2Moves() As FieldRecord
  Public Player3Moves() As FieldRecord
  Public Player4Moves() As FieldRecord
  Public SinglePlayerMoves() As FieldRecord
  Public PreviousSinglePlayerMoves() As FieldRecord

  ''' <summary>
  ''' Scores are stored as String, not as numbers.
  ''' </summary>
  Public Player1Score As String
  Public Player2Score As String
  Public Player3Score As String
  Public Player4Score As String
  Public SinglePlayerScore As String

  Public Swap() As SwapRecord
  Public UserMoves() As UserMovesRecord

#End Region
#Region "Bekkies"
  Public Player1Bag() As LettersRecord
  Public Player2Bag() As LettersRecord
  Public Player3Bag() As LettersRecord
  Public Player4Bag() As LettersRecord
  Public Bag() As LettersRecord

#End Region
#Region "Ruimte"
  Public ExtraWoord() As ExtraWordRecord

  Public Ruimte() As RuimteRecord

#End Region
#Region "LockTiles"
  ''' <summary>
  ''' Rebuilds Ruimte from the board cells that currently hold a tile. Each occupied cell adds four
  ''' consecutive entries with Richting "U", "D", "L" and "R", each with Speelruimte 0 and Cel1 to
  ''' Cel6 set to Nothing. For example, with two occupied cells, the first gets entries 0 to 3 and
  ''' the second gets 4 to 7. Cells are visited in MainFrm.Controls order.
  ''' </summary>
  Public Sub ResetRuimte()
    Dim Inx As Integer = 0
    Dim rinx As Integer = -1
    Dim cel As PictureBox
    ' Erase sets the dynamic array to Nothing, which is what lets the IsNothing test below start
    ' the new list at index 0.
    If Not IsNothing(Ruimte) Then
      Erase Ruimte
    End If
    For Each cel In MainFrm.Controls.OfType(Of PictureBox)()
      ' Left(cel.Name, 3) is three characters long, so InStr is nonzero only when it equals "pb_".
      ' Together with the length of 6, this accepts board cells such as "pb_H08" and skips names
      ' like "pb_swap1" or "pb_player1_letter1".
      If InStr("pb_", Left(cel.Name, 3)) <> 0 And Len(cel.Name) = 6 Then
        If Not IsNothing(cel.Tag) Then
          ' An empty Tag, which ResetAllPictureBoxes writes, and "-1" both mean the cell holds no
          ' tile.
          If cel.Tag <> "" And cel.Tag <> "-1" Then

            ' The Tag must hold an integer index into Letters (0 to 99 after InitLetters). The
            ' entry's Letter is copied from that index.
            Inx = CInt(cel.Tag)
            If IsNothing(Ruimte) Then
              rinx = 0
              ReDim Ruimte(rinx)
            Else
              rinx = rinx + 1
              ReDim Preserve Ruimte(rinx)
            End If
            Ruimte(rinx).Cel = cel
            Ruimte(rinx).Letter = Letters(Inx).Letter
            Ruimte(rinx).Richting = "U"
            Ruimte(rinx).Speelruimte = 0
            Ruimte(rinx).Cel1 = Nothing
            Ruimte(rinx).Cel2 = Nothing
            Ruimte(rinx).Cel3 = Nothing
            Ruimte(rinx).Cel4 = Nothing
            Ruimte(rinx).Cel5 = Nothing
            Ruimte(rinx).Cel6 = Nothing
            ' The next three entries repeat the same cell and letter, differing only in Richting.
            rinx = rinx + 1
            ReDim Preserve Ruimte(rinx)
            Ruimte(rinx).Cel = cel
            Ruimte(rinx).Letter = Letters(Inx).Letter
            Ruimte(rinx).Richting = "D"
            Ruimte(rinx).Speelruimte = 0
            Ruimte(rinx).Cel1 = Nothing
            Ruimte(rinx).Cel2 = Nothing
            Ruimte(rinx).Cel3 = Nothing
            Ruimte(rinx).Cel4 = Nothing
            Ruimte(rinx).Cel5 = Nothing
            Ruimte(rinx).Cel6 = Nothing
            rinx = rinx + 1
            ReDim Preserve Ruimte(rinx)
            Ruimte(rinx).Cel = cel
            Ruimte(rinx).Letter = Letters(Inx).Letter
            Ruimte(rinx).Richting = "L"
            Ruimte(rinx).Speelruimte = 0
            Ruimte(rinx).Cel1 = Nothing
            Ruimte(rinx).Cel2 = Nothing
            Ruimte(rinx).Cel3 = Nothing
            Ruimte(rinx).Cel4 = Nothing
            Ruimte(rinx).Cel5 = Nothing
            Ruimte(rinx).Cel6 = Nothing
            rinx = rinx + 1
            ReDim Preserve Ruimte(rinx)
            Ruimte(rinx).Cel = cel
            Ruimte(rinx).Letter = Letters(Inx).Letter
            Ruimte(rinx).Richting = "R"
            Ruimte(rinx).Speelruimte = 0
            Ruimte(rinx).Cel1 = Nothing
            Ruimte(rinx).Cel2 = Nothing
            Ruimte(rinx).Cel3 = Nothing
            Ruimte(rinx).Cel4 = Nothing
            Ruimte(rinx).Cel5 = Nothing
            Ruimte(rinx).Cel6 = Nothing
          End If
        End If
      End If
    Next
  End Sub


  ''' <summary>
  ''' Runs four filtering passes over Ruimte, each rebuilding the list without one
  ''' cell-and-direction combination. For example, the four entries of pb_A01 lose "U" in the first
  ''' pass and "L" in the third, leaving only "D" and "R". If a pass keeps no entry, Ruimte stays as
  ''' it was before that pass and the later passes are skipped.
  ''' </summary>
  Public Sub CleanImpossibleRuimtes()
    Dim xRuimteRecord() As RuimteRecord
    Dim xRecInx As Integer = -1
    Dim Inx As Integer

    ' Ruimte must already hold at least one entry, as ResetRuimte builds it, because Length is
    ' read directly.
    For Inx = 0 To Ruimte.Length - 1
      ' First pass: drop "U" entries of cells whose letter is A, the first letter in the A to O
      ' range the board loops use.
      If Not (Left(Ruimte(Inx).Cel.Name, 4) = "pb_A" And Ruimte(Inx).Richting = "U") Then
        If IsNothing(xRuimteRecord) Then
          xRecInx = 0
          ReDim xRuimteRecord(xRecInx)
        Else
          xRecInx = xRecInx + 1
          ReDim Preserve xRuimteRecord(xRecInx)
        End If
        xRuimteRecord(xRecInx) = Ruimte(Inx)
      End If
    Next
    If Not IsNothing(xRuimteRecord) Then
      ReDim Ruimte(xRuimteRecord.Length - 1)
      Ruimte = xRuimteRecord
      ' Erase sets xRuimteRecord back to Nothing, so the next pass restarts at index 0 even though
      ' xRecInx still holds the old count.
      Erase xRuimteRecord
      For Inx = 0 To Ruimte.Length - 1
        ' Second pass: drop "D" entries of cells whose letter is O, the last letter of the range.
        If Not (Left(Ruimte(Inx).Cel.Name, 4) = "pb_O" And Ruimte(Inx).Richting = "D") Then
          If IsNothing(xRuimteRecord) Then
            xRecInx = 0
            ReDim xRuimteRecord(xRecInx)
          Else
            xRecInx = xRecInx + 1
            ReDim Preserve xRuimteRecord(xRecInx)
          End If
          xRuimteRecord(xRecInx) = Ruimte(Inx)
        End If
      Next

      If Not IsNothing(xRuimteRecord) Then
        ReDim Ruimte(xRuimteRecord.Length - 1)
        Ruimte = xRuimteRecord
        Erase xRuimteRecord
        For Inx = 0 To Ruimte.Length - 1
          ' Third pass: drop "L" entries of cells whose number is 01.
          If Not (Right(Ruimte(Inx).Cel.Name, 2) = "01" And Ruimte(Inx).Richting = "L") Then
            If IsNothing(xRuimteRecord) Then
              xRecInx = 0
              ReDim xRuimteRecord(xRecInx)
            Else
              xRecInx = xRecInx + 1
              ReDim Preserve xRuimteRecord(xRecInx)
            End If
            xRuimteRecord(xRecInx) = Ruimte(Inx)
          End If
        Next

        If Not IsNothing(xRuimteRecord) Then
          ReDim Ruimte(xRuimteRecord.Length - 1)
          Ruimte = xRuimteRecord
          Erase xRuimteRecord
          For Inx = 0 To Ruimte.Length - 1
            ' Fourth pass: drop "R" entries of cells whose number is 15.
            If Not (Right(Ruimte(Inx).Cel.Name, 2) = "15" And Ruimte(Inx).Richting = "R") Then
              If IsNothing(xRuimteRecord) Then
                xRecInx = 0
                ReDim xRuimteRecord(xRecInx)
              Else
                xRecInx = xRecInx + 1
                ReDim Preserve xRuimteRecord(xRecInx)
              End If
              xRuimteRecord(xRecInx) = Ruimte(Inx)
            End If
          Next
          If Not IsNothing(xRuimteRecord) Then
            ReDim Ruimte(xRuimteRecord.Length - 1)
            Ruimte = xRuimteRecord
            Erase xRuimteRecord
          End If
        End If
      End If
    End If

  End Sub


#End Region

#Region "Reset"

  ''' <summary>
  ''' Opens all 225 board cells, letters A (Chr 65) to O (Chr 79) by numbers 1 to 15, for
  ''' drag-and-drop. Every one of those names must exist on MainFrm as a PictureBox.
  ''' </summary>
  Public Sub AllowDropOnAllPictureboxes()
    Dim Col As Integer
    Dim Row As Integer

    For Col = 65 To 79
      For Row = 1 To 15
        ' Right("0" & Row, 2) pads the number to two digits: Row 7 gives "pb_A07", and Row 12
        ' stays "12".
        TryCast(MainFrm.Controls("pb_" & Chr(Col) & Right("0" & Row.ToString, 2)), PictureBox).AllowDrop = True
      Next
    Next

  End Sub

  ''' <summary>
  ''' Clears the whole board and all four players' seven rack boxes, and resets the seven swap boxes
  ''' to their frame image. All these Tags become "", which ResetRuimte treats as an empty cell.
  ''' </summary>
  Public Sub ResetAllPictureBoxes()
    Dim Col As Integer
    Dim Row As Integer
    Dim cel As PictureBox

    For Col = 65 To 79
      For Row = 1 To 15
        cel = TryCast(MainFrm.Controls("pb_" & Chr(Col) & Right("0" & Row.ToString, 2)), PictureBox)
        ' Every board cell stops accepting drops here. Only pb_H08 is reopened below, until
        ' AllowDropOnAllPictureboxes is called.
        cel.AllowDrop = False
        cel.Image = Nothing
        cel.Tag = ""
      Next
    Next

    ' The swap boxes keep accepting drops after the reset.
    MainFrm.pb_swap1.AllowDrop = True
    MainFrm.pb_swap2.AllowDrop = True
    MainFrm.pb_swap3.AllowDrop = True
    MainFrm.pb_swap4.AllowDrop = True
    MainFrm.pb_swap5.AllowDrop = True
    MainFrm.pb_swap6.AllowDrop = True
    MainFrm.pb_swap7.AllowDrop = True

    ' pb_H08 is the only board cell left open for dropping after this reset.
    MainFrm.pb_H08.AllowDrop = True
    MainFrm.pb_player1_letter1.Image = Nothing
    MainFrm.pb_player1_letter1.Tag = ""
    MainFrm.pb_player1_letter2.Image = Nothing
    MainFrm.pb_player1_letter2.Tag = ""
    MainFrm.pb_player1_letter3.Image = Nothing
    MainFrm.pb_player1_letter3.Tag = ""
    MainFrm.pb_player1_letter4.Image = Nothing
    MainFrm.pb_player1_letter4.Tag = ""
    MainFrm.pb_player1_letter5.Image = Nothing
    MainFrm.pb_player1_letter5.Tag = ""
    MainFrm.pb_player1_letter6.Image = Nothing
    MainFrm.pb_player1_letter6.Tag = ""
    MainFrm.pb_player1_letter7.Image = Nothing
    MainFrm.pb_player1_letter7.Tag = ""
    MainFrm.pb_player2_letter1.Image = Nothing
    MainFrm.pb_player2_letter1.Tag = ""
    MainFrm.pb_player2_letter2.Image = Nothing
    MainFrm.pb_player2_letter2.Tag = ""
    MainFrm.pb_player2_letter3.Image = Nothing
    MainFrm.pb_player2_letter3.Tag = ""
    MainFrm.pb_player2_letter4.Image = Nothing
    MainFrm.pb_player2_letter4.Tag = ""
    MainFrm.pb_player2_letter5.Image = Nothing
    MainFrm.pb_player2_letter5.Tag = ""
    MainFrm.pb_player2_letter6.Image = Nothing
    MainFrm.pb_player2_letter6.Tag = ""
    MainFrm.pb_player2_letter7.Image = Nothing
    MainFrm.pb_player2_letter7.Tag = ""
    MainFrm.pb_player3_letter1.Image = Nothing
    MainFrm.pb_player3_letter1.Tag = ""
    MainFrm.pb_player3_letter2.Image = Nothing
    MainFrm.pb_player3_letter2.Tag = ""
    MainFrm.pb_player3_letter3.Image = Nothing
    MainFrm.pb_player3_letter3.Tag = ""
    MainFrm.pb_player3_letter4.Image = Nothing
    MainFrm.pb_player3_letter4.Tag = ""
    MainFrm.pb_player3_letter5.Image = Nothing
    MainFrm.pb_player3_letter5.Tag = ""
    MainFrm.pb_player3_letter6.Image = Nothing
    MainFrm.pb_player3_letter6.Tag = ""
    MainFrm.pb_player3_letter7.Image = Nothing
    MainFrm.pb_player3_letter7.Tag = ""
    MainFrm.pb_player4_letter1.Image = Nothing
    MainFrm.pb_player4_letter1.Tag = ""
    MainFrm.pb_player4_letter2.Image = Nothing
    MainFrm.pb_player4_letter2.Tag = ""
    MainFrm.pb_player4_letter3.Image = Nothing
    MainFrm.pb_player4_letter3.Tag = ""
    MainFrm.pb_player4_letter4.Image = Nothing
    MainFrm.pb_player4_letter4.Tag = ""
    MainFrm.pb_player4_letter5.Image = Nothing
    MainFrm.pb_player4_letter5.Tag = ""
    MainFrm.pb_player4_letter6.Image = Nothing
    MainFrm.pb_player4_letter6.Tag = ""
    MainFrm.pb_player4_letter7.Image = Nothing
    MainFrm.pb_player4_letter7.Tag = ""

    ' Each swap box gets the same frame image from graphics.pb_focuskader2 and an empty Tag.
    MainFrm.pb_swap1.Image = graphics.pb_focuskader2.Image
    MainFrm.pb_swap1.Tag = ""

    MainFrm.pb_swap2.Image = graphics.pb_focuskader2.Image
    MainFrm.pb_swap2.Tag = ""

    MainFrm.pb_swap3.Image = graphics.pb_focuskader2.Image
    MainFrm.pb_swap3.Tag = ""

    MainFrm.pb_swap4.Image = graphics.pb_focuskader2.Image
    MainFrm.pb_swap4.Tag = ""

    MainFrm.pb_swap5.Image = graphics.pb_focuskader2.Image
    MainFrm.pb_swap5.Tag = ""

    MainFrm.pb_swap6.Image = graphics.pb_focuskader2.Image
    MainFrm.pb_swap6.Tag = ""

    MainFrm.pb_swap7.Image = graphics.pb_focuskader2.Image
    MainFrm.pb_swap7.Tag = ""

  End Sub

#End Region

#Region "Initialise"


  ''' <summary>
  ''' Builds the 100-tile default set: 12 E, 9 A, 9 I, 8 O, 6 each of N, T and R, 4 each of D, L, S
  ''' and U, 3 G, 2 each of B, C, F, H, M, P, V, W, Y and blank, and 1 each of J, K, Q, X and Z,
  ''' which totals 100.
  ''' </summary>
  Public Sub InitLetters()
    ' When the setting is "NL", InitLettersNL builds the set instead, and nothing below runs.
    If My.Settings.LetterVerdeling = "NL" Then
      InitLettersNL()
      Exit Sub
    End If
    ' Without Preserve every earlier letter and flag is lost. 100 slots, 0 to 99.
    ReDim Init.Letters(99)
    Dim inx As Integer = 0
    For inx = 0 To 99
      ' Each tile records its own index, and every tile starts unlocked, in the bag and not part
      ' of an existing word.
      Letters(inx).Inx = inx
      Letters(inx).IsLocked = False
      Letters(inx).InBag = True
      Letters(inx).PartOfExistingWord = False
    Next inx

    ' The ranges below cover every index from 0 to 99 exactly once, so no tile is left without a
    ' Letter.
    For inx = 0 To 11 : Letters(inx).Letter = "E" : Letters(inx).Waarde = 1 : Next inx         '12 x
    For inx = 12 To 20 : Letters(inx).Letter = "A" : Letters(inx).Waarde = 1 : Next inx         '9 x
    For inx = 21 To 29 : Letters(inx).Letter = "I" : Letters(inx).Waarde = 1 : Next inx         '9 x
    For inx = 30 To 37 : Letters(inx).Letter = "O" : Letters(inx).Waarde = 1 : Next inx         '8 x
    For inx = 38 To 43 : Letters(inx).Letter = "N" : Letters(inx).Waarde = 1 : Next inx         '6 x
    For inx = 44 To 49 : Letters(inx).Letter = "T" : Letters(inx).Waarde = 1 : Next inx         '6 x
    For inx = 50 To 53 : Letters(inx).Letter = "D" : Letters(inx).Waarde = 2 : Next inx         '4 x
    For inx = 54 To 57 : Letters(inx).Letter = "L" : Letters(inx).Waarde = 1 : Next inx         '4 x
    For inx = 58 To 63 : Letters(inx).Letter = "R" : Letters(inx).Waarde = 1 : Next inx         '6 x
    For inx = 64 To 67 : Letters(inx).Letter = "S" : Letters(inx).Waarde = 1 : Next inx         '4 x
    For inx = 68 To 71 : Letters(inx).Letter = "U" : Letters(inx).Waarde = 1 : Next inx         '4 x
    For inx = 72 To 74 : Letters(inx).Letter = "G" : Letters(inx).Waarde = 2 : Next inx         '3 x
    For inx = 75 To 76 : Letters(inx).Letter = "B" : Letters(inx).Waarde = 3 : Next inx         '2 x
    For inx = 77 To 78 : Letters(inx).Letter = "C" : Letters(inx).Waarde = 3 : Next inx         '2 x
    For inx = 79 To 80 : Letters(inx).Letter = "F" : Letters(inx).Waarde = 4 : Next inx         '2 x
    For inx = 81 To 82 : Letters(inx).Letter = "H" : Letters(inx).Waarde = 4 : Next inx         '2 x
    For inx = 83 To 84 : Letters(inx).Letter = "M" : Letters(inx).Waarde = 3 : Next inx         '2 x
    For inx = 85 To 86 : Letters(inx).Letter = "P" : Letters(inx).Waarde = 3 : Next inx         '2 x
    For inx = 87 To 88 : Letters(inx).Letter = "V" : Letters(inx).Waarde = 4 : Next inx         '2 x
    For inx = 89 To 90 : Letters(inx).Letter = "W" : Letters(inx).Waarde = 4 : Next inx         '2 x
    For inx = 91 To 92 : Letters(inx).Letter = "Y" : Letters(inx).Waarde = 4 : Next inx         '2 x
    ' The two blanks carry a space as Letter and Waarde 0. BlankTile1 and BlankTile2 are set to
    ' their indexes so other code can find them.
    For inx = 93 To 94 : Letters(inx).Letter = " " : Letters(inx).Waarde = 0 : Next inx         '2 x
    BlankTile1 = 93
    BlankTile2 = 94

    ' The last five indexes each hold a single tile. Q and Z carry the highest Waarde, 10.
    Letters(95).Letter = "J" : Letters(95).Waarde = 8                                           '1 x
    Letters(96).Letter = "K" : Letters(96).Waarde = 5                                           '1 x
    Letters(97).Letter = "Q" : Letters(97).Waarde = 10                                          '1 x
    Letters(98).Letter = "X" : Letters(98).Waarde = 8                                           '1 x
    Letters(99).Letter = "Z" : Letters(99).Waarde = 10                                          '1 x

  End Sub


#End Region

#Region "Initialise Boards"


#End Region
End Module
End Namespace
