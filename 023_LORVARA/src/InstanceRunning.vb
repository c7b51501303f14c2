''' <summary>
''' Whether another copy of the calling program runs: another process of the same name.
''' </summary>
Public Class InstanceRunning
    Public Shared Function prevInstance() As Boolean
        Return Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1
    End Function
End Class
