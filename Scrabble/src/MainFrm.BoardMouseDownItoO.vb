Namespace Scrabble
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every board square gets its own one-line MouseDown handler because a Handles clause binds
    ''' one event of one WithEvents control. A square renamed or added in the designer stays inert
    ''' until a handler here names it. Names run from letter A to O and number 01 to 15, matching
    ''' the 15×15 board.
    ''' </summary>
    Private Sub pb_I04_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_I04.MouseDown
        ' The arguments pass through unchanged and the handler adds no position, so the shared
        ' routine can only tell which square was pressed from sender. Keep sender as the
        ' PictureBox itself; swapping in anything else would leave that routine with no square to
        ' work from.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' The routines are called DoMatrixletterMouseDown here and DoMatrixLetterMouseMove below, with
    ''' different casing. VB identifiers ignore case, so both spellings resolve to the same declared
    ''' name, and a rename must keep the letters, not the casing, in step.
    ''' </summary>
    Private Sub pb_I05_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_I05.MouseDown
        ' Both arguments go through as received, so e.Location arrives in this square's own client
        ' coordinates, with 0,0 at its top-left corner, not in the form's. A press at the same
        ' spot inside any two squares gives equal X and Y, so turning a press into a board
        ' position has to start from sender.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_I06_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_I06.MouseDown
        ' The Handles clause is attached when the designer assigns the pb_I06 WithEvents field, so
        ' this handler hears nothing raised before that assignment. If code later assigns another
        ' control to the same field, VB detaches the handler from the old control and attaches it
        ' to the new one.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_I07_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_I07.MouseDown
        ' MouseDown is raised for any mouse button, and nothing here tests e.Button. A right or
        ' middle press on this square therefore reaches the shared routine just as a left press
        ' does, and any rule that depends on the button has to live in that routine.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_I08_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_I08.MouseDown
        ' During a double click, Windows Forms raises MouseDown twice on the same square, the
        ' second time with e.Clicks equal to 2. Both calls reach the shared routine, so a pickup
        ' begun on each press has to cope with arriving twice in quick succession.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_I09_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_I09.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_I10_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_I10.MouseDown
        ' Handlers run on the thread that pumps the form's messages. While the shared routine
        ' runs, no square repaints and no further press or move is processed, so a slow routine
        ' stalls the whole board, not only the square that was pressed.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_I11_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_I11.MouseDown
        ' An exception thrown by the shared routine passes out through this handler into the
        ' Windows Forms message loop, where it goes to the application's thread-exception
        ' handling. Nothing in this handler catches it.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_I12_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_I12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_I13_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_I13.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_I14_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_I14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_I15_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_I15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J01_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J01.MouseDown
        ' The square a handler serves appears only in its method name and Handles clause. Copying
        ' a handler for a new square means changing both. A duplicate method name fails to
        ' compile, while a stale Handles clause leaves the new square unbound and makes the old
        ' one call the routine twice per press.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J02_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J02.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J03_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J03.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J04_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J04.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J05_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J05.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J06_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J06.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J07_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J07.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J08_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J08.MouseDown
        ' sender is typed Object, so the shared routine needs a conversion before it can read
        ' control members from it. A DirectCast or CType to a type the sender is not throws
        ' InvalidCastException, which surfaces through this handler.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J09_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J09.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J10_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J10.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J11_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J11.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J12_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J13_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J13.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J14_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_J15_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_J15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K01_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K01.MouseDown
        ' A square whose Enabled property is False raises no mouse events, so presses on a
        ' disabled square never reach this call, with no change to the handler needed.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K02_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K02.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K03_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K03.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K04_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K04.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K05_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K05.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K06_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K06.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K07_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K07.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K08_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K08.MouseDown
        ' If another control is placed on top of a square, the topmost control under the pointer
        ' receives the press, and this handler is not called for the covered area.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K09_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K09.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K10_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K10.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K11_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K11.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K12_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K13_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K13.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K14_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_K15_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_K15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L01_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L01.MouseDown
        ' MouseEventArgs carries buttons, clicks, position and wheel delta but no keyboard state,
        ' so a press with Shift or Ctrl held looks the same here. The shared routine has to read
        ' Control.ModifierKeys itself if modifiers matter.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L02_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L02.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L03_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L03.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L04_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L04.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L05_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L05.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L06_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L06.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L07_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L07.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L08_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L08.MouseDown
        ' For a press, e.Delta is zero because only wheel events fill it, and e.Location equals
        ' Point(e.X, e.Y). The shared routine therefore gets one client position and nothing that
        ' tells how the pointer arrived.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L09_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L09.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L10_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L10.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L11_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L11.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L12_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L13_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L13.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L14_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_L15_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_L15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M01_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M01.MouseDown
        ' Windows Forms raises MouseDown before Click and MouseUp for the same press, so state the
        ' shared routine sets here is already in place when those later events fire.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M02_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M02.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M03_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M03.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M04_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M04.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M05_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M05.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M06_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M06.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M07_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M07.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M08_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M08.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M09_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M09.MouseDown
        ' VB allows a Handles method with relaxed or omitted parameters, but these handlers keep
        ' both because they pass them on. Dropping either would leave the forwarding call with
        ' nothing to send.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M10_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M10.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M11_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M11.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M12_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M13_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M13.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M14_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_M15_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_M15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N01_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N01.MouseDown
        ' Code that also attaches a handler to a square's MouseDown with AddHandler gets it run
        ' alongside this one, in the order the handlers were attached, and all of them see the
        ' same e.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N02_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N02.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N03_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N03.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N04_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N04.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N05_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N05.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N06_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N06.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N07_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N07.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N08_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N08.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N09_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N09.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N10_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N10.MouseDown
        ' A square whose Visible property is False gets no mouse input either, so a hidden square,
        ' like a disabled one, never reaches this call.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N11_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N11.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N12_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N13_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N13.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N14_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_N15_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_N15.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O01_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O01.MouseDown
        ' O is the fifteenth letter, so pb_O01 through pb_O15 are the last fifteen of the 15 × 15
        ' = 225 squares.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O02_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O02.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O03_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O03.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O04_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O04.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O05_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O05.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O06_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O06.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O07_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O07.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O08_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O08.MouseDown
        ' Pressing a square gives it mouse capture in Windows Forms. The MouseUp for this press
        ' therefore goes back to this same square, even if the button is released over another
        ' one.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O09_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O09.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O10_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O10.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O11_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O11.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O12_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O12.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O13_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O13.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O14_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O14.MouseDown
        DoMatrixletterMouseDown(sender, e)
    End Sub

    Private Sub pb_O15_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_O15.MouseDown
        ' MouseDown fires once per press, while MouseMove fires many times per gesture, so any
        ' work done through this call happens once for each press on the square.
        DoMatrixletterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' The MouseMove handlers follow the same letter-then-number pattern as the MouseDown handlers
    ''' above. Each square needs both bindings for a pickup and a drag from that square to work.
    ''' </summary>
    Private Sub pb_A01_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A01.MouseMove
        ' Windows Forms raises MouseMove whenever the pointer crosses the control, with no button
        ' pressed as well as during a drag. The shared routine therefore sees hover movement with
        ' e.Button equal to MouseButtons.None and must not treat every call as a drag.
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    ''' <summary>
    ''' In MouseMove, e.Button is a flags value holding every button currently down. With left and
    ''' right both held it equals MouseButtons.Left Or MouseButtons.Right, so a test for e.Button =
    ''' MouseButtons.Left is False in that case, while a bit test with And is not.
    ''' </summary>
    Private Sub pb_A02_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A02.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_A03_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A03.MouseMove
        ' Once a square has been pressed, the mouse is captured to it, so MouseMove keeps arriving
        ' there in that square's coordinates even after the pointer leaves it. With a square 30
        ' pixels wide, a pointer 10 pixels past its right edge reports e.X as 40, and one past its
        ' left edge reports a negative X.
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_A04_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A04.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_A05_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A05.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_A06_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A06.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_A07_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A07.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_A08_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A08.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_A09_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A09.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_A10_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A10.MouseMove
        ' Events are not raised for every pixel. A fast sweep can arrive as one event with e.X
        ' jumping, say, from 5 to 25, so distance has to be measured against a stored position,
        ' not by counting events.
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_A11_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A11.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_A12_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A12.MouseMove
        ' Without capture, the square under the pointer gets MouseMove. While a button held from a
        ' press on another square keeps capture there, that square gets the events and this
        ' handler stays silent.
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_A13_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A13.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_A14_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A14.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    ''' <summary>
    ''' The last square in a letter's row is 15, and the next handler starts the following letter at
    ''' 01. Squares at a row's end get the same routine as inner squares, so any edge-of-board
    ''' handling depends only on sender.
    ''' </summary>
    Private Sub pb_A15_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A15.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    ''' <summary>
    ''' The B row repeats the A row's forwarding exactly. Squares differ only by the control named
    ''' in Handles, so behaviour that should vary by square has to be derived from sender in the
    ''' shared routine.
    ''' </summary>
    Private Sub pb_B01_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B01.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B02_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B02.MouseMove
        ' The coordinates in e are relative to this square only, so the same pointer position
        ' reads as unrelated X values on B02 and B03. Comparing positions across squares needs a
        ' conversion through sender, for example with PointToScreen.
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B03_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B03.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B04_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B04.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B05_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B05.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B06_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B06.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B07_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B07.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B08_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B08.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B09_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B09.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B10_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B10.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B11_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B11.MouseMove
        ' The rate of these calls follows the user's hand, so per-call work in the shared routine
        ' is repeated many times in a single drag across the board.
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B12_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B12.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B13_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B13.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B14_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B14.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_B15_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B15.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    ''' <summary>
    ''' The C row follows the same pattern. A handler whose Handles clause names a control that
    ''' doesn't exist on the form fails to compile, so removing a square from the designer also
    ''' means removing its handlers here.
    ''' </summary>
    Private Sub pb_C01_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_C01.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_C02_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_C02.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_C03_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_C03.MouseMove
        ' Handles follows the field's current value, not the control's place on the form. Removing
        ' a square from Controls leaves its events wired, and VB detaches this handler only when
        ' the field is set to another control or to Nothing.
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_C04_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_C04.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_C05_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_C05.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_C06_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_C06.MouseMove
        DoMatrixLetterMouseMove(sender, e)
    End Sub

    Private Sub pb_C07_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_C07.MouseMove
        ' A through C give 15 + 15 + 7 = 37 MouseMove handlers here, each forwarding its own
        ' sender and e. That count is independent of the 102 MouseDown handlers, since each event
        ' is bound square by square.
        DoMatrixLetterMouseMove(sender, e)
    End Sub
End Class
End Namespace
