Namespace Scrabble
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WinForms raises this event only while pb_O13 has AllowDrop set to True. It raises the later
    ''' DragDrop on this box only if the drag's Effect is something other than None at that point.
    ''' Whatever DoMatrixLetterDragEnter does with eventArgs.Effect therefore decides whether a tile
    ''' can be dropped here at all.
    ''' </summary>
    Private Sub pb_O13_DragEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_O13.DragEnter
        ' CType throws InvalidCastException if the sender is not a PictureBox; it does not return
        ' Nothing. The Handles clause binds this handler only to pb_O13, so the cast holds as long
        ' as that control stays a PictureBox or a subclass of it.
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        ' The same object is passed twice, once untyped as the sender and once typed as the target
        ' square. Here the two always refer to the same box.
        DoMatrixLetterDragEnter(eventSender, eventArgs, TargetBox)
    End Sub
    ''' <summary>
    ''' This handler is wired the same way as pb_O13_DragEnter. Any change to how a square accepts a
    ''' drag has to be made in every such handler, or some squares will accept tiles that others
    ''' refuse.
    ''' </summary>
    Private Sub pb_O14_DragEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_O14.DragEnter
        ' eventSender is typed Object, so the compiler cannot check this cast. If pb_O14 became a
        ' control that is not a PictureBox, the error would appear only as an InvalidCastException
        ' the first time a drag enters it.
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        ' DoMatrixLetterDragEnter receives this same DragEventArgs object, so any Effect it writes
        ' is the value WinForms reads when this handler returns. This handler itself writes
        ' nothing to Effect.
        DoMatrixLetterDragEnter(eventSender, eventArgs, TargetBox)
    End Sub
    ''' <summary>
    ''' This handler matches the two above, for pb_O15.
    ''' </summary>
    Private Sub pb_O15_DragEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_O15.DragEnter
        ' The Handles clause binds to the WithEvents field pb_O15. If that field is later assigned
        ' another PictureBox, this handler follows the new box and stops receiving events from the
        ' old one.
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        ' DragEnter fires once, as the pointer crosses into the box. DragOver can still change
        ' Effect afterwards, and only the value in place when the button is released decides
        ' whether DragDrop follows.
        DoMatrixLetterDragEnter(eventSender, eventArgs, TargetBox)
    End Sub
    ''' <summary>
    ''' This is the drop handler for pb_A01. Every DragDrop handler below repeats these three steps
    ''' unchanged, and only the Handles clause tells them apart. The square a tile lands on is known
    ''' only through the sender.
    ''' </summary>
    Private Sub pb_A01_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A01.DragDrop
        ' GetData(Type) looks up the data format named by the PictureBox type's full name. If the
        ' drag carries nothing in that format, it returns Nothing; DoMatrixLetterDragEnter refuses
        ' such a drag, so no drop arrives here without a PictureBox.
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        ' Neither of the two reads depends on the other, so their order does not matter.
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        ' The arguments go in this order: sender, event args, dragged tile, target square. Both
        ' boxes have the same type, so swapping CurControl and TargetBox would still compile, but
        ' the dragged tile and the target square would trade places. Keep this order in every
        ' handler.
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' This is the same as pb_A01_DragDrop, with only the Handles clause differing. A new square
    ''' needs both this handler and AllowDrop set before it can take a tile.
    ''' </summary>
    Private Sub pb_A02_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A02.DragDrop
        ' CType turns Nothing into Nothing without an exception. So when GetData finds no data in
        ' the PictureBox format, CurControl is Nothing and the call below still runs; any test for
        ' that case can only sit in DoMatrixLetterDragDrop.
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        ' eventSender is the control whose DragDrop fired, here pb_A02 through its Handles clause,
        ' not the control where the drag began. The dragged tile is reached only through the drag
        ' data.
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        ' No Try block surrounds these steps, so an exception thrown by either cast or by
        ' DoMatrixLetterDragDrop propagates out of this handler unhandled.
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Only the Handles clause ties this method to pb_A03, and the method's own name plays no part
    ''' in the wiring. Renaming the method changes nothing, while editing the Handles clause moves
    ''' the handler to another square.
    ''' </summary>
    Private Sub pb_A03_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A03.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    Private Sub pb_A04_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A04.DragDrop
        ' Suppose the drag data holds something under the PictureBox format name that is not
        ' actually a PictureBox. Then CType throws InvalidCastException here rather than returning
        ' Nothing, because only a missing entry gives Nothing.
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The parameter list (Object, DragEventArgs) matches the DragEventHandler delegate behind
    ''' DragDrop. The Handles clause on pb_A05 compiles only because of that match.
    ''' </summary>
    Private Sub pb_A05_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A05.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' When the drag began in this same form, pb_A06's DragDrop runs while the source's DoDragDrop
    ''' call is still waiting. The source learns the outcome through the Effect that DoDragDrop
    ''' returns after this handler finishes.
    ''' </summary>
    Private Sub pb_A06_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A06.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' CType on a class type hands back the same object rather than a converted copy. So anything
    ''' DoMatrixLetterDragDrop changes on TargetBox or CurControl for pb_A07 acts on the controls on
    ''' the form.
    ''' </summary>
    Private Sub pb_A07_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A07.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' pb_A08's handler keeps no state of its own. CurControl and TargetBox are locals created
    ''' afresh on each drop, and nothing from one drop is remembered here for the next.
    ''' </summary>
    Private Sub pb_A08_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A08.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The GetData lookup matches the format name string exactly. For pb_A09, only data placed
    ''' under the PictureBox format name is found, and data stored under any other format name
    ''' yields Nothing.
    ''' </summary>
    Private Sub pb_A09_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A09.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' eventArgs.X and eventArgs.Y hold the pointer position in screen coordinates, not in pb_A10's
    ''' client coordinates. Code in DoMatrixLetterDragDrop that reads them must convert them, for
    ''' example with PointToClient, before comparing them with the box's bounds.
    ''' </summary>
    Private Sub pb_A10_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A10.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' DragDrop runs on the UI thread, so the form is not repainted until pb_A11's handler and
    ''' DoMatrixLetterDragDrop both return. Long work inside that call holds the whole form still.
    ''' </summary>
    Private Sub pb_A11_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A11.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Nothing here stops CurControl and TargetBox from being the same object, for example when a
    ''' drag carrying pb_A12 is released over pb_A12 itself. That case is passed to
    ''' DoMatrixLetterDragDrop unchanged.
    ''' </summary>
    Private Sub pb_A12_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A12.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Two handlers whose Handles clauses name the same square both run on one drop. A copied
    ''' handler that still said pb_A13 would make DoMatrixLetterDragDrop run twice for pb_A13, and
    ''' the other square would get no handler.
    ''' </summary>
    Private Sub pb_A13_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A13.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The DragEventArgs passed on also carries KeyState, the mouse-button and modifier-key state,
    ''' and AllowedEffect, the effects the drag source permits. Both reach DoMatrixLetterDragDrop
    ''' through eventArgs.
    ''' </summary>
    Private Sub pb_A14_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A14.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' ByVal on a class type passes a reference. DoMatrixLetterDragDrop cannot replace pb_A15's
    ''' args object, but it can set its Effect, which becomes the value the source's DoDragDrop call
    ''' returns.
    ''' </summary>
    Private Sub pb_A15_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_A15.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The B handlers follow the same three steps as the A handlers. A change made to the A
    ''' handlers has to be carried through here and onward, or drops will behave differently
    ''' depending on the square.
    ''' </summary>
    Private Sub pb_B01_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B01.DragDrop
        ' pb_B01 must be a WithEvents field of MainFrm for this Handles clause to compile. A
        ' control reachable only through a local variable cannot be named here.
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        ' The result of GetData depends only on the drag data, not on which square is under the
        ' pointer. A drag released on pb_B01 or any other square therefore yields the same
        ' CurControl.
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' If the pointer is released over pb_B02 while Effect is None, the box receives DragLeave
    ''' instead. This handler then does not run, and no tile passes through it.
    ''' </summary>
    Private Sub pb_B02_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B02.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Pressing Escape during a drag over pb_B03 cancels it in the same way. The box gets
    ''' DragLeave, and this handler is skipped.
    ''' </summary>
    Private Sub pb_B03_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B03.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Both eventSender and TargetBox are passed even though they refer to the same box.
    ''' DoMatrixLetterDragDrop thus gets the untyped sender and the typed square together and needs
    ''' no cast of its own for pb_B04.
    ''' </summary>
    Private Sub pb_B04_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B04.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Every type name in these handlers is fully qualified, so they compile without any Imports of
    ''' System.Windows.Forms.
    ''' </summary>
    Private Sub pb_B05_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B05.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Private keeps pb_B06's handler callable only from inside MainFrm, across all parts of the
    ''' partial class. WinForms still reaches it because the Handles clause subscribes it to the
    ''' event.
    ''' </summary>
    Private Sub pb_B06_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B06.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' eventArgs.Data is the drag's IDataObject. DoMatrixLetterDragDrop receives it through
    ''' eventArgs and can read other formats from it besides the PictureBox one read here for
    ''' pb_B07.
    ''' </summary>
    Private Sub pb_B07_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B07.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' GetType(System.Windows.Forms.PictureBox) fixes the format name to look up. A different Type
    ''' here, even a class derived from PictureBox, would look under a different full name.
    ''' </summary>
    Private Sub pb_B08_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B08.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' DragDrop fires once per completed drop on pb_B09. Each later drop on the same square is a
    ''' new event, with fresh locals and newly read data.
    ''' </summary>
    Private Sub pb_B09_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B09.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' TargetBox comes from the sender, so moving or resizing pb_B10 on the form needs no change
    ''' here. The handler follows the control, not a position.
    ''' </summary>
    Private Sub pb_B10_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B10.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' CurControl for pb_B11 is whatever PictureBox the drag data holds. This handler does not
    ''' check where that box sits or whether it is part of the board.
    ''' </summary>
    Private Sub pb_B11_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B11.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Every square funnels into one method. A change inside DoMatrixLetterDragDrop affects pb_B12
    ''' and every other square wired this way at once, while a change written only in this body
    ''' affects pb_B12 alone.
    ''' </summary>
    Private Sub pb_B12_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B12.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' When WinForms raises the event, the sender is the pb_B13 control itself. A direct call to
    ''' this method with Nothing as the sender would instead give a Nothing TargetBox, since CType
    ''' passes Nothing through.
    ''' </summary>
    Private Sub pb_B13_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B13.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' This handler neither reads nor sets AllowDrop, so it cannot turn drops on or off for pb_B14.
    ''' </summary>
    Private Sub pb_B14_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B14.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' DragDrop for pb_B15 fires only after DragEnter, and any DragOver, on the same box during the
    ''' same drag. It is never raised on its own.
    ''' </summary>
    Private Sub pb_B15_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_B15.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The C handlers keep the same steps and the same argument order as the handlers above.
    ''' </summary>
    Private Sub pb_C01_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C01.DragDrop
        ' pb_C01 starts the C group. Like the others, it reads the dragged box from the drag data
        ' rather than from any field of the form, so the tile always comes from the drag itself.
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        ' CType on the sender cannot yield Nothing for an event WinForms raises, because the
        ' sender is the control raising it. TargetBox is therefore always a real box here.
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' GetType is evaluated on every drop for pb_C02 and returns the same Type object each time.
    ''' The format name looked up therefore never changes between drops.
    ''' </summary>
    Private Sub pb_C02_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C02.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' DragDrop is raised for pb_C03 only when the drop lands on this box itself. A control lying
    ''' on top of the box at that point would get the drop events instead, and only if its own
    ''' AllowDrop is set.
    ''' </summary>
    Private Sub pb_C03_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C03.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The handler for pb_C04 returns no value and sets no field. Its whole effect comes through
    ''' DoMatrixLetterDragDrop and whatever that call does to the boxes or to eventArgs.
    ''' </summary>
    Private Sub pb_C04_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C04.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Reading eventArgs.Data here does not remove anything from it. DoMatrixLetterDragDrop can
    ''' read the same format again for pb_C05 and get the same object.
    ''' </summary>
    Private Sub pb_C05_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C05.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' DragDrop is raised for drops from other applications too, provided Effect allowed them.
    ''' Whether such data yields a PictureBox for pb_C06 is decided by GetData alone.
    ''' </summary>
    Private Sub pb_C06_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C06.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The Handles wiring for pb_C07 is set up when its WithEvents field is assigned. This handler
    ''' can run only after the form has created that box and stored it in the field.
    ''' </summary>
    Private Sub pb_C07_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C07.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The lookup for pb_C08 asks only for the PictureBox format. Text, files or bitmaps in the
    ''' same drag are ignored here, though eventArgs still carries them on to
    ''' DoMatrixLetterDragDrop.
    ''' </summary>
    Private Sub pb_C08_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C08.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Hovering over pb_C09 raises DragOver repeatedly but never this handler. It runs only when
    ''' the button is released over the box with a drop allowed.
    ''' </summary>
    Private Sub pb_C09_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C09.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' CType on a Nothing value never throws. The only exception these two casts can raise is
    ''' InvalidCastException, for an object of the wrong type.
    ''' </summary>
    Private Sub pb_C10_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C10.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The Handles clause lists only pb_C11. Any other box added to the board gets no DragDrop
    ''' handling from this method and needs its own handler.
    ''' </summary>
    Private Sub pb_C11_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C11.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Both casts run before the call. If either throws, DoMatrixLetterDragDrop is not reached for
    ''' pb_C12, and this handler has changed nothing.
    ''' </summary>
    Private Sub pb_C12_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C12.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' GetData returns Object. The explicit CType is what lets the result be stored in a PictureBox
    ''' variable under Option Strict On.
    ''' </summary>
    Private Sub pb_C13_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C13.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' CurControl carries no record of where the drag started beyond the box itself. Any decision
    ''' based on the source of the tile has to be made from that box inside DoMatrixLetterDragDrop.
    ''' </summary>
    Private Sub pb_C14_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C14.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' pb_C15 closes the C group with the same three statements. A fourth step added here would
    ''' apply to pb_C15 alone.
    ''' </summary>
    Private Sub pb_C15_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_C15.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The D handlers keep the same steps. CurControl can still be Nothing here when the drag data
    ''' holds no PictureBox format.
    ''' </summary>
    Private Sub pb_D01_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D01.DragDrop
        ' The sender for pb_D01 may be a PictureBox subclass as well as a plain PictureBox. CType
        ' accepts any derived class, and TargetBox then refers to that object through the base
        ' type.
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        ' The sender is read directly from the event, so this line never consults the drag data.
        ' The square is fixed even when the data holds nothing usable.
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' When CurControl is Nothing, TargetBox is still a valid box. DoMatrixLetterDragDrop can
    ''' therefore receive a real square paired with no tile for pb_D02.
    ''' </summary>
    Private Sub pb_D02_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D02.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The drag source gets the Effect on eventArgs as it stands when this handler returns. Setting
    ''' Effect to None inside the called method makes the source's DoDragDrop return None for a drop
    ''' on pb_D03.
    ''' </summary>
    Private Sub pb_D03_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D03.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The method name and the Handles clause both say pb_D04, as they do in every handler here. A
    ''' mismatch between the two would show a copied handler that was only partly edited.
    ''' </summary>
    Private Sub pb_D04_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D04.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' WinForms builds a new DragEventArgs for each event raised on pb_D05. Nothing written to this
    ''' object carries over to a later drop.
    ''' </summary>
    Private Sub pb_D05_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D05.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The handler takes no lock and calls no other thread. It relies on WinForms raising DragDrop
    ''' on the UI thread, where the form's controls may be used directly.
    ''' </summary>
    Private Sub pb_D06_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D06.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' An empty square and an occupied one run the same three steps for pb_D07. Whether the square
    ''' already holds a tile is not checked here.
    ''' </summary>
    Private Sub pb_D07_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D07.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' CurControl is typed as PictureBox, so a PictureBox subclass stored under that format passes
    ''' the cast. It reaches DoMatrixLetterDragDrop as its base type.
    ''' </summary>
    Private Sub pb_D08_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D08.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The sender is fixed by WinForms before the event reaches pb_D09. Nothing the drag source
    ''' puts in the data can change which box ends up in TargetBox.
    ''' </summary>
    Private Sub pb_D09_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D09.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The drag source alone decides CurControl for pb_D10. The target square has no say in which
    ''' box arrives, only in what DoMatrixLetterDragDrop then does with it.
    ''' </summary>
    Private Sub pb_D10_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D10.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Because the three steps are kept the same, a breakpoint in DoMatrixLetterDragDrop catches
    ''' drops on every square. A breakpoint placed here catches pb_D11 only.
    ''' </summary>
    Private Sub pb_D11_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D11.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The locals CurControl and TargetBox would hide any MainFrm member of the same name within
    ''' this body for pb_D12.
    ''' </summary>
    Private Sub pb_D12_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D12.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The parameters are named eventSender and eventArgs rather than sender and e. The names are
    ''' free to choose, and only their types matter for the Handles clause.
    ''' </summary>
    Private Sub pb_D13_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D13.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' If the field pb_D14 is renamed, this Handles clause stops compiling until it names the new
    ''' field. A rename therefore cannot silently separate a handler from its square.
    ''' </summary>
    Private Sub pb_D14_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D14.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Nothing in this body depends on where pb_D15 sits on the board. Any use of a square's
    ''' position has to be made inside DoMatrixLetterDragDrop from the box it receives.
    ''' </summary>
    Private Sub pb_D15_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_D15.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The E handlers keep the same steps. Each square relies on its own matching DragEnter
    ''' handling having left a non-None Effect, since otherwise this handler is never raised.
    ''' </summary>
    Private Sub pb_E01_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_E01.DragDrop
        ' The body for pb_E01 matches every other DragDrop handler here. A search for the call
        ' DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox) finds each
        ' square's handler in one pass.
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' A tile dropped on pb_E02 is identified only by reference. CurControl is the box object
    ''' itself; no index, name or letter is extracted from it here.
    ''' </summary>
    Private Sub pb_E02_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_E02.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' A drag over pb_E03 may offer only formats other than PictureBox and still have its drop
    ''' allowed. CurControl then arrives as Nothing, while eventArgs still holds those other
    ''' formats.
    ''' </summary>
    Private Sub pb_E03_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_E03.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' The handler for pb_E04 does not set eventArgs.Effect. Unless DoMatrixLetterDragDrop changes
    ''' it, the drag source gets back the Effect already in place at the drop.
    ''' </summary>
    Private Sub pb_E04_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_E04.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' TargetBox is passed as the fourth argument typed PictureBox. Changing its declared type here
    ''' would also require a matching parameter type in DoMatrixLetterDragDrop for pb_E05.
    ''' </summary>
    Private Sub pb_E05_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_E05.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Every conversion here is explicit, so this handler for pb_E06 compiles unchanged whether
    ''' Option Strict is On or Off.
    ''' </summary>
    Private Sub pb_E06_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_E06.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' A modal window opened from inside DoMatrixLetterDragDrop would keep pb_E07's handler from
    ''' returning. An in-form drag source's DoDragDrop call would then not return until that window
    ''' closed.
    ''' </summary>
    Private Sub pb_E07_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_E07.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' Dropping the same tile again on pb_E08 simply raises this event again with the same sender.
    ''' The handler keeps no record of the earlier drop.
    ''' </summary>
    Private Sub pb_E08_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_E08.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' GetData and the two casts do not change any control. The form looks exactly as before until
    ''' DoMatrixLetterDragDrop runs.
    ''' </summary>
    Private Sub pb_E09_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_E09.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
    ''' <summary>
    ''' pb_E10 ends the E group with the same three steps and the same argument order. All of its
    ''' effect comes through DoMatrixLetterDragDrop.
    ''' </summary>
    Private Sub pb_E10_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles pb_E10.DragDrop
        Dim CurControl As System.Windows.Forms.PictureBox = CType(eventArgs.Data.GetData(GetType(System.Windows.Forms.PictureBox)), System.Windows.Forms.PictureBox)
        Dim TargetBox As System.Windows.Forms.PictureBox = CType(eventSender, System.Windows.Forms.PictureBox)
        DoMatrixLetterDragDrop(eventSender, eventArgs, CurControl, TargetBox)
    End Sub
End Class
End Namespace
