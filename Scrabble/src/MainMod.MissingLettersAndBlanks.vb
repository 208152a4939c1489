Option Explicit On

Imports System.Reflection

Namespace Scrabble
Partial Module MainMod

    Public Sub AddMissingLetters()
        'er manbreekplaatjes die zich bevinden tussen twee letters, als deze niet bij een vorige worddef werden meegeteld - dan krijgen die in deze functie als ze aan een eindige worddef meedoen alsnog een tag mee

        Dim pb As PictureBox = Nothing
        Dim EersteVeld As Integer
        ' Holds 0 until one of the scans below sets the first square of the run.
        Dim LaatsteVeld As Integer = Nothing
        Dim LaatsteVeldInString As String = CStr(0)


        ' The anchor is UserMoves(0), so at least one move must exist. Square names are "pb_" plus
        ' a row letter plus a two-digit column, e.g. "pb_H08".
        EersteVeld = CInt(Mid(UserMoves(0).CurrentLocation, 5, 2))


        Select Case WoordOrientatie
            Case "Horizontaal"
                'naar links tot een veldje leeg is
                For x As Integer = EersteVeld To 1 Step -1

                    ' Right("0" & x, 2) pads the column to two digits: 7 gives "07" and 12 gives
                    ' "12", so the name matches the control.
                    pb = TryCast(MainFrm.Controls(Mid(UserMoves(0).CurrentLocation, 1, 4) & Right("0" & x.ToString, 2)), PictureBox)
                    ' An empty Tag marks an empty square. The scan includes the anchor square
                    ' itself, so the run always covers UserMoves(0).
                    If pb.Tag = "" Then
                        ' The first empty square to the left ends the run, so the word starts one
                        ' column to its right.
                        LaatsteVeld = x + 1
                        Exit For
                    ElseIf x = 1 And pb.Tag <> "" Then
                        ' No empty square down to column 1, so the run starts at the board edge.
                        LaatsteVeld = 1
                    End If
                Next

                'naar rechts tot een veldje leeg is
                For x As Integer = EersteVeld To 15
                    pb = TryCast(MainFrm.Controls(Mid(UserMoves(0).CurrentLocation, 1, 4) & Right("0" & x.ToString, 2)), PictureBox)
                    If pb.Tag = "" Then
                        ' The run ends one column before the first empty square to the right.
                        LaatsteVeldInString = CStr(x - 1)
                        Exit For
                    ElseIf x = 15 And pb.Tag <> "" Then
                        ' Occupied up to column 15, so the run ends at the board edge.
                        LaatsteVeldInString = CStr(15)
                    End If
                Next

                Dim xDeel1 As String = Mid(UserMoves(0).CurrentLocation, 1, 4)
                Dim pIX As PictureBox

                ' The range is fixed before any insertion. Each insertion replaces UserMoves, so
                ' later calls see the letters added earlier.
                For x As Integer = LaatsteVeld To CInt(LaatsteVeldInString)
                    pIX = TryCast(MainFrm.Controls(xDeel1 & Right("0" & x.ToString, 2)), PictureBox)
                    ' Every square in the run is occupied, so its Tag is a numeric index into
                    ' Letters. Tiles already in the word are skipped, so only board tiles between
                    ' or around the new ones are added.
                    If Not AlreadyInWoord(CInt(pIX.Tag)) Then
                        AddMissingHorizontalLetter(pIX)
                    End If
                Next
            Case "Verticaal"
                'naar boven tot en met een veldje welke nog leeg is
                EersteVeld = Asc(Mid(UserMoves(0).CurrentLocation, 4, 1))

                ' Rows are walked by character code, "A" (65) up to "O" (79). LaatsteVeld and
                ' LaatsteVeldInString therefore hold codes, not row numbers.
                For x As Integer = EersteVeld To Asc("A") Step -1

                    pb = TryCast(MainFrm.Controls("pb_" & Chr(x) & Mid(UserMoves(0).CurrentLocation, 5, 2)), PictureBox)
                    If pb.Tag = "" Then
                        'veldje zit er onder, aanvang zoekactie
                        LaatsteVeld = x + 1
                        Exit For
                    ElseIf x = Asc("A") And pb.Tag <> "" Then
                        LaatsteVeld = Asc("A")
                    End If
                Next

                For x As Integer = EersteVeld To Asc("O")
                    pb = TryCast(MainFrm.Controls("pb_" & Chr(x) & Mid(UserMoves(0).CurrentLocation, 5, 2)), PictureBox)
                    If pb.Tag = "" Then
                        LaatsteVeldInString = CStr(x - 1)
                        Exit For
                    ElseIf x = Asc("O") And pb.Tag <> "" Then
                        LaatsteVeldInString = CStr(Asc("O"))
                    End If
                Next

                Dim yDeel2 As String = Mid(UserMoves(0).CurrentLocation, 5, 2)
                Dim pIX As PictureBox

                For x As Integer = LaatsteVeld To CInt(LaatsteVeldInString)
                    ' Chr turns the code back into the row letter, e.g. 72 gives "pb_H" plus the
                    ' column.
                    pIX = TryCast(MainFrm.Controls("pb_" & Chr(x) & yDeel2), PictureBox)
                    If Not AlreadyInWoord(CInt(pIX.Tag)) Then AddMissingVerticalLetter(pIX)
                Next
        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds UserMoves with pb inserted so that moves in pb's row stay in column order. Example:
    ''' the player lays H05 and H07 over an existing H06. H05 precedes column 7 and is kept in slot
    ''' 0. H07 sits at column 7, so H06 goes to slot 1 and H07 to slot 2. UserMoves must not be
    ''' empty, because the new array's Count is read after the loop.
    ''' </summary>
    Private Sub AddMissingHorizontalLetter(ByRef pb As PictureBox)

        Dim HuidigColumn As Integer = CInt(Mid(pb.Name, 5, 2))
        Dim Volgcolumn As Integer = HuidigColumn + 1
        ' Rij holds the character code of the row letter, the 4th character of the name. The
        ' column number is in HuidigColumn.
        Dim Rij As Integer = Asc(Mid(pb.Name, 4, 1))
        Dim usermoverecordWork() As UserMovesRecord = Nothing
        Dim xnr As Integer = 0
        Dim idx As Integer = -1
        Dim Toegevoegd As Boolean = False

        If debugrun Then WriteLog("missende letter = " & Letters(CInt(pb.Tag)).Letter & " op locatie " & pb.Name)

        For Each SingleUserMove As UserMovesRecord In UserMoves
            idx += 1
            If debugrun Then WriteLog("[AddMissingVerticalLetter] usermovinx =" & idx.ToString)

            ' After pb is inserted, the remaining moves on this row are appended in their original
            ' order.
            If Asc(Mid(SingleUserMove.CurrentLocation, 4, 1)) = Rij And Toegevoegd Then
                'nog in juiste lijn na toevoeging, waar blijft met de rest van het woord
                xnr = usermoverecordWork.Count
                ' Grows by one slot. xnr is the index of the new last element.
                ReDim Preserve usermoverecordWork(xnr)

                If debugrun Then WriteLog("[AddMissingVerticalLetter] Toevoeging reeds gedaan, adding to workarray " & SingleUserMove.letter)

                usermoverecordWork(xnr) = SingleUserMove
                If debugrun Then WriteLog("-------------")

                'zelf toevoegen is uitgevoerd, rest gewoon achteraan
            ElseIf Asc(Mid(SingleUserMove.CurrentLocation, 4, 1)) = Rij And Toegevoegd = False Then
                'nog in juiste lijn, we zoeken naar juiste positie voor toevoeging

                'insert op juiste volgorde van het woord, toevoegen eerste in rij (eerst nagaan)

                If debugrun Then WriteLog("[AddMissingVerticalLetter] zoeken naar juiste positie")

                ' Grows the work array by one slot for this move, or for pb if it goes first.
                If usermoverecordWork Is Nothing Then
                    xnr = 0
                    ReDim usermoverecordWork(xnr)

                Else
                    xnr = usermoverecordWork.Count  'eventuele eerste letter is nu alvast toegevoegd
                    ReDim Preserve usermoverecordWork(xnr)

                End If

                ' The test order matters. A move right of pb puts pb in the free slot and
                ' pushes the move one slot further.
                If CInt(Mid(SingleUserMove.CurrentLocation, 5, 2)) >= Volgcolumn Then

                    If debugrun Then WriteLog("[AddMissingVerticalLetter] opvolger gevonden - adding " & pb.Name & " in arraynr " & xnr.ToString)

                    'juiste positie gevonden, current usermove dient aangepast
                    With usermoverecordWork(xnr)
                        ' An inserted record belongs to the current player and takes its letter
                        ' and value from Letters at pb's Tag index.
                        .PlayerRecordIndex = CurrentPlayer
                        .letter = Letters(CInt(pb.Tag)).Letter

                        .Waarde = Letters(CInt(pb.Tag)).Waarde
                        .CurrentLocation = pb.Name
                        .VeldText = pb.AccessibleDescription
                        ' AutomatedAddition is set only on records created here.
                        .AutomatedAddition = True
                    End With

                    'juiste positie gevonden, originele usermove dient gewoon toegevoegd op de volgende plaats
                    xnr += 1
                    ReDim Preserve usermoverecordWork(xnr)

                    If debugrun Then WriteLog("[AddMissingVerticalLetter] opvolger gevonden - vervolgens adding " & SingleUserMove.letter & " op locatie " & SingleUserMove.CurrentLocation & " in arraynr " & xnr.ToString)

                    If debugrun Then WriteLog("-------------")

                    usermoverecordWork(xnr) = SingleUserMove
                    Toegevoegd = True

                    'insert op juiste volgorde van het woord, toevoegen eerste in rij (eerst nagaan)
                ElseIf HuidigColumn < CInt(Mid(UserMoves(0).CurrentLocation, 5, 2)) Then
                    ' pb lies left of UserMoves(0), so it takes the slot ahead of the current
                    ' move.
                    If debugrun Then WriteLog("[AddMissingVerticalLetter] deze zit voor de usermoves - adding " & pb.Name & " in workarray index " & xnr.ToString)

                    'juiste positie gevonden, current usermove dient aangepast
                    With usermoverecordWork(xnr)
                        .PlayerRecordIndex = CurrentPlayer
                        .letter = Letters(CInt(pb.Tag)).Letter
                        .Waarde = Letters(CInt(pb.Tag)).Waarde
                        .CurrentLocation = pb.Name
                        .VeldText = pb.AccessibleDescription
                        .AutomatedAddition = True
                    End With

                    'juiste positie gevonden, originele usermove dient gewoon toegevoegd op de volgende plaats
                    xnr += 1
                    ReDim Preserve usermoverecordWork(xnr)

                    If debugrun Then WriteLog("[AddMissingVerticalLetter] deze zit voor de usermoves - en vervolgens adding " & SingleUserMove.CurrentLocation & " in workarray index " & xnr.ToString)

                    If debugrun Then WriteLog("-------------")

                    usermoverecordWork(xnr) = SingleUserMove
                    Toegevoegd = True


                ElseIf CInt(Mid(SingleUserMove.CurrentLocation, 5, 2)) < Volgcolumn Then
                    'opvolger ligt nog verder weg, gewoon doortrekken
                    If debugrun Then WriteLog("[AddMissingVerticalLetter] opvolger ligt nog verder weg - adding " & SingleUserMove.CurrentLocation & " in arraynr " & xnr.ToString)

                    ' This move lies before pb and fills the slot just grown. pb is placed on a
                    ' later move.
                    usermoverecordWork(xnr) = SingleUserMove


                ElseIf idx = UserMoves.Count - 1 Then
                    'deze is niet juist en we zitten aan start - einde - potentieel aan te vullen op laatste rij - kolom
                    'of achteraan is opvolger kolom large genoeg, dan zal die ook in de array worden opgenomen

                    If debugrun Then WriteLog("[AddMissingVerticalLetter] achter de laatste letter aanplakken")
                    ' Only the final move can reach here. It is stored first and pb after it.
                    If debugrun Then WriteLog("[AddMissingVerticalLetter] eerst de laatste letter " & SingleUserMove.letter & " op locatie " & SingleUserMove.CurrentLocation)

                    'aanvang met de laatste letter van het woord
                    usermoverecordWork(xnr) = SingleUserMove
                    xnr += 1
                    ReDim Preserve usermoverecordWork(xnr)

                    If debugrun Then WriteLog("[AddMissingVerticalLetter] en vervolgens " & Letters(CInt(pb.Tag)).Letter & " op locatie " & pb.Name)
                    If debugrun Then WriteLog("-------------")

                    'achteraan laatste letter gewoon toevoegen, dit is verhoging van column
                    With usermoverecordWork(xnr)
                        .PlayerRecordIndex = CurrentPlayer
                        .letter = Letters(CInt(pb.Tag)).Letter
                        .Waarde = Letters(CInt(pb.Tag)).Waarde
                        .CurrentLocation = pb.Name
                        .VeldText = pb.AccessibleDescription
                        .AutomatedAddition = True
                    End With
                    Toegevoegd = True

                End If
            Else
                ' Moves outside pb's row pass through to the work array.
                If debugrun Then WriteLog("[AddMissingVerticalLetter]" & SingleUserMove.letter & " bestaand deel van woord in locatie " & SingleUserMove.CurrentLocation & ", gewoon intact laten ")

                If Asc(Mid(SingleUserMove.CurrentLocation, 4, 1)) <> Rij Then
                    If usermoverecordWork Is Nothing Then
                        xnr = 0
                        ReDim usermoverecordWork(xnr)
                    Else
                        xnr = usermoverecordWork.Count
                        ReDim Preserve usermoverecordWork(xnr)
                    End If
                    If debugrun Then WriteLog("[AddMissingVerticalLetter] deel van bestaand woord toegevoegd " & SingleUserMove.letter & " op locatie " & SingleUserMove.CurrentLocation)
                    usermoverecordWork(xnr) = SingleUserMove
                    If debugrun Then WriteLog("-------------")
                End If

            End If
        Next

        'geheugen wegmaken ivm redim
        ReDim UserMoves(usermoverecordWork.Count - 1)

        'terug toekennen aan usermoves
        UserMoves = usermoverecordWork

        'geheugen wegmaken ivm redim
        usermoverecordWork = Nothing


        ' Lists the rebuilt UserMoves in order for the log.
        If debugrun Then
            Dim xnr2 As Integer = -1
            WriteLog("[AddMissingHorizontalLetter] de nieuwe inhoud van usermoves is:")
            For Each usermove As UserMovesRecord In UserMoves
                xnr2 += 1
                WriteLog("[AddMissingHorizontalLetter] index " & xnr2.ToString & " letter " & usermove.letter & " op locatie " & usermove.CurrentLocation)
            Next
            WriteLog("-------------")
        End If

    End Sub

    ''' <summary>
    ''' Counterpart of AddMissingHorizontalLetter for a column. Rows are compared by letter code.
    ''' Example: the player lays C08 and E08 over an existing D08. C08 is kept in slot 0. E08 is the
    ''' row below D, so D08 goes to slot 1 and E08 to slot 2.
    ''' </summary>
    Private Sub AddMissingVerticalLetter(ByRef pb As PictureBox)

        ' HuidigColumn is the two-digit column text and is compared as a string. Rij is the code of
        ' the row letter.
        Dim HuidigColumn As String = Mid(pb.Name, 5, 2)
        Dim Rij As Integer = Asc(Mid(pb.Name, 4, 1))
        Dim VolgRij As Integer = Rij + 1
        Dim usermoverecordWork() As UserMovesRecord = Nothing
        Dim xnr As Integer = 0
        Dim idx As Integer = -1
        Dim Toegevoegd As Boolean = False

        If debugrun Then WriteLog("missende letter = " & Letters(CInt(pb.Tag)).Letter & " op locatie " & pb.Name)

        For Each SingleUserMove As UserMovesRecord In UserMoves
            idx += 1
            If debugrun Then WriteLog("[AddMissingVerticalLetter] usermovinx =" & idx.ToString)

            ' After insertion, the remaining moves in this column are appended unchanged.
            If Mid(SingleUserMove.CurrentLocation, 5, 2) = HuidigColumn And Toegevoegd Then
                'nog in juiste lijn na toevoeging, waar blijft met de rest van het woord
                xnr = usermoverecordWork.Count
                ReDim Preserve usermoverecordWork(xnr)

                If debugrun Then WriteLog("[AddMissingVerticalLetter] Toevoeging reeds gedaan, adding to workarray " & SingleUserMove.letter)

                usermoverecordWork(xnr) = SingleUserMove
                If debugrun Then WriteLog("-------------")

                'zelf toevoegen is uitgevoerd, rest gewoon achteraan
            ElseIf Mid(SingleUserMove.CurrentLocation, 5, 2) = HuidigColumn And Toegevoegd = False Then
                'nog in juiste lijn, we zoeken naar juiste positie voor toevoeging

                'insert op juiste volgorde van het woord, toevoegen eerste in rij (eerst nagaan)

                If debugrun Then WriteLog("[AddMissingVerticalLetter] zoeken naar juiste positie")

                ' Grows the work array by one slot for this move, or for pb if it goes first.
                If usermoverecordWork Is Nothing Then
                    xnr = 0
                    ReDim usermoverecordWork(xnr)

                Else
                    xnr = usermoverecordWork.Count  'eventuele eerste letter is nu alvast toegevoegd
                    ReDim Preserve usermoverecordWork(xnr)

                End If

                ' A move in a row below pb puts pb in the free slot and pushes the move
                ' one slot down.
                If Asc(Mid(SingleUserMove.CurrentLocation, 4, 1)) >= VolgRij Then

                    If debugrun Then WriteLog("[AddMissingVerticalLetter] opvolger gevonden - adding " & pb.Name & " in arraynr " & xnr.ToString)

                    'juiste positie gevonden, current usermove dient aangepast
                    With usermoverecordWork(xnr)
                        .PlayerRecordIndex = CurrentPlayer
                        .letter = Letters(CInt(pb.Tag)).Letter
                        .Waarde = Letters(CInt(pb.Tag)).Waarde
                        .CurrentLocation = pb.Name
                        .VeldText = pb.AccessibleDescription
                        .AutomatedAddition = True
                    End With

                    'juiste positie gevonden, originele usermove dient gewoon toegevoegd op de volgende plaats
                    xnr += 1
                    ReDim Preserve usermoverecordWork(xnr)

                    If debugrun Then WriteLog("[AddMissingVerticalLetter] opvolger gevonden - vervolgens adding " & SingleUserMove.letter & " op locatie " & SingleUserMove.CurrentLocation & " in arraynr " & xnr.ToString)

                    If debugrun Then WriteLog("-------------")

                    usermoverecordWork(xnr) = SingleUserMove
                    Toegevoegd = True


                    'insert op juiste volgorde van het woord, toevoegen eerste in rij (eerst nagaan)
                ElseIf Rij < Asc(Mid(UserMoves(0).CurrentLocation, 4, 1)) Then
                    ' pb lies above UserMoves(0), so it takes the slot ahead of the current move.
                    If debugrun Then WriteLog("[AddMissingVerticalLetter] deze zit voor de usermoves - adding " & pb.Name & " in workarray index " & xnr.ToString)

                    'juiste positie gevonden, current usermove dient aangepast
                    With usermoverecordWork(xnr)
                        .PlayerRecordIndex = CurrentPlayer
                        .letter = Letters(CInt(pb.Tag)).Letter
                        .Waarde = Letters(CInt(pb.Tag)).Waarde
                        .CurrentLocation = pb.Name
                        .VeldText = pb.AccessibleDescription
                        .AutomatedAddition = True
                    End With

                    'juiste positie gevonden, originele usermove dient gewoon toegevoegd op de volgende plaats
                    xnr += 1
                    ReDim Preserve usermoverecordWork(xnr)

                    If debugrun Then WriteLog("[AddMissingVerticalLetter] deze zit voor de usermoves - en vervolgens adding " & SingleUserMove.CurrentLocation & " in workarray index " & xnr.ToString)

                    If debugrun Then WriteLog("-------------")

                    usermoverecordWork(xnr) = SingleUserMove
                    Toegevoegd = True

                ElseIf Asc(Mid(SingleUserMove.CurrentLocation, 4, 1)) < VolgRij Then
                    'opvolger ligt nog verder weg, gewoon doortrekken
                    If debugrun Then WriteLog("[AddMissingVerticalLetter] opvolger ligt nog verder weg - adding " & SingleUserMove.CurrentLocation & " in arraynr " & xnr.ToString)
                    ' This move lies above pb and fills the slot just grown.
                    usermoverecordWork(xnr) = SingleUserMove
                Else
                    'deze is niet juist en we zitten aan start - einde - potentieel aan te vullen op laatste rij - kolom
                    'of achteraan is opvolger kolom large genoeg, dan zal die ook in de array worden opgenomen

                    If idx = UserMoves.Count - 1 Then
                        ' Only the final move in the column can reach here. It is stored first and
                        ' pb below it.
                        If debugrun Then WriteLog("[AddMissingVerticalLetter] achter de laatste letter aanplakken")
                        If debugrun Then WriteLog("[AddMissingVerticalLetter] eerst de laatste letter " & SingleUserMove.letter & " op locatie " & SingleUserMove.CurrentLocation)


                        'aanvang met de laatste letter van het woord
                        usermoverecordWork(xnr) = SingleUserMove
                        xnr += 1
                        ReDim Preserve usermoverecordWork(xnr)

                        If debugrun Then WriteLog("[AddMissingVerticalLetter] en vervolgens " & Letters(CInt(pb.Tag)).Letter & " op locatie " & pb.Name)

                        If debugrun Then WriteLog("-------------")


                        With usermoverecordWork(xnr)
                            .PlayerRecordIndex = CurrentPlayer
                            .letter = Letters(CInt(pb.Tag)).Letter
                            .Waarde = Letters(CInt(pb.Tag)).Waarde
                            .CurrentLocation = pb.Name
                            .VeldText = pb.AccessibleDescription
                            .AutomatedAddition = True
                        End With
                        Toegevoegd = True
                    End If
                End If


            Else
                ' Moves outside pb's column pass through to the work array.
                If debugrun Then WriteLog("[AddMissingVerticalLetter]" & SingleUserMove.letter & " bestaand deel van woord in locatie " & SingleUserMove.CurrentLocation & ", gewoon intact laten ")

                If Mid(SingleUserMove.CurrentLocation, 5, 2) <> HuidigColumn Then
                    If usermoverecordWork Is Nothing Then
                        xnr = 0
                        ReDim usermoverecordWork(xnr)
                    Else
                        xnr = usermoverecordWork.Count
                        ReDim Preserve usermoverecordWork(xnr)
                    End If
                    If debugrun Then WriteLog("[AddMissingVerticalLetter] deel van bestaand woord toegevoegd " & SingleUserMove.letter & " op locatie " & SingleUserMove.CurrentLocation)
                    usermoverecordWork(xnr) = SingleUserMove
                    If debugrun Then WriteLog("-------------")
                End If
            End If
        Next

        'geheugen wegmaken ivm redim
        ReDim UserMoves(usermoverecordWork.Count - 1)

        'terug toekennen aan usermoves
        UserMoves = usermoverecordWork

        'geheugen wegmaken ivm redim
        usermoverecordWork = Nothing


        ' Lists the rebuilt UserMoves in order for the log.
        If debugrun Then
            Dim xnr2 As Integer = -1
            WriteLog("[AddMissingVerticalLetter] de nieuwe inhoud van usermoves is:")
            For Each usermove As UserMovesRecord In UserMoves
                xnr2 += 1
                WriteLog("[AddMissingVerticalLetter] index " & xnr2.ToString & " letter " & usermove.letter & " op locatie " & usermove.CurrentLocation)
            Next
            WriteLog("-------------")
        End If

    End Sub

    ''' <summary>
    ''' Two slots, one per blank tile. The name goes into the first free slot. If both slots are
    ''' taken, the call changes nothing.
    ''' </summary>
    Public Sub AddBlankTile(ByRef Naam As String)

        ' A slot counts as free when it compares equal to the empty string.
        If BlankTileInField(0) = "" Then
            BlankTileInField(0) = Naam
            Exit Sub
        End If


        If BlankTileInField(1) = "" Then
            BlankTileInField(1) = Naam
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Clears only the first slot holding Naam. If both slots hold the same name, a second call is
    ''' needed to clear the other.
    ''' </summary>
    Public Sub RemoveBlankTile(ByRef Naam As String)
        If BlankTileInField(0) = Naam Then
            BlankTileInField(0) = ""
            Exit Sub
        End If


        If BlankTileInField(1) = Naam Then
            BlankTileInField(1) = ""

            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Returns 0, 1 or 2: the number of slots that are not empty.
    ''' </summary>
    Public Function CountBlankTileInField() As Long
        'bereken aantal blanco in het veld, Double telling is niet mogelijhk omdat een blanco een score van 0
        'zou aangenomen worden wat onjuist is

        Dim x As Integer = 0

        For n As Integer = 0 To 1
            If BlankTileInField(n) <> "" Then
                x += 1
            End If
        Next


        CountBlankTileInField = x

    End Function




End Module
End Namespace
