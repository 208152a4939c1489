Namespace Scrabble
Partial Module MainMod
    ''' <summary>
    ''' Builds the anchor list, measures the room for each entry and keeps only entries with room.
    ''' An empty list or no room at all shows a message and returns.
    ''' </summary>
    Public Sub GetRuimte()
        Dim TmpRuimte() As RuimteRecord
        Dim AcceptableCnt As Integer

        ResetRuimte()
        If IsNothing(Ruimte) Then
            MsgBox("Geen ruimte voor letters")
            Exit Sub
        End If

        CleanImpossibleRuimtes()

        If Not IsNothing(Ruimte) Then
            ' The return values of the Examine functions are ignored, and only Speelruimte decides
            ' which entries are kept.
            For i As Integer = 0 To Ruimte.Length - 1
                ' A Richting other than U, D, L or R is not examined, so such an entry is kept
                ' only if its Speelruimte is already above zero.
                Select Case Ruimte(i).Richting
                    Case "U"
                        ExamineUpPossibilities(i)
                    Case "D"
                        ExamineDownPossibilities(i)
                    Case "L"
                        ExamineLeftPossibilities(i)
                    Case "R"
                        ExamineRightPossibilities(i)
                End Select
            Next

            ' AcceptableCnt is the last index filled in TmpRuimte, and -1 while it is empty.
            AcceptableCnt = -1
            For k As Integer = 0 To Ruimte.Length - 1
                If Ruimte(k).Speelruimte > 0 Then
                    If IsNothing(TmpRuimte) Then
                        AcceptableCnt = 0
                        ReDim TmpRuimte(AcceptableCnt)
                    Else
                        AcceptableCnt += 1
                        ReDim Preserve TmpRuimte(AcceptableCnt)
                    End If
                    TmpRuimte(AcceptableCnt) = Ruimte(k)
                End If
            Next
            ' On a pass, Ruimte is left unfiltered and holds only entries without room.
            If IsNothing(TmpRuimte) Then
                MsgBox("Computerplayer has no moves and must Pass this turn")
                Exit Sub
            Else
                ReDim Ruimte(TmpRuimte.Length - 1)
                Ruimte = TmpRuimte
                TmpRuimte = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' A cell counts as occupied only when its Tag is set and is neither "-1" nor "". The first
    ''' occupied cell ends the scan, and an empty list counts as free.
    ''' </summary>
    Public Function AreaIsFree(ByRef Area() As String) As Boolean
        Dim ThisPB As PictureBox = Nothing
        Dim ret As Boolean = True

        For Each PBtxt In Area
            ThisPB = TryCast(MainFrm.Controls(PBtxt), System.Windows.Forms.PictureBox)
            If Not IsNothing(ThisPB.Tag) Then
                If Not IsNothing(ThisPB.Tag) Then
                    If Not (ThisPB.Tag = "-1" Or ThisPB.Tag = "") Then
                        ret = False
                        Exit For
                    End If
                End If
            End If
        Next

        Return ret
    End Function

    ''' <summary>
    ''' examine UP directions
    ''' </summary>
    ''' <param name="Inx"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ExamineUpPossibilities(ByVal Inx As Integer) As Boolean
        ' Walks from the anchor toward column A and adds one to Speelruimte for each free cell.
        ' Cell names are "pb_", a column letter A–O, then a two-digit row, so the letter is
        ' character 4 and the row is the last two characters.
        Dim ret As Boolean = True
        Dim NewCel As System.Windows.Forms.PictureBox = Nothing
        Dim RCol As Integer
        Dim RuimteCol As Integer
        Dim RRow As Integer

        'examine buren
        RCol = Asc(Mid(Ruimte(Inx).Cel.Name, 4, 1))     ' Col
        RuimteCol = RCol
        ' The two-character row text converts implicitly, so "07" becomes 7, and Right("0" & RRow,
        ' 2) pads it back.
        RRow = Right(Ruimte(Inx).Cel.Name, 2)           ' Row

        If RCol < Asc("O") Then ' check only up until full board-size
            NewCel = TryCast(MainFrm.Controls("pb_" & Chr(RCol + 1) & Right("0" & RRow.ToString, 2)), PictureBox)
            If Not IsNothing(NewCel) Then
                ' This checks the cell on the far side of the anchor, opposite to the walk, by the
                ' rule of AreaIsFree: a Tag of "-1", "" or Nothing counts as empty.
                If Not AreaIsFree({NewCel.Name}) Then    'meaning in the direction we're checking(D) there is a tile ; exit merely in that direction then
                    ret = False
                    GoTo exit_
                End If
            End If
        End If

        'check out wether in the suggested direction there's room for word
        Do
            NewCel = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & RRow.ToString, 2)), PictureBox)

            ' Each step is judged by the comma-separated control names stored for the current cell
            ' in UpBuren. The walk starts at the anchor cell itself.
            If AreaIsFree(UpBuren.item(NewCel.Name).split(",")) Then ' still free
                ' Speelruimte is added to, not set, so it must be 0 on entry for the count to
                ' hold.
                Ruimte(Inx).Speelruimte += 1
                RCol -= 1   'change Col in current direction
            Else
                ' Being blocked on the very first step means no room. Being blocked later keeps
                ' the count, and ret stays True.
                If Ruimte(Inx).Speelruimte = 0 Then
                    ret = False
                End If
                Exit Do
            End If
        Loop Until Chr(RCol) = "A" Or RCol + 6 = RuimteCol
        If Ruimte(Inx).Speelruimte > 0 Then ' Speelruimte <> 0 So there IS room at all : fill Cels with Col directions
            For i As Integer = 1 To Ruimte(Inx).Speelruimte
                Select Case i
                    Case 1
                        ' Cel1..CelN run in ascending column order and stop one short of the
                        ' anchor. For example, anchor H with Speelruimte 3 gives Cel1 = E, Cel2 =
                        ' F and Cel3 = G.
                        Ruimte(Inx).Cel1 = TryCast(MainFrm.Controls("pb_" & Chr(RuimteCol - Ruimte(Inx).Speelruimte) & Right(Ruimte(Inx).Cel.Name, 2)), System.Windows.Forms.PictureBox)
                    Case 2
                        Ruimte(Inx).Cel2 = TryCast(MainFrm.Controls("pb_" & Chr(RuimteCol - Ruimte(Inx).Speelruimte + 1) & Right(Ruimte(Inx).Cel.Name, 2)), System.Windows.Forms.PictureBox)
                    Case 3
                        Ruimte(Inx).Cel3 = TryCast(MainFrm.Controls("pb_" & Chr(RuimteCol - Ruimte(Inx).Speelruimte + 2) & Right(Ruimte(Inx).Cel.Name, 2)), System.Windows.Forms.PictureBox)
                    Case 4
                        Ruimte(Inx).Cel4 = TryCast(MainFrm.Controls("pb_" & Chr(RuimteCol - Ruimte(Inx).Speelruimte + 3) & Right(Ruimte(Inx).Cel.Name, 2)), System.Windows.Forms.PictureBox)
                    Case 5
                        Ruimte(Inx).Cel5 = TryCast(MainFrm.Controls("pb_" & Chr(RuimteCol - Ruimte(Inx).Speelruimte + 4) & Right(Ruimte(Inx).Cel.Name, 2)), System.Windows.Forms.PictureBox)
                    Case 6
                        Ruimte(Inx).Cel6 = TryCast(MainFrm.Controls("pb_" & Chr(RuimteCol - Ruimte(Inx).Speelruimte + 5) & Right(Ruimte(Inx).Cel.Name, 2)), System.Windows.Forms.PictureBox)
                End Select
            Next
        End If

