Imports Xunit

Public Class ShutDownCommandTests
    ' Each type a caller passes (001 passes "Power Off") ends, after the countdown, in its request to
    ' the host's WindowsController, which records it on the console.
    <Theory>
    <InlineData("Power Off", "PowerOff")>
    <InlineData("Turn Off", "ShutDown")>
    <InlineData("Restart", "Reboot")>
    <InlineData("Logoff", "LogOff")>
    <InlineData("Hibernate", "Hibernate")>
    <InlineData("Stand By", "Suspend")>
    Public Sub EachShutdownTypeEndsInItsRequest(ByVal strType As String, ByVal strOption As String)
        Dim swOut As New IO.StringWriter
        Dim twOld As IO.TextWriter = Console.Out
        Console.SetOut(swOut)
        Try
            Dim frm As New ShutDownCommand.frmShutdownPopWindow(strType, 1)
            frm.Show()
            Assert.Equal("Will " & strType & ", please save your works...", frm.lblTip.Text)
            Application.Run()
        Finally
            Console.SetOut(twOld)
        End Try
        Assert.Contains("ExitWindows " & strOption & " ", swOut.ToString)
    End Sub

    <Fact>
    Public Sub TheReminderShowsTheTipFromConfigIni()
        ' The form reads Config.ini beside the running exe, here the test host's.
        Dim strIni As String = Application.StartupPath & "\Config.ini"
        Dim blnHad As Boolean = IO.File.Exists(strIni)
        Dim strOld As String = If(blnHad, IO.File.ReadAllText(strIni), "")
        IO.File.WriteAllText(strIni, "[Remembrancer]" & vbCrLf & "Tip=Meeting at 3" & vbCrLf)
        Try
            Dim frm As New ShutDownCommand.frmReminderPopWindow
            Assert.Equal("Meeting at 3", frm.txtTip.Text)
            playSound.PlayPathSound.Stop()
            frm.Dispose()
        Finally
            If blnHad Then IO.File.WriteAllText(strIni, strOld) Else IO.File.Delete(strIni)
        End Try
    End Sub
End Class
