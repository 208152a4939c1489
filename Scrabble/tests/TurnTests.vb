Imports Scrabble

''' <summary>
''' A human player's turn in a game of two humans, through the board's, racks' and buttons' own
''' handlers: play a word, swap tiles, pass, and undo a play, a pass or a swap.
''' </summary>
Public Class TurnTests

    <Fact>
    Public Sub WordNotInTheListIsRefusedAndAWordOfItIsScoredWithThePremiumSquares()
        Dim dialogs = OnUiDialogs(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Try
                    Dim p = NewGame()
                    Dim rack = RackOf(frm, p)
                    ' Text dragged in from another program is refused by a rack slot, a square and a swap slot.
                    For Each target In {rack(1), frm.pb_H08, frm.pb_swap1}
                        Dim text As New DragEventArgs(New DataObject(DataFormats.Text, "QI"), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
                        Raise(target, "OnDragEnter", text)
                        Assert.Equal(DragDropEffects.None, text.Effect)
                    Next
                    Deal(frm, rack, 21, 97) ' I and Q
                    Drop(rack(0), frm.pb_H08)
                    Drop(rack(1), frm.pb_H09)
                    Press(Box(frm, p, "play"))
                    ' IQ is refused: the tiles stay where they lie, unscored, and the turn stays.
                    Assert.Equal({"21", "97"}, {frm.pb_H08.Tag, frm.pb_H09.Tag})
                    Assert.Equal("0000", Box(frm, p, "score").Text)
                    Assert.Equal(p, CurrentPlayer)

                    Drop(frm.pb_H09, frm.pb_H07)
                    Press(Box(frm, p, "play"))
                    ' QI, the I on the centre's double word square: (10 + 1) x 2.
                    Assert.Equal("022", Box(frm, p, "score").Text)
                    Assert.Equal(22, PlayerSequence(p).Score)
                    Assert.Equal("QI", WordsOnBoard.Last().Woord)
                    Assert.False(frm.pb_H07.AllowDrop Or frm.pb_H08.AllowDrop)
                    Assert.All(rack, Sub(s) Assert.NotEqual("", s.Tag))
                    Assert.Equal(1 - p, CurrentPlayer)
                Finally
                    restore()
                End Try
            End Sub)
        Assert.Equal({"Scrabble says:: IQ not found in the dictionary."}, dialogs)
    End Sub

    <Fact>
    Public Sub SwappedTilesGoBackToTheBagTheRackIsRefilledAndTheTurnPasses()
        Dim dialogs = OnUiDialogs(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Try
                    Dim p = NewGame()
                    Dim rack = RackOf(frm, p)
                    Dim swapped = Tags(rack).Take(2).ToList()
                    Dim inBag = Count_Parked_Letters()
                    Drop(rack(0), frm.pb_swap1)
                    Drop(rack(1), frm.pb_swap2)
                    Press(Box(frm, p, "swap"))

                    Assert.Equal({"", ""}, {frm.pb_swap1.Tag, frm.pb_swap2.Tag})
                    Assert.All(rack, Sub(s) Assert.NotEqual("", s.Tag))
                    Assert.Equal(inBag, Count_Parked_Letters())
                    ' Each tile goes back once its replacement is drawn, so the first one may be
                    ' drawn again for the second slot; the last one is in the bag.
                    Assert.All(swapped, Sub(t) Assert.True(Bag.Any(Function(b) b.Inx = CInt(t)) Xor Tags(rack).Contains(t)))
                    Assert.Contains(Bag, Function(b) b.Inx = CInt(swapped(1)))
                    Assert.Equal(1 - p, CurrentPlayer)
                Finally
                    restore()
                End Try
            End Sub)
        Assert.Empty(dialogs)
    End Sub

    <Fact>
    Public Sub PassGivesTheTurnToTheNextPlayerUnscoredAndASecondPassInARowAsksToEndTheGame()
        Dim dialogs = OnUiDialogs(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Try
                    Dim p = NewGame()
                    Dim rack = Tags(RackOf(frm, p))
                    Press(Box(frm, p, "pass"))
                    Assert.Equal(1 - p, CurrentPlayer)
                    Assert.Equal(rack, Tags(RackOf(frm, p)))
                    Assert.Equal({"0000", "0000"}, {Box(frm, 0, "score").Text, Box(frm, 1, "score").Text})
                    Assert.Equal({"disabled", "enabled"}, {Box(frm, p, "pass").Tag, Box(frm, 1 - p, "pass").Tag})

                    ' Not answering yes keeps the game, and the turn with the player.
                    Press(Box(frm, 1 - p, "pass"))
                    Press(Box(frm, p, "pass"))
                    Assert.Equal(p, CurrentPlayer)
                    Assert.Equal("Running", GameStage)
                Finally
                    restore()
                End Try
            End Sub)
        Assert.Contains("Passed for a second time in a row", Assert.Single(dialogs))
    End Sub

    <Fact>
    Public Sub UndoOfAPlayPutsTheWordBackOnTheRackAndEveryTileDrawnSinceInTheBag()
        Dim dialogs = OnUiDialogs(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Try
                    ' The undone turn is not the game's first, so its rack was saved when the turn
                    ' passed.
                    Dim first = NewGame()
                    Dim p = 1 - first
                    Dim rack = RackOf(frm, p)
                    Deal(frm, rack, 12, 44, 10, 23, 45, 67, 89) ' A and T; kept tiles whose numbers hold every digit
                    Press(Box(frm, first, "pass"))
                    Dim before = Tags(rack)

                    Drop(rack(0), frm.pb_H08)
                    Drop(rack(1), frm.pb_H09)
                    Press(Box(frm, p, "play"))
                    Assert.Equal("004", Box(frm, p, "score").Text)
                    ' A tile drawn is an E numbered 0 to 9, so its number is part of a kept tile's.
                    ' At most seven of them are on the other rack and two were drawn: one is in the bag.
                    Deal(frm, rack, Bag.First(Function(b) b.Inx < 10).Inx)
                    Dim drawn = Tags(rack).Except(before).ToList()
                    Assert.Equal(2, drawn.Count)

                    Press(frm.pb_undo)
                    Assert.Equal(before, Tags(rack))
                    Assert.All(before, Sub(t) Assert.False(Letters(CInt(t)).InBag))
                    Assert.All(drawn, Sub(t) Assert.True(Letters(CInt(t)).InBag))
                    AssertEveryTileOnARackOrInTheBagOnce(frm)
                    Assert.Equal({"", ""}, {frm.pb_H08.Tag, frm.pb_H09.Tag})
                    Assert.Equal("0000", Box(frm, p, "score").Text)
                    Assert.Equal(p, CurrentPlayer)
                Finally
                    restore()
                End Try
            End Sub, DialogResult.OK)
        Assert.StartsWith("Scrabble says:: This action will give the turn back", Assert.Single(dialogs))
    End Sub

    <Fact>
    Public Sub UndoOfAPassOrASwapGivesTheTurnBackWithTheRackAsItWasAndAPassThenHandsItOn()
        Dim dialogs = OnUiDialogs(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Try
                    Dim p = NewGame()
                    Dim rack = RackOf(frm, p)
                    Dim before = Tags(rack)
                    Press(Box(frm, p, "pass"))
                    Press(frm.pb_undo)
                    Assert.Equal(p, CurrentPlayer)
                    Assert.Equal(before, Tags(rack))

                    Drop(rack(0), frm.pb_swap1)
                    Drop(rack(1), frm.pb_swap2)
                    Press(Box(frm, p, "swap"))
                    Press(frm.pb_undo)
                    Assert.Equal(p, CurrentPlayer)
                    Assert.Equal(before, Tags(rack))
                    AssertEveryTileOnARackOrInTheBagOnce(frm)
                    ' The undone pass does not count as a first one.
                    Press(Box(frm, p, "pass"))
                    Assert.Equal(1 - p, CurrentPlayer)
                Finally
                    restore()
                End Try
            End Sub, DialogResult.OK)
        Assert.Equal(2, dialogs.Count)
        Assert.All(dialogs, Sub(d) Assert.StartsWith("Scrabble says:: This action will give the turn back", d))
    End Sub

    <Fact>
    Public Sub UndoInDutchPutsBackTheRacksDutchPicturesWithAnIJ()
        Dim dialogs = OnUiDialogs(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Dim stored = Global.My.MySettings.Default
                Dim language = (stored.LetterVerdeling, stored.Dictionary)
                Try
                    stored.LetterVerdeling = "NL" : stored.Dictionary = "Dutch"
                    Dim first = NewGame()
                    Dim p = 1 - first
                    Dim rack = RackOf(frm, p)
                    Deal(frm, rack, 15, 55, 102, 74, 84) ' E and N; IJ, R and T have Dutch pictures
                    Press(Box(frm, first, "pass"))
                    Dim pictures = rack.Select(Function(s) s.Image).ToList()

                    Drop(rack(0), frm.pb_H08)
                    Drop(rack(1), frm.pb_H09)
                    Press(Box(frm, p, "play"))
                    Assert.Equal("EN", WordsOnBoard.Last().Woord)
                    Press(frm.pb_undo)
                    Assert.Equal(pictures, rack.Select(Function(s) s.Image))
                    Assert.Same(Global.My.MyProject.Forms.graphics.NLpb_IJ.Image, rack(2).Image)
                Finally
                    stored.LetterVerdeling = language.Item1 : stored.Dictionary = language.Item2
                    restore()
                End Try
            End Sub, DialogResult.OK)
        Assert.StartsWith("Scrabble says:: This action will give the turn back", Assert.Single(dialogs))
    End Sub

    <Fact>
    Public Sub UndoOfAPlayWhoseRefillEmptiedTheBagPutsTheDrawnTileBack()
        Dim dialogs = OnUiDialogs(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Try
                    Dim first = NewGame()
                    Dim p = 1 - first
                    Dim rack = RackOf(frm, p)
                    Deal(frm, rack, 12, 44) ' A and T
                    For Each b In Bag.Skip(1) ' one tile is left in the bag, the others leave the game
                        Letters(b.Inx).InBag = False
                    Next
                    UpdateBag()
                    Dim last = Bag.Single().Inx
                    Press(Box(frm, first, "pass"))

                    Drop(rack(0), frm.pb_H08)
                    Drop(rack(1), frm.pb_H09)
                    Press(Box(frm, p, "play"))
                    Assert.Equal({"0", CStr(last), ""}, {frm.lbl_tile_count.Text, rack(0).Tag, rack(1).Tag})
                    Press(frm.pb_undo)
                    Assert.True(Letters(last).InBag)
                    Assert.Equal({last}, Bag.Select(Function(b) b.Inx))
                    Assert.Equal("1", frm.lbl_tile_count.Text)
                    Assert.All(rack, Sub(s) Assert.NotEqual("", s.Tag))
                Finally
                    restore()
                End Try
            End Sub, DialogResult.OK)
        Assert.StartsWith("Scrabble says:: This action will give the turn back", Assert.Single(dialogs))
    End Sub

    <Fact>
    Public Sub OnePlayerPlaysSwapsPassesPlaysAgainAndUndoesTheLastPlayWithTheTurnKept()
        Dim dialogs = OnUiDialogs(Of Form)(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Try
                    Press(frm.pb_new_game)
                    Assert.Equal(1, PlayerSequence.Length)
                    Dim rack = RackOf(frm, 0)
                    Deal(frm, rack, 97, 21) ' Q and I
                    Drop(rack(0), frm.pb_H07)
                    Drop(rack(1), frm.pb_H08)
                    Press(Box(frm, 0, "play"))
                    Assert.Equal("022", Box(frm, 0, "score").Text)

                    Deal(frm, rack, 44) ' T, for IT below the I after the swap
                    Dim inBag = Count_Parked_Letters()
                    Drop(rack(1), frm.pb_swap1)
                    Press(Box(frm, 0, "swap"))
                    Press(Box(frm, 0, "pass")) ' a lone player's pass button is off after a turn
                    Assert.Equal(0, CurrentPlayer)
                    Assert.All(rack, Sub(s) Assert.NotEqual("", s.Tag))
                    Assert.Equal({inBag, "022"}, {Count_Parked_Letters(), Box(frm, 0, "score").Text})

                    Dim before = Tags(rack)
                    Drop(rack(0), frm.pb_I08)
                    Press(Box(frm, 0, "play"))
                    Assert.Equal("IT", WordsOnBoard.Last().Woord)
                    Press(frm.pb_undo)
                    Assert.Equal(before, Tags(rack))
                    Assert.Equal({"", "97", "21"}, {frm.pb_I08.Tag, frm.pb_H07.Tag, frm.pb_H08.Tag})
                    Assert.Equal({inBag, "022"}, {Count_Parked_Letters(), Box(frm, 0, "score").Text})
                    Assert.Equal(0, CurrentPlayer)
                Finally
                    Global.My.MyProject.Forms.ChoosePlayers.chk_player1.Checked = False
                    restore()
                End Try
            End Sub,
            AddressOf OnePlayerAndOk)
        Assert.Equal(2, dialogs.Count)
        Assert.StartsWith("Scrabble says:: This action will give the turn back", dialogs(1))
    End Sub

    <Fact>
    Public Sub OnePlayerUndoRightAfterASwapTakesBackTheLastPlayAndTheTurnBeginsAgainWithThatRack()
        Dim dialogs = OnUiDialogs(Of Form)(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Try
                    Press(frm.pb_new_game)
                    Dim rack = RackOf(frm, 0)
                    Deal(frm, rack, 97, 21) ' Q and I
                    SaveStartPositionStartingPlayer() ' the turn begins with them, as a lone player cannot pass
                    Dim before = Tags(rack)
                    Drop(rack(0), frm.pb_H07)
                    Drop(rack(1), frm.pb_H08)
                    Press(Box(frm, 0, "play"))
                    Drop(rack(2), frm.pb_swap1) ' a tile kept from before the play
                    Press(Box(frm, 0, "swap"))
                    Press(frm.pb_undo)
                    Assert.Equal(before, Tags(rack))
                    AssertEveryTileOnARackOrInTheBagOnce(frm)

                    Drop(rack(0), frm.pb_H07)
                    Drop(rack(1), frm.pb_H08)
                    Press(Box(frm, 0, "play"))
                    Press(frm.pb_undo)
                    Assert.Equal(before, Tags(rack))
                    AssertEveryTileOnARackOrInTheBagOnce(frm)
                Finally
                    Global.My.MyProject.Forms.ChoosePlayers.chk_player1.Checked = False
                    restore()
                End Try
            End Sub,
            AddressOf OnePlayerAndOk)
        Assert.Equal(3, dialogs.Count)
    End Sub

    ''' <summary>Answers the players' dialog with Player 1 alone, a human, and any other dialog (the undo's confirmation) with OK.</summary>
    Private Shared Sub OnePlayerAndOk(f As Form)
        Dim choose = TryCast(f, ChoosePlayers)
        If choose Is Nothing Then f.DialogResult = DialogResult.OK : Return
        choose.chk_player1.Checked = True
        choose.cmb_player1.SelectedIndex = choose.cmb_player1.FindStringExact("Human Opponent")
        choose.btn_ok.PerformClick()
    End Sub

    ''' <summary>Every tile is on a player's rack or in the bag, once; the bag, its label and the tiles' flags agree.</summary>
    Private Shared Sub AssertEveryTileOnARackOrInTheBagOnce(frm As MainFrm)
        Dim bagged = Bag.Select(Function(b) b.Inx).OrderBy(Function(i) i).ToList()
        Dim racked = PlayerSequence.SelectMany(Function(p, i) RackOf(frm, i)).Select(Function(s) CInt(s.Tag))
        Assert.Equal(Enumerable.Range(0, Letters.Length), racked.Concat(bagged).OrderBy(Function(i) i))
        Assert.Equal(bagged, Letters.Where(Function(l) l.InBag).Select(Function(l) l.Inx))
        Assert.Equal(CStr(bagged.Count), frm.lbl_tile_count.Text)
    End Sub
End Class
