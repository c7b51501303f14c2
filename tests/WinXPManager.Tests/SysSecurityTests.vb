Imports Microsoft.Win32
Imports Xunit
Imports WinXP_Manager

''' <summary>
''' Answers every message box or file dialog that opens while it lives (Mono's MessageBoxForm,
''' the DialogForm of its file dialogs) with the given button.
''' </summary>
Friend Class MsgAnswer
    Implements IDisposable
    Private WithEvents tmr As New Timer With {.Interval = 50, .Enabled = True}
    Private ReadOnly answer As String
    Public Texts As New List(Of String)

    Public Sub New(ByVal button As String)
        answer = button
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        For Each frm As Form In Application.OpenForms
            If frm.GetType.Name.Contains("MessageBox") OrElse frm.GetType.Name = "DialogForm" Then
                Dim btn As Button = Nothing
                For Each ctl As Control In frm.Controls
                    If TypeOf ctl Is Button AndAlso (btn Is Nothing OrElse ctl.Text.Replace("&", "") = answer) Then btn = ctl
                    If TypeOf ctl Is Label Then Texts.Add(ctl.Text)
                Next
                If btn IsNot Nothing Then btn.PerformClick() : Exit Sub
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Dispose()
    End Sub
End Class

Friend Module FormCall
    ' Calls a form's private handler, as its button or box does.
    Public Sub Handler(ByVal frm As Object, ByVal name As String)
        frm.GetType.GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {frm, EventArgs.Empty})
    End Sub
End Module

Public Class SysSecurityTests
    Private Const PolExplorer As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"

    <Fact>
    Public Sub SysSecuritySaveShowsAgainOnReopen()
        Dim f As New frmSysSecurity
        f.chkDisableTaskMgr.Checked = True
        f.chkDisableCMDAndBAT.Checked = True
        f.chkDisableCMD.Checked = False
        f.chkNoShowAllHiddenFile.Checked = True
        f.txtLegalNoticeCaption.Text = "Caption"
        f.txtLegalNoticeText.Text = "Text"
        f.chkWinlogonLegalNotice.Checked = True
        f.chkNoWelcomeScreen.Checked = True
        f.chkDoReport.Checked = True
        f.nudRebootRelaunchTimeout.Value = 30
        Using New MsgAnswer("No")
            Handler(f, "BtnSaveSysSecurity_Click")
            Handler(f, "btnSaveLogon_Click")
            Handler(f, "btnApply_Click")
        End Using
        f.Dispose()
        Assert.Equal(1, Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\System").GetValue("DisableTaskMgr"))
        Assert.Equal(1, Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\System").GetValue("DisableCMD"))
        Assert.Equal(0, Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon").GetValue("LogonType"))

        Dim g As New frmSysSecurity
        Assert.True(g.chkDisableTaskMgr.Checked)
        Assert.True(g.chkDisableCMDAndBAT.Checked)
        Assert.False(g.chkDisableCMD.Checked)
        Assert.True(g.chkNoShowAllHiddenFile.Checked)
        Assert.True(g.chkWinlogonLegalNotice.Checked)
        Assert.Equal("Caption", g.txtLegalNoticeCaption.Text)
        Assert.True(g.chkNoWelcomeScreen.Checked)
        Assert.True(g.chkDoReport.Checked)
        Assert.Equal(30D, g.nudRebootRelaunchTimeout.Value)
        ' 恢复默认:全部取消
        Using New MsgAnswer("Yes")
            Handler(g, "btnRecSysSecurity_Click")
        End Using
        g.Dispose()
        Assert.False(New MyCls.MyClsSysSecurity().DisableTaskMgr)
        Assert.Equal(0, Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\System").GetValue("DisableCMD"))
    End Sub

    <Fact>
    Public Sub HiddenAccountsAndControlPanelApplets()
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\DocFolderPaths").SetValue("bob", "/tmp/bob")
        Dim f As New frmSysSecurity
        Dim row = f.livHideUser.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "bob")
        Assert.False(row.Checked)
        row.Checked = True
        Using New MsgAnswer("OK")
            Handler(f, "btnSaveLogon_Click")
        End Using
        f.Dispose()
        Assert.Equal(0, Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon\SpecialAccounts\UserList").GetValue("bob"))
        Dim g As New frmSysSecurity
        Assert.True(g.livHideUser.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "bob").Checked)
        g.Dispose()
    End Sub
    <Fact>
    Public Sub SecDrvFileSaveShowsAgainOnReopen()
        Dim f As New frmSecDrvFile
        f.clbDrives.SetItemChecked(3, True)
        f.txtProgram.Text = "notepad.exe"
        Handler(f, "btnAddProgram_Click")
        f.txtProgram.Text = "regedit.exe"
        Handler(f, "btnAddProgram_Click")
        Using New MsgAnswer("No")
            Handler(f, "BtnSaveSecDrvFile_Click")
        End Using
        f.Dispose()
        Dim rk = Registry.CurrentUser.OpenSubKey(PolExplorer)
        Assert.Equal(8, rk.GetValue("NoDrives"))
        Assert.Equal(1, rk.GetValue("DisallowRun"))
        Assert.Equal("regedit.exe", rk.OpenSubKey("DisallowRun").GetValue("2"))

        Dim g As New frmSecDrvFile
        Assert.Equal({3}, g.clbDrives.CheckedIndices.Cast(Of Integer).ToArray)
        Assert.Equal({"notepad.exe", "regedit.exe"}, g.lstDisallowRun.Items.Cast(Of String).OrderBy(Function(x) x).ToArray)
        ' 清空列表后保存:不再限制程序
        g.lstDisallowRun.Items.Clear()
        Using New MsgAnswer("No")
            Handler(g, "BtnSaveSecDrvFile_Click")
        End Using
        g.Dispose()
        Assert.Equal(0, Registry.CurrentUser.OpenSubKey(PolExplorer).GetValue("DisallowRun"))
        Assert.Empty(New MyCls.MyClsSysSecurity().DisallowRun)
    End Sub

    <Fact>
    Public Sub FileFolderSecSaveShowsAgainOnReopen()
        Dim f As New frmFileFolderSec
        f.chkEncryptionContextMenu.Checked = True
        f.chkForceGuest.Checked = True
        Using New MsgAnswer("No")
            Handler(f, "BtnSaveFileFolderSec_Click")
        End Using
        f.Dispose()
        Assert.Equal(0, Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Lsa").GetValue("forceguest"))
        Dim g As New frmFileFolderSec
        Assert.True(g.chkEncryptionContextMenu.Checked)
        Assert.False(g.chkEfsConfiguration.Checked)
        Assert.True(g.chkForceGuest.Checked)
        g.Dispose()
    End Sub
End Class
