Namespace Scrabble
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

#Region "DragEnter"

    Private Sub pb_H03_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H03.DragEnter
        ' The Handles clause attaches this method to pb_H03 alone, so sender is that PictureBox
        ' and DirectCast succeeds. If the method were ever attached to a control of another type,
        ' DirectCast would throw InvalidCastException rather than yield Nothing. The same object
        ' is passed twice, once untyped as sender and once typed, and no row or column is passed.
        ' Anything the shared routine knows about which square this is must therefore come from
        ' the control itself. The event args e go through unchanged, so whatever the routine sets
        ' on e is what Windows Forms reads once this handler returns to decide whether the drop is
        ' allowed.
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Like pb_H03 above, this handler makes no decision of its own about accepting a drag over
    ''' pb_H04. What it passes on is the control reference and the untouched event args.
    ''' </summary>
    Private Sub pb_H04_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H04.DragEnter
        ' Windows Forms raises DragEnter only on a control whose AllowDrop is True. This line
        ' therefore runs only when pb_H04 accepts drops and the pointer crosses into its bounds
        ' during a drag.
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Moving a drag from pb_H04 to pb_H05 raises DragLeave on the first control and then DragEnter
    ''' here. DoMatrixLetterDragEnter then sees sender = pb_H05 and, through the cast, the same
    ''' pb_H05 reference as its third argument.
    ''' </summary>
    Private Sub pb_H05_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H05.DragEnter
        ' DragEnter fires once per entry, not continuously. While the pointer stays inside pb_H05
        ' the control raises DragOver instead, which this method does not handle. Leaving and
        ' re-entering the square runs this line again.
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' The Handles clause compiles only because pb_H06 is a WithEvents member of MainFrm. Since
    ''' MainFrm is a partial class, every partial file shares that member, so the binding works
    ''' whichever file declares it.
    ''' </summary>
    Private Sub pb_H06_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H06.DragEnter
        ' Assigning another PictureBox to the WithEvents field pb_H06 detaches this handler from
        ' the old object and attaches it to the new one. The forwarding therefore follows the
        ' field, not one fixed instance.
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_H07_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H07.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Windows Forms raises this event on the thread that owns pb_H08, which is the UI thread. The
    ''' shared routine can therefore read and change controls on the form directly while handling
    ''' it.
    ''' </summary>
    Private Sub pb_H08_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H08.DragEnter
        ' e.X and e.Y hold the pointer position in screen coordinates, not coordinates inside
        ' pb_H08. The PictureBox reference passed here allows a conversion with PointToClient if
        ' the position within the square matters.
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_H09_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H09.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' The pointer position is sampled in steps. A fast drag across row H can jump from pb_H09
    ''' straight past pb_H10 into pb_H11, and this handler then does not run for that pass.
    ''' </summary>
    Private Sub pb_H10_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H10.DragEnter
        ' The DragDropEffects value left in e.Effect after this call is what the cursor shows over
        ' pb_H10. An Effect of None leaves the no-drop cursor, and Windows Forms then raises no
        ' DragDrop on the control.
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_H11_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H11.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Each handler here is Private, so apart from the event binding only code inside MainFrm can
    ''' call it. Calling it directly with a sender that is not a PictureBox would make the
    ''' DirectCast throw.
    ''' </summary>
    Private Sub pb_H12_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H12.DragEnter
        ' e also carries KeyState and AllowedEffect. The modifier keys held at the moment of entry
        ' and the effects offered by the drag source reach the shared routine through this single
        ' argument.
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_H13_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H13.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_H14_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H14.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_H15_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_H15.DragEnter
        ' No square index is passed, so the only link between this call and a board position is
        ' the object held in pb_H15. Replacing that object changes what reaches the shared routine
        ' from this square.
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub


    ''' <summary>
    ''' From here, each row up to N has fifteen handlers, columns 01 to 15. The two-digit column
    ''' number keeps the names in board order when sorted: pb_I09 comes before pb_I10, whereas an
    ''' unpadded pb_I9 would sort after pb_I10. Each handler is identical apart from its name and
    ''' the control in its Handles clause, and none of them holds any logic of its own for its
    ''' square.
    ''' </summary>
    Private Sub pb_I01_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I01.DragEnter
        ' As in every handler here, the cast relies on the Handles clause binding only one
        ' PictureBox. The square is told apart only by the control reference handed to the shared
        ' routine.
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_I02_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I02.DragEnter
        ' DirectCast on a reference type yields the same object under a narrower static type and
        ' copies nothing. Both the first and third arguments therefore point to pb_I02 itself.
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' DirectCast does no conversion, only a type check, and would turn Nothing into Nothing
    ''' without throwing. Windows Forms passes the raising control as sender, so here the check sees
    ''' pb_I03.
    ''' </summary>
    Private Sub pb_I03_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I03.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_I04_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I04.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_I05_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I05.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' The method has no Try block. An exception raised inside DoMatrixLetterDragEnter is therefore
    ''' not caught here and leaves this handler in the middle of the drag over pb_I06.
    ''' </summary>
    Private Sub pb_I06_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I06.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_I07_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I07.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_I08_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I08.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Handlers appear row by row and, within a row, by column 01 to 15. The handler for a control
    ''' can be found by its place: pb_I09 is the ninth in row I.
    ''' </summary>
    Private Sub pb_I09_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I09.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_I10_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I10.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_I11_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I11.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_I12_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I12.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_I13_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I13.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_I14_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I14.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_I15_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_I15.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Row J starts here with the same single forwarding call. Only the control named in the
    ''' Handles clause differs from row I.
    ''' </summary>
    Private Sub pb_J01_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J01.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_J02_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J02.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_J03_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J03.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' A drag that stays outside pb_J04 never reaches this handler; only crossing into its bounds
    ''' does. On that crossing, sender, the cast and e all describe that one entry.
    ''' </summary>
    Private Sub pb_J04_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J04.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_J05_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J05.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_J06_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J06.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_J07_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J07.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Moving diagonally from pb_I07 to pb_J08 still raises DragEnter on pb_J08 here. Entry depends
    ''' only on the pointer coming inside the control's bounds, not on the direction it came from.
    ''' </summary>
    Private Sub pb_J08_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J08.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_J09_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J09.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_J10_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J10.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_J11_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J11.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_J12_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J12.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_J13_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J13.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_J14_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J14.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' pb_J15 closes row J. Like the other last columns, it makes the same call and has no check of
    ''' its own for its edge position.
    ''' </summary>
    Private Sub pb_J15_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_J15.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Row K begins at column 01 and is the third full row of fifteen handlers after row H.
    ''' </summary>
    Private Sub pb_K01_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K01.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_K02_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K02.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_K03_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K03.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_K04_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K04.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_K05_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K05.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' If one method listed several controls in its Handles clause, the cast from sender would
    ''' still resolve to whichever control raised the event. Here each handler names exactly one
    ''' control, pb_K06 for this one.
    ''' </summary>
    Private Sub pb_K06_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K06.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_K07_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K07.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_K08_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K08.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Pressing or releasing a modifier key while the pointer stays on pb_K09 does not raise
    ''' DragEnter again. The KeyState passed on here is the one at the moment of entry.
    ''' </summary>
    Private Sub pb_K09_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K09.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_K10_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K10.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_K11_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K11.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_K12_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K12.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_K13_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K13.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_K14_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K14.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_K15_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_K15.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Row L starts at column 01. Its fifteen handlers repeat the row K pattern, and the control
    ''' names pb_L01 to pb_L15 are their only difference.
    ''' </summary>
    Private Sub pb_L01_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L01.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_L02_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L02.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_L03_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L03.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_L04_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L04.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' e.Data holds the object the drag source passed to DoDragDrop. This handler forwards it
    ''' unread and makes no check on what is being dragged.
    ''' </summary>
    Private Sub pb_L05_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L05.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_L06_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L06.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_L07_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L07.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_L08_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L08.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Worked trace: sweeping a drag across pb_L07, pb_L08 and then pb_L09 calls
    ''' DoMatrixLetterDragEnter three times, once per square. The sender on those calls is each of
    ''' those three controls in turn, this handler supplying the third.
    ''' </summary>
    Private Sub pb_L09_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L09.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_L10_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L10.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_L11_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L11.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_L12_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L12.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_L13_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L13.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_L14_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L14.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' pb_L15 is the fifteenth handler of row L. The next one begins row M.
    ''' </summary>
    Private Sub pb_L15_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_L15.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_M01_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M01.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_M02_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M02.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_M03_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M03.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_M04_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M04.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_M05_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M05.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_M06_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M06.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Each entry into pb_M07 runs this handler afresh, and nothing is stored here between calls.
    ''' Any state carried from one entry to the next lies outside this method.
    ''' </summary>
    Private Sub pb_M07_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M07.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_M08_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M08.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_M09_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M09.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Ordinary mouse movement over pb_M10 raises no DragEnter. The event belongs only to
    ''' drag-and-drop, so this handler runs only while a drag is in progress.
    ''' </summary>
    Private Sub pb_M10_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M10.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_M11_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M11.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_M12_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M12.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_M13_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M13.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_M14_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M14.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_M15_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_M15.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Row N starts here and is the last full row of fifteen handlers in this region.
    ''' </summary>
    Private Sub pb_N01_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N01.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_N02_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N02.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_N03_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N03.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_N04_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N04.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' DragEnter on pb_N05 can also come from a drag started in another application, since Windows
    ''' Forms delivers OLE drags whatever their source. e.Data then holds that application's data.
    ''' </summary>
    Private Sub pb_N05_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N05.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_N06_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N06.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_N07_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N07.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_N08_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N08.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' The two control arguments cannot disagree: both are the same pb_N09 reference. Code in the
    ''' shared routine reading either one gets the same control.
    ''' </summary>
    Private Sub pb_N09_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N09.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_N10_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N10.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_N11_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N11.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_N12_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N12.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_N13_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N13.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_N14_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N14.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' pb_N15 is the last column-15 handler in this region.
    ''' </summary>
    Private Sub pb_N15_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_N15.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' Row O runs from column 1 to 12, ending this group. Every square goes through the same shared
    ''' routine, so a rule placed inside one handler would apply to that square alone and leave
    ''' every other square on the shared rule.
    ''' </summary>
    Private Sub pb_O01_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_O01.DragEnter
        ' Same forwarding as above: sender is pb_O01, cast to PictureBox and passed with the
        ' unchanged event args.
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' pb_O02 is wired exactly like the squares in rows H to N. Drags over row O reach the same
    ''' shared routine with the same three-argument pattern.
    ''' </summary>
    Private Sub pb_O02_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_O02.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_O03_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_O03.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_O04_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_O04.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' The handler returns nothing and writes no field; its only effect is the call. The order in
    ''' which the pointer enters squares is therefore the order of calls reaching the shared
    ''' routine.
    ''' </summary>
    Private Sub pb_O05_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_O05.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_O06_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_O06.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_O07_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_O07.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' pb_O08 follows pb_O07 both in name and in place in this file. The zero padding keeps columns
    ''' 01 to 09 two digits wide, matching O10 to O12 below.
    ''' </summary>
    Private Sub pb_O08_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_O08.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_O09_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_O09.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    Private Sub pb_O10_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_O10.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' pb_O11 is the second-to-last handler of this region and forwards the same three arguments as
    ''' every handler above it.
    ''' </summary>
    Private Sub pb_O11_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_O11.DragEnter
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

    ''' <summary>
    ''' pb_O12 is the last control in this region with a DragEnter handler. After it the region
    ''' closes, and no other DragEnter handler appears in this file.
    ''' </summary>
    Private Sub pb_O12_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles pb_O12.DragEnter
        ' DragEnter is the only drag event this file binds. DragOver, DragLeave and DragDrop on
        ' pb_O12 reach none of the methods in this file.
        DoMatrixLetterDragEnter(sender, e, DirectCast(sender, PictureBox))
    End Sub

#End Region


End Class
End Namespace
