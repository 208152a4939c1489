' Drives the player racks on the main form and checks words against a dictionary file. One group
' of methods switches rack controls between inactive and active looks. Button state is kept twice:
' in the image shown and in a Tag string, "enabled" or "disabled". ResetBordjeSinglePlayer
' rebuilds player 1's rack from the saved list in SinglePlayerLetters and keeps the tile bag in
' step. ValidateWord scans a plain-text word list located beside the executable. MoveFromA2B
' animates a tile through the shared pb_temp box, and GetErrorLineNumber formats a line number for
' its error log.
Imports System.IO

Namespace Scrabble
Partial Module MainMod

    ''' <summary>
    ''' Greys out all four players' controls, whether or not that many players are playing: each
    ''' play, pass and swap button gets its disabled image and the Tag "disabled", and each rack
    ''' gets the inactive image, a grey label and Enabled = False.
    ''' </summary>
    Public Sub DisAbleAllBordjes()

        MainFrm.pb_player1_play.Image = graphics.pb_play_disabled.Image
        MainFrm.pb_player1_play.Tag = "disabled"
        MainFrm.pb_player1_pass.Image = graphics.pb_pass_disabled.Image
        MainFrm.pb_player1_pass.Tag = "disabled"
        MainFrm.pb_player1_swap.Image = graphics.pb_swap_disabled.Image
        MainFrm.pb_player1_swap.Tag = "disabled"
        MainFrm.pb_letterbord_1.Image = graphics.pb_letterbord_inactive.Image
        MainFrm.lbl_player1.BackColor = Color.FromArgb(153, 157, 160)
        ' SendToBack puts the rack background below any sibling controls that overlap it, after
        ' its image has changed.
        MainFrm.pb_letterbord_1.SendToBack()
        MainFrm.pb_letterbord_1.Enabled = False

        MainFrm.pb_player2_play.Image = graphics.pb_play_disabled.Image
        MainFrm.pb_player2_play.Tag = "disabled"
        MainFrm.pb_player2_pass.Image = graphics.pb_pass_disabled.Image
        MainFrm.pb_player2_pass.Tag = "disabled"
        MainFrm.pb_player2_swap.Image = graphics.pb_swap_disabled.Image
        MainFrm.pb_player2_swap.Tag = "disabled"
        MainFrm.pb_letterbord_2.Image = graphics.pb_letterbord_inactive.Image
        MainFrm.lbl_player2.BackColor = Color.FromArgb(153, 157, 160)
        MainFrm.pb_letterbord_2.SendToBack()
        MainFrm.pb_letterbord_2.Enabled = False

        MainFrm.pb_player3_play.Image = graphics.pb_play_disabled.Image
        MainFrm.pb_player3_play.Tag = "disabled"
        MainFrm.pb_player3_pass.Image = graphics.pb_pass_disabled.Image
        MainFrm.pb_player3_pass.Tag = "disabled"
        MainFrm.pb_player3_swap.Image = graphics.pb_swap_disabled.Image
        MainFrm.pb_player3_swap.Tag = "disabled"
        MainFrm.pb_letterbord_3.Image = graphics.pb_letterbord_inactive.Image
        MainFrm.lbl_player3.BackColor = Color.FromArgb(153, 157, 160)
        MainFrm.pb_letterbord_3.SendToBack()
        MainFrm.pb_letterbord_3.Enabled = False

        MainFrm.pb_player4_play.Image = graphics.pb_play_disabled.Image
        MainFrm.pb_player4_play.Tag = "disabled"
        MainFrm.pb_player4_pass.Image = graphics.pb_pass_disabled.Image
        MainFrm.pb_player4_pass.Tag = "disabled"
        MainFrm.pb_player4_swap.Image = graphics.pb_swap_disabled.Image
        MainFrm.pb_player4_swap.Tag = "disabled"
        MainFrm.pb_letterbord_4.Image = graphics.pb_letterbord_inactive.Image
        MainFrm.lbl_player4.BackColor = Color.FromArgb(153, 157, 160)
        MainFrm.pb_letterbord_4.SendToBack()
        MainFrm.pb_letterbord_4.Enabled = False

    End Sub

    ''' <summary>
    ''' Restores player 1's rack to the state saved in SinglePlayerLetters, a comma-separated list
    ''' of tile indices where an empty field is an empty slot, e.g. "12,,40,7,,3,99". The list needs
    ''' at least seven fields, and each non-empty field must convert with CInt to an index into
    ''' Letters.
    ''' </summary>
    Public Sub ResetBordjeSinglePlayer()

        Dim woord() As String
        Dim pb As PictureBox = Nothing
        Dim idx As Integer

        ' Tiles now on the rack that are missing from the saved list go back to the bag. This must
        ' run before the Tags are overwritten below. Empty slots are never put back.
        If NotOnSavedRack(SinglePlayerLetters, MainFrm.pb_player1_letter1.Tag) Then PutBackInBag(MainFrm.pb_player1_letter1.Tag)
        If NotOnSavedRack(SinglePlayerLetters, MainFrm.pb_player1_letter2.Tag) Then PutBackInBag(MainFrm.pb_player1_letter2.Tag)
        If NotOnSavedRack(SinglePlayerLetters, MainFrm.pb_player1_letter3.Tag) Then PutBackInBag(MainFrm.pb_player1_letter3.Tag)
        If NotOnSavedRack(SinglePlayerLetters, MainFrm.pb_player1_letter4.Tag) Then PutBackInBag(MainFrm.pb_player1_letter4.Tag)
        If NotOnSavedRack(SinglePlayerLetters, MainFrm.pb_player1_letter5.Tag) Then PutBackInBag(MainFrm.pb_player1_letter5.Tag)
        If NotOnSavedRack(SinglePlayerLetters, MainFrm.pb_player1_letter6.Tag) Then PutBackInBag(MainFrm.pb_player1_letter6.Tag)
        If NotOnSavedRack(SinglePlayerLetters, MainFrm.pb_player1_letter7.Tag) Then PutBackInBag(MainFrm.pb_player1_letter7.Tag)

        ' Fields woord(0) to woord(6) map in order to rack slots 1 to 7, and each slot's Tag
        ' receives its field's text.
        woord = SinglePlayerLetters.Split(CChar(","))
        ' A tile that a swap put into the bag since is on the rack again.
        TakeOutOfBag(woord)

        MainFrm.pb_player1_letter1.Tag = woord(0)
        ' An empty field leaves the slot without a tile, so it shows the focus frame image
        ' instead.
        If MainFrm.pb_player1_letter1.Tag = "" Then
            MainFrm.pb_player1_letter1.Image = graphics.pb_focuskader2.Image
        Else
            idx = CInt(woord(0))
            ' A blank tile loses its chosen letter, so the lookup becomes "pb_" and shows the blank
            ' image.
            If idx = BlankTile1 Or idx = BlankTile2 Then Letters(idx).Letter = " "
            ' LetterPictureName(idx) must name a PictureBox on the graphics form, because the
            ' result of TryCast is used below without a Nothing check.
            pb = TryCast(graphics.Controls(LetterPictureName(idx)), PictureBox)
            MainFrm.pb_player1_letter1.Image = pb.Image
        End If

        MainFrm.pb_player1_letter2.Tag = woord(1)
        If MainFrm.pb_player1_letter2.Tag = "" Then
            MainFrm.pb_player1_letter2.Image = graphics.pb_focuskader2.Image
        Else
            idx = CInt(woord(1))
            If idx = BlankTile1 Or idx = BlankTile2 Then Letters(idx).Letter = " "
            pb = TryCast(graphics.Controls(LetterPictureName(idx)), PictureBox)
            MainFrm.pb_player1_letter2.Image = pb.Image
        End If

        MainFrm.pb_player1_letter3.Tag = woord(2)
        If MainFrm.pb_player1_letter3.Tag = "" Then
            MainFrm.pb_player1_letter3.Image = graphics.pb_focuskader2.Image
        Else
            idx = CInt(woord(2))
            If idx = BlankTile1 Or idx = BlankTile2 Then Letters(idx).Letter = " "
            pb = TryCast(graphics.Controls(LetterPictureName(idx)), PictureBox)
            MainFrm.pb_player1_letter3.Image = pb.Image
        End If

        MainFrm.pb_player1_letter4.Tag = woord(3)
        If MainFrm.pb_player1_letter4.Tag = "" Then
            MainFrm.pb_player1_letter4.Image = graphics.pb_focuskader2.Image
        Else
            idx = CInt(woord(3))
            If idx = BlankTile1 Or idx = BlankTile2 Then Letters(idx).Letter = " "
            pb = TryCast(graphics.Controls(LetterPictureName(idx)), PictureBox)
            MainFrm.pb_player1_letter4.Image = pb.Image
        End If

        MainFrm.pb_player1_letter5.Tag = woord(4)
        If MainFrm.pb_player1_letter5.Tag = "" Then
            MainFrm.pb_player1_letter5.Image = graphics.pb_focuskader2.Image
        Else
            idx = CInt(woord(4))
            If idx = BlankTile1 Or idx = BlankTile2 Then Letters(idx).Letter = " "
            pb = TryCast(graphics.Controls(LetterPictureName(idx)), PictureBox)
            MainFrm.pb_player1_letter5.Image = pb.Image
        End If

        MainFrm.pb_player1_letter6.Tag = woord(5)
        If MainFrm.pb_player1_letter6.Tag = "" Then
            MainFrm.pb_player1_letter6.Image = graphics.pb_focuskader2.Image
        Else
            idx = CInt(woord(5))
            If idx = BlankTile1 Or idx = BlankTile2 Then Letters(idx).Letter = " "
            pb = TryCast(graphics.Controls(LetterPictureName(idx)), PictureBox)
            MainFrm.pb_player1_letter6.Image = pb.Image
        End If

        MainFrm.pb_player1_letter7.Tag = woord(6)
        If MainFrm.pb_player1_letter7.Tag = "" Then
            MainFrm.pb_player1_letter7.Image = graphics.pb_focuskader2.Image
            ' When the last slot is empty the method returns here, which has the same effect as
            ' the If/Else used for the other six slots.
            Exit Sub
        End If
        idx = CInt(woord(6))
        If idx = BlankTile1 Or idx = BlankTile2 Then Letters(idx).Letter = " "
        pb = TryCast(graphics.Controls(LetterPictureName(idx)), PictureBox)
        MainFrm.pb_player1_letter7.Image = pb.Image

    End Sub

    ''' <summary>
    ''' Linear search of Init.ExtraWoord for a record whose Woord equals the argument, stopping at
    ''' the first match. Returns False when the list is Nothing or empty, or when no record matches.
    ''' </summary>
    Public Function AlreadyInExtraWoord(Woord As String) As Boolean

        Dim r As Boolean = False

        If Init.ExtraWoord Is Nothing Then
            r = False
        Else
            For Each word As Init.ExtraWordRecord In Init.ExtraWoord
                If word.Woord = Woord Then
                    r = True
                    Exit For
                End If
            Next
        End If
        AlreadyInExtraWoord = r

    End Function


    ''' <summary>
    ''' Re-activates the rack and pass button of PreviousPlayer, counted from 0, so 0 is player 1
    ''' and 3 is player 4. Play and swap are left as they are, and any other value changes nothing.
    ''' </summary>
    Public Sub EnableBordjePreviousPlayer()

        Select Case PreviousPlayer

            Case 0
                MainFrm.pb_letterbord_1.Enabled = True
                MainFrm.pb_player1_pass.Image = graphics.pb_pass_enabled.Image
                MainFrm.pb_player1_pass.Tag = "enabled"
                MainFrm.pb_letterbord_1.Image = graphics.pb_letterbord_active.Image
                ' The active colour here is the counterpart of the grey that DisAbleAllBordjes
                ' sets.
                MainFrm.lbl_player1.BackColor = Color.FromArgb(9, 107, 110)
                MainFrm.pb_letterbord_1.SendToBack()

            Case 1
                MainFrm.pb_letterbord_2.Enabled = True
                MainFrm.pb_player2_pass.Image = graphics.pb_pass_enabled.Image
                MainFrm.pb_player2_pass.Tag = "enabled"
                MainFrm.pb_letterbord_2.Image = graphics.pb_letterbord_active.Image
                MainFrm.lbl_player2.BackColor = Color.FromArgb(9, 107, 110)
                MainFrm.pb_letterbord_2.SendToBack()

            Case 2
                MainFrm.pb_letterbord_3.Enabled = True
                MainFrm.pb_player3_pass.Image = graphics.pb_pass_enabled.Image
                MainFrm.pb_player3_pass.Tag = "enabled"
                MainFrm.pb_letterbord_3.Image = graphics.pb_letterbord_active.Image
                MainFrm.lbl_player3.BackColor = Color.FromArgb(9, 107, 110)
                MainFrm.pb_letterbord_3.SendToBack()

            Case 3
                MainFrm.pb_letterbord_4.Enabled = True
                MainFrm.pb_player4_pass.Image = graphics.pb_pass_enabled.Image
                MainFrm.pb_player4_pass.Tag = "enabled"
                MainFrm.pb_letterbord_4.Image = graphics.pb_letterbord_active.Image
                MainFrm.lbl_player4.BackColor = Color.FromArgb(9, 107, 110)
                MainFrm.pb_letterbord_4.SendToBack()

        End Select

    End Sub


    ''' <summary>
    ''' Returns True when word checking is off or the word is a line of the dictionary file. Returns
    ''' False when the word is not found, the file is missing, or any exception occurs. Woord is
    ''' passed ByRef but never changed.
    ''' </summary>
    Public Function ValidateWord(ByRef Woord As String) As Boolean

        If DebugRun Then WriteLog("[ValidateWord] start met controle van woord " & Woord)

        Try
            Dim binnenhetwoord As Boolean = False
            Dim bestand As String = ""

            ' With the words checkbox cleared, every word is accepted and no file is opened.
            If Not MainFrm.chk_words.Checked Then
                binnenhetwoord = True
                If DebugRun Then WriteLog("[ValidateWord] controle niet gewenst")
            Else

                '-- controleer voorkomen in woordenbank. 
                If My.Settings.Dictionary = "Dutch" Then
                    ' Any setting other than "Dutch" selects the English file, and both files are
                    ' looked for in the executable's folder.
                    bestand = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "sowpods.nl.dic")
                Else
                    bestand = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "sowpods.en.dic")
                End If

                If DebugRun Then WriteLog("[ValidateWord] woordenboek =" & bestand)
                If Not (File.Exists(bestand)) Then
                    ' The message covers only the settings "Dutch" and "English"; for any other
                    ' setting the missing file goes unreported. In every case the result stays
                    ' False.
                    Select Case My.Settings.Dictionary
                        Case "Dutch"
                            MsgBox("Scrabble kan het woordenboek sowpods.nl.dic niet vinden.", MsgBoxStyle.Critical, "Scrabble zegt:")
                        Case "English"
                            MsgBox("Scrabble cannot find dictionary sowpods.en.dic", MsgBoxStyle.Critical, "Scrabble says:")
                    End Select
                Else
                    If DebugRun Then WriteLog("[ValidateWord] open file eerste keer")

                    Dim objReader As New System.IO.StreamReader(bestand)
                    Do While objReader.Peek() <> -1
                        ' Each line is trimmed but not lowercased before it is compared with the
                        ' lowercased word, so only lowercase entries can match; e.g. "DEN" is
                        ' looked up as "den". The scan reads the whole file if needed and stops at
                        ' the first hit.
                        If Trim(objReader.ReadLine()) = LCase(Woord) Then
                            If DebugRun Then WriteLog("[ValidateWord] woord gevonden")

                            binnenhetwoord = True
                            Exit Do
                        End If
                    Loop
                    objReader.Close()
                    objReader.Dispose()
                    objReader = Nothing

                    If binnenhetwoord = False Then
                        If DebugRun Then WriteLog("[ValidateWord] eerste run niets gevonden, open file nog een keer")
                        'Open naar aanleiding van probleen beginnend woord "DEN"
                        Dim objReader2 As New System.IO.StreamReader(bestand)
                        Do While objReader2.Peek <> -1
                            If Trim(objReader2.ReadLine()) = LCase(Woord) Then
                                If DebugRun Then WriteLog("[ValidateWord] in tweede instantie woord gevonden")

                                binnenhetwoord = True
                                Exit Do
                            End If
                        Loop
                        objReader2.Close()
                        objReader2.Dispose()
                        objReader2 = Nothing
                    End If
                End If

            End If

            If DebugRun Then WriteLog("[ValidateWord] einde.Conclusie = " & binnenhetwoord)
            ValidateWord = binnenhetwoord

        Catch ex As Exception
            ' Any error while reading is shown to the user and counts as an invalid word.
            MsgBox("[ValidateWord] unexpected error: " & ex.Message)
            If DebugRun Then WriteLog("[ValidateWord] unexpected error: " & ex.Message)
            ValidateWord = False
        End Try

    End Function


    ''' <summary>
    ''' Animates a tile image from Bron to Bestemming through the shared pb_temp box, then gives
    ''' Bestemming that image; Bron's own image is not changed here. Both Location values are used
    ''' as given, as coordinates in the form where pb_temp is placed.
    ''' </summary>
    Public Sub MoveFromA2B(ByRef Bron As PictureBox, ByRef Bestemming As PictureBox)

        Try

            MainFrm.pb_temp.Image = Bron.Image
            ' Making the form pb_temp's parent lets the moving copy be drawn as a direct child of
            ' the form, over the form's other controls once brought to front.
            MainFrm.pb_temp.Parent = MainFrm
            MainFrm.pb_temp.Location = New Point(Bron.Location.X, Bron.Location.Y)
            ' DoEvents lets the form repaint between steps, since the animation runs on the UI
            ' thread with Sleep.
            Application.DoEvents()
            MainFrm.pb_temp.Visible = True

            Dim LoopTime As Integer = 10 ' hoe lang een loop duurt in ms
            Dim vertraging As Integer = 50
            Dim XRichting As Single
            Dim currentX As Single
            Dim currentY As Single

            MainFrm.pb_temp.BringToFront()
            MainFrm.ToolTip.SetToolTip(Bron, "")

            Dim XVan As Long = MainFrm.pb_temp.Location.X
            Dim YVan As Long = MainFrm.pb_temp.Location.Y
            Dim XNaar As Long = Bestemming.Location.X
            Dim YNaar As Long = Bestemming.Location.Y

            XVan = MainFrm.pb_temp.Location.X
            YVan = MainFrm.pb_temp.Location.Y
            XNaar = Bestemming.Location.X
            YNaar = Bestemming.Location.Y
            Dim yStap As Long
            Dim xStap As Long

            ' Same row: the copy slides horizontally 4 px per 10 ms frame. For example, going from
            ' X 100 to X 300 takes 51 frames. If X also matches, the loop runs once.
            If YVan = YNaar Then
                XRichting = 1.0
                If XNaar > XVan Then xStap = 4 Else xStap = -4
                currentY = YVan
                For currentX = XVan To XNaar Step xStap * XRichting
                    ' New Point takes Integers, so the Single positions are converted implicitly,
                    ' with rounding.
                    MainFrm.pb_temp.Location = New Point(currentX, currentY)
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(LoopTime)
                    MainFrm.pb_temp.BringToFront()
                Next
                ' The loop stops short of XNaar when the distance is not a multiple of 4, so Left
                ' is snapped to the destination.
                MainFrm.pb_temp.Left = Bestemming.Left
            Else
                ' Otherwise Y moves 10 px per 50 ms frame and X moves in proportion, with
                ' XRichting as the X change per pixel of Y. For example, from (100,200) to
                ' (300,400) XRichting is 200/200 = 1, so X gains 10 in each of 21 frames and ends
                ' at 310, because X is advanced before each draw.
                If YNaar > YVan Then yStap = 10 Else yStap = -10
                XRichting = (XNaar - XVan) / Math.Abs(YVan - YNaar)
                currentX = XVan
                For currentY = YVan To YNaar Step yStap
                    currentX += XRichting * Math.Abs(yStap)
                    MainFrm.pb_temp.Location = New Point(currentX, currentY)
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(vertraging)
                    MainFrm.pb_temp.BringToFront()
                Next
                ' Snapping both coordinates removes that overshoot and any part of the Y distance
                ' that is not a multiple of 10.
                MainFrm.pb_temp.Left = Bestemming.Left
                MainFrm.pb_temp.Top = Bestemming.Top
            End If

            MainFrm.pb_temp.BringToFront()
            Bestemming.BringToFront()
            ' Only after the animation does the destination receive the image. pb_temp is then
            ' hidden and moved back to the origin for the next move.
            Bestemming.Image = MainFrm.pb_temp.Image
            MainFrm.pb_temp.Visible = False
            MainFrm.pb_temp.Location = New Point(0, 0)

        Catch ex As Exception
            ' Error details go to the log only when DebugRun is set, and a message box is always
            ' shown. The move is abandoned, so Bestemming keeps whatever image it had.
            If DebugRun Then WriteLog("------ERROR DUMP------")
            If DebugRun Then WriteLog("[MoveFromA2B] Error")
            If DebugRun Then WriteLog(GetErrorLineNumber(ex))
            If DebugRun Then WriteLog(ex.Message)
            If DebugRun Then WriteLog(ex.StackTrace)
            If DebugRun Then WriteLog("----------------------")
            MsgBox("[MoveFromA2B] Error: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns "Error at Line: n" for frame 0 of ex's stack trace, the frame where it was thrown. n
    ''' is 0 when no debug symbols supply line information.
    ''' </summary>
    Public Function GetErrorLineNumber(ByRef ex As Exception) As String

        Dim trace As New System.Diagnostics.StackTrace(True)
        trace = New System.Diagnostics.StackTrace(ex, True)
        GetErrorLineNumber = "Error at Line: " & trace.GetFrame(0).GetFileLineNumber().ToString

    End Function

End Module
End Namespace
