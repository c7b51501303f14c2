' Sets the event log service and then the task scheduler service to start automatically and starts
' whichever is not running. It returns True only when the scheduler is already running or its
' start call succeeds. The shared oSCE field is reused for each service in turn.
Imports TaskScheduler
Imports ServiceControllerExtended
Imports System.ServiceProcess
Module Module1
    Private oSCE As ServiceControllerEx
    Public Function EnableTaskScheduler() As Boolean
        ' If the event log service fails to start, the function returns False and never touches
        ' the scheduler.
        oSCE = New ServiceControllerEx("Eventlog")
        oSCE.StartupType = "Automatic"
        oSCE.Refresh()
        Application.DoEvents()
        If oSCE.Status <> ServiceControllerStatus.Running Then
            Try
                oSCE.Start()
                ' The two-second pause gives the service time to come up; its status is not
                ' checked again afterwards.
                Threading.Thread.Sleep(2000)
            Catch
                EnableTaskScheduler = False
                Exit Function
            End Try
        End If
        oSCE = New ServiceControllerEx("Schedule")
        oSCE.StartupType = "Automatic"
        oSCE.Refresh()
        Application.DoEvents()
        If oSCE.Status <> ServiceControllerStatus.Running Then
            Try
                oSCE.Start()
                Threading.Thread.Sleep(2000)
                EnableTaskScheduler = True
            Catch
                EnableTaskScheduler = False
            End Try
        Else
            ' A scheduler that is already running counts as success without calling Start.
            Return True
        End If
    End Function
End Module
