' Builds the 104-tile letter set for a Dutch game and lays out the four players' rack controls on
' the main form. InitLettersNL replaces the shared Letters array. It resets every tile's flags,
' then gives each contiguous index range one letter and point value, and stores the two blank
' positions in BlankTile1 and BlankTile2. Fixate_Parent_LetterBordjes touches only form controls.
' It marks the rack and swap pictures as drop targets, parents each player's seven tile pictures
' and three action pictures onto that player's rack picture at fixed offsets, and sends each rack
' behind its children. The two methods share no state.
Namespace Scrabble
Partial Module Init
    ''' <summary>
    ''' Calling this again discards the previous Letters array, so every tile goes back into the bag
    ''' and loses any lock or word membership from a game in progress.
    ''' </summary>
    Sub InitLettersNL()
        ' In Visual Basic the bound 103 is the highest index, so this allocates 104 records,
        ' indices 0 through 103.
        Letters = New LettersRecord(103) {}
        ' Inx is set equal to the array position, so a record copied out of the array still knows
        ' which slot it came from. The three flags start every tile free, in the bag and not yet
        ' part of a word on the board.
        For i = 0 To 103
            Letters(i).Inx = i
            Letters(i).IsLocked = False
            Letters(i).InBag = True
            Letters(i).PartOfExistingWord = False
        Next
        ' The ranges that follow run back to back from 0 to 103 with no gaps or overlaps, so each
        ' record gets exactly one letter. Changing one range's bounds means shifting its
        ' neighbours too, or some tiles are left with no letter or are overwritten.
        For i = 0 To 5
            Letters(i).Letter = "A"
            Letters(i).Waarde = 1
        Next

        For i = 6 To 7
            Letters(i).Letter = "B"
            Letters(i).Waarde = 3
        Next
        For i = 8 To 9
            Letters(i).Letter = "C"
            Letters(i).Waarde = 5
        Next
        For i = 10 To 14
            Letters(i).Letter = "D"
            Letters(i).Waarde = 2
        Next
        ' E gets the largest range, 18 tiles from 15 to 32; for example, index 20 falls here and
        ' becomes an E worth 1 point.
        For i = 15 To 32
            Letters(i).Letter = "E"
            Letters(i).Waarde = 1
        Next
        For i = 33 To 34
            Letters(i).Letter = "F"
            Letters(i).Waarde = 4
        Next
        For i = 35 To 37
            Letters(i).Letter = "G"
            Letters(i).Waarde = 3
        Next
        For i = 38 To 39
            Letters(i).Letter = "H"
            Letters(i).Waarde = 4
        Next
        For i = 40 To 43
            Letters(i).Letter = "I"
            Letters(i).Waarde = 1
        Next
        For i = 44 To 45
            Letters(i).Letter = "J"
            Letters(i).Waarde = 4
        Next
        For i = 46 To 48
            Letters(i).Letter = "K"
            ' N is the second largest group, ten tiles from 55 to 64.
            Letters(i).Waarde = 3
        Next
        For i = 49 To 51
            Letters(i).Letter = "L"
            Letters(i).Waarde = 3
        Next
        For i = 52 To 54
            Letters(i).Letter = "M"
            Letters(i).Waarde = 3
        Next
        For i = 55 To 64
            Letters(i).Letter = "N"
            Letters(i).Waarde = 1
        Next
        For i = 65 To 70
            Letters(i).Letter = "O"
            Letters(i).Waarde = 1
        Next
        For i = 71 To 72

            Letters(i).Letter = "P"
            Letters(i).Waarde = 3
        Next
        ' Q is a single tile at index 73, so it is set directly rather than in a loop.
        Letters(73).Letter = "Q"
        Letters(73).Waarde = 10
        For i = 74 To 78
            Letters(i).Letter = "R"
            Letters(i).Waarde = 2
        Next
        For i = 79 To 83
            Letters(i).Letter = "S"
            Letters(i).Waarde = 2
        Next
        For i = 84 To 88
            Letters(i).Letter = "T"
            Letters(i).Waarde = 2
        Next
        For i = 89 To 91
            Letters(i).Letter = "U"
            Letters(i).Waarde = 4
        Next
        ' The two blanks hold a space and are worth 0 points. They sit between U and V in index
        ' order, not at the end of the array.
        For i = 92 To 93
            Letters(i).Letter = " "
            Letters(i).Waarde = 0
        Next
        ' These two values must match the blank range above; if the blank indices move, these
        ' assignments have to move with them.
        BlankTile1 = 92
        BlankTile2 = 93
        For i = 94 To 95
            Letters(i).Letter = "V"
            Letters(i).Waarde = 4
        Next
        For i = 96 To 97
            Letters(i).Letter = "W"
            Letters(i).Waarde = 5
        Next
        ' X and Y are single tiles at 98 and 99, worth 10 and 8 points.
        Letters(98).Letter = "X"
        Letters(98).Waarde = 10
        Letters(99).Letter = "Y"
        Letters(99).Waarde = 8
        For i = 100 To 101
            Letters(i).Letter = "Z"
            Letters(i).Waarde = 4
        Next
        ' These last two tiles store the two-character string "IJ" as one tile, so the Letter
        ' field must not assume a single character. Across all 104 tiles the point values add up
        ' to 240.
        For i = 102 To 103
            Letters(i).Letter = "IJ"
            Letters(i).Waarde = 4
        Next

    End Sub
    ''' <summary>
    ''' Before the existing steps, player 1's seven rack pictures get fixed images (S, C, R, A, B,
    ''' B, L) taken from the graphics form. The racks of players 2 to 4 get no image here.
    ''' </summary>
    Sub Fixate_Parent_LetterBordjes()
        'This Sub enables the tiles to follow their sprite-parents.
        'It first defines the tile's parent = sprite
        'After that it defines the relative locations.
        MainFrm.pb_player1_letter1.Image = graphics.pb_S.Image
        MainFrm.pb_player1_letter2.Image = graphics.pb_C.Image
        MainFrm.pb_player1_letter3.Image = graphics.pb_R.Image
        MainFrm.pb_player1_letter4.Image = graphics.pb_A.Image
        MainFrm.pb_player1_letter5.Image = graphics.pb_B.Image
        MainFrm.pb_player1_letter6.Image = graphics.pb_B.Image
        MainFrm.pb_player1_letter7.Image = graphics.pb_L.Image
        ' AllowDrop lets each of the 28 rack pictures, seven per player for four players, accept
        ' drag-and-drop, so tiles can be dropped back onto any rack slot.
        MainFrm.pb_player1_letter1.AllowDrop = True
        MainFrm.pb_player1_letter2.AllowDrop = True
        MainFrm.pb_player1_letter3.AllowDrop = True
        MainFrm.pb_player1_letter4.AllowDrop = True
        MainFrm.pb_player1_letter5.AllowDrop = True
        MainFrm.pb_player1_letter6.AllowDrop = True
        MainFrm.pb_player1_letter7.AllowDrop = True
        MainFrm.pb_player2_letter1.AllowDrop = True
        MainFrm.pb_player2_letter2.AllowDrop = True
        MainFrm.pb_player2_letter3.AllowDrop = True
        MainFrm.pb_player2_letter4.AllowDrop = True
        MainFrm.pb_player2_letter5.AllowDrop = True
        MainFrm.pb_player2_letter6.AllowDrop = True
        MainFrm.pb_player2_letter7.AllowDrop = True
        MainFrm.pb_player3_letter1.AllowDrop = True
        MainFrm.pb_player3_letter2.AllowDrop = True
        MainFrm.pb_player3_letter3.AllowDrop = True
        MainFrm.pb_player3_letter4.AllowDrop = True
        MainFrm.pb_player3_letter5.AllowDrop = True
        MainFrm.pb_player3_letter6.AllowDrop = True
        MainFrm.pb_player3_letter7.AllowDrop = True
        MainFrm.pb_player4_letter1.AllowDrop = True
        MainFrm.pb_player4_letter2.AllowDrop = True
        MainFrm.pb_player4_letter3.AllowDrop = True
        MainFrm.pb_player4_letter4.AllowDrop = True
        MainFrm.pb_player4_letter5.AllowDrop = True
        MainFrm.pb_player4_letter6.AllowDrop = True
        MainFrm.pb_player4_letter7.AllowDrop = True
        'The idea is that the tiles remain visible for the dragging player to read though.
        MainFrm.pb_player1_letter1.Parent = MainFrm.pb_letterbord_1
        MainFrm.pb_player1_letter2.Parent = MainFrm.pb_letterbord_1
        MainFrm.pb_player1_letter3.Parent = MainFrm.pb_letterbord_1
        MainFrm.pb_player1_letter4.Parent = MainFrm.pb_letterbord_1
        MainFrm.pb_player1_letter5.Parent = MainFrm.pb_letterbord_1
        MainFrm.pb_player1_letter6.Parent = MainFrm.pb_letterbord_1
        MainFrm.pb_player1_letter7.Parent = MainFrm.pb_letterbord_1
        MainFrm.pb_player1_play.Parent = MainFrm.pb_letterbord_1
        MainFrm.pb_player1_swap.Parent = MainFrm.pb_letterbord_1
        MainFrm.pb_player1_pass.Parent = MainFrm.pb_letterbord_1
        'The tiles will follow their "sprite-parents" in movements
        'Then define the relative Locations
        MainFrm.pb_player1_letter1.Location = New System.Drawing.Point(10, 1)
        ' Once parented, these coordinates are measured inside the rack picture, not the form.
        ' Slots are 51 pixels apart, 10, 61, 112 up to 316, all on row 1.
        MainFrm.pb_player1_letter2.Location = New System.Drawing.Point(61, 1)
        MainFrm.pb_player1_letter3.Location = New System.Drawing.Point(112, 1)
        MainFrm.pb_player1_letter4.Location = New System.Drawing.Point(163, 1)
        MainFrm.pb_player1_letter5.Location = New System.Drawing.Point(214, 1)
        MainFrm.pb_player1_letter6.Location = New System.Drawing.Point(265, 1)
        MainFrm.pb_player1_letter7.Location = New System.Drawing.Point(316, 1)
        ' The play, swap and pass pictures sit in a second row at y 58, 63 pixels apart (135, 198,
        ' 261). Because they are also children of the rack, they move with it.
        MainFrm.pb_player1_play.Location = New System.Drawing.Point(135, 58)
        MainFrm.pb_player1_swap.Location = New System.Drawing.Point(198, 58)
        MainFrm.pb_player1_pass.Location = New System.Drawing.Point(261, 58)
        ' Sending the rack to the back of the z-order keeps it from covering its tile and button
        ' pictures.
        MainFrm.pb_letterbord_1.SendToBack()
        ' Player 2's rack repeats player 1's layout exactly: the same ten controls, the same
        ' offsets and the same z-order step, on pb_letterbord_2.
        MainFrm.pb_player2_letter1.Parent = MainFrm.pb_letterbord_2
        MainFrm.pb_player2_letter2.Parent = MainFrm.pb_letterbord_2
        MainFrm.pb_player2_letter3.Parent = MainFrm.pb_letterbord_2
        MainFrm.pb_player2_letter4.Parent = MainFrm.pb_letterbord_2
        MainFrm.pb_player2_letter5.Parent = MainFrm.pb_letterbord_2
        MainFrm.pb_player2_letter6.Parent = MainFrm.pb_letterbord_2
        MainFrm.pb_player2_letter7.Parent = MainFrm.pb_letterbord_2
        MainFrm.pb_player2_play.Parent = MainFrm.pb_letterbord_2
        MainFrm.pb_player2_swap.Parent = MainFrm.pb_letterbord_2
        MainFrm.pb_player2_pass.Parent = MainFrm.pb_letterbord_2
        MainFrm.pb_player2_letter1.Location = New System.Drawing.Point(10, 1)
        MainFrm.pb_player2_letter2.Location = New System.Drawing.Point(61, 1)
        MainFrm.pb_player2_letter3.Location = New System.Drawing.Point(112, 1)
        MainFrm.pb_player2_letter4.Location = New System.Drawing.Point(163, 1)
        MainFrm.pb_player2_letter5.Location = New System.Drawing.Point(214, 1)
        MainFrm.pb_player2_letter6.Location = New System.Drawing.Point(265, 1)
        MainFrm.pb_player2_letter7.Location = New System.Drawing.Point(316, 1)
        MainFrm.pb_player2_play.Location = New System.Drawing.Point(135, 58)
        MainFrm.pb_player2_swap.Location = New System.Drawing.Point(198, 58)
        MainFrm.pb_player2_pass.Location = New System.Drawing.Point(261, 58)
        MainFrm.pb_letterbord_2.SendToBack()
        ' Player 3 uses the identical layout on pb_letterbord_3; a change to the offsets should be
        ' made in all four player blocks to keep the racks alike.
        MainFrm.pb_player3_letter1.Parent = MainFrm.pb_letterbord_3
        MainFrm.pb_player3_letter2.Parent = MainFrm.pb_letterbord_3
        MainFrm.pb_player3_letter3.Parent = MainFrm.pb_letterbord_3
        MainFrm.pb_player3_letter4.Parent = MainFrm.pb_letterbord_3
        MainFrm.pb_player3_letter5.Parent = MainFrm.pb_letterbord_3
        MainFrm.pb_player3_letter6.Parent = MainFrm.pb_letterbord_3
        MainFrm.pb_player3_letter7.Parent = MainFrm.pb_letterbord_3
        MainFrm.pb_player3_play.Parent = MainFrm.pb_letterbord_3
        MainFrm.pb_player3_swap.Parent = MainFrm.pb_letterbord_3
        MainFrm.pb_player3_pass.Parent = MainFrm.pb_letterbord_3
        MainFrm.pb_player3_letter1.Location = New System.Drawing.Point(10, 1)
        MainFrm.pb_player3_letter2.Location = New System.Drawing.Point(61, 1)
        MainFrm.pb_player3_letter3.Location = New System.Drawing.Point(112, 1)
        MainFrm.pb_player3_letter4.Location = New System.Drawing.Point(163, 1)
        MainFrm.pb_player3_letter5.Location = New System.Drawing.Point(214, 1)
        MainFrm.pb_player3_letter6.Location = New System.Drawing.Point(265, 1)
        MainFrm.pb_player3_letter7.Location = New System.Drawing.Point(316, 1)
        MainFrm.pb_player3_play.Location = New System.Drawing.Point(135, 58)
        MainFrm.pb_player3_swap.Location = New System.Drawing.Point(198, 58)
        MainFrm.pb_player3_pass.Location = New System.Drawing.Point(261, 58)
        MainFrm.pb_letterbord_3.SendToBack()
        ' Player 4 completes the set on pb_letterbord_4 with the same parents, offsets and z-order
        ' step as the other three.
        MainFrm.pb_player4_letter1.Parent = MainFrm.pb_letterbord_4
        MainFrm.pb_player4_letter2.Parent = MainFrm.pb_letterbord_4
        MainFrm.pb_player4_letter3.Parent = MainFrm.pb_letterbord_4
        MainFrm.pb_player4_letter4.Parent = MainFrm.pb_letterbord_4
        MainFrm.pb_player4_letter5.Parent = MainFrm.pb_letterbord_4
        MainFrm.pb_player4_letter6.Parent = MainFrm.pb_letterbord_4
        MainFrm.pb_player4_letter7.Parent = MainFrm.pb_letterbord_4
        MainFrm.pb_player4_play.Parent = MainFrm.pb_letterbord_4
        MainFrm.pb_player4_swap.Parent = MainFrm.pb_letterbord_4
        MainFrm.pb_player4_pass.Parent = MainFrm.pb_letterbord_4
        MainFrm.pb_player4_letter1.Location = New System.Drawing.Point(10, 1)
        MainFrm.pb_player4_letter2.Location = New System.Drawing.Point(61, 1)
        MainFrm.pb_player4_letter3.Location = New System.Drawing.Point(112, 1)
        MainFrm.pb_player4_letter4.Location = New System.Drawing.Point(163, 1)
        MainFrm.pb_player4_letter5.Location = New System.Drawing.Point(214, 1)
        MainFrm.pb_player4_letter6.Location = New System.Drawing.Point(265, 1)
        MainFrm.pb_player4_letter7.Location = New System.Drawing.Point(316, 1)
        MainFrm.pb_player4_play.Location = New System.Drawing.Point(135, 58)
        MainFrm.pb_player4_swap.Location = New System.Drawing.Point(198, 58)
        MainFrm.pb_player4_pass.Location = New System.Drawing.Point(261, 58)
        MainFrm.pb_letterbord_4.SendToBack()
        ' The seven swap pictures also become drop targets, so tiles can be dragged onto them as
        ' well as onto the racks.
        MainFrm.pb_swap1.AllowDrop = True
        MainFrm.pb_swap2.AllowDrop = True
        MainFrm.pb_swap3.AllowDrop = True
        MainFrm.pb_swap4.AllowDrop = True
        MainFrm.pb_swap5.AllowDrop = True
        MainFrm.pb_swap6.AllowDrop = True
        MainFrm.pb_swap7.AllowDrop = True
    End Sub

End Module
End Namespace
