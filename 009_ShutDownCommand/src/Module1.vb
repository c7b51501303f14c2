Module Module1
    ''' <summary>
    ''' args(0) is the shutdown type frmShutdownPopWindow acts on ("Power Off", "Restart", ...), or
    ''' "Remembrancer" for the reminder. Both windows end the application themselves.
    ''' </summary>
    Sub Main(ByVal args() As String)
        If args(0) = "Remembrancer" Then
            Call New frmReminderPopWindow().Show()
        Else
            Call New frmShutdownPopWindow(args(0), 30).Show()
        End If
        Application.Run()
    End Sub
End Module
