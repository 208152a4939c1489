Imports Scrabble

Public Class StartTests

    <Fact>
    Public Sub MainFormStartsShowingTheBoardAndPlayerOnesRack()
        OnUi(Sub()
                 Dim frm = Game()
                 ' The Like pattern matches rows A to O and a two-digit column from 00 to 19, and
                 ' only the 225 board squares of 15 x 15 have such names.
                 Dim squares = frm.Controls.OfType(Of PictureBox)().Where(Function(p) p.Name Like "pb_[A-O][01]#").ToList()
                 Assert.Equal(225, squares.Count)
                 ' Before the first word only the centre square accepts a dropped tile.
                 Assert.Equal({"pb_H08"}, squares.Where(Function(p) p.AllowDrop).Select(Function(p) p.Name))
                 ' Premium squares are counted by their AccessibleDescription; plain squares have
                 ' an empty one and are left out.
                 Dim premiums = squares.Where(Function(p) p.AccessibleDescription <> "").GroupBy(Function(p) p.AccessibleDescription).ToDictionary(Function(g) g.Key, Function(g) g.Count())
                 Assert.Equal(8, premiums("Triple Word Score"))
                 Assert.Equal(17, premiums("Double Word Score"))
                 Assert.Equal(12, premiums("Triple Letter Score"))
                 Assert.Equal(24, premiums("Double Letter Score"))
                 Assert.Equal("Double Word Score", frm.pb_H08.AccessibleDescription)
                 Assert.True(frm.pb_letterbord_1.Visible)
                 ' The rack slots are children of pb_letterbord_1, not of the form, so they are
                 ' searched there.
                 Dim rack = frm.pb_letterbord_1.Controls.OfType(Of PictureBox)().Where(Function(p) p.Name Like "pb_player1_letter#").ToList()
                 Assert.Equal(7, rack.Count)
                 Assert.All(rack, Sub(p) Assert.NotNull(p.Image))
                 Assert.StartsWith("Welcome to Scrabble!", frm.lbl_status.Items("status").Text)
             End Sub)
    End Sub

End Class
