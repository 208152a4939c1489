' Board cells in the O row, pb_O05 to pb_O15, hand their drops to DoMatrixLetterDragDrop, which
' receives the tile the drag came from (taken from the drag data) and the cell under the cursor
' (the event sender). The H key is split across two events: pressing it runs Do_H_Hotkey_Keydown
' and releasing it runs Park_Blanktile_indicators. F1 and a menu item open modal dialogs. The link
' label opens a dictionary lookup for its own text in the browser. Dispose frees the designer
' components before the base form.
Option Strict On

Namespace Scrabble
Partial Public Class MainFrm
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer

#Region "Form related code"

	''' <summary>
	''' All eleven O-row handlers share this same body and differ only in their Handles clause, so a
	''' change to drop behaviour belongs in DoMatrixLetterDragDrop rather than here.
	''' </summary>
	Private Sub pb_O05_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O05.DragDrop
		' A drag whose data holds no PictureBox is refused on DragEnter, so pb_From is always set.
		Dim pb_From As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
		' The receiving cell is the sender itself, so one handler shape serves any cell without
		' naming it in the body.
		Dim pb_To As PictureBox = CType(sender, PictureBox)
		' sender and pb_To are the same object, passed once untyped and once as a PictureBox.
		DoMatrixLetterDragDrop(sender, e, pb_From, pb_To)
	End Sub

	Private Sub pb_O06_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O06.DragDrop
		Dim pb_From As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
		Dim pb_To As PictureBox = CType(sender, PictureBox)
		DoMatrixLetterDragDrop(sender, e, pb_From, pb_To)
	End Sub

	Private Sub pb_O07_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O07.DragDrop
		Dim pb_From As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
		Dim pb_To As PictureBox = CType(sender, PictureBox)
		DoMatrixLetterDragDrop(sender, e, pb_From, pb_To)
	End Sub

	Private Sub pb_O08_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O08.DragDrop
		Dim pb_From As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
		Dim pb_To As PictureBox = CType(sender, PictureBox)
		DoMatrixLetterDragDrop(sender, e, pb_From, pb_To)
	End Sub

	Private Sub pb_O09_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O09.DragDrop
		Dim pb_From As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
		Dim pb_To As PictureBox = CType(sender, PictureBox)
		DoMatrixLetterDragDrop(sender, e, pb_From, pb_To)
	End Sub

	Private Sub pb_O10_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O10.DragDrop
		Dim pb_From As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
		Dim pb_To As PictureBox = CType(sender, PictureBox)
		DoMatrixLetterDragDrop(sender, e, pb_From, pb_To)
	End Sub

	Private Sub pb_O11_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O11.DragDrop
		Dim pb_From As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
		Dim pb_To As PictureBox = CType(sender, PictureBox)
		DoMatrixLetterDragDrop(sender, e, pb_From, pb_To)
	End Sub

	Private Sub pb_O12_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O12.DragDrop
		Dim pb_From As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
		Dim pb_To As PictureBox = CType(sender, PictureBox)
		DoMatrixLetterDragDrop(sender, e, pb_From, pb_To)
	End Sub

	Private Sub pb_O13_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O13.DragDrop
		Dim pb_From As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
		Dim pb_To As PictureBox = CType(sender, PictureBox)
		DoMatrixLetterDragDrop(sender, e, pb_From, pb_To)
	End Sub

	Private Sub pb_O14_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O14.DragDrop
		Dim pb_From As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
		Dim pb_To As PictureBox = CType(sender, PictureBox)
		DoMatrixLetterDragDrop(sender, e, pb_From, pb_To)
	End Sub

	Private Sub pb_O15_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O15.DragDrop
		Dim pb_From As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
		Dim pb_To As PictureBox = CType(sender, PictureBox)
		DoMatrixLetterDragDrop(sender, e, pb_From, pb_To)
	End Sub

	Private Sub MainFrm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		' Windows repeats KeyDown while a key is held, so Do_H_Hotkey_Keydown can run many times
		' before the single matching KeyUp.
		If e.KeyCode = Keys.H Then
			Do_H_Hotkey_Keydown()
		ElseIf e.KeyCode = Keys.F1 Then
			' ShowDialog blocks this handler until the word finder window is closed.
			WordFinder.ShowDialog()
		End If
	End Sub

	Private Sub MainFrm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
		If e.KeyCode = Keys.H Then
			' Releasing H is the counterpart to the press handled in MainFrm_KeyDown, so the two
			' calls come in pairs.
			Park_Blanktile_indicators()
		End If
	End Sub

	Private Sub AboutTheComputerOpponentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutTheComputerOpponentToolStripMenuItem.Click
		PC_Opponent.ShowDialog()
	End Sub

	Private Sub LinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel.LinkClicked
		Try
			' The label text is lower-cased and then escaped before being appended, so a label
			' reading "Qi Ra" becomes "qi%20ra" in the path.
			Process.Start("https://www.thefreedictionary.com/" & Uri.EscapeDataString(LCase(LinkLabel.Text)))
		Catch ex As Exception
			' Any failure to start the browser is shown to the user instead of escaping the event
			' handler.
			MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, Title:="Error while surfing to website.")
		End Try
	End Sub

#End Region

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' The Finally ensures the base form is disposed even if freeing the components throws.
		Try
			' When disposing is False the call comes from the finalizer, and managed components
			' must not be touched then.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

End Class
End Namespace
