' Lets the user lay out letter tiles in nine squares, then scans a word-list file for every word
' those tiles can form, scores each match and lists the matches with the highest score on top.
' Tiles travel by drag and drop: a MouseDown handler arms MouseIsDown and records
' LetterBeingDragged, the following MouseMove starts the drag with the PictureBox itself as data,
' and the drop handler copies or swaps the Image and Tag between boxes. Each Tag holds, as text,
' an index into the Letters table, and an empty Tag marks an empty square. Squares 1 and 9 act as
' fixed first and last letters, and squares 2 to 8 form the rack. A search rebuilds FixedLetters
' and WildCardPresent from the squares, adds each match to GevondenWoorden through
' AddGevondenWoord, and then sorts the results with SorteerArray.
Imports System.IO
Namespace Scrabble
Public Class WordFinder

    ''' <summary>
    ''' InitLetterTags runs first so that every source box carries its Letters index before any drag
    ''' can start. Only the garbage bin and the nine squares are made drop targets, so a tile can't
    ''' be dropped back on the letter bars.
    ''' </summary>
    Private Sub WordFinder_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Boxes are found by name, so every Letters entry needs a matching "pb_" box on the form.
        InitLetterTags()
        pb_garbage.AllowDrop = True
        pb_letter1.AllowDrop = True
        pb_letter2.AllowDrop = True
        pb_letter3.AllowDrop = True
        pb_letter4.AllowDrop = True
        pb_letter5.AllowDrop = True
        pb_letter6.AllowDrop = True
        pb_letter7.AllowDrop = True
        pb_letter8.AllowDrop = True
        pb_letter9.AllowDrop = True
        ' The letter distribution setting picks the flag, whether the IJ tile can be dragged, and
        ' the library label. Any value other than NL or UK leaves these as the designer set them.
        Select Case My.Settings.LetterVerdeling
            Case "NL"
                pb_flag.Image = graphics.pb_nl.Image
                pb_IJ.Visible = True
                lbl_library.Text = "Check Dutch Library"
            Case "UK"
                pb_flag.Image = graphics.pb_en.Image
                pb_IJ.Visible = False
                lbl_library.Text = "Check English Library"
        End Select
        ' With KeyPreview on, the form's KeyDown sees Escape even when a child control has focus,
        ' which lets a running search be cancelled.
        KeyPreview = True
    End Sub

    ''' <summary>
    ''' Set by Escape in WordFinder_KeyDown and checked once per dictionary line in
    ''' btn_search_Click. It is cleared by reset and at the start and end of each search.
    ''' </summary>
    Private AbortSearch As Boolean = False

    ''' <summary>
    ''' One required letter string. The string can be two characters long when the tile is IJ. An
    ''' empty string means there is no constraint.
    ''' </summary>
    Public Structure VastePlaats
        Dim Letter As String
    End Structure
    ''' <summary>
    ''' True when any of squares 2 to 8 holds the blank (" "). ConcatenateLetters sets it, and the
    ''' search copies it per word so that the word may use one letter that isn't among the tiles.
    ''' </summary>
    Dim WildCardPresent As Boolean = False
    ''' <summary>
    ''' Index 0 is the letter a word must start with (from square 1), and index 1 the letter it must
    ''' end with (from square 9).
    ''' </summary>
    Dim FixedLetters(1) As VastePlaats
    ''' <summary>
    ''' Called by reset and by both Concatenate functions, so the constraints are always rebuilt
    ''' from the squares and never carried over from an earlier layout.
    ''' </summary>
    Private Sub ResetFixedLetters()
        FixedLetters(0).Letter = ""
        FixedLetters(1).Letter = ""
    End Sub
    ''' <summary>
    ''' One search hit: the word, its score after the blank correction and bingo bonus, and the
    ''' blank note that is appended to its list line.
    ''' </summary>
    Public Structure Zoekresultaat
        Dim Woord As String
        Dim Waarde As Integer
        Dim WildCardInfo As String
    End Structure
    ''' <summary>
    ''' Nothing means there are no results yet. The array grows by one element per match, and it is
    ''' set back to Nothing at the start of every search and by reset.
    ''' </summary>
    Dim GevondenWoorden() As Zoekresultaat
    ''' <summary>
    ''' Appends one result and scores it. The score is the sum of Letters().Waarde over the word.
    ''' Add 50 when the rack held exactly seven letters, the word has at least seven, and every rack
    ''' letter other than the blank occurs in the word. Then subtract the blank's letter value. Example: letters worth 4,
    ''' 1 and 2 give 7; if the blank stood for the 4-point letter the stored value is 3.
    ''' </summary>
    Private Sub AddGevondenWoord(ByRef Woord As String, ByRef DeLettersUnfixed As String, ByRef WildCard As String, ByRef WildCardScoreCorrection As Integer)
        ' Voeg Woord toe aan array GevondenWoorden
        Dim Uit As Integer = -1
        ' Uit becomes the index of the new last element: 0 for the first result, otherwise the
        ' current length.
        Dim Inx, Wrd As Integer
        Dim MemLetter As String = ""
        Dim MemValue As Integer = 0
        Dim IsTrue As Boolean = True
        If (GevondenWoorden Is Nothing) Then
            Uit = 0
        Else
            Uit = GevondenWoorden.Length
        End If
        ' ReDim Preserve copies the existing elements into an array one element longer, so n
        ' results cost n reallocations over a search.
        ReDim Preserve GevondenWoorden(Uit)
        ' Calculate the value of the word
        For Wrd = 1 To Woord.Length
            MemLetter = Mid(UCase(Woord), Wrd, 1)
            Inx = FindLetterInx(MemLetter)
            MemValue += Letters(Inx).Waarde
        Next
        ' DeLettersUnfixed holds only squares 2 to 8, so the fixed end letters never count toward
        ' the seven-tile test.
        If DeLettersUnfixed.Length = 7 And Woord.Length >= 7 Then
            ' only when using all letters, check if it is a bingo (1 time all 7 letters from the rack)
            For Wrd = 1 To 7
                ' The blank is stored as a space and is skipped by the test below, because the
                ' word itself contains only real letters.
                MemLetter = Mid(UCase(DeLettersUnfixed), Wrd, 1)
                If MemLetter <> " " AndAlso InStr(Woord, MemLetter) = 0 Then
                    IsTrue = False
                End If
            Next
            If IsTrue = True Then
                ' if so then add 50 points for the woordbonus
                MemValue += 50
            End If
        End If
        ' Waarde item array
        GevondenWoorden(Uit).Woord = Woord
        ' The loop above added the full value of the letter the blank stood for, while a blank
        ' scores nothing, so that value is taken off again. It is 0 when no blank was used.
        GevondenWoorden(Uit).Waarde = MemValue - WildCardScoreCorrection ' correction for wildcard letter(s)
        GevondenWoorden(Uit).WildCardInfo = WildCard  ' Add WildCard info, to become tooltip text

    End Sub
    ''' <summary>
    ''' Scans every entry and returns the Inx field of the last entry whose Letter equals the
    ''' argument. When nothing matches it returns 0, which can't be told apart from a real match on
    ''' entry 0.
    ''' </summary>
    Public Function FindLetterInx(ByRef Letter As String) As Integer
        Dim Inx As Integer = 0
        For Each Item In Letters
            If Item.Letter = Letter Then
                Inx = Item.Inx
            End If
        Next
        Return Inx
    End Function

    ''' <summary>
    ''' Puts the form back to an empty state: every square shows the focus frame with an empty Tag,
    ''' and the results list, fixed-letter constraints, stored results, status text and abort flag
    ''' are all cleared.
    ''' </summary>
    Private Sub reset()
        AbortSearch = False
        pb_letter1.Image = graphics.pb_focuskader2.Image
        pb_letter1.Tag = ""
        pb_letter2.Image = graphics.pb_focuskader2.Image
        pb_letter2.Tag = ""
        pb_letter3.Image = graphics.pb_focuskader2.Image
        pb_letter3.Tag = ""
        pb_letter4.Image = graphics.pb_focuskader2.Image
        pb_letter4.Tag = ""
        pb_letter5.Image = graphics.pb_focuskader2.Image
        pb_letter5.Tag = ""
        pb_letter6.Image = graphics.pb_focuskader2.Image
        pb_letter6.Tag = ""
        pb_letter7.Image = graphics.pb_focuskader2.Image
        pb_letter7.Tag = ""
        pb_letter8.Image = graphics.pb_focuskader2.Image
        pb_letter8.Tag = ""
        pb_letter9.Image = graphics.pb_focuskader2.Image
        pb_letter9.Tag = ""
        lst_results.Items.Clear()
        ResetFixedLetters()
        ' Dropping the array makes the next AddGevondenWoord start again at index 0.
        If Not (GevondenWoorden Is Nothing) Then
            GevondenWoorden = Nothing
        End If
        LeegStatus()
    End Sub
    
    ''' <summary>
    ''' An empty Tag is read as -1 so the Integer conversion does not fail; -1 means the
    ''' box holds no letter.
    ''' </summary>
    Private Sub DoWordMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim Pb As PictureBox = CType(sender, PictureBox)
        Dim ImgTag As Integer = -1
        If Pb.Tag <> "" Then
            ' The Tag holds the Letters index as digit text, and assigning it to an Integer
            ' converts it.
            ImgTag = Pb.Tag
        End If
        If ImgTag = -1 Then
            ' An empty LetterBeingDragged never equals " ", so the blank-tile checks in
            ' DoWordDragDrop don't fire for it.
            LetterBeingDragged = ""
        Else
            LetterBeingDragged = Letters(ImgTag).Letter
        End If
        ' Only a left press on a filled square arms the drag that the next MouseMove starts. A
        ' right press shows the letter in a message box, which for the blank is just a space.
        If e.Button = MouseButtons.Left And ImgTag <> -1 Then
            MouseIsDown = True
        ElseIf e.Button = MouseButtons.Right And ImgTag <> -1 Then
            MsgBox(Letters(ImgTag).Letter)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as DoWordMouseDown, used by the letter source boxes. The difference is that an
    ''' empty Tag is overwritten with "-1" in the box itself before conversion, so the box keeps
    ''' "-1" afterwards.
    ''' </summary>
    Private Sub DoLetterMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim Pb As PictureBox = CType(sender, PictureBox)
        If Pb.Tag = "" Then
            Pb.Tag = "-1"
        End If
        Dim ImgTag As Integer = Pb.Tag
        If ImgTag = -1 Then
            LetterBeingDragged = ""
        Else
            LetterBeingDragged = Letters(ImgTag).Letter
        End If
        If e.Button = MouseButtons.Left And ImgTag <> -1 Then
            MouseIsDown = True
        ElseIf e.Button = MouseButtons.Right And ImgTag <> -1 Then
            MsgBox(Letters(ImgTag).Letter)
        End If
    End Sub
    ''' <summary>
    ''' Gives each source box its position in Letters, counted from 0 in enumeration order, as Tag
    ''' text. Trimming turns the blank's " " into an empty string, so the blank's box is the one
    ''' named "pb_".
    ''' </summary>
    Private Sub InitLetterTags()
        Dim PictureBoxName As String = ""
        Dim Inx As Integer = -1
        For Each Element In Letters
            Inx = Inx + 1
            PictureBoxName = "pb_" & Trim(Element.Letter)
            TryCast(Me.Controls(PictureBoxName), PictureBox).Tag = Inx.ToString
        Next
    End Sub

#Region "Mouse (Left) Down events for letter source locations"
    ''' <summary>
    ''' The IJ box is only visible with the NL distribution.
    ''' </summary>
    Private Sub pb_IJ_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_IJ.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_IJ_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_IJ.MouseMove
        ' DoDragDrop carries the box itself, which the drop handlers read back with
        ' GetType(PictureBox). Clearing MouseIsDown afterwards stops the next mouse move from
        ' starting a second drag.
        If MouseIsDown Then pb_IJ.DoDragDrop(pb_IJ, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    ''' <summary>
    ''' pb_ is the blank tile's source box, as named by InitLetterTags.
    ''' </summary>
    Private Sub pb_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_.MouseMove
        If MouseIsDown Then pb_.DoDragDrop(pb_, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    ''' <summary>
    ''' Copy matches the effect every DoDragDrop call here offers, so any drag started inside this
    ''' form is accepted.
    ''' </summary>
    Private Sub DoWordDragEnter(ByRef sender As Object, ByRef e As DragEventArgs, ByVal pb As PictureBox)
        ' A drag from another program carries no PictureBox and is refused.
        e.Effect = If(e.Data.GetDataPresent(GetType(PictureBox)), DragDropEffects.Copy, DragDropEffects.None)
    End Sub
    ''' <summary>
    ''' pb_sender is the square the tile is dropped on and pb_source is the box being dragged. The
    ''' blank is kept out of squares 1 and 9 because those become FixedLetters, which must be real
    ''' letters for the start and end matching in the search.
    ''' </summary>
    Private Sub DoWordDragDrop(ByRef sender As Object, ByRef e As DragEventArgs, ByVal pb_source As PictureBox, ByVal pb_sender As PictureBox)
        ' Clearing the status first removes an earlier refusal message before this drop is judged.
        LeegStatus()
        If pb_sender.Name = pb_source.Name Then
            ' no need to drop on the same spot, so do nothing
        Else
            ' Blank Tile (wildcard) is not allowed on a fixed square, so it is not placed there
            If LetterBeingDragged = " " And pb_sender.Name = "pb_letter1" Then
                MeldStatus("No Blank Tile allowed in fixed position")
                Exit Sub
            End If
            If LetterBeingDragged = " " And pb_sender.Name = "pb_letter9" Then
                MeldStatus("No Blank Tile allowed in fixed position")
                Exit Sub
            End If
            ' InStr returns 0 when the text is absent, so this branch handles a drag from one
            ' square to another. Such a drag is a swap, so neither square loses a tile.
            If InStr(pb_source.Name, "pb_letter") <> 0 Then
                ' Moving a letter out of square 1 or 9 onto a square that holds the blank would
                ' swap the blank into the fixed square, so that move is refused too. The empty-Tag
                ' test comes first so that CInt never sees an empty string.
                If (pb_source.Name = "pb_letter1" OrElse pb_source.Name = "pb_letter9") AndAlso pb_sender.Tag <> "" AndAlso Letters(CInt(pb_sender.Tag)).Letter = " " Then
                    MeldStatus("No Blank Tile allowed in fixed position")
                    Exit Sub
                End If
                ' swap images and Tags for pictureboxes a possition is change
                pb_parkeer.Image = pb_sender.Image
                ' pb_parkeer holds the target's image and Tag while the two boxes exchange theirs;
                ' without it the target's tile would be overwritten before it is copied back.
                pb_parkeer.Tag = pb_sender.Tag
                pb_sender.Image = pb_source.Image
                pb_sender.Tag = pb_source.Tag
                pb_source.Image = pb_parkeer.Image
                pb_source.Tag = pb_parkeer.Tag
            Else
                ' no swapping needed if dragged from the letter bars
                sender.Image = pb_source.Image
                sender.Tag = pb_source.Tag
            End If
        End If
    End Sub
#End Region

#Region "Mouse (Left) Down / Move events for current player's rack"
    Private Sub pb_A_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_A.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_B_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_B.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_C_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_C.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_D_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_D.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_E_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_E.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_F_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_F.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_G_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_G.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_H_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_H.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_I_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_I.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_J_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_J.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_K_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_K.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_L_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_L.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_M_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_M.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_N_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_N.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_O_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_O.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_P_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_P.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_Q_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_Q.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_R_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_R.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_S_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_S.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_T_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_T.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_U_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_U.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_V_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_V.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_W_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_W.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_X_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_X.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_Y_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_Y.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_Z_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_Z.MouseDown
        DoLetterMouseDown(sender, e)
    End Sub
    Private Sub pb_A_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_A.MouseMove
        If MouseIsDown Then pb_A.DoDragDrop(pb_A, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_B_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_B.MouseMove
        If MouseIsDown Then pb_B.DoDragDrop(pb_B, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_C_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_C.MouseMove
        If MouseIsDown Then pb_C.DoDragDrop(pb_C, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_D_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_D.MouseMove
        If MouseIsDown Then pb_D.DoDragDrop(pb_D, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_E_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_E.MouseMove
        If MouseIsDown Then pb_E.DoDragDrop(pb_E, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_F_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_F.MouseMove
        If MouseIsDown Then pb_F.DoDragDrop(pb_F, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_G_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_G.MouseMove
        If MouseIsDown Then pb_G.DoDragDrop(pb_G, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_H_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_H.MouseMove
        If MouseIsDown Then pb_H.DoDragDrop(pb_H, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_I_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_I.MouseMove
        If MouseIsDown Then pb_I.DoDragDrop(pb_I, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_J_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_J.MouseMove
        If MouseIsDown Then pb_J.DoDragDrop(pb_J, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_K_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_K.MouseMove
        If MouseIsDown Then pb_K.DoDragDrop(pb_K, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_L_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_L.MouseMove
        If MouseIsDown Then pb_L.DoDragDrop(pb_L, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_M_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_M.MouseMove
        If MouseIsDown Then pb_M.DoDragDrop(pb_M, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_N_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_N.MouseMove
        If MouseIsDown Then pb_N.DoDragDrop(pb_N, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_O_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_O.MouseMove
        If MouseIsDown Then pb_O.DoDragDrop(pb_O, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_P_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_P.MouseMove
        If MouseIsDown Then pb_P.DoDragDrop(pb_P, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_Q_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_Q.MouseMove
        If MouseIsDown Then pb_Q.DoDragDrop(pb_Q, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_R_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_R.MouseMove
        If MouseIsDown Then pb_R.DoDragDrop(pb_R, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_S_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_S.MouseMove
        If MouseIsDown Then pb_S.DoDragDrop(pb_S, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_T_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_T.MouseMove
        If MouseIsDown Then pb_T.DoDragDrop(pb_T, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_U_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_U.MouseMove
        If MouseIsDown Then pb_U.DoDragDrop(pb_U, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_V_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_V.MouseMove
        If MouseIsDown Then pb_V.DoDragDrop(pb_V, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_W_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_W.MouseMove
        If MouseIsDown Then pb_W.DoDragDrop(pb_W, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_X_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_X.MouseMove
        If MouseIsDown Then pb_X.DoDragDrop(pb_X, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_Y_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_Y.MouseMove
        If MouseIsDown Then pb_Y.DoDragDrop(pb_Y, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_Z_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_Z.MouseMove
        If MouseIsDown Then pb_Z.DoDragDrop(pb_Z, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
#End Region

#Region "Drag - Drop over the nine playing letter squares"
    ''' <summary>
    ''' Each square's DragEnter accepts only PictureBox data from inside this program, through
    ''' DoWordDragEnter.
    ''' </summary>
    Private Sub pb_letter1_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter1.DragEnter
        DoWordDragEnter(sender, e, pb_letter1)
    End Sub
    Private Sub pb_letter2_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter2.DragEnter
        DoWordDragEnter(sender, e, pb_letter1)
    End Sub
    Private Sub pb_letter3_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter3.DragEnter
        DoWordDragEnter(sender, e, pb_letter1)
    End Sub
    Private Sub pb_letter4_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter4.DragEnter
        DoWordDragEnter(sender, e, pb_letter1)
    End Sub
    Private Sub pb_letter5_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter5.DragEnter
        DoWordDragEnter(sender, e, pb_letter1)
    End Sub
    Private Sub pb_letter6_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter6.DragEnter
        DoWordDragEnter(sender, e, pb_letter1)
    End Sub
    Private Sub pb_letter7_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter7.DragEnter
        DoWordDragEnter(sender, e, pb_letter1)
    End Sub
    Private Sub pb_letter8_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter8.DragEnter
        DoWordDragEnter(sender, e, pb_letter1)
    End Sub
    Private Sub pb_letter9_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter9.DragEnter
        DoWordDragEnter(sender, e, pb_letter1)
    End Sub
    ''' <summary>
    ''' GetData returns the box passed to DoDragDrop, and sender is the square that was dropped on.
    ''' The same pattern repeats for all nine squares.
    ''' </summary>
    Private Sub pb_letter1_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter1.DragDrop
        Dim pb_source As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim pb_sender As PictureBox = CType(sender, PictureBox)
        DoWordDragDrop(sender, e, pb_source, pb_sender)
    End Sub
    Private Sub pb_letter2_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter2.DragDrop
        Dim pb_source As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim pb_sender As PictureBox = CType(sender, PictureBox)
        DoWordDragDrop(sender, e, pb_source, pb_sender)
    End Sub
    Private Sub pb_letter3_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter3.DragDrop
        Dim pb_source As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim pb_sender As PictureBox = CType(sender, PictureBox)
        DoWordDragDrop(sender, e, pb_source, pb_sender)
    End Sub
    Private Sub pb_letter4_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter4.DragDrop
        Dim pb_source As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim pb_sender As PictureBox = CType(sender, PictureBox)
        DoWordDragDrop(sender, e, pb_source, pb_sender)
    End Sub
    Private Sub pb_letter5_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter5.DragDrop
        Dim pb_source As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim pb_sender As PictureBox = CType(sender, PictureBox)
        DoWordDragDrop(sender, e, pb_source, pb_sender)
    End Sub
    Private Sub pb_letter6_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter6.DragDrop
        Dim pb_source As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim pb_sender As PictureBox = CType(sender, PictureBox)
        DoWordDragDrop(sender, e, pb_source, pb_sender)
    End Sub
    Private Sub pb_letter7_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter7.DragDrop
        Dim pb_source As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim pb_sender As PictureBox = CType(sender, PictureBox)
        DoWordDragDrop(sender, e, pb_source, pb_sender)
    End Sub
    Private Sub pb_letter8_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter8.DragDrop
        Dim pb_source As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim pb_sender As PictureBox = CType(sender, PictureBox)
        DoWordDragDrop(sender, e, pb_source, pb_sender)
    End Sub
    Private Sub pb_letter9_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_letter9.DragDrop
        Dim pb_source As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim pb_sender As PictureBox = CType(sender, PictureBox)
        DoWordDragDrop(sender, e, pb_source, pb_sender)
    End Sub
#End Region

#Region "Mouse (Left) Down / Move events for Word's squares"
    ''' <summary>
    ''' The squares use DoWordMouseDown, which never writes "-1" into an empty Tag. That keeps empty
    ''' squares at "", the only value the Concatenate functions and the blank checks treat as empty.
    ''' </summary>
    Private Sub pb_letter1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter1.MouseDown
        DoWordMouseDown(sender, e)
    End Sub
    Private Sub pb_letter2_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter2.MouseDown
        DoWordMouseDown(sender, e)
    End Sub
    Private Sub pb_letter3_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter3.MouseDown
        DoWordMouseDown(sender, e)
    End Sub
    Private Sub pb_letter4_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter4.MouseDown
        DoWordMouseDown(sender, e)
    End Sub
    Private Sub pb_letter5_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter5.MouseDown
        DoWordMouseDown(sender, e)
    End Sub
    Private Sub pb_letter6_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter6.MouseDown
        DoWordMouseDown(sender, e)
    End Sub
    Private Sub pb_letter7_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter7.MouseDown
        DoWordMouseDown(sender, e)
    End Sub
    Private Sub pb_letter8_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter8.MouseDown
        DoWordMouseDown(sender, e)
    End Sub
    Private Sub pb_letter9_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter9.MouseDown
        DoWordMouseDown(sender, e)
    End Sub
    ''' <summary>
    ''' A drag started here swaps tiles when dropped on another square, and empties this square when
    ''' dropped on the garbage bin.
    ''' </summary>
    Private Sub pb_letter1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter1.MouseMove
        If MouseIsDown Then pb_letter1.DoDragDrop(pb_letter1, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_letter2_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter2.MouseMove
        If MouseIsDown Then pb_letter2.DoDragDrop(pb_letter2, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_letter3_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter3.MouseMove
        If MouseIsDown Then pb_letter3.DoDragDrop(pb_letter3, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_letter4_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter4.MouseMove
        If MouseIsDown Then pb_letter4.DoDragDrop(pb_letter4, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_letter5_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter5.MouseMove
        If MouseIsDown Then pb_letter5.DoDragDrop(pb_letter5, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_letter6_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter6.MouseMove
        If MouseIsDown Then pb_letter6.DoDragDrop(pb_letter6, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_letter7_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter7.MouseMove
        If MouseIsDown Then pb_letter7.DoDragDrop(pb_letter7, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_letter8_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter8.MouseMove
        If MouseIsDown Then pb_letter8.DoDragDrop(pb_letter8, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
    Private Sub pb_letter9_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_letter9.MouseMove
        If MouseIsDown Then pb_letter9.DoDragDrop(pb_letter9, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
#End Region

#Region "Drag - Drop over the Garbage Bin"
    ''' <summary>
    ''' The bin accepts the same in-program drags as the squares do.
    ''' </summary>
    Private Sub pb_garbage_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_garbage.DragEnter
        DoWordDragEnter(sender, e, pb_garbage)
    End Sub
    ''' <summary>
    ''' Only a tile coming from a square is removed. The square gets the same focus frame and empty
    ''' Tag that reset uses. A drag from a letter bar onto the bin changes nothing.
    ''' </summary>
    Private Sub pb_garbage_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles pb_garbage.DragDrop
        Dim pb_source As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        If InStr(pb_source.Name, "pb_letter") <> 0 Then
            pb_source.Image = graphics.pb_focuskader2.Image
            pb_source.Tag = ""
        End If
    End Sub
#End Region

#Region " Mouse Move event for the Garbage Bin"
    ''' <summary>
    ''' The bin has no MouseDown handler here, so this starts a drag only if MouseIsDown is still
    ''' armed from an earlier press.
    ''' </summary>
    Private Sub pb_garbage_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb_garbage.MouseMove
        If MouseIsDown Then pb_garbage.DoDragDrop(pb_garbage, DragDropEffects.Copy)
        MouseIsDown = False
    End Sub
#End Region

#Region "Several Buttons events"
    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs) Handles btn_close.Click
        ' Clearing first leaves the squares and results empty whenever the form is shown again.
        reset()
        Me.Close()
    End Sub
    
    ''' <summary>
    ''' Only the visible list is cleared. GevondenWoorden stays until the next search or reset.
    ''' </summary>
    Private Sub btn_clear_Click(sender As System.Object, e As System.EventArgs) Handles btn_clear.Click
        lst_results.Items.Clear()
    End Sub

    Private Sub btn_copy_Click(sender As System.Object, e As System.EventArgs) Handles btn_copy.Click
        ' Without a running game there is no current rack to copy from, so nothing changes.
        If GameStage <> "Running" Then
            MsgBox("No current game so no current player to copy from", MsgBoxStyle.Exclamation, "Scrabble says:")
            Exit Sub
        End If
        ' reset also empties squares 1 and 9, so the copied rack has no fixed end letters until
        ' the user drags some in.
        reset()
        ' CurrentPlayer 0 to 3 selects one of four main-form racks. Its seven tiles go to squares
        ' 2 to 8 in order, with Image and Tag together. The Tags must use the same Letters index
        ' text, because ConcatenateLetters reads them. Any other player value leaves all squares
        ' empty after the reset.
        Select Case CurrentPlayer
            Case Is = 0
                pb_letter2.Image = MainFrm.pb_player1_letter1.Image
                pb_letter2.Tag = MainFrm.pb_player1_letter1.Tag
                pb_letter3.Image = MainFrm.pb_player1_letter2.Image
                pb_letter3.Tag = MainFrm.pb_player1_letter2.Tag
                pb_letter4.Image = MainFrm.pb_player1_letter3.Image
                pb_letter4.Tag = MainFrm.pb_player1_letter3.Tag
                pb_letter5.Image = MainFrm.pb_player1_letter4.Image
                pb_letter5.Tag = MainFrm.pb_player1_letter4.Tag
                pb_letter6.Image = MainFrm.pb_player1_letter5.Image
                pb_letter6.Tag = MainFrm.pb_player1_letter5.Tag
                pb_letter7.Image = MainFrm.pb_player1_letter6.Image
                pb_letter7.Tag = MainFrm.pb_player1_letter6.Tag
                pb_letter8.Image = MainFrm.pb_player1_letter7.Image
                pb_letter8.Tag = MainFrm.pb_player1_letter7.Tag
            Case Is = 1
                pb_letter2.Image = MainFrm.pb_player2_letter1.Image
                pb_letter2.Tag = MainFrm.pb_player2_letter1.Tag
                pb_letter3.Image = MainFrm.pb_player2_letter2.Image
                pb_letter3.Tag = MainFrm.pb_player2_letter2.Tag
                pb_letter4.Image = MainFrm.pb_player2_letter3.Image
                pb_letter4.Tag = MainFrm.pb_player2_letter3.Tag
                pb_letter5.Image = MainFrm.pb_player2_letter4.Image
                pb_letter5.Tag = MainFrm.pb_player2_letter4.Tag
                pb_letter6.Image = MainFrm.pb_player2_letter5.Image
                pb_letter6.Tag = MainFrm.pb_player2_letter5.Tag
                pb_letter7.Image = MainFrm.pb_player2_letter6.Image
                pb_letter7.Tag = MainFrm.pb_player2_letter6.Tag
                pb_letter8.Image = MainFrm.pb_player2_letter7.Image
                pb_letter8.Tag = MainFrm.pb_player2_letter7.Tag
            Case Is = 2
                pb_letter2.Image = MainFrm.pb_player3_letter1.Image
                pb_letter2.Tag = MainFrm.pb_player3_letter1.Tag
                pb_letter3.Image = MainFrm.pb_player3_letter2.Image
                pb_letter3.Tag = MainFrm.pb_player3_letter2.Tag
                pb_letter4.Image = MainFrm.pb_player3_letter3.Image
                pb_letter4.Tag = MainFrm.pb_player3_letter3.Tag
                pb_letter5.Image = MainFrm.pb_player3_letter4.Image
                pb_letter5.Tag = MainFrm.pb_player3_letter4.Tag
                pb_letter6.Image = MainFrm.pb_player3_letter5.Image
                pb_letter6.Tag = MainFrm.pb_player3_letter5.Tag
                pb_letter7.Image = MainFrm.pb_player3_letter6.Image
                pb_letter7.Tag = MainFrm.pb_player3_letter6.Tag
                pb_letter8.Image = MainFrm.pb_player3_letter7.Image
                pb_letter8.Tag = MainFrm.pb_player3_letter7.Tag
            Case Is = 3
                pb_letter2.Image = MainFrm.pb_player4_letter1.Image
                pb_letter2.Tag = MainFrm.pb_player4_letter1.Tag
                pb_letter3.Image = MainFrm.pb_player4_letter2.Image
                pb_letter3.Tag = MainFrm.pb_player4_letter2.Tag
                pb_letter4.Image = MainFrm.pb_player4_letter3.Image
                pb_letter4.Tag = MainFrm.pb_player4_letter3.Tag
                pb_letter5.Image = MainFrm.pb_player4_letter4.Image
                pb_letter5.Tag = MainFrm.pb_player4_letter4.Tag
                pb_letter6.Image = MainFrm.pb_player4_letter5.Image
                pb_letter6.Tag = MainFrm.pb_player4_letter5.Tag
                pb_letter7.Image = MainFrm.pb_player4_letter6.Image
                pb_letter7.Tag = MainFrm.pb_player4_letter6.Tag
                pb_letter8.Image = MainFrm.pb_player4_letter7.Image
                pb_letter8.Tag = MainFrm.pb_player4_letter7.Tag
        End Select
    End Sub

    ''' <summary>
    ''' Builds the tile string, picks the word list for the distribution, and tests every line of
    ''' it. A word passes when it is short enough, matches the fixed start and end letters, and can
    ''' be spelled by using up tiles one at a time, with at most one missing letter covered by the
    ''' blank. Matches are shown as they are found, then scored, sorted and redisplayed.
    ''' </summary>
    Private Sub btn_search_Click(sender As System.Object, e As System.EventArgs) Handles btn_search.Click
        Dim Filn As String
        Dim muwoord As String
        Dim DeLettersUnfixed As String
        Dim LetterInx As Integer
        Dim MemLetter As String
        Dim MemZoekwoord2 As String
        Dim MemValue As Integer
        Dim Count As Integer
        Dim MemWildCard As Boolean
        Dim MemWildCardInfo As String
        Dim MemWildCardLetterValue As Integer
        Try
            Filn = ""
            muwoord = ""
            AbortSearch = False
            ' ConcatenateLettersUnfixed also calls ResetFixedLetters, so it must run before
            ' ConcatenateLetters. In the other order, FixedLetters would be wiped and no start or
            ' end constraint would apply.
            DeLettersUnfixed = ConcatenateLettersUnfixed()
            ' Assigning Nothing to an Integer gives 0.
            LetterInx = Nothing
            MemLetter = ""
            MemZoekwoord2 = ""
            MemValue = 0
            Count = 0
            MemWildCard = WildCardPresent
            MemWildCardInfo = ""
            MemWildCardLetterValue = 0
            ' muwoord holds the letters of all nine squares in square order, including the blank
            ' as a space and both fixed letters. Example: S in square 1, T, A and the blank in
            ' squares 2 to 4, and R in square 9 give "STA R".
            muwoord = ConcatenateLetters()
            lst_results.Items.Clear()
            If Not (GevondenWoorden Is Nothing) Then
                GevondenWoorden = Nothing
            End If
            ' Every square is empty, so there is nothing to match against.
            If muwoord = "" Then
                MsgBox("No letters present in entry field.", MsgBoxStyle.Information, "Scrabble says:")
                Exit Sub
            End If
            Select Case My.Settings.LetterVerdeling
                Case "NL"
                    ' The word list is expected next to the executable. InStr returns the
                    ' position, so any nonzero value counts as True.
                    Filn = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "sowpods.nl.dic")
                    ' Count raises the length limit by one whenever the letters contain IJ.
                    If InStr(muwoord, "IJ") Then
                        ' If lost letters contains IJ then one IJ is to be added to block, otherwise file.readlines is never started
                        Count = 1
                    End If
                Case "UK"
                    Filn = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "sowpods.en.dic")
            End Select
            ' When the distribution is neither NL nor UK, Filn stays "" and File.Exists returns
            ' False. The message language follows the separate Dictionary setting, and with
            ' neither value no message appears. The code then still falls through to "End of
            ' search." and "nothing found."
            If Not File.Exists(Filn) Then
                Select Case My.Settings.Dictionary
                    Case "Dutch"
                        MsgBox("Scrabble kan het woordenboek sowpods.nl.dic niet vinden.", MsgBoxStyle.Critical, "Scrabble zegt:")
                    Case "English"
                        MsgBox("Scrabble cannot find dictionary sowpods.en.dic", MsgBoxStyle.Critical, "Scrabble says:")
                End Select
            Else
                ' The Finally block below closes the reader even if a line throws, and the outer
                ' Catch then reports the error.
                Dim Dic As New StreamReader(Filn)
                Dim Blok As String = ""
                Try
                    MeldStatus("Search started, press escape to cancel search.")
                    Me.Cursor = Cursors.AppStarting
                    ' Read a record from the dictionary file
                    Do While Dic.Peek <> -1
                        ' Lines are trimmed and upper-cased so that they compare directly with the
                        ' tile letters.
                        Blok = UCase(Trim(Dic.ReadLine()))
                        ' The abort flag is checked after a line is read but before it is tested.
                        ' MemValue holds the number of words found so far.
                        If AbortSearch = True Then
                            MeldStatus("Search interrupted by the user, total words found: " & MemValue.ToString)
                            Exit Do
                        End If
                        ' Check if length is smaller or equal to the total of letters in the letters block (+ 1 when an IJ is present)
                        If Blok.Length <= muwoord.Length + Count Then
                            ' Check if the first letter matches the first fixed letter (if defined)
                            If FixedLetters(0).Letter = "" OrElse Strings.Left(Blok, FixedLetters(0).Letter.Length) = FixedLetters(0).Letter Then
                                ' Check if the last letter matches the second fixed letter (if defined)
                                If FixedLetters(1).Letter = "" OrElse Strings.Right(Blok, FixedLetters(1).Letter.Length) = FixedLetters(1).Letter Then
                                    ' create copy to start compare, only fill with the first found blanco tile
                                    MemWildCard = WildCardPresent
                                    ' The blank flag, blank note and blank value are reset for
                                    ' every candidate word, so a blank used by one word doesn't
                                    ' count against the next.
                                    MemWildCardInfo = ""
                                    MemWildCardLetterValue = 0
                                    ' The working copy is reduced letter by letter. The fixed
                                    ' letters sit in muwoord too, so they are used up like any
                                    ' other tile.
                                    MemZoekwoord2 = muwoord
                                    ' Replace with start 1 and count 1 removes only the first
                                    ' occurrence. Example: tiles "AABT" and word "BAT" leave
                                    ' "AAT", then "AT", then "A", so the word is accepted. Tiles
                                    ' "ABT" and word "BAAT" reach the second A with no A left, so
                                    ' that letter needs the blank.
                                    For Inx As Integer = 1 To Blok.Length
                                        MemLetter = Mid(Blok, Inx, 1)
                                        If InStr(MemZoekwoord2, MemLetter) > 0 Then
                                            MemZoekwoord2 = Replace(MemZoekwoord2, MemLetter, "", 1, 1)
                                        ElseIf InStr(MemZoekwoord2, MemLetter) = 0 And MemWildCard = True Then  ' No letter match found, try to find letter and use MemWildCard to keep track if Blanco is used (value 0)
                                            MemWildCardInfo = vbTab & " - (Blank Tile = " & MemLetter & ")"
                                            MemWildCard = False
                                            ' Recording the covered letter's value lets
                                            ' AddGevondenWoord subtract it. Setting MemWildCard to
                                            ' False means a second missing letter reaches Continue
                                            ' Do and the word is dropped.
                                            LetterInx = FindLetterInx(MemLetter)
                                            MemWildCardLetterValue = Letters(LetterInx).Waarde
                                        Else
                                            Continue Do
                                        End If
                                    Next
                                    ' If NL and the letters contain IJ then the word should contain IJ too
                                    If My.Settings.LetterVerdeling = "NL" AndAlso InStr(muwoord, "IJ") <> 0 AndAlso InStr(Blok, "IJ") = 0 Then
                                        ' Do nothing here
                                    Else
                                        ' Words reach this point unless NL is active, the tiles
                                        ' contain IJ and the word has no IJ. Each hit goes to the
                                        ' top of the list, and selecting index 0 keeps the newest
                                        ' hit in view.
                                        lst_results.Items.Insert(0, Blok)
                                        lst_results.SelectedIndex = 0
                                        ' Scoring happens per hit, with the rack string for the
                                        ' bingo test, the blank note for the tooltip text and the
                                        ' blank value to subtract.
                                        AddGevondenWoord(Blok, DeLettersUnfixed, MemWildCardInfo, MemWildCardLetterValue)
                                        MemValue = MemValue + 1
                                        ' MeldStatus calls Application.DoEvents, which is where a
                                        ' pending Escape key press gets handled and sets
                                        ' AbortSearch during the loop.
                                        MeldStatus("Searching, sofar found " & MemValue.ToString & " word(s). Press Escape to cancel search.")
                                    End If
                                End If
                            End If
                        End If
                    Loop
                Finally
                    ' Closing and disposing here releases the file handle whether the loop ended
                    ' normally, by abort or by exception.
                    Dic.Close()
                    Dic.Dispose()
                End Try
                Dic = Nothing
            End If
            ' The default cursor comes back once reading is done or was skipped because the file
            ' is missing.
            Me.Cursor = Cursors.Default
            AbortSearch = False
            ' This marker stays at the top only when nothing was found. Otherwise the list is
            ' rebuilt below.
            lst_results.Items.Insert(0, "End of search.")
            lst_results.SelectedIndex = 0
            AbortSearch = False
            If GevondenWoorden Is Nothing Then
                MeldStatus("Search completed, nothing found.")
                Exit Sub
            Else
                MeldStatus("Sorting results by wordvalue descending.")
                ' SorteerArray orders by ascending Waarde. Because each item is then inserted at
                ' index 0, the list shows them highest first. Example: sorted 3, 7, 12 end up
                ' reading 12, 7, 3 from the top.
                SorteerArray()
                lst_results.Items.Clear()
                Dim txt As String = ""
                For Each Element In GevondenWoorden
                    ' The line reads WORD(score), padded to 11 characters, followed by the blank
                    ' note (a tab plus the covered letter). Entries longer than 11 characters are
                    ' not padded.
                    txt = Element.Woord & "(" & Element.Waarde & ")"
                    lst_results.Items.Insert(0, txt.PadRight(11) & Element.WildCardInfo)
                    lst_results.SelectedIndex = 0
                    ' DoEvents after each insert repaints the list while a long result set is
                    ' being written.
                    Application.DoEvents()
                Next
                MeldStatus("Search completed, found " & MemValue.ToString & " word(s).")
            End If
        Catch ex As Exception
            ' Any error in building, reading or listing lands here. The cursor is restored and the
            ' message is shown both in a box and in the status bar.
            Me.Cursor = Cursors.Default
            MsgBox("Search Error: " & ex.Message)
            MeldStatus("Search Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Comb sort, ascending by Waarde. The gap starts at Length - 1 and is divided by 1.3 and
    ''' truncated each pass, never dropping below 1. Sorting stops after a pass with gap 1 makes no
    ''' swap. Example with 10 results: gaps 6, 4, 3, 2, then 1 until a pass is clean. Nothing and
    ''' single-element arrays are left as they are.
    ''' </summary>
    Private Sub SorteerArray()
        ' sort results by wordvalue
        If GevondenWoorden Is Nothing Then
        Else
            If GevondenWoorden.Length = 1 Then
            Else
                Dim toggle As Integer = 0
                Dim Shell As Long = GevondenWoorden.Length - 1
                Dim ToCompare As Long = 0
                Dim Inx As Long
                Dim Woord As Zoekresultaat
                Do
                    Shell = Int(Shell / 1.3)
                    ' Int of a small gap can give 0; the gap is held at 1 so that the final passes
                    ' compare neighbours.
                    If Shell < 1 Then Shell = 1
                    toggle = 0
                    For Inx = 0 To GevondenWoorden.Length - 1 - Shell
                        ToCompare = Inx + Shell
                        ' The strict comparison leaves equal scores in place, so a pass with only
                        ' ties counts as clean.
                        If GevondenWoorden(Inx).Waarde > GevondenWoorden(ToCompare).Waarde Then
                            Woord = GevondenWoorden(Inx)
                            GevondenWoorden(Inx) = GevondenWoorden(ToCompare)
                            GevondenWoorden(ToCompare) = Woord
                            toggle = 1
                        End If
                    Next
                Loop Until toggle = 0 And Shell = 1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the letters of squares 2 to 8 in order, skipping empty squares, with the blank as a
    ''' space. The result is only used for the seven-tile bingo test in AddGevondenWoord. Because it
    ''' resets FixedLetters, ConcatenateLetters has to be called after it.
    ''' </summary>
    Private Function ConcatenateLettersUnfixed() As String
        ' Create concatenated string of the takinglayer letters picturebox imagefiles - Special sub for a complete list of used letters
        Dim block As String = ""
        Dim ImgTag As Integer = 0
        ResetFixedLetters()
        ' An empty Tag marks an empty square. Any other Tag is converted to a Letters index.
        If pb_letter2.Tag <> "" Then
            ImgTag = pb_letter2.Tag
            block = block & Letters(ImgTag).Letter
        End If
        If pb_letter3.Tag <> "" Then
            ImgTag = pb_letter3.Tag
            block = block & Letters(ImgTag).Letter
        End If
        If pb_letter4.Tag <> "" Then
            ImgTag = pb_letter4.Tag
            block = block & Letters(ImgTag).Letter
        End If
        If pb_letter5.Tag <> "" Then
            ImgTag = pb_letter5.Tag
            block = block & Letters(ImgTag).Letter
        End If
        If pb_letter6.Tag <> "" Then
            ImgTag = pb_letter6.Tag
            block = block & Letters(ImgTag).Letter
        End If
        If pb_letter7.Tag <> "" Then
            ImgTag = pb_letter7.Tag
            block = block & Letters(ImgTag).Letter
        End If
        If pb_letter8.Tag <> "" Then
            ImgTag = pb_letter8.Tag
            block = block & Letters(ImgTag).Letter
        End If
        Return block
    End Function
    ''' <summary>
    ''' Returns the letters of all nine squares in order and fills FixedLetters from squares 1 and
    ''' 9. WildCardPresent is set only from squares 2 to 8, since the drop rules keep the blank out
    ''' of the fixed squares. A multi-character tile such as IJ adds both characters to the string.
    ''' </summary>
    Private Function ConcatenateLetters() As String
        ' Create concatenated string of the takinglayer letters picturebox imagefiles
        Dim block As String = ""
        Dim ImgTag As Integer = 0
        ResetFixedLetters()
        ' Cleared first so that a blank removed since the last search no longer allows an extra
        ' letter.
        WildCardPresent = False
        If pb_letter1.Tag <> "" Then
            ImgTag = pb_letter1.Tag
            block = block & Letters(ImgTag).Letter
            ' The whole tile text becomes the required prefix, which the search compares against
            ' the start of each word.
            FixedLetters(0).Letter = Letters(ImgTag).Letter
        End If
        If pb_letter2.Tag <> "" Then
            ImgTag = pb_letter2.Tag
            block = block & Letters(ImgTag).Letter
            If Letters(ImgTag).Letter = " " Then
                WildCardPresent = True
            End If
        End If
        If pb_letter3.Tag <> "" Then
            ImgTag = pb_letter3.Tag
            block = block & Letters(ImgTag).Letter
            If Letters(ImgTag).Letter = " " Then
                WildCardPresent = True
            End If
        End If
        If pb_letter4.Tag <> "" Then
            ImgTag = pb_letter4.Tag
            block = block & Letters(ImgTag).Letter
            If Letters(ImgTag).Letter = " " Then
                WildCardPresent = True
            End If
        End If
        If pb_letter5.Tag <> "" Then
            ImgTag = pb_letter5.Tag
            block = block & Letters(ImgTag).Letter
            If Letters(ImgTag).Letter = " " Then
                WildCardPresent = True
            End If
        End If
        If pb_letter6.Tag <> "" Then
            ImgTag = pb_letter6.Tag
            block = block & Letters(ImgTag).Letter
            If Letters(ImgTag).Letter = " " Then
                WildCardPresent = True
            End If
        End If
        If pb_letter7.Tag <> "" Then
            ImgTag = pb_letter7.Tag
            block = block & Letters(ImgTag).Letter
            If Letters(ImgTag).Letter = " " Then
                WildCardPresent = True
            End If
        End If
        If pb_letter8.Tag <> "" Then
            ImgTag = pb_letter8.Tag
            block = block & Letters(ImgTag).Letter
            If Letters(ImgTag).Letter = " " Then
                WildCardPresent = True
            End If
        End If
        If pb_letter9.Tag <> "" Then
            ImgTag = pb_letter9.Tag
            block = block & Letters(ImgTag).Letter
            ' The whole tile text becomes the required suffix, which the search compares against
            ' the end of each word.
            FixedLetters(1).Letter = Letters(ImgTag).Letter
        End If
        Return block
    End Function

    ''' <summary>
    ''' DoEvents repaints the status bar at once. It also processes any pending input before control
    ''' returns to the caller.
    ''' </summary>
    Public Sub LeegStatus()
        ' Clear the statusbar
        lbl_status.Items.Item("status").Text = ""
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Shows the message right away. During a search this call is the point where the Escape key is
    ''' processed.
    ''' </summary>
    Public Sub MeldStatus(ByVal Bericht As String)
        ' Use the status bar to show information in the status bar
        lbl_status.Items.Item("status").Text = Bericht
        Application.DoEvents()
    End Sub
    Private Sub btn_reset_Click(sender As System.Object, e As System.EventArgs) Handles btn_reset.Click
        reset()
    End Sub
    ''' <summary>
    ''' With KeyPreview set in Load, this fires for the whole form. Only Escape is handled, and it
    ''' only raises the flag that the search loop checks.
    ''' </summary>
    Private Sub WordFinder_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' when pressing Escape sets flag to Abort Search, flag is checked every loop and ends the loop to provide the possibility to cancel from user in a long search.
            AbortSearch = True
        End If
    End Sub
    Private Sub pb_letter1_Click(sender As System.Object, e As System.EventArgs) Handles pb_letter1.Click
    End Sub
    Private Sub pb_letter2_Click(sender As System.Object, e As System.EventArgs) Handles pb_letter2.Click
    End Sub
    Private Sub pb_letter3_Click(sender As System.Object, e As System.EventArgs) Handles pb_letter3.Click
    End Sub
    Private Sub pb_letter4_Click(sender As System.Object, e As System.EventArgs) Handles pb_letter4.Click
    End Sub
    Private Sub pb_letter5_Click(sender As System.Object, e As System.EventArgs) Handles pb_letter5.Click
    End Sub
    Private Sub pb_letter6_Click(sender As System.Object, e As System.EventArgs) Handles pb_letter6.Click
    End Sub
    Private Sub pb_letter7_Click(sender As System.Object, e As System.EventArgs) Handles pb_letter7.Click
    End Sub
    Private Sub pb_letter8_Click(sender As System.Object, e As System.EventArgs) Handles pb_letter8.Click
    End Sub
    Private Sub pb_letter9_Click(sender As System.Object, e As System.EventArgs) Handles pb_letter9.Click
    End Sub
    ''' <summary>
    ''' Clearing on close runs for every way the form is closed, not only the close button, so
    ''' squares, results and flags don't survive a close.
    ''' </summary>
    Private Sub WordFinder_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        reset()
    End Sub
#End Region

End Class
End Namespace
