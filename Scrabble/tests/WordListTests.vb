Imports System.IO
Imports Scrabble

''' <summary>
''' The three readers of the English word list (the default settings: English, UK letters, word
''' checking on): the word check, the computer opponent and the word finder.
''' </summary>
Public Class WordListTests
    Private Shared ReadOnly English As String() = File.ReadAllLines(Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "sowpods.en.dic"))

    <Fact>
    Public Sub WordCheckAcceptsAWordOfTheListAndRefusesOneNotInIt()
        Dim dialogs = OnUiDialogs(
            Sub()
                Assert.True(Game().chk_words.Checked)
                Assert.True(ValidateWord("Quixotic"))
                Assert.False(ValidateWord("quixotix"))
            End Sub)
        Assert.Empty(dialogs)
    End Sub

    <Fact>
    Public Sub ComputerOpponentOpensThroughTheCentreWithAWordOfTheListAndScoresIt()
        Dim dialogs = OnUiDialogs(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Try
                    ' A game of two, whose second player becomes the computer with a rack that
                    ' makes words (A, T, E, A, I, I, N), and whose turn comes after the first's pass.
                    If NewGame() = 1 Then Press(Box(frm, 1, "pass"))
                    Deal(frm, RackOf(frm, 1), 12, 44, 11, 14, 21, 22, 41)
                    PlayerSequence(1).myTypeOfPlayer = ComputerOpponent
                    Press(Box(frm, 0, "pass"))

                    Dim word = WordsOnBoard.Single().Woord
                    Assert.Contains(LCase(word), English)
                    Dim row = String.Concat(Enumerable.Range(8, word.Length).Select(Function(c) Letters(CInt(frm.Controls("pb_H" & c.ToString("00")).Tag)).Letter))
                    Assert.Equal(word, row)
                    Assert.True(PlayerSequence(1).Score > 0)
                    Assert.Equal(PlayerSequence(1).Score, CInt(frm.player2_score.Text))
                    Assert.Equal(0, CurrentPlayer)
                Finally
                    restore()
                End Try
            End Sub)
        Assert.Empty(dialogs)
    End Sub

    <Fact>
    Public Sub ComputerOpponentPlaysABlankOnlyForTheLetterItLacksKeepsItsOtherBlankAndTakesNoOtherRacksTile()
        Dim dialogs = OnUiDialogs(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Try
                    ' Blank, Q, U, I, Z, E, blank: the longest word is QUINZE, one blank standing for
                    ' the N, and the list holds words before it that a blank does not complete.
                    If NewGame() = 1 Then Press(Box(frm, 1, "pass"))
                    Deal(frm, RackOf(frm, 1), 93, 97, 68, 21, 99, 0, 94)
                    PlayerSequence(1).myTypeOfPlayer = ComputerOpponent
                    Press(Box(frm, 0, "pass"))
                    Assert.Equal("QUINZE", WordsOnBoard.Single().Woord)
                    Assert.Single(RackOf(frm, 1), Function(s) Letters(CInt(s.Tag)).Letter = " ")
                    restore()

                    ' Now player one is the computer, with Q, U, I, Z, E, a blank and an empty slot,
                    ' and the other rack holds an N in that slot.
                    If NewGame() = 0 Then Press(Box(frm, 0, "pass"))
                    Dim own = RackOf(frm, 0), other = RackOf(frm, 1)
                    Deal(frm, own, 97, 68, 21, 99, 0, 93)
                    Deal(frm, {other(6)}, 38)
                    Letters(CInt(own(6).Tag)).InBag = True : own(6).Tag = "" : UpdateBag()
                    Dim held = Tags(other)
                    PlayerSequence(0).myTypeOfPlayer = ComputerOpponent
                    Press(Box(frm, 1, "pass"))
                    Assert.Equal("QUINZE", WordsOnBoard.Single().Woord)
                    Assert.Equal(held, Tags(other))
                Finally
                    restore()
                End Try
            End Sub)
        Assert.Empty(dialogs)
    End Sub

    <Fact>
    Public Sub WordFinderListsTheWordsOfTheGivenLettersAndABlankStandsForAnyLetter()
        Dim dialogs = OnUiDialogs(
            Sub()
                Dim wf As New WordFinder()
                wf.Show()
                Try
                    Drop(wf.pb_Q, wf.pb_letter2)
                    Drop(wf.pb_I, wf.pb_letter3)
                    ' A press on an empty slot and Escape while no search runs leave the search as it was.
                    Raise(wf.pb_letter5, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                    Raise(wf, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                    wf.btn_search.PerformClick()
                    Assert.Equal({"QI(11)"}, wf.lst_results.Items.Cast(Of String)().Select(Function(r) r.Trim()))

                    ' pb_ is the blank tile.
                    Drop(wf.pb_, wf.pb_letter4)
                    wf.btn_search.PerformClick()
                    Dim found = wf.lst_results.Items.Cast(Of String)().ToDictionary(Function(r) r.Split("("c)(0), Function(r) r)
                    Assert.Equal(Split("AI BI DI GI HI ID IF IN IO IS IT KI LI MI OI PI QI QIS SI TI XI"), found.Keys.OrderBy(Function(w) w))
                    Assert.EndsWith("(Blank Tile = S)", found("QIS"))
                    Assert.DoesNotContain("Blank", found("QI"))
                Finally
                    wf.btn_close.PerformClick()
                End Try
            End Sub)
        Assert.Empty(dialogs)
    End Sub
End Class
