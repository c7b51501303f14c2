Imports System.IO
Imports Microsoft.Win32
Imports Xunit

Public Class ShareManagerTests
    Private ReadOnly dataFile As String = Path.GetTempFileName()

    Public Sub New()
        File.WriteAllText(dataFile, String.Join(vbLf, New String() {
            "[Win32_Share]", "Name=Docs", "Caption=Docs", "Path=C:\Docs", "Description=d", "Type=0",
            "[Win32_Share]", "Name=C$", "Caption=Default share", "Path=C:\", "Description=Default share", "Type=2147483648",
            "[Win32_Share]", "Name=Music", "Caption=Music", "Path=D:\Music", "Description=m", "Type=0"}))
        Environment.SetEnvironmentVariable("WMI_DATA", dataFile)
    End Sub

    Private Shared Function Labels(ByVal panel As Panel) As String()
        Return panel.Controls.Cast(Of Control).Select(Function(c) c.Text).ToArray()
    End Function

    <Fact>
    Public Sub LoadListsNormalAndSystemSharesApart()
        Dim frm As New ShareManager.frmMain
        frm.Show()
        Assert.Equal(2, frm.palShare.Controls.Count)
        Assert.Contains("Path: C:\Docs", Labels(frm.palShare)(0))
        Assert.Contains("Name: Music", Labels(frm.palShare)(1))
        Assert.Single(frm.palOther.Controls)
        Assert.Contains("Name: C$", Labels(frm.palOther)(0))
        frm.Close()
    End Sub

    <Fact>
    Public Sub RemoveShareDeletesThePickedShareAndReloadsBothLists()
        Dim frm As New ShareManager.frmMain
        frm.Show()
        GetType(ShareManager.frmMain).GetMethod("myLabelHandler_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(frm, New Object() {frm.palShare.Controls(1), EventArgs.Empty})
        Dim closer As New Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot frm).ToList().ForEach(Sub(f) f.Close())
        closer.Start()
        frm.btnDel.PerformClick()
        closer.Stop()
        Assert.DoesNotContain("Name=Music", File.ReadAllText(dataFile))
        Assert.Single(frm.palShare.Controls)
        Assert.Single(frm.palOther.Controls)
        Assert.False(frm.btnDel.Enabled)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ShareSettingsAreSavedAndReadBack()
        ' The keys a Windows machine has; the settings only open them.
        Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Services\lanmanserver\parameters").Close()
        Registry.LocalMachine.CreateSubKey("System\CurrentControlSet\Control\Lsa").Close()
        Registry.LocalMachine.CreateSubKey("SOFTWARE\microsoft\windows\CurrentVersion\Explorer\MyComputer\NameSpace\DelegateFolders\{59031a47-3f72-44a7-89c5-5595fe6b30ee}").Close()
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer").Close()

        Dim frm As New ShareManager.frmSysShareSet
        frm.Show()
        frm.chkNoAutoShareWks.Checked = True
        frm.chkNoAutoShareServer.Checked = True
        frm.chkRestrictAnonymous.Checked = True
        frm.chkDisSharedFolder.Checked = True
        frm.chkNoRecentDocsNetHood.Checked = True
        frm.btnOK.PerformClick()
        Dim lanman As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\lanmanserver\parameters")
        Assert.Equal(0, lanman.GetValue("AutoShareWks"))
        Assert.Equal(0, lanman.GetValue("AutoShareServer"))
        Assert.Equal(1, Registry.LocalMachine.OpenSubKey("System\CurrentControlSet\Control\Lsa").GetValue("RestrictAnonymous"))
        Assert.Equal(1, Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer").GetValue("NoRecentDocsNetHood"))

        frm = New ShareManager.frmSysShareSet
        frm.Show()
        Assert.True(frm.chkNoAutoShareWks.Checked AndAlso frm.chkNoAutoShareServer.Checked AndAlso frm.chkRestrictAnonymous.Checked AndAlso
                    frm.chkDisSharedFolder.Checked AndAlso frm.chkNoRecentDocsNetHood.Checked)
        frm.chkNoAutoShareWks.Checked = False
        frm.chkDisSharedFolder.Checked = False
        frm.btnOK.PerformClick()
        Assert.Null(lanman.GetValue("AutoShareWks"))
        Assert.Contains("{59031a47-3f72-44a7-89c5-5595fe6b30ee}", Registry.LocalMachine.OpenSubKey("SOFTWARE\microsoft\windows\CurrentVersion\Explorer\MyComputer\NameSpace\DelegateFolders").GetSubKeyNames(), StringComparer.OrdinalIgnoreCase)
    End Sub
End Class
