' Handles dragging letter tiles onto the players' rack picture boxes. The DragEnter handlers
' decide whether a drop is allowed from the name of the control that holds the dragged PictureBox.
' Tiles from a control whose name contains pb_letterbord are accepted. Tiles whose holder is the
' form itself are accepted only onto a slot with an empty Tag. Nothing is accepted while the
' rack's container is disabled. Windows Forms raises DragDrop only after the effect chosen on
' entry permits it, and each DragDrop handler here passes the sender, the event data and its
' rack's name prefix to the shared DoLetterBordDragDrop routine.
Option Explicit On
Imports System
Imports VB = Microsoft.VisualBasic

Namespace Scrabble
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form


#Region "Letterbord drag & drop"

    'rack droppen
    '################################################################################################
    Private Sub pb_player1_letter1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter1.DragDrop

        ' The prefix stops before the slot digit, so it identifies player 1's rack as a whole. The
        ' slot that received the drop reaches the shared routine only as sender.
        Dim naam As String = "pb_player1_letter"
        ' The drop work is not done in this handler. It only supplies the prefix, so a change to
        ' what a drop does belongs in DoLetterBordDragDrop and then applies to every slot that
        ' calls it.
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player1_letter2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter2.DragDrop

        Dim naam As String = "pb_player1_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player1_letter3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter3.DragDrop

        ' The string is identical for all player 1 slots, so the handlers of one rack differ only
        ' in the Handles clause that ties them to a control.
        Dim naam As String = "pb_player1_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player1_letter4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter4.DragDrop

        Dim naam As String = "pb_player1_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player1_letter5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter5.DragDrop

        Dim naam As String = "pb_player1_letter"
        ' As with the other player 1 slots, sender and e are passed on untouched, so the routine
        ' can read the dragged data itself.
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player1_letter6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter6.DragDrop

        Dim naam As String = "pb_player1_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player1_letter7_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter7.DragDrop

        ' In this file, this slot is the only player 1 slot with a DragEnter handler. That handler
        ' is what sets the effect that lets a drop reach this method.
        Dim naam As String = "pb_player1_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player2_letter1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter1.DragDrop

        ' The player 2 prefix tells the shared routine which rack the slot belongs to. A handler
        ' copied from another rack without changing this string would direct the drop to the wrong
        ' rack's control names.
        Dim naam As String = "pb_player2_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player2_letter2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter2.DragDrop

        Dim naam As String = "pb_player2_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player2_letter3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter3.DragDrop

        Dim naam As String = "pb_player2_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player2_letter4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter4.DragDrop

        Dim naam As String = "pb_player2_letter"
        ' Slot 4 of player 2 follows the same pattern: a fixed rack prefix plus the event's own
        ' sender.
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player2_letter5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter5.DragDrop

        Dim naam As String = "pb_player2_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player2_letter6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter6.DragDrop

        Dim naam As String = "pb_player2_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player2_letter7_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter7.DragDrop

        Dim naam As String = "pb_player2_letter"
        ' This is the last player 2 slot. The player 3 handlers below repeat the pattern with
        ' their own prefix.
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player3_letter1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter1.DragDrop

        ' The player 3 prefix is written out in full. Nothing here derives it from the sender's
        ' name, so renaming a control requires updating this literal as well.
        Dim naam As String = "pb_player3_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player3_letter2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter2.DragDrop

        Dim naam As String = "pb_player3_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player3_letter3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter3.DragDrop

        Dim naam As String = "pb_player3_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player3_letter4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter4.DragDrop

        Dim naam As String = "pb_player3_letter"
        ' The prefix must still match the real control names for player 3's rack, whatever the
        ' routine does with it.
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player3_letter5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter5.DragDrop

        Dim naam As String = "pb_player3_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player3_letter6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter6.DragDrop

        Dim naam As String = "pb_player3_letter"
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player3_letter7_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter7.DragDrop

        Dim naam As String = "pb_player3_letter"
        ' This is the last player 3 slot. The prefix is the same as for the six slots above it.
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player4_letter1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter1.DragDrop

        Dim naam As String = "pb_player4_letter"
        ' Player 4's handlers begin here with their own prefix. Like the others, this one relies
        ' on the shared routine for all checks.
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################
    Private Sub pb_player4_letter2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter2.DragDrop

        Dim naam As String = "pb_player4_letter"
        ' This is the final drop handler in the region. It forwards the event the same way as the
        ' others, with the player 4 prefix.
        DoLetterBordDragDrop(sender, e, naam)

    End Sub
    '################################################################################################

#End Region

