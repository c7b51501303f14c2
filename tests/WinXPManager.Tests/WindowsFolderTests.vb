Imports Microsoft.Win32
Imports Xunit
Imports WinXP_Manager

' The jobs that read the Windows and system folders, with WINDIR naming a folder of this machine
' (under Mono both are "" otherwise).
Public Class WindowsFolderTests
    Implements IDisposable
    Private Const Layouts As String = "SYSTEM\ControlSet001\Control\Keyboard Layouts"
    Private ReadOnly win As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString)
    Private ReadOnly sys As String = IO.Path.Combine(win, "system32")

    Public Sub New()
        IO.Directory.CreateDirectory(sys)
        Environment.SetEnvironmentVariable("WINDIR", win)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("WINDIR", Nothing)
        IO.Directory.Delete(win, True)
    End Sub

    ' Files of 2 KB under the Windows folder.
    Private Sub Make(ByVal ParamArray names() As String)
        For Each name As String In names
            IO.File.WriteAllBytes(IO.Path.Combine(win, name), New Byte(2047) {})
        Next
    End Sub

    Private Shared Function Texts(ByVal liv As ListView) As String()
        Return liv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(s) s).ToArray()
    End Function

    ' 系统安全: the control panel list shows the system folder's applets, Run hands one to
    ' Explorer (the host stand-in logs it) and Delete removes its file.
    <Fact>
    Public Sub ControlPanelListRunsAndDeletesTheSystemFolderApplets()
        Make("system32/access.cpl", "system32/desk.cpl")
        Dim f As New frmSysSecurity
        f.Show()
        f.TabControl1.SelectedTab = f.TabPage4
        Handler(f, "Timer1_Tick")
        Assert.Equal({"access", "desk"}, Texts(f.livControlPanel))
        f.livControlPanel.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "desk").Selected = True
        Handler(f, "BtnRunCP_Click")
        Assert.True(Threading.SpinWait.SpinUntil(Function() OlderSideBarTests.HostLog.Contains("explorer desk.cpl" & vbLf), 10000))
        Handler(f, "BtnDelCP_Click")
        Assert.False(IO.File.Exists(IO.Path.Combine(sys, "desk.cpl")))
        Assert.Equal({"access"}, Texts(f.livControlPanel))
        f.Dispose()
    End Sub

    ' 系统减肥: wallpapers of the Windows folder and Web\Wallpaper, screen savers of both folders,
    ' and the keyboard layouts whose files are in the system folder, with their sizes; deleting a
    ' checked layout removes its file and its key.
    <Fact>
    Public Sub SysReduceListsWallpapersScreenSaversAndLanguageFiles()
        IO.Directory.CreateDirectory(IO.Path.Combine(win, "Web", "Wallpaper"))
        Make("Bliss.bmp", "Web/Wallpaper/Azul.jpg", "system32/logon.scr", "ssmypics.scr", "system32/kbdgr.dll", "system32/kbdfr.dll")
        For Each kbd As String() In {New String() {"00000407", "German", "kbdgr.dll"}, New String() {"0000040c", "French", "kbdfr.dll"}}
            With Registry.LocalMachine.CreateSubKey(Layouts & "\" & kbd(0))
                .SetValue("Layout Text", kbd(1))
                .SetValue("Layout File", kbd(2))
            End With
        Next
        frmSysReduce.ObjfrmMain = New frmMain
        Dim f As New frmSysReduce
        Assert.Equal({"Azul.jpg", "Bliss.bmp"}, Texts(f.livWallpaper))
        Assert.Equal({"logon.scr", "ssmypics.scr"}, Texts(f.livSCR))
        Using New MsgAnswer("OK")
            Handler(f, "btnFindLanguage_Click")
            Dim german As ListViewItem = f.livLanguage.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "German")
            Assert.Equal("2", german.SubItems(2).Text)
            Assert.Contains("French", Texts(f.livLanguage))
            german.Checked = True
            Handler(f, "btnDelLanguage_Click")
        End Using
        Assert.False(IO.File.Exists(IO.Path.Combine(sys, "kbdgr.dll")))
        Assert.True(IO.File.Exists(IO.Path.Combine(sys, "kbdfr.dll")))
        Assert.Null(Registry.LocalMachine.OpenSubKey(Layouts & "\00000407"))
        Registry.LocalMachine.DeleteSubKeyTree(Layouts & "\0000040c", False)
        ' Cancel in the add dialog adds nothing, though the dialog still holds an earlier choice.
        Make("pick.bmp")
        f.OpenWPFD.FileName = IO.Path.Combine(win, "pick.bmp")
        Using New MsgAnswer("Cancel")
            Handler(f, "btnAddPaper_Click")
        End Using
        Assert.False(IO.File.Exists(IO.Path.Combine(win, "Web", "Wallpaper", "pick.bmp")))
        ' No preview runs (a .scr does not start here): No keeps the screen saver, Yes deletes it.
        f.Show()
        f.TabControl1.SelectedTab = f.TabPage3
        Dim logon As ListViewItem = f.livSCR.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "logon.scr")
        logon.Selected = True
        Using New MsgAnswer("No")
            Handler(f, "BtnDelSCR_Click")
        End Using
        Assert.True(IO.File.Exists(IO.Path.Combine(sys, "logon.scr")))
        logon.Selected = True
        Using New MsgAnswer("Yes")
            Handler(f, "BtnDelSCR_Click")
        End Using
        Assert.False(IO.File.Exists(IO.Path.Combine(sys, "logon.scr")))
        ' Manage opens Display Properties on the Screen Saver tab.
        Handler(f, "btnManageSCR_Click")
        Assert.True(Threading.SpinWait.SpinUntil(Function() OlderSideBarTests.HostLog.Contains("desk.cpl,,1"), 10000))
        f.Dispose()
    End Sub

    ' 修理中心, repair all system components: each Microsoft dll of the system folder goes to
    ' regsvr32 (the host stand-in logs it), a dll of another maker does not.
    <Fact>
    Public Sub RepairAllSystemComponentsRegistersTheSystemFolderDlls()
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        IO.File.Copy(IO.Path.Combine(bin, "System.Resources.Extensions.dll"), IO.Path.Combine(sys, "System.Resources.Extensions.dll"))
        IO.File.Copy(IO.Path.Combine(bin, "LORVARA.dll"), IO.Path.Combine(sys, "LORVARA.dll"))
        frmSysRepair.ObjfrmMain = New frmMain
        Dim f As New frmSysRepair
        Handler(f, "btnRepairSysCom_Click")
        Assert.Contains("System.Resources.Extensions.dll", OlderSideBarTests.HostLog)
        Assert.DoesNotContain("LORVARA.dll", OlderSideBarTests.HostLog)
        f.Dispose()
    End Sub
End Class