exit_:
        Return ret
    End Function 'ExamineUpPossibilities

    ''' <summary>
    ''' examine DOWN directions
    ''' </summary>
    ''' <param name="Inx"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ExamineDownPossibilities(ByVal Inx As Integer) As Boolean
        ' This mirrors the Up walk, moving toward column O.
        Dim ret As Boolean = True
        Dim NewCel As System.Windows.Forms.PictureBox = Nothing
        Dim RCol As Integer
        Dim RuimteCol As Integer
        Dim RRow As Integer

        'examine buren
        RCol = Asc(Mid(Ruimte(Inx).Cel.Name, 4, 1))     ' Col
        RuimteCol = RCol
        RRow = Right(Ruimte(Inx).Cel.Name, 2)           ' Row

        If RCol > Asc("A") Then ' check only up until full board-size
            NewCel = TryCast(MainFrm.Controls("pb_" & Chr(RCol - 1) & Right("0" & RRow.ToString, 2)), PictureBox)
            If Not IsNothing(NewCel) Then
                ' Same check, against the column before the anchor.
                If Not AreaIsFree({NewCel.Name}) Then    'meaning in the direction we're checking(D) there is a tile ; exit merely in that direction then
                    ret = False
                    GoTo exit_
                End If
            End If
        End If

        'check out wether in the suggested direction there's room for word
        Do
            NewCel = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & RRow.ToString, 2)), PictureBox)

            If AreaIsFree(DownBuren.item(NewCel.Name).split(",")) Then ' still free
                Ruimte(Inx).Speelruimte += 1
                RCol += 1   'change Col in current direction
            Else
                If Ruimte(Inx).Speelruimte = 0 Then
                    ret = False
                End If
                Exit Do
            End If
        Loop Until Chr(RCol) = "O" Or RCol - 6 = RuimteCol
        If Ruimte(Inx).Speelruimte > 0 Then ' Speelruimte <> 0 So there IS room at all : fill Cels
            For i As Integer = 1 To Ruimte(Inx).Speelruimte
                Select Case i
                    Case 1
                        ' Cel1 is the cell right after the anchor and the rest follow outward. For
                        ' example, anchor C with Speelruimte 2 gives D and E.
                        Ruimte(Inx).Cel1 = TryCast(MainFrm.Controls("pb_" & Chr(RuimteCol + 1) & Right(Ruimte(Inx).Cel.Name, 2)), System.Windows.Forms.PictureBox)
                    Case 2
                        Ruimte(Inx).Cel2 = TryCast(MainFrm.Controls("pb_" & Chr(RuimteCol + 2) & Right(Ruimte(Inx).Cel.Name, 2)), System.Windows.Forms.PictureBox)
                    Case 3
                        Ruimte(Inx).Cel3 = TryCast(MainFrm.Controls("pb_" & Chr(RuimteCol + 3) & Right(Ruimte(Inx).Cel.Name, 2)), System.Windows.Forms.PictureBox)
                    Case 4
                        Ruimte(Inx).Cel4 = TryCast(MainFrm.Controls("pb_" & Chr(RuimteCol + 4) & Right(Ruimte(Inx).Cel.Name, 2)), System.Windows.Forms.PictureBox)
                    Case 5
                        Ruimte(Inx).Cel5 = TryCast(MainFrm.Controls("pb_" & Chr(RuimteCol + 5) & Right(Ruimte(Inx).Cel.Name, 2)), System.Windows.Forms.PictureBox)
                    Case 6
                        Ruimte(Inx).Cel6 = TryCast(MainFrm.Controls("pb_" & Chr(RuimteCol + 6) & Right(Ruimte(Inx).Cel.Name, 2)), System.Windows.Forms.PictureBox)
                End Select
            Next
        End If

