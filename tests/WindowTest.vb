<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Opens the main window as the program does, on a throwaway registry, with the clip kept beside the tests.
Public MustInherit Class WindowTest
    Implements IDisposable

    Protected Const Key As String = "HKEY_LOCAL_MACHINE\Software\GarviMex\Theater"
    Protected ReadOnly Clip As String = IO.Path.GetFullPath("clip.avi") ' 4 seconds
    Protected Window As Normal

    Protected Sub New()
        If Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH") Is Nothing Then
            Throw New InvalidOperationException("MONO_REGISTRY_PATH must name a throwaway folder")
        End If
        Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("Software\GarviMex\Theater", False)
    End Sub

    ' My.Application's command line holds these arguments when the window loads.
    Protected Sub Start(ParamArray args As String())
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Theater.My.MyProject.Application, New ObjectModel.ReadOnlyCollection(Of String)(args))
        Window = New Normal
        Window.Show()
    End Sub

    ' Raises a control's event through its protected On... method, as the user's action would.
    Protected Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    Protected Sub Tick()
        Raise(Window.DurationTimer, "OnTick", EventArgs.Empty)
    End Sub

    Protected Shared Function Saved(ByVal name As String) As Object
        Return Microsoft.Win32.Registry.GetValue(Key, name, Nothing)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            open.Close()
        Next
    End Sub
End Class
