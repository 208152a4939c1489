Namespace Scrabble
Partial Public Class MainFrm
    Inherits Form

    ''' <summary>
    ''' Runs when a tile is dropped on player four's rack slot 3. Windows Forms raises DragDrop only
    ''' on a control whose AllowDrop is True, and only when the drag ends with an Effect other than
    ''' None.
    ''' </summary>
    Private Sub pb_player4_letter3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter3.DragDrop
        ' The prefix stops before the slot number, so slots 3 to 7 all pass the same string
        ' "pb_player4_letter". Keep the five copies identical, or one slot will be handled
        ' differently from its neighbours.
        Dim ControleName$ = "pb_player4_letter"
        ' Only sender and e differ between the rack handlers, so the slot that received the drop
        ' can be told apart only through sender. The dropped data travels in e.Data.
        DoLetterBordDragDrop(sender, e, ControleName)
    End Sub

    ''' <summary>
    ''' Same as slot 3. Only the Handles target differs, and it must name a WithEvents control of
    ''' exactly that name, or the file stops compiling.
    ''' </summary>
    Private Sub pb_player4_letter4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter4.DragDrop
        ' Must stay equal to the prefix used by the other slots of player four.
        Dim ControleName$ = "pb_player4_letter"
        ' e is handed on untouched, so DoLetterBordDragDrop sees e.Data, e.KeyState and the drop
        ' point exactly as Windows Forms delivered them. Unlike the board handlers below, e.X and
        ' e.Y here are screen coordinates, not positions inside the slot. They need PointToClient
        ' before they can be compared with the slot's own bounds.
        DoLetterBordDragDrop(sender, e, ControleName)
    End Sub

    ''' <summary>
    ''' Same as slot 3, for slot 5.
    ''' </summary>
    Private Sub pb_player4_letter5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter5.DragDrop
        ' The $ type character makes this local a String. Putting As String on the same
        ' declaration as well would not compile, so changing the type means dropping the $ first.
        Dim ControleName$ = "pb_player4_letter"
        ' Slot 5 reaches the same routine as its neighbours, and only sender marks the drop as
        ' slot 5. Any check inside DoLetterBordDragDrop that compares sender against particular
        ' controls decides how this slot behaves.
        DoLetterBordDragDrop(sender, e, ControleName)
    End Sub

    ''' <summary>
    ''' Same as slot 3, for slot 6.
    ''' </summary>
    Private Sub pb_player4_letter6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter6.DragDrop
        ' The local is created afresh on every drop and lives only for this call, so nothing
        ' carries over from one drop on slot 6 to the next.
        Dim ControleName$ = "pb_player4_letter"
        ' An exception thrown by DoLetterBordDragDrop is not caught here. It leaves the handler
        ' and propagates out to the Windows Forms message loop, ending the drop at that point.
        DoLetterBordDragDrop(sender, e, ControleName)
    End Sub

    ''' <summary>
    ''' Same as slot 3, for slot 7.
    ''' </summary>
    Private Sub pb_player4_letter7_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter7.DragDrop
        ' The compiler does not check this text. Changing it for slot 7 alone would still build,
        ' but DoLetterBordDragDrop would then get a prefix that differs from the one slots 3 to 6
        ' send.
        Dim ControleName$ = "pb_player4_letter"
        ' e.AllowedEffect tells which effects the drag source permits. This handler reads neither
        ' it nor e.Effect, so any decision based on them is left to DoLetterBordDragDrop.
        DoLetterBordDragDrop(sender, e, ControleName)
    End Sub




    ''' <summary>
    ''' Pressing a board square starts moving its tile. Every square from here on has its own
    ''' handler with the same one-line body. The names follow a row letter plus a two-digit column,
    ''' 01 to 15, and each Handles clause has to match its control's name.
    ''' </summary>
    Private Sub pb_A01_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A01.MouseDown
        ' MouseDown fires for every mouse button and no button is filtered here, so right and
        ' middle clicks reach DoMatrixletterMouseDown too. e.Button is the only way to tell them
        ' apart. sender is the only value that identifies the pressed square, because every square
        ' makes this same call.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' The column is written with two digits so the names keep one length and sort in board order.
    ''' pb_A02 sorts before pb_A10, whereas a one-digit pb_A2 would sort after pb_A10 because "2" is
    ''' greater than "1".
    ''' </summary>
    Private Sub pb_A02_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A02.MouseDown
        ' Because sender is typed Object, this call compiles whatever control type pb_A02 is,
        ' provided the control raises a MouseDown that carries MouseEventArgs.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Handles attaches this method through the WithEvents field pb_A03. Assigning a different
    ''' control to that field moves the handler onto the new control, and assigning Nothing detaches
    ''' it, after which the square stops responding.
    ''' </summary>
    Private Sub pb_A03_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A03.MouseDown
        ' A double-click raises MouseDown twice. The second call arrives with e.Clicks equal to 2,
        ' and both calls reach DoMatrixletterMouseDown with no filtering in between.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Being Private does not stop Handles from wiring this method, because the wiring lives inside
    ''' the same class and the control's event still reaches it.
    ''' </summary>
    Private Sub pb_A04_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A04.MouseDown
        ' e.X and e.Y are measured from the top-left corner of pb_A04 itself, so the same point
        ' inside any square gives the same numbers. Which square was pressed has to come from
        ' sender.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_A05_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A05.MouseDown
        ' e here is MouseEventArgs, not the DragEventArgs of the rack handlers above. e.Delta
        ' stays 0 for a press because only wheel events fill it.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_A06_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A06.MouseDown
        ' Removing this handler would still compile, but pressing A06 would then start no move
        ' while every other square still would.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' If another method also lists pb_A07.MouseDown in a Handles clause, a single press runs both
    ''' of them.
    ''' </summary>
    Private Sub pb_A07_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A07.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Worked example: in pb_A08 the row is A and the column is 08, the eighth of the columns 01 to
    ''' 15, so seven columns lie on either side of it.
    ''' </summary>
    Private Sub pb_A08_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A08.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_A09_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A09.MouseDown
        ' The call runs on the UI thread, and the form cannot repaint or take other input until
        ' DoMatrixletterMouseDown returns. Slow work there therefore freezes the whole board.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_A10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A10.MouseDown
        ' MouseDown comes before MouseUp and Click for the same press, so DoMatrixletterMouseDown
        ' runs while the button is still held down.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_A11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A11.MouseDown
        ' For MouseDown, e.Button names the single button that was just pressed.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_A12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A12.MouseDown
        ' MouseEventArgs carries no keyboard state, so whether Shift or Control was held during
        ' the press has to be read from Control.ModifierKeys.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_A13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A13.MouseDown
        ' A square whose Enabled is False raises no MouseDown, so this call is never reached for
        ' it. The same holds while the control is hidden.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_A14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A14.MouseDown
        ' If DoMatrixletterMouseDown starts a drag with DoDragDrop, that call blocks until the
        ' drop ends, so this handler returns only after the drag is over.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' pb_A15 ends row A. The next handler begins row B at column 01, so the column resets while
    ''' the row letter moves on by one.
    ''' </summary>
    Private Sub pb_A15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_A15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub


    ''' <summary>
    ''' Row B uses the same pattern as row A, with sender identifying the square.
    ''' </summary>
    Private Sub pb_B01_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B01.MouseDown
        ' sender arrives as the pb_B01 control object itself, so a reference test such as sender
        ' Is pb_B01 identifies the square without reading its Name.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_B02_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B02.MouseDown
        ' Worked example: pb_B02 is the second row letter and the second column, one row letter
        ' and one column on from pb_A01.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_B03_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B03.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_B04_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B04.MouseDown
        ' The handler sets nothing on e and returns nothing. Whatever the press changes lives in
        ' the state DoMatrixletterMouseDown touches.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_B05_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B05.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_B06_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B06.MouseDown
        ' e.Location holds the same point as e.X and e.Y, packed as a Point and still relative to
        ' pb_B06 rather than to the board.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_B07_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B07.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_B08_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B08.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_B09_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B09.MouseDown
        ' Only the control under the pointer raises MouseDown, so one press reaches exactly one of
        ' these square handlers unless another Handles clause names the same event.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_B10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B10.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_B11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B11.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_B12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_B13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B13.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Worked example: pb_B14 sits in column 14, one before the last column 15. Its name sorts
    ''' directly after pb_B13 because both digits are kept.
    ''' </summary>
    Private Sub pb_B14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_B15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_B15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Row C uses the same pattern as row A.
    ''' </summary>
    Private Sub pb_C01_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C01.MouseDown
        ' Row C handlers share the same shape, so a change to how a press is handled belongs in
        ' DoMatrixletterMouseDown, where it reaches every square at once, rather than in one of
        ' these bodies.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C02_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C02.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C03_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C03.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C04_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C04.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C05_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C05.MouseDown
        ' Worked example: pb_C05 is the third row letter and the fifth column, so counted from
        ' pb_A01 it is two row letters and four columns away.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C06_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C06.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C07_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C07.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C08_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C08.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C09_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C09.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C10.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C11.MouseDown
        ' The Handles target names the event on the field, pb_C11.MouseDown. Pointing it at
        ' another square's field would send that square's presses here twice over, and presses on
        ' pb_C11 would start no move.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C13.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_C15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Row D uses the same pattern as row A.
    ''' </summary>
    Private Sub pb_D01_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D01.MouseDown
        ' The MouseEventArgs e carries Button, Clicks and the press point, and all of it goes on
        ' to DoMatrixletterMouseDown unchanged.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D02_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D02.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D03_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D03.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D04_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D04.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D05_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D05.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D06_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D06.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D07_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D07.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D08_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D08.MouseDown
        ' Worked example: pb_D08 is the fourth row letter and column 08, the middle of the columns
        ' 01 to 15.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D09_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D09.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D10.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D11.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D13.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_D15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub


    ''' <summary>
    ''' Row E uses the same pattern as row A.
    ''' </summary>
    Private Sub pb_E01_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E01.MouseDown
        ' sender is the control that raised the event, not a value fixed per method.
        ' DoMatrixletterMouseDown therefore gets the right square whichever of these methods runs,
        ' so what matters is only that each square is wired to some handler.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E02_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E02.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E03_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E03.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E04_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E04.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E05_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E05.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E06_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E06.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E07_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E07.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E08_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E08.MouseDown
        ' Worked example: pb_E08 is the fifth row letter and column 08, so it lies in the same
        ' column as pb_A08 through pb_D08.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E09_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E09.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E10.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E11.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E13.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_E15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub


    ''' <summary>
    ''' Row F uses the same pattern as row A.
    ''' </summary>
    Private Sub pb_F01_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F01.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F02_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F02.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F03_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F03.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F04_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F04.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F05_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F05.MouseDown
        ' Presses are forwarded one at a time on the UI thread, so two presses never run
        ' DoMatrixletterMouseDown at the same moment unless it pumps messages itself.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F06_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F06.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F07_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F07.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F08_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F08.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F09_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F09.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F10.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F11.MouseDown
        ' Worked example: pb_F11 is the sixth row letter and column 11, four columns before the
        ' last column, 15.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F13.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_F15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub


    ''' <summary>
    ''' Row G uses the same pattern as row A.
    ''' </summary>
    Private Sub pb_G01_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G01.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G02_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G02.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G03_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G03.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G04_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G04.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G05_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G05.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G06_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G06.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G07_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G07.MouseDown
        ' Worked example: pb_G07 is the seventh row letter and the seventh column, so its row and
        ' column counts are equal, like pb_A01 and pb_B02.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G08_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G08.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G09_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G09.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G10.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G11.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G13.MouseDown
        ' This handler applies no game rule of its own before forwarding the press.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_G15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub


    ''' <summary>
    ''' Row H uses the same pattern as row A.
    ''' </summary>
    Private Sub pb_H01_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H01.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H02_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H02.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H03_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H03.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H04_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H04.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H05_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H05.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H06_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H06.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H07_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H07.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H08_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H08.MouseDown
        ' Worked example: in pb_H08, H is the eighth row letter and 08 the eighth column, so both
        ' counts are 8.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H09_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H09.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H10.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H11.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H13.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_H15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub


    Private Sub pb_I01_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I01.MouseDown
        ' pb_I01 begins the ninth row letter, I, at column 01.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_I02_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I02.MouseDown
        ' As in every row, the call passes e through untouched, so e.Button and e.Clicks reach
        ' DoMatrixletterMouseDown exactly as Windows Forms reported them.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_I03_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I03.MouseDown
        ' pb_I03 is the third column of row I. Like every square handler, its whole effect depends
        ' on DoMatrixletterMouseDown.
        DoMatrixletterMouseDown(sender, e)
    End Sub

End Class
End Namespace
