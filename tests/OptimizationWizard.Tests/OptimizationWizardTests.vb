Imports Microsoft.Win32
Imports Xunit
Imports ScbSoftware.Windows.Forms

Public Class OptimizationWizardTests
    Private Const IDE0001 As String = "SYSTEM\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0001"
    Private Const Cisvc As String = "SYSTEM\CurrentControlSet\Services\cisvc"

    Private Shared Function NewWizard() As OptimizationWizard.frmMain
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings").DeleteValue("Expire", False)
        Dim frm As New OptimizationWizard.frmMain
        frm.Show()
        Return frm
    End Function

    Private Shared Sub Raise(ByVal frm As OptimizationWizard.frmMain, ByVal handler As String, ByVal e As EventArgs)
        frm.GetType.GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {frm.AdvancedWizard1, e})
    End Sub

    ' 第 2 步(位置 1)的 Next:关闭索引服务、不检测 IDE 通道、清空 WINDIR 下的 prefetch;不勾选则恢复
    <Fact>
    Public Sub TweakStepWritesAndUndoesTheServiceAndIdeSettings()
        Dim win As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString)
        IO.Directory.CreateDirectory(IO.Path.Combine(win, "prefetch"))
        IO.File.WriteAllText(IO.Path.Combine(win, "prefetch", "NOTEPAD.EXE-336351A9.pf"), "x")
        Environment.SetEnvironmentVariable("WINDIR", win)
        Registry.LocalMachine.CreateSubKey(Cisvc).SetValue("Start", 3)
        Registry.LocalMachine.CreateSubKey(IDE0001).DeleteValue("UserMasterDeviceType", False)
        Registry.LocalMachine.CreateSubKey(IDE0001.Replace("0001", "0002"))
        Dim frm = NewWizard()
        frm.chkCloseZip.Checked = False
        frm.chkCloseIndexingService.Checked = True
        frm.chkDisableIDE.Checked = True
        Raise(frm, "AdvancedWizard1_Next", New WizardEventArgs(1))
        Environment.SetEnvironmentVariable("WINDIR", Nothing)
        Assert.False(IO.Directory.Exists(IO.Path.Combine(win, "prefetch")))
        Assert.Equal(4, Registry.LocalMachine.OpenSubKey(Cisvc).GetValue("Start"))
        Assert.Equal(3, Registry.LocalMachine.OpenSubKey(IDE0001).GetValue("UserMasterDeviceType"))

        frm.chkClearPrefetch.Checked = False
        frm.chkCloseIndexingService.Checked = False
        frm.chkDisableIDE.Checked = False
        Raise(frm, "AdvancedWizard1_Next", New WizardEventArgs(1))
        Assert.Equal(3, Registry.LocalMachine.OpenSubKey(Cisvc).GetValue("Start"))
        Assert.Null(Registry.LocalMachine.OpenSubKey(IDE0001).GetValue("UserMasterDeviceType"))
        frm.Close()
    End Sub

    ' Skip(Finish 事件)跳到下一页而不执行该步;到最后一页时 Skip 不可用
    <Fact>
    Public Sub SkipWalksThePagesInOrderAndIsOffOnTheLastPage()
        Registry.LocalMachine.CreateSubKey(Cisvc).SetValue("Start", 3)
        Dim frm = NewWizard()
        Dim w As AdvancedWizard = frm.AdvancedWizard1
        Dim order As WizardPage() = {frm.WizardMonitor, frm.WizardTweak, frm.WizardUninstaller, frm.WizardJunkCleaner,
                                     frm.WizardStartupManager, frm.WizardRegistryCleaner, frm.WizardDfrg, frm.WizardFinish}
        Assert.Same(order(0), w.CurrentPage)
        For i As Integer = 1 To order.Length - 1
            Assert.True(w.FinishButtonEnabled)
            Raise(frm, "AdvancedWizard1_Finish", EventArgs.Empty)
            Assert.Same(order(i), w.CurrentPage)
        Next
        Assert.False(w.FinishButtonEnabled)
        Assert.Equal(3, Registry.LocalMachine.OpenSubKey(Cisvc).GetValue("Start"))
        frm.Close()
    End Sub
End Class
