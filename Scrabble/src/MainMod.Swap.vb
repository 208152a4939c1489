' Swaps tiles a player has dragged onto the seven swap slots for freshly drawn letters, then ends
' that player's turn. AllowDropOnSwap opens or closes those slots as drop targets and, when
' closing, greys out the current player's swap button. DoSwap builds the Swap array in two passes:
' filled swap slots first, then the player's empty rack slots, paired by position. It then draws a
' new letter into each rack slot, puts the swapped-out letter back in the bag, clears the slot and
' passes the turn.
Namespace Scrabble
Partial Module MainMod

    ''' <summary>
    ''' Passing True only reopens the seven slots; the player's swap button is changed only when
    ''' Bool is False, so re-enabling it is left to other code.
    ''' </summary>
    Public Sub AllowDropOnSwap(ByVal Bool As Boolean) ' enable or disable dragging letters onto the swap area

        With MainFrm
            .pb_swap1.AllowDrop = Bool
            .pb_swap2.AllowDrop = Bool
            .pb_swap3.AllowDrop = Bool
            .pb_swap4.AllowDrop = Bool
            .pb_swap5.AllowDrop = Bool
            .pb_swap6.AllowDrop = Bool
            .pb_swap7.AllowDrop = Bool
            ' Only the button of the player whose turn it is gets the "disabled" tag and image;
            ' the other players' buttons stay as they are.
            Select Case CurrentPlayer
                Case 0
                    If Bool = False Then
                        .pb_player1_swap.Tag = "disabled"
                        .pb_player1_swap.Image = graphics.pb_swap_disabled.Image

                    End If
                Case 1
                    If Bool = False Then
                        .pb_player2_swap.Tag = "disabled"
                        .pb_player2_swap.Image = graphics.pb_swap_disabled.Image
                    End If
                Case 2
                    If Bool = False Then
                        .pb_player3_swap.Tag = "disabled"
                        .pb_player3_swap.Image = graphics.pb_swap_disabled.Image
                    End If
                Case 3
                    If Bool = False Then
                        .pb_player4_swap.Tag = "disabled"
                        .pb_player4_swap.Image = graphics.pb_swap_disabled.Image
                    End If

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Runs only from a swap button whose Tag reads "enabled", so the "disabled" tag set by
    ''' AllowDropOnSwap also blocks the click.
    ''' </summary>
    Sub DoSwap(sender As Object, e As EventArgs)

        Try
            If sender.tag <> "enabled" Then Exit Sub

            MainFrm.Cursor = Cursors.AppStarting
            Log("Swapping letter(s) from Swap Area..")
            Application.DoEvents()

            ' Sizes the array to one record per tile in the swap area; with no tiles this is an
            ' empty array and the turn still passes.
            ReDim Swap(CountLettersInSwapArea - 1) ' reset record count

            Dim pb As PictureBox = Nothing

            Dim RecordNmbr As Integer = -1
            Dim NewLetter As Integer
            For i = 1 To 7

                pb = TryCast(MainFrm.Controls("pb_swap" & i.ToString), PictureBox)
                ' A swap slot's Tag holds the index into Letters of the tile dropped on it, and an
                ' empty Tag means the slot is free.
                If pb.Tag <> "" Then
                    RecordNmbr += 1
                    Swap(RecordNmbr).SwapPictureBox = "pb_swap" & i.ToString
                    Swap(RecordNmbr).SwapIndex = CInt(pb.Tag)
                End If
            Next

            ' we have now a record with swap letters
            ' Loop through Letterrack to Find the empty cells

            RecordNmbr = -1

            ' Empty rack slots are paired with the swap records in the same left-to-right order,
            ' so this pass expects exactly as many empty rack slots as filled swap slots. For
            ' example, with tiles in pb_swap2 and pb_swap5 and empty rack slots 3 and 6, record 0
            ' pairs pb_swap2 with slot 3 and record 1 pairs pb_swap5 with slot 6.
            Select Case CurrentPlayer
                Case 0
                    For i = 1 To 7
                        pb = TryCast(MainFrm.pb_letterbord_1.Controls("pb_player1_letter" & i.ToString), PictureBox)
                        If pb.Tag = "" Then
                            RecordNmbr += 1
                            Swap(RecordNmbr).LetterPictureBox = "pb_player1_letter" & i.ToString
                            Swap(RecordNmbr).Letterparent = "pb_letterbord_1"
                        End If

                    Next
                Case 1
                    For i = 1 To 7
                        pb = TryCast(MainFrm.pb_letterbord_2.Controls("pb_player2_letter" & i.ToString), PictureBox)
                        If pb.Tag = "" Then
                            RecordNmbr += 1
                            Swap(RecordNmbr).LetterPictureBox = "pb_player2_letter" & i.ToString
                            Swap(RecordNmbr).Letterparent = "pb_letterbord_2"
                        End If

                    Next
                Case 2
                    For i = 1 To 7
                        pb = TryCast(MainFrm.pb_letterbord_3.Controls("pb_player3_letter" & i.ToString), PictureBox)
                        If pb.Tag = "" Then
                            RecordNmbr += 1
                            Swap(RecordNmbr).LetterPictureBox = "pb_player3_letter" & i.ToString
                            Swap(RecordNmbr).Letterparent = "pb_letterbord_3"
                        End If

                    Next
                Case 3
                    For i = 1 To 7
                        pb = TryCast(MainFrm.pb_letterbord_4.Controls("pb_player4_letter" & i.ToString), PictureBox)
                        If pb.Tag = "" Then
                            RecordNmbr += 1
                            Swap(RecordNmbr).LetterPictureBox = "pb_player4_letter" & i.ToString
                            Swap(RecordNmbr).Letterparent = "pb_letterbord_4"
                        End If

                    Next
            End Select


            ' Swapping pictureBoxes objects and Tags

            NewLetter = -1
            For i = 0 To Swap.Count - 1


                ' The stored parent name picks which rack panel to search, because the rack boxes
                ' are children of that panel, not of the form.
                Select Case Swap(i).Letterparent
                    Case "pb_letterbord_1"
                        pb = TryCast(MainFrm.pb_letterbord_1.Controls(Swap(i).LetterPictureBox), PictureBox)
                    Case "pb_letterbord_2"
                        pb = TryCast(MainFrm.pb_letterbord_2.Controls(Swap(i).LetterPictureBox), PictureBox)
                    Case "pb_letterbord_3"
                        pb = TryCast(MainFrm.pb_letterbord_3.Controls(Swap(i).LetterPictureBox), PictureBox)
                    Case "pb_letterbord_4"
                        pb = TryCast(MainFrm.pb_letterbord_4.Controls(Swap(i).LetterPictureBox), PictureBox)

                End Select


                ' Draw me a letter

                NewLetter = DrawLetter()


                Dim pb2 As PictureBox = TryCast(MainFrm.Controls(Swap(i).SwapPictureBox), PictureBox)
                ' The old tile goes back into the bag only after DrawLetter has picked the
                ' replacement.
                Letters(Swap(i).SwapIndex).InBag = True

                ' The drawn letter's index, as text, goes to the rack box found above, which fills
                ' the empty rack slot.
                RegisterLetterTakenFromBag(CStr(NewLetter), pb)
                Log("Swapped letter " & Letters(Swap(i).SwapIndex).Letter & " with letter " & Letters(NewLetter).Letter)

                ' Clearing the Tag frees the slot, so CountLettersInSwapArea and the next swap no
                ' longer count it.
                pb2.Tag = ""

                pb2.Image = graphics.pb_focuskader2.Image
                Application.DoEvents()

            Next
            Log("Swap completed, turn goes to next player..")
            ' A swap uses up the whole turn, so control passes to the next player even when no
            ' tile was swapped.
            SelectNextPlayer()
            MainFrm.Cursor = Cursors.Default
        Catch ex As Exception
            ' Any failure while swapping is shown in a message box, and the wait cursor is reset
            ' so the form does not stay busy.
            MsgBox("[doSwap] error: " & ex.Message, MsgBoxStyle.Critical, "Scrabble says:")
            MainFrm.Cursor = Cursors.Default
        End Try

    End Sub


End Module
End Namespace
