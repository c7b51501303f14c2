''' <summary>
''' Whether another copy of the calling program runs: another process of the same name.
''' </summary>
Public Class InstanceRunning
    Public Shared Function prevInstance() As Boolean
        Dim objCurrent As Process = Process.GetCurrentProcess
        If Process.GetProcessesByName(objCurrent.ProcessName).Length > 1 Then Return True
        ' Under Mono another copy is named after the runtime (mono-sgen), not after the program, so
        ' the program file is looked for in the command lines of the other runtimes (not of the
        ' scripts that start one).
        If Environment.OSVersion.Platform <> PlatformID.Unix Then Return False
        For Each objProcess As Process In Process.GetProcesses()
            Try
                Dim arrArgs() As String = IO.File.ReadAllText("/proc/" & objProcess.Id & "/cmdline").Split(ChrW(0))
                If objProcess.Id <> objCurrent.Id AndAlso IO.Path.GetFileName(arrArgs(0)).StartsWith("mono") AndAlso arrArgs.Any( _
                    Function(s) s.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) AndAlso IO.Path.GetFileNameWithoutExtension(s) = objCurrent.ProcessName) Then Return True
            Catch
            End Try
        Next
        Return False
    End Function
End Class
