Imports System.Configuration
Imports System.Reflection
Imports System.Threading
Imports Scrabble

' The tests share the one game window, so they run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the game once, as the program starts: its own Sub Main (Application.Run on the default
''' MainFrm) on an STA thread. Test code then runs on that thread, where the modules' MainFrm is
''' the shown window.
''' </summary>
Public Module AppHost
    Private shown As MainFrm
    Private ReadOnly loaded As New ManualResetEventSlim()

    Public Function Game() As MainFrm
        SyncLock loaded
            If shown Is Nothing Then
                Dim ui As New Thread(
                    Sub()
                        ' The default instance is made on this thread first, so the test sees when
                        ' it has been shown, that is, when its Load has run.
                        Dim forms = GetType(MainFrm).Assembly.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
                        shown = forms.GetType().GetProperty("MainFrm").GetValue(forms)
                        AddHandler shown.Shown, Sub() loaded.Set()
                        GetType(MainFrm).GetMethod("Main", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(Nothing, Nothing)
                    End Sub)
                ui.SetApartmentState(ApartmentState.STA)
                ui.IsBackground = True
                ui.Start()
                loaded.Wait()
                ' The game's loop ends before the process does: Mono otherwise aborts the thread
                ' mid-paint, which can leave the exit hanging in GDI+.
                AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                                   shown.BeginInvoke(New MethodInvoker(AddressOf Application.ExitThread))
                                                                   ui.Join(5000)
                                                               End Sub
            End If
            Return shown
        End SyncLock
    End Function

    ''' <summary>Runs the test's code on the game's thread.</summary>
    Public Sub OnUi(code As Action)
        Game().Invoke(code)
    End Sub

    ''' <summary>
    ''' Runs the test's code on the game's thread, closing each modal dialog (a message box) the
    ''' game opens meanwhile, and returns their texts: a dialog then fails the test, not hangs it.
    ''' Given an answer, each dialog is answered with it instead (OK to a confirmation).
    ''' </summary>
    Public Function OnUiDialogs(code As Action, Optional answer As DialogResult = DialogResult.None) As List(Of String)
        Return OnUiDialogs(Of Form)(code, Sub(f) If answer = DialogResult.None Then f.Close() Else f.DialogResult = answer)
    End Function

    ''' <summary>Likewise, but each dialog of the game's form T is answered by the test through its own controls.</summary>
    Public Function OnUiDialogs(Of T As Form)(code As Action, answer As Action(Of T)) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New Timer(Sub() Game().BeginInvoke(
            Sub()
                For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
                    texts.Add(f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(f)))
                    If TypeOf f Is T Then answer(f) Else f.Close()
                Next
            End Sub), Nothing, 1000, 1000)
        Try
            OnUi(code)
        Catch ex As Exception When texts.Count > 0
            Throw New Exception("The game showed: " & String.Join(" | ", texts), ex)
        Finally
            closer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Drops a tile on a box (board square, rack or swap slot, word finder slot) as the drag does:
    ''' the mouse-down notes the letter, then the box's own DragDrop handler runs.
    ''' </summary>
    Public Sub Drop(source As PictureBox, target As PictureBox)
        LetterBeingDragged = Letters(CInt(source.Tag)).Letter
        Raise(target, "OnDragDrop", New DragEventArgs(New DataObject(source), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    ''' <summary>Raises an event of a control as Windows Forms does, through its On... method, e.g. Raise(box, "OnDragEnter", args).</summary>
    Public Sub Raise(target As Control, onEvent As String, args As EventArgs)
        target.GetType().GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>Clicks a picture button: its own Click handler runs.</summary>
    Public Sub Press(button As PictureBox)
        Raise(button, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Returns what puts the shared window back as the other tests expect it: every picture box,
    ''' label, text box and button, the status text, and an idle game with the letters and players
    ''' of the start.
    ''' </summary>
    Public Function Keep(frm As MainFrm) As Action
        Dim all = Descendants(frm).ToList()
        Dim boxes = all.OfType(Of PictureBox)().Select(Function(p) (p, p.Image, p.Tag, p.AllowDrop, p.Enabled)).ToList()
        Dim labels = all.Where(Function(c) TypeOf c Is Label OrElse TypeOf c Is TextBox OrElse TypeOf c Is Button).Select(Function(l) (l, l.Text, l.Visible, l.BackColor)).ToList()
        Dim status = frm.lbl_status.Items("status").Text
        Return Sub()
                   For Each b In boxes
                       b.p.Image = b.Image : b.p.Tag = b.Tag : b.p.AllowDrop = b.AllowDrop : b.p.Enabled = b.Enabled
                   Next
                   For Each l In labels
                       l.l.Text = l.Text : l.l.Visible = l.Visible : l.l.BackColor = l.BackColor
                   Next
                   frm.lbl_status.Items("status").Text = status
                   frm.lst_log.Items.Clear()
                   GameStage = "Idle"
                   InitPlayers()
                   InitLetters()
               End Sub
    End Function

    ''' <summary>
    ''' Returns what puts My.Settings back, saved, for a test whose path saves them to the user's
    ''' config: a developer's machine keeps its settings, and the other tests theirs.
    ''' </summary>
    Public Function KeepSettings() As Action
        Dim s = Global.My.MySettings.Default
        Dim values = s.Properties.Cast(Of SettingsProperty)().Select(Function(p) (p.Name, s(p.Name))).ToList()
        Return Sub()
                   For Each v In values
                       s(v.Name) = v.Item2
                   Next
                   s.Save()
               End Sub
    End Function

    ''' <summary>Starts a game of two humans, as ChoosePlayers' OK button fills it; returns who starts.</summary>
    Public Function NewGame() As Integer
        PlayerSequence = {New PlayerRecord With {.Index = 1, .Player = "Player 1", .Name = "Player 1", .myTypeOfPlayer = HumanOpponent},
                          New PlayerRecord With {.Index = 2, .Player = "Player 2", .Name = "Player 2", .myTypeOfPlayer = HumanOpponent}}
        SetupNewGame()
        Return CurrentPlayer
    End Function

    ''' <summary>Player p's play, swap or pass button or score label.</summary>
    Public Function Box(frm As MainFrm, p As Integer, what As String) As Control
        Return frm.Controls.Find(If(what = "score", "player" & (p + 1) & "_score", "pb_player" & (p + 1) & "_" & what), True).Single()
    End Function

    Public Function RackOf(frm As MainFrm, p As Integer) As PictureBox()
        Return Enumerable.Range(1, 7).Select(Function(i) CType(frm.Controls.Find("pb_player" & (p + 1) & "_letter" & i, True).Single(), PictureBox)).ToArray()
    End Function

    Public Function Tags(rack As PictureBox()) As List(Of String)
        Return rack.Select(Function(s) CStr(s.Tag)).ToList()
    End Function

    ''' <summary>
    ''' Puts the tiles in the first slots of a rack as the game takes a tile from the bag; the tile
    ''' a slot held goes back to the bag, or trades places with the tile if that lay on a rack.
    ''' </summary>
    Public Sub Deal(frm As MainFrm, slots As PictureBox(), ParamArray tiles As Integer())
        For i = 0 To tiles.Length - 1
            Dim tile = CStr(tiles(i))
            Dim holder = RackOf(frm, 0).Concat(RackOf(frm, 1)).FirstOrDefault(Function(s) CStr(s.Tag) = tile)
            If holder Is Nothing Then
                Letters(CInt(slots(i).Tag)).InBag = True
            Else
                holder.Tag = slots(i).Tag : holder.Image = slots(i).Image
            End If
            RegisterLetterTakenFromBag(tile, slots(i))
        Next
    End Sub

    Private Iterator Function Descendants(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each d In Descendants(c)
                Yield d
            Next
        Next
    End Function
End Module
