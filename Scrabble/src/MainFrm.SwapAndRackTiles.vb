' Connects the form's swap-area and rack picture boxes to WinForms drag and drop. Every MouseDown
' handled here is passed to DoPlayerLetterMouseDown. The MouseMove that follows starts a Copy drag
' that carries the pressed PictureBox itself, but only while the shared MouseIsDown flag is True,
' and then clears that flag. Each target's DragEnter chooses the effect. Swap slots accept any
' dragged PictureBox when their Tag is empty, while rack slots check the name of the dragged box's
' parent and whether their own container is enabled. A drop that passes on a swap slot goes to
' MoveLetterToSwapArea, with the slot as sender.
Namespace Scrabble
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ' Swap area
    Private Sub pb_swap1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_swap1.MouseMove
        ' DoDragDrop blocks until the tile is dropped or the drag is cancelled. So once
        ' MouseIsDown is True, the first mouse move runs the whole drag, and the reset below makes
        ' later moves over this box do nothing until the flag is True again.
        If MouseIsDown = True Then
            ' The dragged data is the PictureBox object, not its image or a letter. A target can
            ' read it back with GetData(GetType(PictureBox)) and inspect its Parent and Tag. Copy
            ' is the only effect offered, so a target that answered Move would have its drop
            ' refused.
            pb_swap1.DoDragDrop(pb_swap1, DragDropEffects.Copy)
        End If
        ' Runs on every mouse move, whether or not a drag happened. When the flag was already
        ' False, this only writes False again.
        MouseIsDown = False
    End Sub

    ''' <summary>
    ''' WinForms raises DragDrop only after DragEnter has set an effect other than None. sender is
    ''' this swap slot and e.Data still holds the dragged box, so MoveLetterToSwapArea receives both
    ''' ends of the move.
    ''' </summary>
    Private Sub pb_swap2_DragDrop(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.DragEventArgs) _
                                  Handles pb_swap2.DragDrop
        Call MoveLetterToSwapArea(sender, e)
    End Sub

    ''' <summary>
    ''' Decides whether this swap slot accepts the tile hovering over it. sender is typed Object, so
    ''' sender.tag is resolved late-bound at run time. OrElse stops at the first true test: a slot
    ''' whose Tag is non-empty is refused without examining the data, and a drag from another
    ''' program, which carries no PictureBox, is refused too.
    ''' </summary>
    Private Sub pb_swap2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_swap2.DragEnter
        If sender.tag <> "" OrElse Not e.Data.GetDataPresent(GetType(PictureBox)) Then
            e.Effect = DragDropEffects.None
        Else
            ' Copy is the one effect every tile source passes to DoDragDrop. Answering with it is
            ' what allows the drop and the DragDrop event that follows.
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' A tile sitting in a swap slot starts through the same routine as a rack tile, so it can be
    ''' picked up again and dragged elsewhere.
    ''' </summary>
    Private Sub pb_swap2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_swap2.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Follows the same single-drag rule as the first slot: test the flag, drag once, clear the
    ''' flag. The box is named directly instead of being taken from sender; here both are the same
    ''' instance.
    ''' </summary>
    Private Sub pb_swap2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_swap2.MouseMove

        If MouseIsDown = True Then
            pb_swap2.DoDragDrop(pb_swap2, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub

    ''' <summary>
    ''' Each swap slot from the second onward repeats the same four handlers. A change to acceptance
    ''' or dropping has to be copied into every slot, or the slots will start to behave differently.
    ''' </summary>
    Private Sub pb_swap3_DragDrop(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.DragEventArgs) _
                                     Handles pb_swap3.DragDrop
        ' Delegates the third slot's drop, so every swap slot shares one drop path.
        Call MoveLetterToSwapArea(sender, e)
    End Sub

    ''' <summary>
    ''' Example: a rack tile dragged over this slot while its Tag is non-empty gets None, and the
    ''' cursor shows no-drop. Once the Tag is empty, the same drag gets Copy.
    ''' </summary>
    Private Sub pb_swap3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_swap3.DragEnter
        If sender.tag <> "" OrElse Not e.Data.GetDataPresent(GetType(PictureBox)) Then
            e.Effect = DragDropEffects.None
        Else
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' A press on this slot's tile feeds the shared routine, the same entry point the rack tiles
    ''' use.
    ''' </summary>
    Private Sub pb_swap3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_swap3.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Starts the drag from the third slot with the box itself as data. Clearing MouseIsDown
    ''' afterwards means one flagged press yields at most one drag.
    ''' </summary>
    Private Sub pb_swap3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_swap3.MouseMove

        If MouseIsDown = True Then
            pb_swap3.DoDragDrop(pb_swap3, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub

    ''' <summary>
    ''' Hands the drop on the fourth slot to the shared swap routine, with the slot itself as the
    ''' sender it receives.
    ''' </summary>
    Private Sub pb_swap4_DragDrop(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.DragEventArgs) _
                                     Handles pb_swap4.DragDrop
        Call MoveLetterToSwapArea(sender, e)
    End Sub

    ''' <summary>
    ''' Acceptance here depends only on this slot's own Tag and on the data type. Unlike the rack
    ''' slots further down, it ignores where the dragged tile comes from.
    ''' </summary>
    Private Sub pb_swap4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_swap4.DragEnter
        If sender.tag <> "" OrElse Not e.Data.GetDataPresent(GetType(PictureBox)) Then
            e.Effect = DragDropEffects.None
        Else
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Routes a press on the fourth slot's tile through the shared mouse-down code.
    ''' </summary>
    Private Sub pb_swap4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_swap4.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Dragging out of the fourth slot allows one drag per flagged press, with Copy as the only
    ''' effect.
    ''' </summary>
    Private Sub pb_swap4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_swap4.MouseMove

        If MouseIsDown = True Then
            pb_swap4.DoDragDrop(pb_swap4, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub

    ''' <summary>
    ''' The fifth slot's drop is delegated like the others, keeping all swap slots on one drop path.
    ''' </summary>
    Private Sub pb_swap5_DragDrop(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.DragEventArgs) _
                                     Handles pb_swap5.DragDrop
        Call MoveLetterToSwapArea(sender, e)
    End Sub

    ''' <summary>
    ''' Acceptance test for the fifth slot: refuse when Tag is non-empty or when the data holds no
    ''' PictureBox, otherwise answer Copy.
    ''' </summary>
    Private Sub pb_swap5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_swap5.DragEnter
        If sender.tag <> "" OrElse Not e.Data.GetDataPresent(GetType(PictureBox)) Then
            e.Effect = DragDropEffects.None
        Else
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' A press on the fifth slot's tile is handled by the shared routine.
    ''' </summary>
    Private Sub pb_swap5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_swap5.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Drags the fifth slot's box when the flag is set, then clears the flag so the next move
    ''' starts nothing.
    ''' </summary>
    Private Sub pb_swap5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_swap5.MouseMove

        If MouseIsDown = True Then
            pb_swap5.DoDragDrop(pb_swap5, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub

    ''' <summary>
    ''' The sixth slot's drop also goes through MoveLetterToSwapArea, with this slot as sender.
    ''' </summary>
    Private Sub pb_swap6_DragDrop(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.DragEventArgs) _
                                     Handles pb_swap6.DragDrop
        Call MoveLetterToSwapArea(sender, e)
    End Sub

    ''' <summary>
    ''' Same two refusal conditions as the other swap slots. OrElse skips the data check once the
    ''' Tag alone has refused the drop.
    ''' </summary>
    Private Sub pb_swap6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_swap6.DragEnter
        If sender.tag <> "" OrElse Not e.Data.GetDataPresent(GetType(PictureBox)) Then
            e.Effect = DragDropEffects.None
        Else
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' A press on the sixth slot's tile goes to the shared mouse-down routine.
    ''' </summary>
    Private Sub pb_swap6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_swap6.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Drag start for the sixth slot. Because DoDragDrop blocks, the flag is cleared only after the
    ''' drop or cancel has finished.
    ''' </summary>
    Private Sub pb_swap6_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_swap6.MouseMove

        If MouseIsDown = True Then
            pb_swap6.DoDragDrop(pb_swap6, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub

    ''' <summary>
    ''' The seventh slot's drop is handed to the shared swap routine like the rest.
    ''' </summary>
    Private Sub pb_swap7_DragDrop(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.DragEventArgs) _
                                     Handles pb_swap7.DragDrop
        Call MoveLetterToSwapArea(sender, e)
    End Sub

    ''' <summary>
    ''' Seventh slot acceptance: a non-empty Tag or a missing PictureBox gives None; an empty slot
    ''' with a tile gives Copy.
    ''' </summary>
    Private Sub pb_swap7_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_swap7.DragEnter
        If sender.tag <> "" OrElse Not e.Data.GetDataPresent(GetType(PictureBox)) Then
            e.Effect = DragDropEffects.None
        Else
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' A press on the seventh slot's tile goes to the shared routine.
    ''' </summary>
    Private Sub pb_swap7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_swap7.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Drag start for the seventh slot, with the same flag test and reset as every other tile.
    ''' </summary>
    Private Sub pb_swap7_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_swap7.MouseMove

        If MouseIsDown = True Then
            pb_swap7.DoDragDrop(pb_swap7, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub

    ' Letter board
    Private Sub pb_player1_letter1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter1.MouseDown
        ' Every rack tile press, for all four players, goes to DoPlayerLetterMouseDown with the
        ' pressed box as sender, so any change to what a press does is made in that one routine.
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub


    Private Sub pb_player1_letter2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter2.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub


    Private Sub pb_player1_letter3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter3.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub


    Private Sub pb_player1_letter4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter4.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub


    Private Sub pb_player1_letter5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter5.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub


    Private Sub pb_player1_letter6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter6.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub


    Private Sub pb_player1_letter7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter7.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub


    ''' <summary>
    ''' Player two's rack tiles use the same one-line MouseDown pattern as player one's.
    ''' </summary>
    Private Sub pb_player2_letter1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter1.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player2_letter2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter2.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player2_letter3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter3.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player2_letter4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter4.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player2_letter5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter5.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player2_letter6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter6.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player2_letter7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter7.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Player three's rack presses are routed identically, so the players differ only in which
    ''' boxes raise the events.
    ''' </summary>
    Private Sub pb_player3_letter1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter1.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player3_letter2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter2.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player3_letter3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter3.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player3_letter4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter4.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player3_letter5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter5.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player3_letter6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter6.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player3_letter7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter7.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Player four's rack presses follow the same path to the shared routine.
    ''' </summary>
    Private Sub pb_player4_letter1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter1.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player4_letter2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter2.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player4_letter3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter3.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player4_letter4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter4.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player4_letter5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter5.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player4_letter6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter6.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub

    Private Sub pb_player4_letter7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter7.MouseDown
        Call DoPlayerLetterMouseDown(sender, e)
    End Sub


    ''' <summary>
    ''' Rack tiles start drags exactly as swap tiles do: only while MouseIsDown is True, passing the
    ''' box itself with Copy as the only allowed effect, and clearing the flag once DoDragDrop
    ''' returns.
    ''' </summary>
    Private Sub pb_player1_letter1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter1.MouseMove
        If MouseIsDown = True Then
            pb_player1_letter1.DoDragDrop(pb_player1_letter1, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player1_letter2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter2.MouseMove
        If MouseIsDown = True Then
            pb_player1_letter2.DoDragDrop(pb_player1_letter2, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player1_letter3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter3.MouseMove
        If MouseIsDown = True Then
            pb_player1_letter3.DoDragDrop(pb_player1_letter3, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player1_letter4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter4.MouseMove
        If MouseIsDown = True Then
            pb_player1_letter4.DoDragDrop(pb_player1_letter4, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player1_letter5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter5.MouseMove
        If MouseIsDown = True Then
            pb_player1_letter5.DoDragDrop(pb_player1_letter5, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player1_letter6_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter6.MouseMove
        If MouseIsDown = True Then
            pb_player1_letter6.DoDragDrop(pb_player1_letter6, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player1_letter7_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player1_letter7.MouseMove
        If MouseIsDown = True Then
            pb_player1_letter7.DoDragDrop(pb_player1_letter7, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    ''' <summary>
    ''' Player two's rack drags, one handler per tile, each naming its own box as both source and
    ''' data.
    ''' </summary>
    Private Sub pb_player2_letter1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter1.MouseMove
        If MouseIsDown = True Then
            pb_player2_letter1.DoDragDrop(pb_player2_letter1, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player2_letter2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter2.MouseMove
        If MouseIsDown = True Then
            pb_player2_letter2.DoDragDrop(pb_player2_letter2, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player2_letter3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter3.MouseMove
        If MouseIsDown = True Then
            pb_player2_letter3.DoDragDrop(pb_player2_letter3, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player2_letter4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter4.MouseMove
        If MouseIsDown = True Then
            pb_player2_letter4.DoDragDrop(pb_player2_letter4, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player2_letter5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter5.MouseMove
        If MouseIsDown = True Then
            pb_player2_letter5.DoDragDrop(pb_player2_letter5, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player2_letter6_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter6.MouseMove
        If MouseIsDown = True Then
            pb_player2_letter6.DoDragDrop(pb_player2_letter6, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player2_letter7_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player2_letter7.MouseMove
        If MouseIsDown = True Then
            pb_player2_letter7.DoDragDrop(pb_player2_letter7, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    ''' <summary>
    ''' Player three's rack drags follow the same flag test and reset.
    ''' </summary>
    Private Sub pb_player3_letter1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter1.MouseMove
        If MouseIsDown = True Then
            pb_player3_letter1.DoDragDrop(pb_player3_letter1, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player3_letter2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter2.MouseMove
        If MouseIsDown = True Then
            pb_player3_letter2.DoDragDrop(pb_player3_letter2, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player3_letter3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter3.MouseMove
        If MouseIsDown = True Then
            pb_player3_letter3.DoDragDrop(pb_player3_letter3, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player3_letter4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter4.MouseMove
        If MouseIsDown = True Then
            pb_player3_letter4.DoDragDrop(pb_player3_letter4, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player3_letter5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter5.MouseMove
        If MouseIsDown = True Then
            pb_player3_letter5.DoDragDrop(pb_player3_letter5, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player3_letter6_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter6.MouseMove
        If MouseIsDown = True Then
            pb_player3_letter6.DoDragDrop(pb_player3_letter6, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player3_letter7_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player3_letter7.MouseMove
        If MouseIsDown = True Then
            pb_player3_letter7.DoDragDrop(pb_player3_letter7, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    ''' <summary>
    ''' Player four's rack drags. Any change to the drag start must be repeated in all 28 rack
    ''' handlers and in the swap handlers.
    ''' </summary>
    Private Sub pb_player4_letter1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter1.MouseMove
        If MouseIsDown = True Then
            pb_player4_letter1.DoDragDrop(pb_player4_letter1, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player4_letter2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter2.MouseMove
        If MouseIsDown = True Then
            pb_player4_letter2.DoDragDrop(pb_player4_letter2, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player4_letter3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter3.MouseMove
        If MouseIsDown = True Then
            pb_player4_letter3.DoDragDrop(pb_player4_letter3, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player4_letter4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter4.MouseMove
        If MouseIsDown = True Then
            pb_player4_letter4.DoDragDrop(pb_player4_letter4, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player4_letter5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter5.MouseMove
        If MouseIsDown = True Then
            pb_player4_letter5.DoDragDrop(pb_player4_letter5, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player4_letter6_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter6.MouseMove
        If MouseIsDown = True Then
            pb_player4_letter6.DoDragDrop(pb_player4_letter6, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub
    Private Sub pb_player4_letter7_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_player4_letter7.MouseMove
        If MouseIsDown = True Then
            pb_player4_letter7.DoDragDrop(pb_player4_letter7, DragDropEffects.Copy)
        End If
        MouseIsDown = False
    End Sub

    ''' <summary>
    ''' Decides whether a tile may land on this rack slot, using the name of the dragged box's
    ''' parent. A source whose parent name contains pb_letterbord is accepted even when this slot's
    ''' Tag is set. A source whose parent is named exactly MainFrm is accepted only when this slot's
    ''' Tag is empty. Nothing is accepted while this slot's container is disabled.
    ''' </summary>
    Private Sub pb_player1_letter1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter1.DragEnter
        Dim FromLetterBord As String

        ' The drags started in this form carry a PictureBox with a parent, since each DoDragDrop
        ' call passes the dragged box itself. The parent's name tells where the tile comes from.
        ' A drag from another program carries none and gets an empty name, which is refused.
        FromLetterBord = If(e.Data.GetDataPresent(GetType(PictureBox)), CType(e.Data.GetData(GetType(PictureBox)), PictureBox).Parent.Name, "")

        ' Starting from None means any source that matches neither rule below, including the empty
        ' name given to a drag from another program, is refused.
        e.Effect = DragDropEffects.None
        ' The container's Enabled state gates every case. When it is disabled, the effect stays
        ' None whatever the source.
        If pb_player1_letter1.Parent.Enabled Then
            ' InStr returns the 1-based position of the text, or 0 when it is absent. A parent
            ' name that begins with pb_letterbord gives 1 and passes, while MainFrm gives 0 and
            ' falls through to the exact-name test.
            If InStr(FromLetterBord, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            ElseIf FromLetterBord = "MainFrm" Then
                ' Example: a tile from a box whose parent is named MainFrm, hovering over this
                ' slot with a non-empty Tag, keeps None; over an empty slot it gets Copy.
                ' sender.tag is resolved late-bound because sender is Object.
                If sender.tag = "" Then e.Effect = DragDropEffects.Copy
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same rule set for the second rack slot, reading the source's parent name before choosing the
    ''' effect.
    ''' </summary>
    Private Sub pb_player1_letter2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter2.DragEnter
        Dim FromLetterBord As String

        ' An empty name results when the data holds no PictureBox, and that name fails both tests
        ' below.
        FromLetterBord = If(e.Data.GetDataPresent(GetType(PictureBox)), CType(e.Data.GetData(GetType(PictureBox)), PictureBox).Parent.Name, "")

        e.Effect = DragDropEffects.None
        ' This slot's own container must be enabled before any source is considered.
        If pb_player1_letter2.Parent.Enabled Then
            If InStr(FromLetterBord, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            ElseIf FromLetterBord = "MainFrm" Then
                If sender.tag = "" Then e.Effect = DragDropEffects.Copy
            End If
        End If
    End Sub

    ''' <summary>
    ''' Third rack slot: tiles from a pb_letterbord container are always accepted, and tiles from a
    ''' MainFrm parent only into an empty slot.
    ''' </summary>
    Private Sub pb_player1_letter3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter3.DragEnter
        Dim FromLetterBord As String

        FromLetterBord = If(e.Data.GetDataPresent(GetType(PictureBox)), CType(e.Data.GetData(GetType(PictureBox)), PictureBox).Parent.Name, "")

        e.Effect = DragDropEffects.None
        ' With the container disabled, the effect stays at the None set just above.
        If pb_player1_letter3.Parent.Enabled Then
            If InStr(FromLetterBord, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            ElseIf FromLetterBord = "MainFrm" Then
                If sender.tag = "" Then e.Effect = DragDropEffects.Copy
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fourth rack slot uses the same parent-name rules and Enabled gate.
    ''' </summary>
    Private Sub pb_player1_letter4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter4.DragEnter
        Dim FromLetterBord As String

        FromLetterBord = If(e.Data.GetDataPresent(GetType(PictureBox)), CType(e.Data.GetData(GetType(PictureBox)), PictureBox).Parent.Name, "")

        e.Effect = DragDropEffects.None
        If pb_player1_letter4.Parent.Enabled Then
            If InStr(FromLetterBord, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            ElseIf FromLetterBord = "MainFrm" Then
                ' The Tag test applies only to the MainFrm branch, so board tiles may still land
                ' on an occupied slot.
                If sender.tag = "" Then e.Effect = DragDropEffects.Copy
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fifth rack slot: the effect is recomputed from None each time a drag enters.
    ''' </summary>
    Private Sub pb_player1_letter5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter5.DragEnter
        Dim FromLetterBord As String

        FromLetterBord = If(e.Data.GetDataPresent(GetType(PictureBox)), CType(e.Data.GetData(GetType(PictureBox)), PictureBox).Parent.Name, "")

        e.Effect = DragDropEffects.None
        If pb_player1_letter5.Parent.Enabled Then
            ' Substring match, so any parent whose name contains pb_letterbord anywhere is
            ' accepted.
            If InStr(FromLetterBord, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            ElseIf FromLetterBord = "MainFrm" Then
                If sender.tag = "" Then e.Effect = DragDropEffects.Copy
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sixth rack slot applies the same acceptance rules as the slots before it.
    ''' </summary>
    Private Sub pb_player1_letter6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter6.DragEnter
        Dim FromLetterBord As String

        FromLetterBord = If(e.Data.GetDataPresent(GetType(PictureBox)), CType(e.Data.GetData(GetType(PictureBox)), PictureBox).Parent.Name, "")

        e.Effect = DragDropEffects.None
        If pb_player1_letter6.Parent.Enabled Then
            If InStr(FromLetterBord, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            ElseIf FromLetterBord = "MainFrm" Then
                ' Copy matches the single effect offered by every drag source in this form.
                If sender.tag = "" Then e.Effect = DragDropEffects.Copy
            End If
        End If
    End Sub

End Class
End Namespace
