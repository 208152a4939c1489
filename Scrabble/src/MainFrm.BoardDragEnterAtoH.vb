Namespace Scrabble
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

#Region "MouseMove"
    ''' <summary>
    ''' MouseMove fires on every small pointer movement over the cell, whether or not a button is
    ''' held. DoMatrixLetterMouseMove therefore runs many times per gesture. e.Location is in this
    ''' cell's own client coordinates, not the form's. For example, a point 5 pixels right of the
    ''' cell's left edge reads X = 5 whichever cell raised the event.
    ''' </summary>
    Private Sub pb_O04_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O04.MouseMove
        ' The event goes through unchanged. The shared routine can tell cells apart only through
        ' sender, because nothing else passed here says which cell raised it.
        DoMatrixLetterMouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' Handles pb_O05.MouseMove ties this method to whatever control is stored in the pb_O05 field
    ''' at the moment, and the language requires that field to be declared WithEvents. Assigning a
    ''' different control to the field unhooks the old one and hooks the new one, so the handler
    ''' follows the field rather than one fixed instance.
    ''' </summary>
    Private Sub pb_O05_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O05.MouseMove
        ' Nothing here looks at e.Button. A hover with no button pressed arrives with
        ' MouseButtons.None, and movement with the left button held arrives with
        ' MouseButtons.Left. Any difference in how those two cases are treated therefore has to be
        ' made inside DoMatrixLetterMouseMove.
        DoMatrixLetterMouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' The method's own name plays no part in wiring; only the Handles clause does. Renaming
    ''' pb_O06_MouseMove changes nothing at run time. Changing pb_O06 in the Handles clause moves
    ''' the handler to another cell, and a target that matches no WithEvents field stops the build.
    ''' </summary>
    Private Sub pb_O06_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O06.MouseMove
        ' For a movement event, e.Clicks and e.Delta are zero. The values that carry information
        ' on to the shared routine are Button, X, Y and Location.
        DoMatrixLetterMouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' A Handles clause works across the parts of a partial class. The pb_O07 field can therefore
    ''' be declared in another part of MainFrm while this handler lives here, because both parts
    ''' compile into one class.
    ''' </summary>
    Private Sub pb_O07_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O07.MouseMove
        ' DoMatrixLetterMouseMove repeats its work for each of the many events a single gesture
        ' produces, all on the form's UI thread. Anything slow added there delays painting and
        ' input for the whole form, not just this cell.
        DoMatrixLetterMouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' If two methods both declare Handles pb_O08.MouseMove, both run for every event. A handler
    ''' copied from this one that keeps the old Handles target would therefore call the shared
    ''' routine twice per movement.
    ''' </summary>
    Private Sub pb_O08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O08.MouseMove
        ' sender is the pb_O08 control itself. That lets the shared routine compare it by
        ' reference against the board's fields, or cast it back to its control type, without this
        ' handler passing anything else.
        DoMatrixLetterMouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' X and Y are whole pixels measured from the cell's top-left corner. After a button is pressed
    ''' on the cell, the cell captures the mouse and keeps receiving movement outside its bounds. So
    ''' the values can be negative, or larger than the cell's width or height.
    ''' </summary>
    Private Sub pb_O09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O09.MouseMove
        ' Because of that capture, pressing on pb_O09 and then moving over pb_O10 is reported here
        ' with pb_O09 as sender, not by the pb_O10 handler, until the button is released.
        DoMatrixLetterMouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' Every O-row handler from pb_O04 on has this same single line. A change to how mouse movement
    ''' is handled belongs in DoMatrixLetterMouseMove, where it reaches all of them at once instead
    ''' of being edited handler by handler.
    ''' </summary>
    Private Sub pb_O10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O10.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub
    Private Sub pb_O11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O11.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' The handler stores nothing between calls. Anything that must be remembered across movements,
    ''' such as the point where a button went down, has to live in a field that
    ''' DoMatrixLetterMouseMove reads and writes.
    ''' </summary>
    Private Sub pb_O12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O12.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub
    Private Sub pb_O13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O13.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' A cell whose Enabled or Visible property is False receives no mouse events. While pb_O14 is
    ''' in either state, this handler does not run and the shared routine hears nothing from this
    ''' cell.
    ''' </summary>
    Private Sub pb_O14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O14.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' e is the same MouseEventArgs object the form raised, but that class exposes only read-only
    ''' properties. The shared routine therefore cannot alter what any other handler of this event
    ''' sees.
    ''' </summary>
    Private Sub pb_O15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O15.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub
