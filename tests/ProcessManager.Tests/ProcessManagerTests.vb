Imports Xunit

Public Class ProcessManagerTests
    Private WithEvents tmrAnswer As New Timer With {.Interval = 100}

    ' Answers a message box with Yes, or OK (so that a failing job fails the test instead of waiting).
    Private Sub tmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrAnswer.Tick
        For Each frm As Form In Application.OpenForms
            If frm.GetType.Name.Contains("MessageBox") Then
                For Each ctl As Control In frm.Controls
                    If TypeOf ctl Is Button AndAlso {"Yes", "OK"}.Contains(ctl.Text.Replace("&", "")) Then
                        CType(ctl, Button).PerformClick()
                        Exit Sub
                    End If
                Next
            End If
        Next
    End Sub

    ' Shows the main window and lets its start-up timer fill the list.
    Private Shared Function ShowLoaded() As ProcessManager.frmMain
        Dim frm As New ProcessManager.frmMain
        frm.Show()
        Dim dtEnd As Date = Now.AddSeconds(20)
        Do While frm.livProcess.Items.Count = 0 AndAlso Now < dtEnd
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return frm
    End Function

    Private Shared Function RowOf(ByVal frm As ProcessManager.frmMain, ByVal intPid As Integer) As ListViewItem
        Return frm.livProcess.Items.Cast(Of ListViewItem).FirstOrDefault(Function(i) i.SubItems(4).Text = intPid.ToString)
    End Function

    <Fact>
    Public Sub ARunningProcessIsListedOpenedAndTerminated()
        Dim oSleep As Process = Process.Start(New ProcessStartInfo("sleep", "1000") With {.UseShellExecute = False})
        Try
            Dim frm As ProcessManager.frmMain = ShowLoaded()
            Dim itm As ListViewItem = RowOf(frm, oSleep.Id)
            Assert.NotNull(itm)
            Assert.Equal("sleep", itm.Text)
            Assert.Equal(oSleep.MainModule.FileName, itm.SubItems(1).Text)
            Assert.Equal("No", itm.SubItems(5).Text)
            Assert.Equal(frm.livProcess.Items.Count & " Processes", frm.lblTotal.Text)

            frm.livProcess.SelectedItems.Clear()
            itm.Selected = True
            ' Open Folder hands the program's folder to Explorer (the host stand-in, which logs it).
            Dim strLog As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "host-programs.log")
            tmrAnswer.Start()
            frm.menuOpen.PerformClick()
            Assert.True(Threading.SpinWait.SpinUntil(Function() IO.File.Exists(strLog) AndAlso IO.File.ReadAllText(strLog).Contains("explorer " & IO.Path.GetDirectoryName(oSleep.MainModule.FileName) & vbLf), 10000))
            ' The details' module list holds every module, the program's own first.
            Dim det As New ProcessManager.frmDetails
            det.Show()
            Dim dtEnd As Date = Now.AddSeconds(10)
            Do While det.cboName.SelectedIndex < 0 AndAlso Now < dtEnd
                Application.DoEvents()
            Loop
            det.TabControl1.SelectedTab = det.tpModules
            Assert.Equal(oSleep.Modules.Count, det.livModule.Items.Count)
            det.Dispose()
            frm.menuTerminate.PerformClick()
            tmrAnswer.Stop()
            Assert.True(oSleep.WaitForExit(5000))
            Assert.Null(RowOf(frm, oSleep.Id))
            frm.Dispose()
        Finally
            If Not oSleep.HasExited Then oSleep.Kill()
        End Try
    End Sub
End Class
