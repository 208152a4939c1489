' Holds a Label1 click handler whose body is empty, so clicks do nothing.
Namespace Scrabble
Public Class graphics

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
End Namespace