#End Region

#Region "DragEnter"
    ''' <summary>
    ''' DragEnter fires once, when a drag crosses into this cell, and only if the cell's AllowDrop
    ''' is True. Moving around inside the cell raises DragOver instead, and none of these handlers
    ''' subscribe to it. Each cell is wired through its own Handles clause, so a new cell gets no
    ''' drag handling until it has a handler like this one.
    ''' </summary>
    Private Sub pb_A01_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A01.DragEnter
        ' DirectCast throws InvalidCastException instead of returning Nothing when sender is not a
        ' PictureBox. Pointing this handler's Handles clause at any other kind of control
        ' therefore fails on the first drag into it.
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        ' sender and pb are the same object, so pb only spares the shared routine a cast. Nothing
        ' here sets e.Effect. Whether the cell accepts the tile, and which cursor the drag shows,
        ' is decided inside DoMatrixLetterDragEnter.
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' PictureBox hides AllowDrop from the designer's property grid, so turning drops on for pb_A02
    ''' has to be done in code. Until AllowDrop is True, this handler is never called.
    ''' </summary>
    Private Sub pb_A02_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A02.DragEnter
        ' DirectCast(Nothing, PictureBox) yields Nothing instead of throwing, so a Nothing sender
        ' would reach the shared routine as Nothing in both arguments. DirectCast also accepts any
        ' class derived from PictureBox, so a cell of a subclassed type still passes through here.
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        ' DragEventArgs is a class, so passing e ByVal still hands DoMatrixLetterDragEnter the
        ' very same object. Whatever it writes to e.Effect is what the drag system reads once this
        ' handler returns.
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' e.X and e.Y are screen coordinates, unlike the cell-relative e.Location of MouseMove. To
    ''' find the point inside this cell, convert with pb.PointToClient(New Point(e.X, e.Y)). For
    ''' example, a cell whose top-left corner is at screen 400,300 turns a pointer at 410,305 into
    ''' 10,5.
    ''' </summary>
    Private Sub pb_A03_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A03.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' e.Data carries whatever the drag source supplied, and that source can be another
    ''' application, such as files dragged from the desktop. This handler forwards every drag
    ''' without looking at its format, so any GetDataPresent check has to happen in the shared
    ''' routine.
    ''' </summary>
    Private Sub pb_A04_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A04.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' e.KeyState packs the mouse buttons and modifier keys held at entry as bit flags: 1 for the
    ''' left button, 4 for Shift, 8 for Ctrl, 32 for Alt. A left-button drag with Ctrl held reads 9,
    ''' and a routine that lets Ctrl choose copying can test KeyState And 8.
    ''' </summary>
    Private Sub pb_A05_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A05.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' Moving from one cell to its neighbour raises DragLeave on the cell being left, then
    ''' DragEnter on the new one. A drag swept across row A therefore calls DoMatrixLetterDragEnter
    ''' once for each cell crossed, with a different pb each time.
    ''' </summary>
    Private Sub pb_A06_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A06.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        ' Leaving pb_A06 and coming back during the same drag raises DragEnter again. The shared
        ' routine can therefore run several times for one cell before any drop happens.
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' The Handles hookup takes effect when a control is assigned to the WithEvents field pb_A07.
    ''' Before that assignment, a drag over the control finds no handler and nothing reaches the
    ''' shared routine.
    ''' </summary>
    Private Sub pb_A07_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A07.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_A08_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A08.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' The handlers run in order by letter, then by two-digit number, from A01 through A15 and on
    ''' into B01. Keeping that order makes a missing or doubled cell easy to spot when the Handles
    ''' targets are compared with the board fields.
    ''' </summary>
    Private Sub pb_A09_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A09.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_A10_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A10.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_A11_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A11.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_A12_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A12.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_A13_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A13.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_A14_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A14.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_A15_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_A15.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' DragDropEffects is a flags enumeration: None is 0, Copy is 1 and Move is 2, so Copy Or Move
    ''' is 3. An effect of None leaves the no-drop cursor showing, and DragDrop is not raised on
    ''' this cell when the button is released.
    ''' </summary>
    Private Sub pb_B01_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B01.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B02_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B02.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B03_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B03.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B04_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B04.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B05_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B05.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B06_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B06.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B07_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B07.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B08_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B08.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B09_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B09.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B10_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B10.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B11_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B11.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B12_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B12.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B13_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B13.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B14_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B14.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_B15_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_B15.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' After this handler returns, the cell receives DragOver while the pointer moves within it. It
    ''' then receives either DragDrop, when the button is released there with an effect other than
    ''' None, or DragLeave, when the pointer exits or the drag is cancelled.
    ''' </summary>
    Private Sub pb_C01_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C01.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C02_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C02.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C03_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C03.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C04_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C04.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C05_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C05.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C06_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C06.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C07_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C07.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C08_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C08.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C09_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C09.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C10_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C10.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C11_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C11.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C12_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C12.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C13_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C13.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C14_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C14.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_C15_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_C15.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' Pressing Escape during a drag cancels it. The cell under the pointer then gets DragLeave
    ''' rather than DragDrop, so any state set up in DoMatrixLetterDragEnter for pb_D01 may be left
    ''' without a drop to finish it.
    ''' </summary>
    Private Sub pb_D01_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D01.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D02_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D02.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D03_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D03.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D04_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D04.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D05_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D05.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D06_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D06.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D07_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D07.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D08_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D08.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D09_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D09.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D10_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D10.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D11_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D11.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D12_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D12.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D13_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D13.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D14_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D14.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_D15_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D15.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' The body never names its own cell; it relies entirely on sender. That is why the same two
    ''' lines serve every cell, and why a copied handler is correct as long as its Handles clause
    ''' targets the intended field.
    ''' </summary>
    Private Sub pb_E01_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E01.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E02_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E02.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E03_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E03.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E04_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E04.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E05_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E05.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E06_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E06.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E07_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E07.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E08_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E08.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E09_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E09.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E10_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E10.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E11_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E11.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E12_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E12.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E13_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E13.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E14_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E14.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_E15_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E15.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' DragEnter for a cell is raised on the form's UI thread while the mouse button is held. A
    ''' slow DoMatrixLetterDragEnter makes the cursor lag as the drag crosses cells, because no
    ''' further drag events are processed until it returns.
    ''' </summary>
    Private Sub pb_F01_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F01.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F02_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F02.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F03_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F03.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F04_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F04.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F05_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F05.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F06_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F06.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F07_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F07.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F08_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F08.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F09_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F09.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F10_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F10.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F11_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F11.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F12_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F12.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F13_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F13.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F14_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F14.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_F15_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F15.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' pb is a local that disappears at End Sub. Any record of which cell the drag last entered has
    ''' to be kept by the shared routine in a field, since nothing here outlives the call.
    ''' </summary>
    Private Sub pb_G01_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G01.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G02_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G02.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G03_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G03.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G04_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G04.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G05_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G05.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G06_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G06.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G07_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G07.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G08_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G08.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G09_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G09.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G10_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G10.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G11_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G11.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G12_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G12.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G13_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G13.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G14_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G14.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    Private Sub pb_G15_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_G15.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' Each cell from pb_A01 through pb_H02 in this file has a DragEnter handler of this shape. A
    ''' cell missing from the list gets no drag-enter handling from this file, even with AllowDrop
    ''' set.
    ''' </summary>
    Private Sub pb_H01_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_H01.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
    ''' <summary>
    ''' Adding a cell means copying these two lines and changing both the method name and the
    ''' Handles target. Changing only the name leaves the new method also attached to pb_H02, which
    ''' then runs DoMatrixLetterDragEnter twice on every entry.
    ''' </summary>
    Private Sub pb_H02_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_H02.DragEnter
        Dim pb As PictureBox = DirectCast(sender, PictureBox)
        DoMatrixLetterDragEnter(sender, e, pb)
    End Sub
#End Region

End Class
End Namespace
