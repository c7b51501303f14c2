Imports Microsoft.Win32
Imports Xunit
Imports WinXP_Manager

Public Class OlderSideBarTests
    Friend Shared Function HostLog() As String
        Dim file As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "host-programs.log")
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file), "")
    End Function

    Private Shared Function Row(ByVal liv As ListView, ByVal text As String) As ListViewItem
        Return liv.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = text)
    End Function

    <Fact>
    Public Sub SideBarOpensTheOlderFormsAsChildren()
        Dim f As New frmMain
        Dim t = GetType(frmMain)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        t.GetField("CheckedButtonItem", flags).SetValue(f, f.BIWelcome)
        frmPrivacyProtector.ObjfrmMain = f
        For Each c In {New With {.Button = f.BIRepairCenter, .Field = "ObjfrmSysRepair", .Type = GetType(frmSysRepair)},
                       New With {.Button = FindButton(f, "隐私保护"), .Field = "ObjfrmPrivacyProtector", .Type = GetType(frmPrivacyProtector)},
                       New With {.Button = FindButton(f, "服务管理器"), .Field = "ObjfrmService", .Type = GetType(frmService)},
                       New With {.Button = FindButton(f, "IE管理器"), .Field = "ObjfrmIE", .Type = GetType(frmIE)}}
            t.GetMethod("SideBar1_ItemClick", flags).Invoke(f, New Object() {c.Button, EventArgs.Empty})
            Dim child = CType(t.GetField(c.Field, flags).GetValue(f), Form)
            Assert.IsType(c.Type, child)
            Assert.Same(f, child.MdiParent)
        Next
        f.Dispose()
    End Sub

    Private Shared Function FindButton(ByVal f As frmMain, ByVal text As String) As DevComponents.DotNetBar.ButtonItem
        For Each p As DevComponents.DotNetBar.SideBarPanelItem In f.SideBar1.Panels
            For Each b As DevComponents.DotNetBar.BaseItem In p.SubItems
                If b.Text = text Then Return CType(b, DevComponents.DotNetBar.ButtonItem)
            Next
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub SysRepairFixesAssociationsAndRunsRegsvr32()
        ' 如同 Windows:注册表读出的 %SystemRoot% 按环境变量展开
        Environment.SetEnvironmentVariable("SystemRoot", "C:\WINDOWS")
        Registry.ClassesRoot.CreateSubKey(".txt").SetValue("", "txtfile")
        Registry.ClassesRoot.CreateSubKey("txtfile\shell\open\command").SetValue("", "wrong.exe %1")
        frmSysRepair.ObjfrmMain = New frmMain
        Dim f As New frmSysRepair
        Assert.Equal("Unavailable", Row(f.livFileAssociation, "TXT").SubItems(2).Text)
        Assert.True(Row(f.livFileAssociation, "TXT").Checked)
        Assert.Equal(15, f.livFileAssociation.Items.Count)
        Handler(f, "btnFix_Click")
        Assert.Equal("Available", Row(f.livFileAssociation, "TXT").SubItems(2).Text)
        Assert.Equal("Available", Row(f.livFileAssociation, "LNK").SubItems(2).Text)
        Assert.Equal("%SystemRoot%\system32\NOTEPAD.EXE %1", Registry.ClassesRoot.OpenSubKey("txtfile\shell\open\command").GetValue("", "", RegistryValueOptions.DoNotExpandEnvironmentNames))

        f.chkFixSearch.Checked = True
        Using New MsgAnswer("OK")
            Handler(f, "btnFixSystemComponent_Click")
            Handler(f, "btnScanSysFiles_Click")
            Threading.Thread.Sleep(1500)
        End Using
        Assert.Contains("regsvr32.exe /s msxml3.dll", HostLog)
        Assert.Contains("sfc.exe/scannow", HostLog)
        Assert.Equal("Repair completed.", frmSysRepair.ObjfrmMain.BIStatus.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub PrivacyProtectorCleansOnlyCheckedTraces()
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Internet Explorer\TypedURLs").SetValue("url1", "http://a/")
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\RunMRU").SetValue("a", "cmd\1")
        frmPrivacyProtector.ObjfrmMain = New frmMain
        Dim f As New frmPrivacyProtector
        Assert.True(f.tvPrivacyProtector.Nodes(0).Checked)
        Handler(f, "btnUnSelAll_Click")
        Dim net = f.tvPrivacyProtector.Nodes(3)
        net.Checked = True
        net.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Delete Typed Urls History").Checked = True
        Using New MsgAnswer("Yes")
            Handler(f, "BtnStart_Click")
        End Using
        Assert.Null(Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\TypedURLs"))
        Assert.NotNull(Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\RunMRU"))
        Assert.Equal("Cleanning privacy completed!", frmPrivacyProtector.ObjfrmMain.BIStatus.Text)
        f.Dispose()
    End Sub
    <Fact>
    Public Sub IESettingsAndRestrictionsShowAgainOnReopen()
        Dim f As New frmIE
        f.txtIEStartPage.Text = "http://a/"
        f.chkPersistent.Checked = True
        Dim mail = f.livInternetItem.Items.Cast(Of ListViewItem).Single(Function(i) i.Text.Contains("E-mail; Newsgroups"))
        mail.Checked = True
        Using New MsgAnswer("OK")
            Handler(f, "BtnSaveIE1_Click")
            Handler(f, "BtnSaveIE2_Click")
            Handler(f, "BtnSaveDisInternetItem_Click")
        End Using
        f.Dispose()
        Assert.Equal("http://a/", Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main").GetValue("Start Page"))
        Assert.Equal(1, Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel").GetValue("Messaging"))
        Assert.Equal(0, Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel").GetValue("CalendarContact"))
        Assert.Equal(0, Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings\Cache").GetValue("Persistent"))

        Dim g As New frmIE
        Assert.Equal("http://a/", g.txtIEStartPage.Text)
        Assert.True(g.chkPersistent.Checked)
        Assert.Equal({"...Disable Internet programs/E-mail; Newsgroups; Internet call"}, g.livInternetItem.CheckedItems.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray)
        g.Dispose()
    End Sub
    <Fact>
    Public Sub ServiceStartTypeChangesOnApply()
        Dim svc = Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Services\Alerter")
        svc.SetValue("Start", 2)
        svc.SetValue("DisplayName", "Alerter")
        Dim f As New frmService
        Dim item As ListViewItem = Row(f.livRecommend, "Alerter")
        Assert.Equal("Automatic", item.SubItems(1).Text)
        Dim check = GetType(frmService).GetMethod("livRecommend_ItemCheck", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' 勾选:禁用;再取消勾选:自动(与恢复所传的同一词)
        For Each c In {New With {.NewState = CheckState.Checked, .Start = 4}, New With {.NewState = CheckState.Unchecked, .Start = 2}}
            item = Row(f.livRecommend, "Alerter")
            check.Invoke(f, New Object() {f.livRecommend, New ItemCheckEventArgs(item.Index, c.NewState, If(item.Checked, CheckState.Checked, CheckState.Unchecked))})
            item.Checked = (c.NewState = CheckState.Checked)
            Using New MsgAnswer("OK")
                Handler(f, "BtnSaveService_Click")
            End Using
            Assert.Equal(c.Start, Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\Alerter").GetValue("Start"))
        Next
        f.Dispose()
    End Sub
End Class
