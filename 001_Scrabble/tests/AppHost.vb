Imports System.Reflection
Imports System.Threading
Imports Scrabble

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
            End If
            Return shown
        End SyncLock
    End Function

    ''' <summary>Runs the test's code on the game's thread.</summary>
    Public Sub OnUi(code As Action)
        Game().Invoke(code)
    End Sub
End Module