#Region "DragEnter"
    ''' <summary>
    ''' Decides on entry whether player 1's seventh slot accepts the tile. Windows Forms uses the
    ''' effect set here to show the cursor and to decide whether to raise the later DragDrop.
    ''' </summary>
    Private Sub pb_player1_letter7_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player1_letter7.DragEnter

        ' Assumes a dragged PictureBox sits inside a parent control; the origin of the tile is
        ' read from that parent. Drag data without a PictureBox leaves the origin empty.
        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        ' If() short-circuits, so Parent is read only when a PictureBox is present. The empty
        ' result in the other case matches neither test below, and the drop stays refused.
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        ' Because the effect starts at None, every path through this method that does not
        ' explicitly choose Copy refuses the drop.
        e.Effect = DragDropEffects.None ' default to can't drop

        ' The enabled state of the rack's container decides, not the slot's own state. Disabling
        ' that container therefore refuses drops on this slot even if the slot itself stays
        ' enabled.
        If pb_player1_letter7.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                ' InStr is 1-based and returns 0 when the text is absent, so a holder name
                ' containing pb_letterbord anywhere qualifies. For example, a parent named
                ' pb_letterbord12 gives InStr = 1 and the effect becomes Copy.
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    ' This branch needs an exact match on MainFrm, and the target's Tag must also
                    ' be empty. A slot whose Tag holds "E" keeps the effect at None. Because
                    ' sender is declared as Object, .tag is resolved late-bound at run time.
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same rule as the player 1 handler, checked against player 2's first slot. The control named
    ''' in the body is the same object as sender, because this method handles only that control's
    ''' event.
    ''' </summary>
    Private Sub pb_player2_letter1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter1.DragEnter

        ' Assumes a dragged PictureBox has a parent.
        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        ' The holder name is matched by substring in one branch and by exact comparison in the
        ' other. A parent named MainFrm2 is refused, while any name merely containing
        ' pb_letterbord is accepted.
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        ' When this slot's container is disabled, the whole If block is skipped, and the None set
        ' above is the final answer.
        If pb_player2_letter1.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                ' Copy is honoured only if the drag source offered Copy among its allowed effects.
                ' Otherwise the drop is still not permitted.
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    ' The empty-Tag test makes the form-origin case depend on what is stored in
                    ' this slot's Tag. Code that fills or clears Tag on this slot changes whether
                    ' such drops are accepted.
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player2_letter2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter2.DragEnter

        ' GetData with a Type looks up the format named after that type. Drag data stored under
        ' any other format yields Nothing here, which leads to the refused path.
        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        ' The second slot checks its own container. If the rack's slots ever sit in different
        ' containers, each handler follows only its own container.
        If pb_player2_letter2.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    ' The letterbord test is checked first. A holder name containing pb_letterbord
                    ' is accepted without regard to this slot's Tag.
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player2_letter3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter3.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        ' Player 2's third slot repeats the container gate. Enabling or disabling the rack
        ' container switches drops on and off here with no other change.
        If pb_player2_letter3.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player2_letter4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter4.DragEnter

        ' The data is read as a PictureBox, and only its Parent's Name matters below. The dragged
        ' picture's own name and image play no part in the decision.
        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player2_letter4.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    ' For a tile held directly by the form, this slot accepts only when its Tag is
                    ' empty. Otherwise the effect stays None and no drop follows.
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player2_letter5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter5.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player2_letter5.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    ' The Tag of sender is read here, not the Tag of the dragged picture. The
                    ' condition concerns the receiving slot, not the tile being moved.
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player2_letter6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter6.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player2_letter6.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player2_letter7_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player2_letter7.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        ' This is the last player 2 slot. It decides exactly as the earlier ones do, so a change
        ' to the acceptance rule has to be repeated in each of these handlers.
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player2_letter7.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Player 3's handlers begin here. Each one gates on player 3's rack container, named through
    ''' its own slot control.
    ''' </summary>
    Private Sub pb_player3_letter1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter1.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        ' The Parent of this slot is what is tested. Moving the slot into another container would
        ' change which enabled flag controls drops here.
        If pb_player3_letter1.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player3_letter2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter2.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player3_letter2.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                ' This is the board-origin branch for player 3's second slot. It accepts whenever
                ' the holder's name contains the pb_letterbord text.
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player3_letter3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter3.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player3_letter3.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    ' The tile is still accepted only onto an empty-Tag slot when its holder is
                    ' the form. The same holds for the other player 3 slots.
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player3_letter4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter4.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player3_letter4.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player3_letter5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter5.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        ' A parent is assumed to exist for any dragged PictureBox. A detached PictureBox would
        ' make Parent Nothing, and reading Name would then throw.
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player3_letter5.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player3_letter6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter6.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        ' This is player 3's sixth slot. Its acceptance depends on the rack container being
        ' enabled and on the holder's name.
        If pb_player3_letter6.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player3_letter7_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player3_letter7.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player3_letter7.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    ' This is player 3's last slot. The Tag test behaves the same as in every
                    ' other handler in this region.
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Player 4's handlers begin here. They apply the same container, holder-name and Tag rules to
    ''' player 4's rack.
    ''' </summary>
    Private Sub pb_player4_letter1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter1.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player4_letter1.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player4_letter2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter2.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        ' The gate reads pb_player4_letter2's Parent. That is the same container the DragDrop
        ' handler above forwards from, with the player 4 prefix.
        If pb_player4_letter2.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player4_letter3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter3.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player4_letter3.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                ' Player 4's third slot accepts a board-origin tile as soon as the container is
                ' enabled, whatever its Tag holds.
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player4_letter4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter4.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player4_letter4.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    ' This form-origin test needs both the exact name MainFrm and an empty Tag.
                    ' Either one failing leaves the effect at None.
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player4_letter5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter5.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player4_letter5.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    Private Sub pb_player4_letter6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter6.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        ' This is player 4's sixth slot. If its container is disabled, a drag over it shows the
        ' no-drop cursor, because the effect stays None.
        If pb_player4_letter6.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' The final DragEnter handler applies the same decision to player 4's seventh slot.
    ''' </summary>
    Private Sub pb_player4_letter7_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_player4_letter7.DragEnter

        Dim picbox As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim where As String = If(picbox Is Nothing, "", picbox.Parent.Name)

        e.Effect = DragDropEffects.None ' default to can't drop

        If pb_player4_letter7.Parent.Enabled Then
            'letterbord
            If InStr(where, "pb_letterbord") <> 0 Then
                e.Effect = DragDropEffects.Copy
            Else
                'mainfrm
                If where = "MainFrm" Then
                    ' As in the other slots, an empty Tag is the only way a tile held directly by
                    ' the form can be accepted here.
                    If sender.tag = "" Then e.Effect = DragDropEffects.Copy
                End If
            End If
        End If

    End Sub

#End Region


End Class
End Namespace
