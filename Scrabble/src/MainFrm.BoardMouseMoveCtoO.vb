' Forwards the MouseMove event of every control from pb_C08 through pb_O03 on the game matrix into
' one shared routine, DoMatrixLetterMouseMove. Each handler body is the same single call, passing
' the raising control as sender and the MouseEventArgs unchanged, so all per-cell behavior lives
' in that routine. The handlers here only supply the wiring through their Handles clauses. No
' state is kept in this part of MainFrm and no call order is required: Windows Forms raises each
' handler on the UI thread whenever the pointer moves over, or is captured by, its control.
Namespace Scrabble
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    '--- Does mouse move on the letters of the game matrix ---

    Private Sub pb_C08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C08.MouseMove
        ' Passing sender through unchanged is what lets one routine serve every cell. sender is
        ' the control that raised the event, here pb_C08, so the shared routine, not this handler,
        ' has to work out which cell moved. Substituting a fixed value would make all cells look
        ' alike to it.
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The Handles clause, not the sub's name, decides which control triggers this code. A sub
    ''' named pb_C09_MouseMove that said Handles pb_C10.MouseMove would compile and run for pb_C10,
    ''' so when copying a handler keep the name and the clause in step.
    ''' </summary>
    Private Sub pb_C09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C09.MouseMove
        ' e carries coordinates relative to the control's own client area, not to the form. For
        ' example, a pointer four pixels in from the left edge of pb_C09 arrives as e.X = 4
        ' wherever pb_C09 sits on the board.
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' Handles requires pb_C10 to be a WithEvents field of MainFrm. The event is hooked when that
    ''' field is assigned, so no AddHandler call is needed. Deleting this clause would silently stop
    ''' movement over pb_C10 from reaching the shared routine.
    ''' </summary>
    Private Sub pb_C10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C10.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' MouseMove is raised both while hovering with no button held, where e.Button is
    ''' MouseButtons.None, and while a button is down. This handler filters neither case, so the
    ''' shared routine receives both and must tell them apart itself.
    ''' </summary>
    Private Sub pb_C11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C11.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' Once a mouse button is pressed over a control, Windows Forms captures the mouse for it, so
    ''' moves keep arriving here from pb_C12 even after the pointer leaves it. During such a drag,
    ''' e.X or e.Y can drop below zero or exceed the control's Width or Height.
    ''' </summary>
    Private Sub pb_C12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C12.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' Worked example of capture: press on pb_C13 at e.X = 10 and drag right by one cell of, say,
    ''' 30 pixels. The events still come through this handler, with e.X near 40, and not through the
    ''' handler of the neighboring cell.
    ''' </summary>
    Private Sub pb_C13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C13.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The event fires many times per second while the pointer moves, and each call runs the shared
    ''' routine synchronously on the UI thread. Slow work there therefore delays painting and input
    ''' for the whole form.
    ''' </summary>
    Private Sub pb_C14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C14.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' pb_C15 ends the C names in this file, which run from 08 to 15. The next handler starts again
    ''' at 01 with the D prefix, and names continue as a letter followed by a two-digit number.
    ''' </summary>
    Private Sub pb_C15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_C15.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The D handlers run from pb_D01 through pb_D15, fifteen in all. Events are raised on the
    ''' thread that owns the form, so the shared routine can touch controls directly from these
    ''' calls without Invoke.
    ''' </summary>
    Private Sub pb_D01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D01.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' A disabled or hidden control receives no mouse input. Setting pb_D02.Enabled or Visible to
    ''' False therefore silences this handler without any change to the code.
    ''' </summary>
    Private Sub pb_D02_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D02.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_D03_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D03.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The parameter list matches the MouseEventHandler delegate that MouseMove uses. Changing
    ''' either parameter type would break the Handles binding at compile time rather than at run
    ''' time.
    ''' </summary>
    Private Sub pb_D04_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D04.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_D05_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D05.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' Nothing here catches exceptions, so anything thrown by DoMatrixLetterMouseMove propagates
    ''' out of the event into the Windows Forms message loop. There it reaches the application's
    ''' unhandled-exception handling instead of being absorbed per cell.
    ''' </summary>
    Private Sub pb_D06_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D06.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_D07_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D07.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' Listing the same control in two Handles clauses would run the shared routine twice for one
    ''' movement. Keeping exactly one handler per control, as for pb_D08 here, means one call per
    ''' event.
    ''' </summary>
    Private Sub pb_D08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D08.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_D09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D09.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' sender arrives typed as Object and is passed on that way. Any cast to a concrete control
    ''' type, and any check on it, has to happen inside the shared routine rather than in these
    ''' handlers.
    ''' </summary>
    Private Sub pb_D10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D10.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_D11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D11.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' ByVal on a class type passes the reference, so the shared routine works with the very
    ''' MouseEventArgs object Windows Forms created for this move, not with a copy.
    ''' </summary>
    Private Sub pb_D12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D12.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_D13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D13.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' Because every handler body is the same call, a behavior change made in
    ''' DoMatrixLetterMouseMove reaches all cells at once. Editing one handler's body instead would
    ''' change only that one cell.
    ''' </summary>
    Private Sub pb_D14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D14.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' pb_D15 closes the D names; the E names that follow also run from 01 to 15.
    ''' </summary>
    Private Sub pb_D15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D15.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The E handlers cover pb_E01 through pb_E15. e.Location holds the same point as e.X and e.Y.
    ''' To compare it with positions in other cells, convert it first, for example with
    ''' PointToScreen on the sender, since each cell reports in its own coordinates.
    ''' </summary>
    Private Sub pb_E01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E01.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_E02_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E02.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_E03_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E03.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' Worked conversion: a point at e.X = 3, e.Y = 5 in pb_E04, whose Location is (100, 200)
    ''' within its parent, corresponds to (103, 205) in the parent's coordinates. Adding Location
    ''' only works when both values refer to the same parent.
    ''' </summary>
    Private Sub pb_E04_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E04.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_E05_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E05.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_E06_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E06.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' During capture, sender names the control where the button went down, not the one under the
    ''' pointer. Finding the cell actually under the pointer means converting e's point into the
    ''' parent's coordinates and hit-testing there.
    ''' </summary>
    Private Sub pb_E07_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E07.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_E08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E08.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_E09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E09.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_E10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E10.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' MouseButtons is a flags enumeration, so e.Button can combine values when several buttons are
    ''' held. Testing it with And rather than = still detects the left button while the right one is
    ''' also down.
    ''' </summary>
    Private Sub pb_E11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E11.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_E12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E12.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_E13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E13.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_E14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E14.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_E15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E15.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The F handlers cover pb_F01 through pb_F15. If a WithEvents field such as pb_F01 is Nothing,
    ''' the Handles clause is simply not attached and no error is raised; the handler just never
    ''' runs.
    ''' </summary>
    Private Sub pb_F01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F01.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_F02_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F02.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_F03_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F03.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_F04_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F04.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' Removing a control such as pb_F05 from the form's field declarations makes this Handles
    ''' clause fail to compile, so a deleted cell always forces its handler to be removed as well.
    ''' </summary>
    Private Sub pb_F05_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F05.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_F06_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F06.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_F07_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F07.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_F08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F08.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_F09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F09.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' Assigning a different control to a WithEvents field like pb_F10 detaches the handler from
    ''' the old control and attaches it to the new one automatically, so the same handler keeps
    ''' serving the field.
    ''' </summary>
    Private Sub pb_F10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F10.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_F11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F11.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_F12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F12.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_F13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F13.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_F14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F14.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_F15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F15.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The G handlers cover pb_G01 through pb_G15. Only MouseMove is wired here; MouseEnter,
    ''' MouseLeave and MouseDown are separate events, and none of them reach the shared routine
    ''' through these handlers.
    ''' </summary>
    Private Sub pb_G01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G01.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G02_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G02.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G03_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G03.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G04_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G04.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G05_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G05.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G06_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G06.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G07_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G07.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G08.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G09.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G10.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G11.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G12.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G13.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G14.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_G15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_G15.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The H handlers cover pb_H01 through pb_H15. Adding a new cell takes both a control field on
    ''' the form and a handler like these with a matching Handles clause; without the clause, the
    ''' new cell never reaches the shared routine.
    ''' </summary>
    Private Sub pb_H01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H01.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_H02_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H02.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_H03_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H03.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_H04_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H04.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_H05_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H05.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' pb_H06 follows the same single-call pattern, so its only link to its neighbors is the shared
    ''' routine they all call.
    ''' </summary>
    Private Sub pb_H06_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H06.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_H07_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H07.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_H08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H08.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_H09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H09.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_H10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H10.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_H11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H11.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_H12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H12.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_H13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H13.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_H14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H14.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_H15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_H15.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I01.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I02_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I02.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I03_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I03.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I04_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I04.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I05_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I05.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I06_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I06.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I07_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I07.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I08.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I09.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I10.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I11.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I12.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I13.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I14.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_I15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_I15.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The J handlers cover pb_J01 through pb_J15. MouseEventArgs has no Handled or Cancel
    ''' property, so nothing done here or in the shared routine can stop Windows Forms from
    ''' delivering the next move event.
    ''' </summary>
    Private Sub pb_J01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J01.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J02_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J02.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J03_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J03.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J04_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J04.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J05_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J05.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J06_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J06.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J07_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J07.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J08.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J09.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J10.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J11.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J12.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J13.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J14.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_J15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_J15.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The K handlers cover pb_K01 through pb_K15. The order in which handlers are declared has no
    ''' effect on when they run; each runs only when its own control raises MouseMove.
    ''' </summary>
    Private Sub pb_K01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K01.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K02_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K02.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K03_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K03.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K04_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K04.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K05_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K05.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K06_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K06.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K07_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K07.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K08.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K09.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K10.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K11.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K12.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K13.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K14.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_K15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_K15.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The L handlers cover pb_L01 through pb_L15. Mouse capture ends when the button is released.
    ''' After that, events come from whichever cell is under the pointer, so a drag that started on
    ''' pb_L01 stops reporting through this handler once released.
    ''' </summary>
    Private Sub pb_L01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L01.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L02_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L02.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L03_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L03.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L04_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L04.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L05_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L05.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L06_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L06.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L07_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L07.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L08.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L09.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L10.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L11.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L12.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L13.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L14.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_L15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_L15.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The M handlers cover pb_M01 through pb_M15. While the pointer is over one of these controls,
    ''' the child control receives the input, so the form's own MouseMove is not raised for that
    ''' movement.
    ''' </summary>
    Private Sub pb_M01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M01.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M02_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M02.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M03_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M03.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M04_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M04.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M05_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M05.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M06_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M06.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M07_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M07.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M08.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M09.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M10.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M11.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M12.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M13.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M14.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_M15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_M15.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The N handlers cover pb_N01 through pb_N15. If the shared routine disables or hides a cell,
    ''' later events from that cell stop, because such controls receive no mouse input.
    ''' </summary>
    Private Sub pb_N01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N01.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N02_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N02.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N03_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N03.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N04_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N04.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N05_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N05.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N06_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N06.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N07_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N07.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N08_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N08.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N09_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N09.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N10.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N11.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N12.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N13.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N14.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_N15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_N15.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' The O handlers in this file cover only pb_O01 through pb_O03, three in all, and follow the
    ''' same single forwarding call as every handler above.
    ''' </summary>
    Private Sub pb_O01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O01.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    Private Sub pb_O02_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O02.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

    ''' <summary>
    ''' pb_O03 is the last handler in this file. Like the others, it adds no checks of its own
    ''' before the call, so sender and e reach the shared routine exactly as Windows Forms supplied
    ''' them.
    ''' </summary>
    Private Sub pb_O03_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_O03.MouseMove
        DoMatrixLetterMouseMove(sender, e) '                Do mouse move
    End Sub

End Class
End Namespace
