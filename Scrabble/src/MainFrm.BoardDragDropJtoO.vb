Namespace Scrabble
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles a drop on pb_J08. It only collects the dragged tile and the target square, and
    ''' leaves every placement rule to DoMatrixLetterDragDrop. WinForms raises DragDrop only if the
    ''' effect chosen during DragEnter or DragOver was not None, so the data that can arrive here
    ''' depends on that earlier check.
    ''' </summary>
    Private Sub pb_J08_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_J08.DragDrop
        ' Declared without a value, so it holds Nothing until the GetData line. When the drag
        ' carries no PictureBox entry it stays Nothing and goes on to DoMatrixLetterDragDrop
        ' without any test in this handler.
        Dim sourceBox As PictureBox
        ' Holds the same control as sender but typed as PictureBox, so the routine gets a
        ' reference it can use for PictureBox members such as Image without converting from Object
        ' again.
        Dim targetBox As PictureBox

        ' GetData returns Nothing when the drag carries no PictureBox, for example when text or a
        ' file is dragged over the board. DoMatrixLetterDragEnter refuses such a drag, so it never
        ' drops here. Assigning the Object result straight to a PictureBox compiles only with
        ' Option Strict Off.
        sourceBox = e.Data.GetData(GetType(PictureBox))
        ' Because the Handles clause binds this method to pb_J08 alone, sender is always pb_J08
        ' here. Reading it from sender rather than naming pb_J08 keeps the body identical to every
        ' other square's handler.
        targetBox = sender

        ' sender and targetBox are the same object. Both are passed because the routine takes
        ' both, and any change to its parameter list has to be made in every handler in this file.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    ''' <summary>
    ''' Every handler below differs from pb_J08_DragDrop only in its method name and Handles clause.
    ''' A behavior change made in one handler will not reach the others, so it belongs in
    ''' DoMatrixLetterDragDrop. A board square whose DragDrop has no handler here ignores drops,
    ''' even if AllowDrop is set on it.
    ''' </summary>
    Private Sub pb_J09_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_J09.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        ' GetData with a Type argument looks the entry up under that type's full name,
        ' System.Windows.Forms.PictureBox. It returns something only if the drag source stored its
        ' data under exactly that format name, which is what happens when a PictureBox itself is
        ' passed to DoDragDrop.
        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_J10_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_J10.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        ' sender arrives typed as Object, and Option Strict Off turns this assignment into a
        ' run-time conversion. It raises InvalidCastException only if the object raising the event
        ' is not a PictureBox or a class derived from it.
        targetBox = sender

        ' e is passed on as it is, so the routine sees this drop's own X, Y, KeyState and
        ' AllowedEffect. The handler itself reads nothing from e except Data.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_J11_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_J11.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        ' Nothing here compares the two boxes. If the PictureBox carried by the drag is pb_J11
        ' itself, sourceBox and targetBox reach the routine as the same control, and only the
        ' routine decides what that drop means.
        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_J12_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_J12.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        ' This conversion also happens at run time. An entry stored under the PictureBox format
        ' name but holding some other type would throw InvalidCastException on this line and never
        ' reach the routine, while an instance of a class derived from PictureBox converts without
        ' error.
        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_J13_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_J13.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        ' No row or column is passed, so the routine can tell which square was hit only from
        ' targetBox. Anything it uses to place pb_J13 on the board has to be readable from that
        ' control or looked up with it.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_J14_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_J14.DragDrop
        ' Both locals exist only for this call, and the handler keeps nothing about the drop after
        ' it returns. Any lasting change to the board is whatever DoMatrixLetterDragDrop updates.
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_J15_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_J15.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        ' The last J square goes through exactly the same call as the others. A rule that depends
        ' on where a square lies, such as at an edge, has to be worked out inside the routine from
        ' targetBox.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    ''' <summary>
    ''' The Handles clause must name a WithEvents field of MainFrm that exposes a DragDrop event. If
    ''' that field is renamed or removed and this clause is not changed with it, the form no longer
    ''' compiles.
    ''' </summary>
    Private Sub pb_K01_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K01.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_K02_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K02.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        ' The routine is called as a statement, so any value it might return is discarded. The
        ' outcome of a drop on pb_K02 shows only through what the routine changes or displays.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_K03_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K03.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        ' When the drag began in this same form, its DoDragDrop call has not yet returned while
        ' this handler runs. Code placed after that DoDragDrop call continues only once the
        ' routine here has finished.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_K04_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K04.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        ' sourceBox never comes from sender. sender is the square under the pointer at release,
        ' and the control where the drag began is known here only through what the drag source put
        ' into the data.
        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_K05_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K05.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_K06_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K06.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        ' With Option Strict On, this line and the GetData line above would both be rejected, in
        ' this handler and every other one, until each had an explicit CType or DirectCast to
        ' PictureBox.
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_K07_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K07.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        ' sourceBox and targetBox have the same type, so swapping them in this call would still
        ' compile. Their order has to match the routine's parameter list by position, because
        ' nothing in the types tells them apart.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_K08_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K08.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_K09_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K09.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_K10_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K10.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    ''' <summary>
    ''' Runs once for each drop completed on pb_K11, after the mouse button is released over it. A
    ''' drag that is cancelled, for example with Esc, or released over another control never calls
    ''' it.
    ''' </summary>
    Private Sub pb_K11_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K11.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_K12_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K12.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        ' Any PictureBox found in the drag data is accepted at this point, whether it is a board
        ' square or a control elsewhere on the form. This handler places no limit on where the
        ' dragged control lives.
        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_K13_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K13.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_K14_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K14.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_K15_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_K15.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        ' pb_K15 ends the K squares, which, like the L, M and N squares, run from 01 to 15. In
        ' this file the J squares start at 08 and the O squares stop at 04.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    ''' <summary>
    ''' Handles adds a binding rather than replacing others. If a second method also handled
    ''' pb_L01.DragDrop, both would run on each drop, and if that method also called the routine,
    ''' the routine would be entered twice for one release.
    ''' </summary>
    Private Sub pb_L01_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L01.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_L02_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L02.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_L03_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L03.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_L04_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L04.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    ''' <summary>
    ''' The parameter list has to stay compatible with DragEventHandler, which takes an Object and a
    ''' DragEventArgs. Otherwise the Handles clause cannot bind this method to pb_L05.DragDrop and
    ''' the code does not compile.
    ''' </summary>
    Private Sub pb_L05_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L05.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_L06_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L06.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_L07_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L07.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        ' There is no Try block, so an exception thrown inside the routine is not caught in this
        ' handler. Since the call is the last statement, no later step here would be skipped by
        ' it.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_L08_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L08.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_L09_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L09.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_L10_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L10.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_L11_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L11.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_L12_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L12.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        ' A single release raises DragDrop on one control only, the drop target under the pointer,
        ' so for any one drop at most one handler in this file runs.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_L13_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L13.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_L14_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L14.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_L15_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_L15.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    ''' <summary>
    ''' On a completed drop the target receives DragDrop in place of DragLeave. Anything a DragLeave
    ''' handler for this square would undo is therefore not undone by that event when a drop lands
    ''' on pb_M01.
    ''' </summary>
    Private Sub pb_M01_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M01.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_M02_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M02.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_M03_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M03.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        ' e.X and e.Y are screen coordinates, so finding a position inside the square needs
        ' PointToClient on targetBox. For example, with pb_M03's client area starting at screen
        ' point (400, 300), a drop at e.X = 420 and e.Y = 310 converts to (20, 10) within the
        ' square.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_M04_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M04.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_M05_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M05.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_M06_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M06.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        ' Only the PictureBox format is asked for. Text, file lists or any other format carried in
        ' the same data object are ignored by this handler even when present.
        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_M07_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M07.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    ''' <summary>
    ''' Being Private, this method cannot be reached from outside MainFrm. It is entered through the
    ''' event binding that the Handles clause attaches to whichever control is in the pb_M08 field.
    ''' </summary>
    Private Sub pb_M08_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M08.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_M09_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M09.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    ''' <summary>
    ''' The handler neither disposes the dragged control nor removes it from the form. Its
    ''' references simply go out of scope at return, leaving the control's lifetime with whatever
    ''' code owns it.
    ''' </summary>
    Private Sub pb_M10_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M10.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_M11_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M11.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_M12_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M12.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_M13_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M13.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_M14_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M14.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_M15_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_M15.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N01_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N01.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N02_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N02.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N03_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N03.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N04_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N04.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N05_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N05.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        ' KeyState reports the modifier keys at release: Shift sets 4, Ctrl sets 8 and Alt sets
        ' 32. A drop made with Ctrl held therefore has the 8 bit set, so (e.KeyState And 8) = 8 is
        ' how the routine could detect it.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N06_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N06.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N07_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N07.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N08_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N08.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N09_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N09.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        ' e.AllowedEffect holds what the drag source permitted when it called DoDragDrop. A source
        ' that passed DragDropEffects.Move alone gives 2 here, and one that passed Copy Or Move
        ' gives 1 Or 2 = 3.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N10_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N10.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N11_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N11.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    ''' <summary>
    ''' A second drop cannot start its handler while the routine for this one is still running
    ''' unless that call pumps messages, for example through Application.DoEvents or a modal dialog,
    ''' because both run on the same UI thread.
    ''' </summary>
    Private Sub pb_N12_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N12.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N13_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N13.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N14_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N14.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_N15_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_N15.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    Private Sub pb_O01_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O01.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        ' Whatever Effect the routine leaves in e becomes the value returned by the drag source's
        ' DoDragDrop call. Left at DragDropEffects.Move, the source receives 2; set to None, it
        ' receives 0, meaning nothing was accepted.
        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    ''' <summary>
    ''' The binding follows the WithEvents field, not the control. Assigning another PictureBox to
    ''' pb_O02 moves this handler to the new control, and setting the field to Nothing detaches it.
    ''' </summary>
    Private Sub pb_O02_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O02.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    ''' <summary>
    ''' DragDrop is raised on the form's UI thread, so the routine called from here can change
    ''' controls such as pb_O03 directly, without Invoke.
    ''' </summary>
    Private Sub pb_O03_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O03.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

    ''' <summary>
    ''' pb_O04_DragDrop adds no check of its own before the call, so once a drop reaches this
    ''' square, accepting or refusing it is entirely up to DoMatrixLetterDragDrop.
    ''' </summary>
    Private Sub pb_O04_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_O04.DragDrop
        Dim sourceBox As PictureBox
        Dim targetBox As PictureBox

        sourceBox = e.Data.GetData(GetType(PictureBox))
        targetBox = sender

        DoMatrixLetterDragDrop(sender, e, sourceBox, targetBox)
    End Sub

End Class
End Namespace
