Imports System.IO
Imports System.Reflection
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
                    ' As ChoosePlayers' OK button fills it: a human player 1 and a computer player 2.
                    PlayerSequence = {New PlayerRecord With {.Index = 1, .Player = "Player 1", .Name = "Player 1", .myTypeOfPlayer = HumanOpponent},
                                      New PlayerRecord With {.Index = 2, .Player = "Player 2", .Name = "Computer", .myTypeOfPlayer = ComputerOpponent}}
                    SetupNewGame()
                    ' The draw decides who starts; a human start passes the empty board on.
                    If frm.pb_H08.Tag = "" Then DoPass()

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
    Public Sub WordFinderListsTheWordsOfTheGivenLettersAndABlankStandsForAnyLetter()
        Dim dialogs = OnUiDialogs(
            Sub()
                Dim wf As New WordFinder()
                wf.Show()
                Try
                    Drop(wf.pb_Q, wf.pb_letter2)
                    Drop(wf.pb_I, wf.pb_letter3)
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

    ''' <summary>Drops a letter on a slot of the word finder, as its drag and drop does.</summary>
    Private Shared Sub Drop(source As PictureBox, slot As PictureBox)
        LetterBeingDragged = Letters(CInt(source.Tag)).Letter
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(slot, {New DragEventArgs(New DataObject(source), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
    End Sub

    ''' <summary>
    ''' Returns what puts the shared window back as the other tests expect it: every picture box,
    ''' label, the status text, and an idle game with the letters and players of the start.
    ''' </summary>
    Private Shared Function Keep(frm As MainFrm) As Action
        Dim all = Descendants(frm).ToList()
        Dim boxes = all.OfType(Of PictureBox)().Select(Function(p) (p, p.Image, p.Tag, p.AllowDrop, p.Enabled)).ToList()
        Dim labels = all.OfType(Of Label)().Select(Function(l) (l, l.Text, l.Visible, l.BackColor)).ToList()
        Dim status = frm.lbl_status.Items("status").Text
        Return Sub()
                   For Each b In boxes
                       b.p.Image = b.Image : b.p.Tag = b.Tag : b.p.AllowDrop = b.AllowDrop : b.p.Enabled = b.Enabled
                   Next
                   For Each l In labels
                       l.l.Text = l.Text : l.l.Visible = l.Visible : l.l.BackColor = l.BackColor
                   Next
                   frm.lbl_status.Items("status").Text = status
                   frm.lst_log.Items.Clear()
                   GameStage = "Idle"
                   InitPlayers()
                   InitLetters()
               End Sub
    End Function

    Private Shared Iterator Function Descendants(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each d In Descendants(c)
                Yield d
            Next
        Next
    End Function
End Class
