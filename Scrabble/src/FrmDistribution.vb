Namespace Scrabble
Public Class FrmDistribution

    Private Sub FrmDistribution_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' One line a letter of the set now in Init.Letters: its count and its value. The blank
        ' has the letter " ".
        lst_distribution.Items.Clear()
        For Each tile In Init.Letters.GroupBy(Function(l) l.Letter).OrderBy(Function(g) g.Key)
            lst_distribution.Items.Add(If(tile.Key = " ", "blank", tile.Key).PadRight(6) & (tile.Count() & " x").PadRight(7) & tile.First().Waarde & " point(s)")
        Next
    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Close()
    End Sub

End Class
End Namespace
