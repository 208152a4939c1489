' Sends every drop onto one of these board picture boxes to a single shared routine,
' DoMatrixLetterDragDrop. Each handler takes the same path. It pulls the dragged PictureBox out of
' the drag data by its type format, casts sender to the PictureBox that received the drop, and
' passes the original sender and event arguments on together with both boxes. No handler keeps
' state or checks the values it forwards. The handlers are wired through Handles clauses, so each
' board control must be a WithEvents field of MainFrm for this file to compile.
Namespace Scrabble
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

#Region " >>>>>  MATRIZ  <<<<< "
    'MATRIZ DROG DROP
#Region "MATRIZ  DragDrop"

    ''' <summary>
    ''' Runs only when pb_E11 has AllowDrop set and an earlier DragEnter or DragOver left e.Effect
    ''' as something other than None. Otherwise Windows Forms never raises DragDrop on this control.
    ''' </summary>
    Private Sub pb_E11_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_E11.DragDrop
        Dim CurrentPictureBox As PictureBox
        ' GetData(GetType(PictureBox)) looks the data up under the format named by the type's full
        ' name. It returns Nothing when the drag carries no data in that format, for example text
        ' or a file from another program if such a drag was accepted. CType then passes Nothing
        ' through instead of throwing.
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        ' sender is the control that raised the event, so the cast yields pb_E11 itself. It throws
        ' InvalidCastException only if that field holds a control that is not a PictureBox.
        TargetPictureBox = CType(sender, PictureBox)
        ' e is passed on unchanged, so the helper can still read e.Data, e.X, e.Y and e.KeyState.
        ' A value it sets in e.Effect becomes the result of the DoDragDrop call that started the
        ' drag.
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Same steps as the pb_E11 handler. The body uses only sender and e, so its behavior differs
    ''' from its neighbors only through which control raised the event.
    ''' </summary>
    Private Sub pb_E12_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_E12.DragDrop
        Dim CurrentPictureBox As PictureBox
        ' If the drag was started from pb_E12 itself, CurrentPictureBox and TargetPictureBox end
        ' up as the same object, and nothing here tells that case apart.
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Handles binds this method to pb_E13's DragDrop. A second method that also handles
    ''' pb_E13.DragDrop would run as well on every drop.
    ''' </summary>
    Private Sub pb_E13_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_E13.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' DragDrop is raised on the UI thread while the drag's DoDragDrop call is still blocked, so
    ''' the helper's work finishes before that call returns to the drag source.
    ''' </summary>
    Private Sub pb_E14_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_E14.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Last handler of the E cells here. Names run by letter, then by a two-digit number from 01 to
    ''' 15, so the next handler starts the F cells at F01.
    ''' </summary>
    Private Sub pb_E15_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_E15.DragDrop
        Dim CurrentPictureBox As PictureBox
        ' Only data stored under the PictureBox type's own full name matches this lookup. A drag
        ' that carries just an image or a string gives a Nothing source.
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' First of the F cells. Like its neighbors it forwards both boxes unchecked, so a Nothing
    ''' source reaches DoMatrixLetterDragDrop as is.
    ''' </summary>
    Private Sub pb_F01_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F01.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' No Try block surrounds these steps, so an InvalidCastException from the sender cast, or any
    ''' exception from the helper, leaves this handler unhandled.
    ''' </summary>
    Private Sub pb_F02_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F02.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Reading the drag data and casting sender change no state, so their order does not matter.
    ''' Only the final call does anything beyond reading.
    ''' </summary>
    Private Sub pb_F03_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F03.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Private, yet callable from any other partial file of MainFrm, since all partial declarations
    ''' form one class.
    ''' </summary>
    Private Sub pb_F04_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F04.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' A drag carrying only a bitmap or text has no data under the PictureBox format name, so the
    ''' source handed to the helper is Nothing.
    ''' </summary>
    Private Sub pb_F05_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F05.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' e still carries the whole data object, so DoMatrixLetterDragDrop can read it again in any
    ''' format it needs.
    ''' </summary>
    Private Sub pb_F06_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F06.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' The Handles clause names a single control, so only drops on pb_F07 reach this method, unless
    ''' some other method also names pb_F07.
    ''' </summary>
    Private Sub pb_F07_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F07.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' This handler leaves e untouched, so whatever the helper puts in e.Effect is what the drag
    ''' source's DoDragDrop call returns.
    ''' </summary>
    Private Sub pb_F08_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F08.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' The target comes from sender rather than from e.X and e.Y, so the cell is fixed by which
    ''' control fired, with no hit-testing against the board.
    ''' </summary>
    Private Sub pb_F09_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F09.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Nothing is checked before the call: an occupied pb_F10, a Nothing source, or a source equal
    ''' to the target all reach the helper alike.
    ''' </summary>
    Private Sub pb_F10_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F10.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the helper may update controls directly without Invoke.
    ''' </summary>
    Private Sub pb_F11_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F11.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' If pb_F12 is renamed or removed in the designer, this Handles clause stops compiling, so the
    ''' binding cannot break silently.
    ''' </summary>
    Private Sub pb_F12_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F12.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' With AllowDrop off on pb_F13, this method never runs, whatever its body does.
    ''' </summary>
    Private Sub pb_F13_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F13.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' sender is passed next to TargetPictureBox, which is the same object typed as PictureBox, so
    ''' the helper receives both typings of one control.
    ''' </summary>
    Private Sub pb_F14_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F14.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Last of the F cells. The next handler moves to G01.
    ''' </summary>
    Private Sub pb_F15_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_F15.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' First G cell. Its body matches the E and F cells, so the helper alone decides whether a G
    ''' cell is treated differently.
    ''' </summary>
    Private Sub pb_G01_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G01.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' A Nothing source is not filtered out here. It is stopped only if the helper copes with it or
    ''' if DragEnter and DragOver refuse drags without PictureBox data.
    ''' </summary>
    Private Sub pb_G02_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G02.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Any exception the helper throws passes up through this handler, since it catches none.
    ''' </summary>
    Private Sub pb_G03_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G03.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Adding a second Handles pb_G04.DragDrop anywhere in MainFrm would make one drop call
    ''' DoMatrixLetterDragDrop twice.
    ''' </summary>
    Private Sub pb_G04_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G04.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Dragging from pb_G05 back onto pb_G05, if drags can start from board cells, makes both box
    ''' arguments the same reference.
    ''' </summary>
    Private Sub pb_G05_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G05.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' The result depends only on sender and e. Nothing in the body refers to pb_G06 by name.
    ''' </summary>
    Private Sub pb_G06_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G06.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' GetData with a Type argument looks up the format string Type.FullName, so the match is by
    ''' format name, not by testing the stored object's runtime type.
    ''' </summary>
    Private Sub pb_G07_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G07.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' The drag source's DoDragDrop call does not return until this handler and the helper finish,
    ''' so slow work here keeps the drag waiting.
    ''' </summary>
    Private Sub pb_G08_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G08.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' If the helper uses e.X and e.Y, they are screen coordinates and must go through
    ''' PointToClient before being compared with pb_G09's bounds.
    ''' </summary>
    Private Sub pb_G09_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G09.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' A wrong sender type makes CType throw rather than return Nothing. Missing drag data, by
    ''' contrast, comes back as Nothing.
    ''' </summary>
    Private Sub pb_G10_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G10.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Nothing here changes e.Effect, so the effect the drag source sees comes from DragOver or
    ''' from the helper.
    ''' </summary>
    Private Sub pb_G11_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G11.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Reads no fields of MainFrm, so any form state this drop changes is changed inside the
    ''' helper.
    ''' </summary>
    Private Sub pb_G12_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G12.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Forwards the control that raised the event as the target. pb_G13 appears only in the Handles
    ''' clause.
    ''' </summary>
    Private Sub pb_G13_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G13.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' A board control left out of every Handles clause is not routed to DoMatrixLetterDragDrop by
    ''' this file, so a new cell needs a handler like this one.
    ''' </summary>
    Private Sub pb_G14_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G14.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Last G cell. The next handler begins the H cells at H01.
    ''' </summary>
    Private Sub pb_G15_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_G15.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' First H cell. The body holds no cell-specific value, so any rule for H cells has to come
    ''' from the helper inspecting its arguments.
    ''' </summary>
    Private Sub pb_H01_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H01.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Reading e.Data does not consume it, so a second GetData inside the helper returns the same
    ''' data.
    ''' </summary>
    Private Sub pb_H02_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H02.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' The helper takes the dragged box third and the drop target fourth, so swapping the two here
    ''' would reverse source and destination.
    ''' </summary>
    Private Sub pb_H03_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H03.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Both variables are local, so nothing about this drop survives the call. A later drop starts
    ''' again from its own drag data.
    ''' </summary>
    Private Sub pb_H04_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H04.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' An empty target cell and an occupied one are handled alike here. Any check on the target's
    ''' contents happens, if at all, in the helper.
    ''' </summary>
    Private Sub pb_H05_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H05.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' The binding to pb_H06 follows its WithEvents field, so assigning a different control to that
    ''' field at run time moves this handler to the new control.
    ''' </summary>
    Private Sub pb_H06_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H06.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' The helper receives the same DragEventArgs object Windows Forms passed in, so changes it
    ''' makes to e.Effect are seen after this handler returns.
    ''' </summary>
    Private Sub pb_H07_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H07.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' If the helper reads e.KeyState, it reflects the mouse buttons and the Ctrl, Shift and Alt
    ''' keys at the moment of the drop.
    ''' </summary>
    Private Sub pb_H08_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H08.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Every body here just forwards to DoMatrixLetterDragDrop, so a change made there reaches this
    ''' cell and all the others at once.
    ''' </summary>
    Private Sub pb_H09_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H09.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' When the drag data lacks a PictureBox, GetData returns Nothing instead of throwing, so this
    ''' line does not fail for a missing format.
    ''' </summary>
    Private Sub pb_H10_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H10.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' As long as pb_H11 holds a PictureBox, the cast cannot fail, because sender is the raising
    ''' control.
    ''' </summary>
    Private Sub pb_H11_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H11.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' The locals hold references to the live controls, so any change the helper makes to them
    ''' shows on the form directly.
    ''' </summary>
    Private Sub pb_H12_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H12.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Drops from outside the application reach this line only if DragEnter or DragOver accepted
    ''' them. They then carry no PictureBox, so the source is Nothing.
    ''' </summary>
    Private Sub pb_H13_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H13.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Windows Forms calls this method through the Handles binding, not by name, so its Private
    ''' access does not stop it from running.
    ''' </summary>
    Private Sub pb_H14_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H14.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Last H cell. I01 follows.
    ''' </summary>
    Private Sub pb_H15_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H15.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    Private Sub pb_I01_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I01.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' A second drop on pb_I02 runs this method again from scratch, since no value from the first
    ''' call is kept.
    ''' </summary>
    Private Sub pb_I02_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I02.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Dropping onto pb_I03 twice in a row calls the helper twice with the same arguments.
    ''' Duplicates are not filtered here.
    ''' </summary>
    Private Sub pb_I03_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I03.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' The drop runs synchronously, so a message box or dialog shown by the helper appears before
    ''' the drag operation ends.
    ''' </summary>
    Private Sub pb_I04_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I04.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Only the PictureBox format is read here. Any other formats in e.Data stay available to the
    ''' helper through e.
    ''' </summary>
    Private Sub pb_I05_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I05.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Because the source is extracted before the call, a drag lacking the PictureBox format
    ''' reaches the helper as a Nothing source, not as an exception.
    ''' </summary>
    Private Sub pb_I06_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I06.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Adding pb_I07 to another method's Handles list would run both methods on each drop onto it.
    ''' </summary>
    Private Sub pb_I07_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I07.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' The effect chosen during DragOver is still in e.Effect on entry. It is what the drag source
    ''' gets back unless the helper changes it.
    ''' </summary>
    Private Sub pb_I08_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I08.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Works the same whether the dragged box sits on the board or elsewhere on the form, since the
    ''' source is taken only from the drag data.
    ''' </summary>
    Private Sub pb_I09_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I09.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' No type test precedes the sender cast. CType throws InvalidCastException on a mismatch,
    ''' where TryCast would return Nothing.
    ''' </summary>
    Private Sub pb_I10_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I10.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Clearing AllowDrop on pb_I11 stops this handler from running, which refuses drops onto this
    ''' cell before any code here is reached.
    ''' </summary>
    Private Sub pb_I11_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I11.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' The helper is called once per drop. This handler makes no other call and returns right after
    ''' it.
    ''' </summary>
    Private Sub pb_I12_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I12.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' The handler returns no value. Its only effect is the helper call and whatever that call does
    ''' to the form, the controls or e.
    ''' </summary>
    Private Sub pb_I13_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I13.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' The drag source need not be on this form: any data that holds a PictureBox under that type's
    ''' format name yields a non-Nothing source.
    ''' </summary>
    Private Sub pb_I14_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I14.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    Private Sub pb_I15_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I15.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' First J cell. It forwards the same arguments as every earlier cell, so J cells reach the
    ''' helper with no extra data about their position.
    ''' </summary>
    Private Sub pb_J01_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J01.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' If drags without PictureBox data are ever accepted, a Nothing source paired with a valid
    ''' pb_J02 target is a possible set of arguments for this call.
    ''' </summary>
    Private Sub pb_J02_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J02.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' sender is passed as given, so the helper can cast it again or compare it by reference with
    ''' its other arguments.
    ''' </summary>
    Private Sub pb_J03_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J03.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Renaming or deleting pb_J04 in the designer breaks this Handles clause at compile time
    ''' rather than at run time.
    ''' </summary>
    Private Sub pb_J04_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J04.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Fires when the mouse button is released over pb_J05, not while hovering. Hover feedback
    ''' comes from DragOver.
    ''' </summary>
    Private Sub pb_J05_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J05.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Holds no state, like its neighbors, so the order in which cell handlers run never affects
    ''' each other.
    ''' </summary>
    Private Sub pb_J06_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J06.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

    ''' <summary>
    ''' Last handler in this file. The J cells here stop at J07.
    ''' </summary>
    Private Sub pb_J07_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J07.DragDrop
        Dim CurrentPictureBox As PictureBox
        CurrentPictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim TargetPictureBox As PictureBox
        TargetPictureBox = CType(sender, PictureBox)
        DoMatrixLetterDragDrop(sender, e, CurrentPictureBox, TargetPictureBox)
    End Sub

#End Region

#End Region


End Class
End Namespace
