Imports Xunit

Public Class AppShutdownTests
    Private Shared Function StopTime(ByVal frm As AppShutdown.frmMain) As Short
        Return CShort(GetType(AppShutdown.frmMain).GetField("TotalStopTime", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm))
    End Function

    ' Selects the watched process in the list and lets the 1-s timer tick for the given seconds.
    Private Shared Sub Watch(ByVal frm As AppShutdown.frmMain, ByVal pro As Process, ByVal seconds As Integer)
        For Each item As ListViewItem In frm.livPrograms.Items
            item.Selected = (item.SubItems(1).Text = CStr(pro.Id))
        Next
        Dim untilTime As Date = Date.Now.AddSeconds(seconds)
        While Date.Now < untilTime
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub IdleSecondsAdvanceTheStopTimeOnlyWhileWatchingAndBusyOnesReset()
        Dim idle As Process = Process.Start("sleep", "600")
        Dim busy As Process = Process.Start("sh", "-c ""while :; do :; done""")
        Try
            Dim frm As New AppShutdown.frmMain
            frm.Show()
            frm.btnRefresh.PerformClick()
            Watch(frm, idle, 3)
            Assert.Equal(0S, StopTime(frm))        ' not watching yet
            frm.btnOK.PerformClick()                ' 监视
            Watch(frm, idle, 4)
            Assert.InRange(StopTime(frm), 2S, 5S)   ' one per idle second
            Watch(frm, busy, 3)
            Assert.Equal(0S, StopTime(frm))        ' a busy reading clears the count
            ' A watched program that is gone shows the message (closed here) and stops watching.
            Dim blnMessage As Boolean = False
            Dim tmr As New Timer With {.Interval = 300}
            AddHandler tmr.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                         If f IsNot frm Then
                                             blnMessage = True
                                             f.Close()
                                         End If
                                     Next
                                 End Sub
            tmr.Start()
            busy.Kill()
            busy.WaitForExit()
            Watch(frm, busy, 3)
            tmr.Stop()
            Assert.True(blnMessage)
            Assert.Equal("监视", frm.btnOK.Text)
            frm.Close()
        Finally
            idle.Kill()
            If Not busy.HasExited Then busy.Kill()
        End Try
    End Sub
End Class