exit_:
        Return ret
    End Function 'ExamineDownPossibilities

    ''' <summary>
    ''' examine LEFT directions
    ''' </summary>
    ''' <param name="Inx"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ExamineLeftPossibilities(ByVal Inx As Integer) As Boolean
        ' Walks toward row 1 along the anchor's column, counting free cells as in the Up walk.
        Dim ret As Boolean = True
        Dim NewCel As System.Windows.Forms.PictureBox = Nothing
        Dim RCol As Integer
        Dim RRow As Integer
        Dim RuimteRow As Integer

        'examine buren
        RCol = Asc(Mid(Ruimte(Inx).Cel.Name, 4, 1))     ' Col
        RRow = Right(Ruimte(Inx).Cel.Name, 2)           ' Row

        RuimteRow = RRow

        If RRow < 15 Then
            NewCel = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RRow + 1).ToString, 2)), PictureBox)
            If Not IsNothing(NewCel) Then
                ' Same check, against the row after the anchor.
                If Not AreaIsFree({NewCel.Name}) Then    'meaning in the direction we're checking(D) there is a tile ; exit merely in that direction then
                    ret = False
                    GoTo exit_
                End If
            End If
        End If

        'check out wether in the suggested direction there's room for word
        Do
            NewCel = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & RRow.ToString, 2)), PictureBox)

            If AreaIsFree(LeftBuren.item(NewCel.Name).split(",")) Then ' still free
                Ruimte(Inx).Speelruimte += 1
                RRow -= 1   'change row in current direction
            Else
                If Ruimte(Inx).Speelruimte = 0 Then
                    ret = False
                End If
                Exit Do
            End If
        Loop Until RRow = 1 Or RRow + 6 = RuimteRow
        If Ruimte(Inx).Speelruimte > 0 Then ' Speelruimte <> 0 So there IS groter dan O room at all : fill Cels with Row directions
            For i As Integer = 1 To Ruimte(Inx).Speelruimte
                Select Case i
                    Case 1
                        ' Cel1..CelN run in ascending row order and end just before the anchor.
                        ' For example, row 10 with Speelruimte 3 gives rows 07, 08 and 09.
                        Ruimte(Inx).Cel1 = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RuimteRow - Ruimte(Inx).Speelruimte).ToString, 2)), System.Windows.Forms.PictureBox)
                    Case 2
                        Ruimte(Inx).Cel2 = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RuimteRow + 1 - Ruimte(Inx).Speelruimte).ToString, 2)), System.Windows.Forms.PictureBox)
                    Case 3
                        Ruimte(Inx).Cel3 = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RuimteRow + 2 - Ruimte(Inx).Speelruimte).ToString, 2)), System.Windows.Forms.PictureBox)
                    Case 4
                        Ruimte(Inx).Cel4 = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RuimteRow + 3 - Ruimte(Inx).Speelruimte).ToString, 2)), System.Windows.Forms.PictureBox)
                    Case 5
                        Ruimte(Inx).Cel5 = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RuimteRow + 4 - Ruimte(Inx).Speelruimte).ToString, 2)), System.Windows.Forms.PictureBox)
                    Case 6
                        Ruimte(Inx).Cel6 = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RuimteRow + 5 - Ruimte(Inx).Speelruimte).ToString, 2)), System.Windows.Forms.PictureBox)
                End Select
            Next
        End If

