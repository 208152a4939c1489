' Undoes a turn for the player given by Init.PreviousPlayer, counted from 0 for the first rack up
' to 3 for the fourth. RollBackBordjeAndBag works in a fixed order. It compares the rack as it is
' now with the rack saved when the turn began and passes each tile missing from the saved rack to
' PutBackInBag. Then it sets Init.Bag to that player's saved bag, rebuilds the seven rack slots
' from the saved tile numbers and their pictures, and last calls TakeOutOfBag. NotOnSavedRack
' serves the first step and TakeOutOfBag the last. The shared state is in Init (saved racks, saved
' bags, the two blank tile numbers, the Letters table) and in the Tag and Image of the MainFrm
' rack PictureBoxes.
Option Explicit On
Option Strict On

Namespace Scrabble
Partial Module MainMod

    ''' <summary>
    ''' The first Select must read the slots' Tags before the second Select overwrites them with the
    ''' saved rack. In the reverse order every slot would already match its saved number and no tile
    ''' would be returned. Each Case in both blocks is the same code for a different player's
    ''' controls, saved rack and saved bag. A change to one slot step has to be repeated in all 28
    ''' slot blocks of the second Select and all 28 checks of the first.
    ''' </summary>
    Public Sub RollBackBordjeAndBag()

        ' The saved rack split into its tile-number fields; it is filled by whichever Case matches
        ' and handed to TakeOutOfBag at the end.
        Dim Lijst() As String
        ' Holds the picture found for the current slot; it is reused for every slot and only its
        ' Image is copied.
        Dim LetterPb As PictureBox = Nothing
        ' Tile number parsed from a non-empty field, used as an index into Init.Letters and
        ' compared with the two blank tile numbers.
        Dim LetterNo As Integer

        '//------------------------
        '// Restore the Bag
        '//------------------------
        Select Case Init.PreviousPlayer
            ' Case 0 is the first player's rack because PreviousPlayer counts from 0. Each slot is
            ' tested on its own, so every tile that was not on the rack when the turn began goes
            ' back, however many there are, and a tile that was already there stays put.
            Case 0
                ' Only a tile whose number is not in Init.Player1Letters, the rack saved when the
                ' turn began, goes back into the bag; an empty slot is skipped.
                If NotOnSavedRack(Init.Player1Letters, MainFrm.pb_player1_letter1.Tag) Then PutBackInBag(CStr(MainFrm.pb_player1_letter1.Tag))
                If NotOnSavedRack(Init.Player1Letters, MainFrm.pb_player1_letter2.Tag) Then PutBackInBag(CStr(MainFrm.pb_player1_letter2.Tag))
                If NotOnSavedRack(Init.Player1Letters, MainFrm.pb_player1_letter3.Tag) Then PutBackInBag(CStr(MainFrm.pb_player1_letter3.Tag))
                If NotOnSavedRack(Init.Player1Letters, MainFrm.pb_player1_letter4.Tag) Then PutBackInBag(CStr(MainFrm.pb_player1_letter4.Tag))
                If NotOnSavedRack(Init.Player1Letters, MainFrm.pb_player1_letter5.Tag) Then PutBackInBag(CStr(MainFrm.pb_player1_letter5.Tag))
                If NotOnSavedRack(Init.Player1Letters, MainFrm.pb_player1_letter6.Tag) Then PutBackInBag(CStr(MainFrm.pb_player1_letter6.Tag))
                If NotOnSavedRack(Init.Player1Letters, MainFrm.pb_player1_letter7.Tag) Then PutBackInBag(CStr(MainFrm.pb_player1_letter7.Tag))
            ' Second player: the same seven checks against Init.Player2Letters with the pb_player2
            ' slots.
            Case 1
                If NotOnSavedRack(Init.Player2Letters, MainFrm.pb_player2_letter1.Tag) Then PutBackInBag(CStr(MainFrm.pb_player2_letter1.Tag))
                If NotOnSavedRack(Init.Player2Letters, MainFrm.pb_player2_letter2.Tag) Then PutBackInBag(CStr(MainFrm.pb_player2_letter2.Tag))
                If NotOnSavedRack(Init.Player2Letters, MainFrm.pb_player2_letter3.Tag) Then PutBackInBag(CStr(MainFrm.pb_player2_letter3.Tag))
                If NotOnSavedRack(Init.Player2Letters, MainFrm.pb_player2_letter4.Tag) Then PutBackInBag(CStr(MainFrm.pb_player2_letter4.Tag))
                If NotOnSavedRack(Init.Player2Letters, MainFrm.pb_player2_letter5.Tag) Then PutBackInBag(CStr(MainFrm.pb_player2_letter5.Tag))
                If NotOnSavedRack(Init.Player2Letters, MainFrm.pb_player2_letter6.Tag) Then PutBackInBag(CStr(MainFrm.pb_player2_letter6.Tag))
                If NotOnSavedRack(Init.Player2Letters, MainFrm.pb_player2_letter7.Tag) Then PutBackInBag(CStr(MainFrm.pb_player2_letter7.Tag))
            ' Third player: Init.Player3Letters with the pb_player3 slots.
            Case 2
                If NotOnSavedRack(Init.Player3Letters, MainFrm.pb_player3_letter1.Tag) Then PutBackInBag(CStr(MainFrm.pb_player3_letter1.Tag))
                If NotOnSavedRack(Init.Player3Letters, MainFrm.pb_player3_letter2.Tag) Then PutBackInBag(CStr(MainFrm.pb_player3_letter2.Tag))
                If NotOnSavedRack(Init.Player3Letters, MainFrm.pb_player3_letter3.Tag) Then PutBackInBag(CStr(MainFrm.pb_player3_letter3.Tag))
                If NotOnSavedRack(Init.Player3Letters, MainFrm.pb_player3_letter4.Tag) Then PutBackInBag(CStr(MainFrm.pb_player3_letter4.Tag))
                If NotOnSavedRack(Init.Player3Letters, MainFrm.pb_player3_letter5.Tag) Then PutBackInBag(CStr(MainFrm.pb_player3_letter5.Tag))
                If NotOnSavedRack(Init.Player3Letters, MainFrm.pb_player3_letter6.Tag) Then PutBackInBag(CStr(MainFrm.pb_player3_letter6.Tag))
                If NotOnSavedRack(Init.Player3Letters, MainFrm.pb_player3_letter7.Tag) Then PutBackInBag(CStr(MainFrm.pb_player3_letter7.Tag))
            ' Fourth player. A PreviousPlayer value outside 0 to 3 matches no Case here, so no
            ' tile is returned to the bag.
            Case 3
                If NotOnSavedRack(Init.Player4Letters, MainFrm.pb_player4_letter1.Tag) Then PutBackInBag(CStr(MainFrm.pb_player4_letter1.Tag))
                If NotOnSavedRack(Init.Player4Letters, MainFrm.pb_player4_letter2.Tag) Then PutBackInBag(CStr(MainFrm.pb_player4_letter2.Tag))
                If NotOnSavedRack(Init.Player4Letters, MainFrm.pb_player4_letter3.Tag) Then PutBackInBag(CStr(MainFrm.pb_player4_letter3.Tag))
                If NotOnSavedRack(Init.Player4Letters, MainFrm.pb_player4_letter4.Tag) Then PutBackInBag(CStr(MainFrm.pb_player4_letter4.Tag))
                If NotOnSavedRack(Init.Player4Letters, MainFrm.pb_player4_letter5.Tag) Then PutBackInBag(CStr(MainFrm.pb_player4_letter5.Tag))
                If NotOnSavedRack(Init.Player4Letters, MainFrm.pb_player4_letter6.Tag) Then PutBackInBag(CStr(MainFrm.pb_player4_letter6.Tag))
                If NotOnSavedRack(Init.Player4Letters, MainFrm.pb_player4_letter7.Tag) Then PutBackInBag(CStr(MainFrm.pb_player4_letter7.Tag))
        End Select

        '//------------------------
        '// Restore the Bordje
        '//------------------------
        Select Case Init.PreviousPlayer
            ' Same player index as the first Select, now writing the saved state back instead of
            ' reading the current one.
            Case 0
                ' Init.Bag takes the value saved in Init.Player1Bag for this player's turn.
                Init.Bag = Init.Player1Bag
                ' Shows the count for the restored bag; TakeOutOfBag refreshes the label again
                ' once the rack tiles are flagged.
                SetTileCountlabel()

                ' Example: "12,5,,40,3,7,88" splits into seven fields, and the empty third field
                ' becomes an empty slot. The saved rack must give at least seven fields, or
                ' reading Lijst(6) throws IndexOutOfRangeException.
                Lijst = Init.Player1Letters.Split(CChar(","))

                With MainFrm
                    ' Tag is set even when the field is empty, so a slot that held a new tile
                    ' during the turn loses its tile number here. The Tag is what NotOnSavedRack
                    ' reads on a later rollback.
                    .pb_player1_letter1.Tag = (Lijst(0))
                    ' A Tag of "" marks an empty slot, which gets the image of
                    ' graphics.pb_focuskader2 instead of a tile picture.
                    If CStr(.pb_player1_letter1.Tag) = "" Then
                        .pb_player1_letter1.Image = graphics.pb_focuskader2.Image
                    Else
                        ' CInt throws InvalidCastException for a field that is not a number. Every
                        ' non-empty field must therefore be a whole tile number within the bounds
                        ' of Init.Letters.
                        LetterNo = CInt(Lijst(0))
                        ' VB's Or evaluates both comparisons; a match with either blank number
                        ' marks the tile as a blank.
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            ' Clears whatever letter the blank was given, so it comes back to the
                            ' rack as a blank. This happens before the picture lookup below.
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        ' The picture is named as when the tile was drawn from the bag: "pb_K",
                        ' "NLpb_K" with the Dutch letters, "pb_" for a blank.
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        ' TryCast yields Nothing when graphics has no PictureBox of that name, and
                        ' reading LetterPb.Image would then throw NullReferenceException. Each
                        ' tile number must map to an existing picture control.
                        .pb_player1_letter1.Image = LetterPb.Image
                    End If

                    ' Slots two to seven repeat the same steps with Lijst(1) to Lijst(6).
                    .pb_player1_letter2.Tag = (Lijst(1))
                    If CStr(.pb_player1_letter2.Tag) = "" Then
                        .pb_player1_letter2.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(1))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player1_letter2.Image = LetterPb.Image
                    End If

                    .pb_player1_letter3.Tag = (Lijst(2))
                    If CStr(.pb_player1_letter3.Tag) = "" Then
                        .pb_player1_letter3.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(2))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player1_letter3.Image = LetterPb.Image
                    End If

                    .pb_player1_letter4.Tag = (Lijst(3))
                    If CStr(.pb_player1_letter4.Tag) = "" Then
                        .pb_player1_letter4.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(3))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player1_letter4.Image = LetterPb.Image
                    End If

                    .pb_player1_letter5.Tag = (Lijst(4))
                    If CStr(.pb_player1_letter5.Tag) = "" Then
                        .pb_player1_letter5.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(4))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player1_letter5.Image = LetterPb.Image
                    End If

                    .pb_player1_letter6.Tag = (Lijst(5))
                    If CStr(.pb_player1_letter6.Tag) = "" Then
                        .pb_player1_letter6.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(5))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player1_letter6.Image = LetterPb.Image
                    End If

                    ' Lijst(6) is the last field shown on the rack. Fields beyond the seventh are
                    ' not shown, yet TakeOutOfBag still flags them as out of the bag.
                    .pb_player1_letter7.Tag = (Lijst(6))
                    If CStr(.pb_player1_letter7.Tag) = "" Then
                        .pb_player1_letter7.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(6))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player1_letter7.Image = LetterPb.Image
                    End If
                End With

            ' Second player: bag from Init.Player2Bag and rack from Init.Player2Letters, shown in
            ' the pb_player2 slots.
            Case 1
                Init.Bag = Init.Player2Bag
                SetTileCountlabel()

                Lijst = Init.Player2Letters.Split(CChar(","))

                With MainFrm
                    .pb_player2_letter1.Tag = (Lijst(0))
                    If CStr(.pb_player2_letter1.Tag) = "" Then
                        .pb_player2_letter1.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(0))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player2_letter1.Image = LetterPb.Image
                    End If

                    .pb_player2_letter2.Tag = (Lijst(1))
                    If CStr(.pb_player2_letter2.Tag) = "" Then
                        .pb_player2_letter2.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(1))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player2_letter2.Image = LetterPb.Image
                    End If

                    .pb_player2_letter3.Tag = (Lijst(2))
                    If CStr(.pb_player2_letter3.Tag) = "" Then
                        .pb_player2_letter3.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(2))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player2_letter3.Image = LetterPb.Image
                    End If

                    .pb_player2_letter4.Tag = (Lijst(3))
                    If CStr(.pb_player2_letter4.Tag) = "" Then
                        .pb_player2_letter4.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(3))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player2_letter4.Image = LetterPb.Image
                    End If

                    .pb_player2_letter5.Tag = (Lijst(4))
                    If CStr(.pb_player2_letter5.Tag) = "" Then
                        .pb_player2_letter5.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(4))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player2_letter5.Image = LetterPb.Image
                    End If

                    .pb_player2_letter6.Tag = (Lijst(5))
                    If CStr(.pb_player2_letter6.Tag) = "" Then
                        .pb_player2_letter6.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(5))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player2_letter6.Image = LetterPb.Image
                    End If

                    .pb_player2_letter7.Tag = (Lijst(6))
                    If CStr(.pb_player2_letter7.Tag) = "" Then
                        .pb_player2_letter7.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(6))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player2_letter7.Image = LetterPb.Image
                    End If
                End With

            ' Third player: Init.Player3Bag and Init.Player3Letters with the pb_player3 slots.
            Case 2
                Init.Bag = Init.Player3Bag
                SetTileCountlabel()

                Lijst = Init.Player3Letters.Split(CChar(","))

                With MainFrm
                    .pb_player3_letter1.Tag = (Lijst(0))
                    If CStr(.pb_player3_letter1.Tag) = "" Then
                        .pb_player3_letter1.Image = graphics.pb_focuskader2.Image
                    Else
                        ' Example: a field "88" gives LetterNo 88. If Init.BlankTile1 or
                        ' Init.BlankTile2 is 88, Init.Letters(88).Letter becomes " " before its
                        ' picture is chosen.
                        LetterNo = CInt(Lijst(0))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player3_letter1.Image = LetterPb.Image
                    End If

                    .pb_player3_letter2.Tag = (Lijst(1))
                    If CStr(.pb_player3_letter2.Tag) = "" Then
                        .pb_player3_letter2.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(1))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player3_letter2.Image = LetterPb.Image
                    End If

                    .pb_player3_letter3.Tag = (Lijst(2))
                    If CStr(.pb_player3_letter3.Tag) = "" Then
                        .pb_player3_letter3.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(2))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player3_letter3.Image = LetterPb.Image
                    End If

                    .pb_player3_letter4.Tag = (Lijst(3))
                    If CStr(.pb_player3_letter4.Tag) = "" Then
                        .pb_player3_letter4.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(3))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player3_letter4.Image = LetterPb.Image
                    End If

                    .pb_player3_letter5.Tag = (Lijst(4))
                    If CStr(.pb_player3_letter5.Tag) = "" Then
                        .pb_player3_letter5.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(4))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player3_letter5.Image = LetterPb.Image
                    End If

                    .pb_player3_letter6.Tag = (Lijst(5))
                    If CStr(.pb_player3_letter6.Tag) = "" Then
                        .pb_player3_letter6.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(5))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player3_letter6.Image = LetterPb.Image
                    End If

                    .pb_player3_letter7.Tag = (Lijst(6))
                    If CStr(.pb_player3_letter7.Tag) = "" Then
                        .pb_player3_letter7.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(6))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player3_letter7.Image = LetterPb.Image
                    End If
                End With

            ' Fourth player: Init.Player4Bag and Init.Player4Letters with the pb_player4 slots.
            Case 3
                Init.Bag = Init.Player4Bag
                SetTileCountlabel()

                Lijst = Init.Player4Letters.Split(CChar(","))

                With MainFrm
                    .pb_player4_letter1.Tag = (Lijst(0))
                    If CStr(.pb_player4_letter1.Tag) = "" Then
                        .pb_player4_letter1.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(0))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player4_letter1.Image = LetterPb.Image
                    End If

                    .pb_player4_letter2.Tag = (Lijst(1))
                    If CStr(.pb_player4_letter2.Tag) = "" Then
                        .pb_player4_letter2.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(1))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player4_letter2.Image = LetterPb.Image
                    End If

                    .pb_player4_letter3.Tag = (Lijst(2))
                    If CStr(.pb_player4_letter3.Tag) = "" Then
                        .pb_player4_letter3.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(2))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player4_letter3.Image = LetterPb.Image
                    End If

                    .pb_player4_letter4.Tag = (Lijst(3))
                    If CStr(.pb_player4_letter4.Tag) = "" Then
                        .pb_player4_letter4.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(3))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player4_letter4.Image = LetterPb.Image
                    End If

                    .pb_player4_letter5.Tag = (Lijst(4))
                    If CStr(.pb_player4_letter5.Tag) = "" Then
                        .pb_player4_letter5.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(4))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player4_letter5.Image = LetterPb.Image
                    End If

                    .pb_player4_letter6.Tag = (Lijst(5))
                    If CStr(.pb_player4_letter6.Tag) = "" Then
                        .pb_player4_letter6.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(5))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player4_letter6.Image = LetterPb.Image
                    End If

                    .pb_player4_letter7.Tag = (Lijst(6))
                    If CStr(.pb_player4_letter7.Tag) = "" Then
                        .pb_player4_letter7.Image = graphics.pb_focuskader2.Image
                    Else
                        LetterNo = CInt(Lijst(6))
                        If LetterNo = Init.BlankTile1 Or LetterNo = Init.BlankTile2 Then
                            Init.Letters(LetterNo).Letter = " "
                        End If
                        LetterPb = TryCast(graphics.Controls(LetterPictureName(LetterNo)), PictureBox)
                        .pb_player4_letter7.Image = LetterPb.Image
                    End If
                End With

        End Select
        ' A tile that a swap put into the bag is on the restored rack again.
        TakeOutOfBag(Lijst)

    End Sub

    ''' <summary>
    ''' True when Tag, a rack slot's tile number, is none of the whole tile numbers in Saved, a rack
    ''' saved as comma-separated tile numbers. An empty slot gives False.
    ''' </summary>
    Private Function NotOnSavedRack(Saved As String, Tag As Object) As Boolean
        ' Example: Saved "12,5,,40,3,7,88" splits into seven strings. Tag "5" is found at index 1
        ' and gives False, while Tag "55" is found nowhere and gives True, even though "5" appears
        ' inside it. IndexOf compares whole strings, so "05" would not match "5". A Tag of Nothing
        ' counts as empty, because VB compares a Nothing string equal to "".
        Return CStr(Tag) <> "" AndAlso Array.IndexOf(Saved.Split(CChar(",")), CStr(Tag)) = -1
    End Function

    ''' <summary>
    ''' Takes the tiles of a restored rack, given as its tile numbers, out of the bag: each is no
    ''' longer InBag, and Bag and its label are rebuilt from the tiles' flags.
    ''' </summary>
    Private Sub TakeOutOfBag(Rack() As String)
        ' Every field of the split rack is visited, not just seven. An empty field is skipped, and
        ' a tile number listed twice is simply set to False twice.
        For Each Tag As String In Rack
            ' CInt throws InvalidCastException on a non-numeric field, and the number must be a
            ' valid index into Init.Letters.
            If Tag <> "" Then Init.Letters(CInt(Tag)).InBag = False
        Next
        ' UpdateBag runs only after every flag is set, so it sees all the restored tiles at once.
        UpdateBag()
        ' Runs after UpdateBag, so the label shows the count with the rack tiles taken out. It
        ' replaces the count set right after Init.Bag was restored.
        SetTileCountlabel()
    End Sub

End Module
End Namespace
