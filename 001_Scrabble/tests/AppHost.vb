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
    ''' </summary>
    Public Function OnUiDialogs(code As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New Timer(Sub() Game().BeginInvoke(
            Sub()
                For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
                    texts.Add(f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(f)))
                    f.Close()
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
End Module