exit_:
        Return ret
    End Function 'ExamineLeftPossibilities

    ''' <summary>
    ''' examine RIGHT directions
    ''' </summary>
    ''' <param name="Inx"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ExamineRightPossibilities(ByVal Inx As Integer) As Boolean
        ' Walks toward row 15 along the anchor's column, counting free cells as in the Up walk.
        Dim ret As Boolean = True
        Dim NewCel As System.Windows.Forms.PictureBox = Nothing
        Dim RCol As Integer
        Dim RRow As Integer
        Dim RuimteRow As Integer

        'examine buren
        RCol = Asc(Mid(Ruimte(Inx).Cel.Name, 4, 1))     ' Col
        RRow = Right(Ruimte(Inx).Cel.Name, 2)           ' Row

        RuimteRow = RRow

        ' Row 1 has no row before it, so the check is skipped there.
        If RRow >= 2 Then ' check only up until full board-size
            NewCel = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RRow - 1).ToString, 2)), PictureBox)
            If Not IsNothing(NewCel) Then
                If Not AreaIsFree({NewCel.Name}) Then    'meaning in the direction we're checking(D) there is a tile ; exit merely in that direction then
                    ret = False
                    GoTo exit_
                End If
            End If
        End If

        'check out wether in the suggested direction there's room for word
        Do
            NewCel = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & RRow.ToString, 2)), PictureBox)

            If AreaIsFree(RightBuren.item(NewCel.Name).split(",")) Then ' still free
                Ruimte(Inx).Speelruimte += 1
                RRow += 1   'change row in current direction
            Else
                If Ruimte(Inx).Speelruimte = 0 Then
                    ret = False
                End If
                Exit Do
            End If
        Loop Until RRow = 15 Or RRow - 6 = RuimteRow
        If Ruimte(Inx).Speelruimte > 0 Then ' Speelruimte <> 0 So there IS groter dan O room at all : fill Cels
            For i As Integer = 1 To Ruimte(Inx).Speelruimte
                Select Case i
                    Case 1
                        ' Cel1 is the row after the anchor. For example, row 10 with Speelruimte 2
                        ' gives rows 11 and 12.
                        Ruimte(Inx).Cel1 = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RuimteRow + 1).ToString, 2)), System.Windows.Forms.PictureBox)
                    Case 2
                        Ruimte(Inx).Cel2 = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RuimteRow + 2).ToString, 2)), System.Windows.Forms.PictureBox)
                    Case 3
                        Ruimte(Inx).Cel3 = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RuimteRow + 3).ToString, 2)), System.Windows.Forms.PictureBox)
                    Case 4
                        Ruimte(Inx).Cel4 = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RuimteRow + 4).ToString, 2)), System.Windows.Forms.PictureBox)
                    Case 5
                        Ruimte(Inx).Cel5 = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RuimteRow + 5).ToString, 2)), System.Windows.Forms.PictureBox)
                        If DebugRun Then WriteLog("[ExamineUpPossibilities] vijfde letter komt op " & Ruimte(Inx).Cel5.Name)
                    Case 6
                        Ruimte(Inx).Cel6 = TryCast(MainFrm.Controls("pb_" & Chr(RCol) & Right("0" & (RuimteRow + 6).ToString, 2)), System.Windows.Forms.PictureBox)
                End Select
            Next
        End If

exit_:
        Return ret
    End Function 'ExamineRightPossibilities

End Module
End Namespace
