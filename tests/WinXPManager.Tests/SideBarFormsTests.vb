Imports Microsoft.Win32
Imports Xunit
Imports WinXP_Manager

' 侧边栏及关于菜单打开的窗体:每个窗体的工作经由它的 MyCls 类
Public Class SideBarFormsTests
    <Fact>
    Public Sub IMEOrderSavedAndReadBackStyleAndTip()
        Dim layouts = Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layouts")
        layouts.CreateSubKey("00000804").SetValue("Layout Text", "Chinese (Simplified) - US Keyboard")
        layouts.CreateSubKey("E0040804").SetValue("Layout Text", "Chinese (Simplified) - Pinyin")
        Registry.CurrentUser.DeleteSubKeyTree("Keyboard Layout\Preload", False)
        Dim preload = Registry.CurrentUser.CreateSubKey("Keyboard Layout\Preload")
        preload.SetValue("1", "00000804")
        preload.SetValue("2", "E0040804")
        Dim ime As New MyCls.MyClsIME
        Dim lv As New ListView
        ime.GetUsedIME(lv)
        Assert.Equal(2, lv.Items.Count)
        Assert.Equal("Chinese (Simplified) - Pinyin", lv.Items(1).Text)
        Dim second = lv.Items(1)
        lv.Items.RemoveAt(1)
        lv.Items.Insert(0, second)
        ime.SaveUsedIME(lv)
        Assert.Equal("E0040804", Registry.CurrentUser.OpenSubKey("Keyboard Layout\Preload").GetValue("1"))
        ime.GetUsedIME(lv)
        Assert.Equal("E0040804", lv.Items(0).SubItems(1).Text.ToUpper)
        Dim sys As New ListView
        ime.GetSysIME(sys)
        Assert.Contains("E0040804", sys.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text.ToUpper))

        ime.SetOldIMEStyle()
        Assert.NotEqual("WinXPIMEStyle", ime.GetCurrentIMEStyle)
        ime.SetWinXPIMEStyle()
        Assert.Equal("WinXPIMEStyle", ime.GetCurrentIMEStyle)
        ime.IMETip = False
        Assert.False(ime.IMETip)
        ime.IMETip = True
        Assert.True(ime.IMETip)
    End Sub

    <Fact>
    Public Sub BackupFavoritesThenRestoreReadsThemBack()
        Dim fav As String = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
        If fav = "" Then fav = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Favorites")
        IO.Directory.CreateDirectory(IO.Path.Combine(fav, "sub"))
        IO.File.WriteAllText(IO.Path.Combine(fav, "a.url"), "[InternetShortcut]")
        IO.File.WriteAllText(IO.Path.Combine(fav, "sub", "b.url"), "b")
        Dim bk As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString, "Favorites")
        Dim data As New MyCls.MyClsBKData
        Assert.True(data.backupFavorite(bk))
        Assert.True(IO.File.Exists(IO.Path.Combine(bk, "a.url")))
        Assert.Equal("b", IO.File.ReadAllText(IO.Path.Combine(bk, "sub", "b.url")))
        IO.Directory.Delete(fav, True)
        Assert.True(data.RestoreFavorite(bk))
        Assert.Equal("[InternetShortcut]", IO.File.ReadAllText(IO.Path.Combine(fav, "a.url")))
        Assert.False(data.RestoreHistory(IO.Path.Combine(bk, "..", "History")))
    End Sub

    <Fact>
    Public Sub ContextMenuListsUserItemsDeletesThemAndTogglesCopyTo()
        Dim mr As New MyCls.MyClsMouseRight
        mr.AddRegShellSubKey("*", "Foo Menu", "Foo", "foo %1")
        Dim lv As New ListView
        mr.GetRegShellMR("*", lv)
        ' Mono 的注册表返回小写的子键名
        Dim row = lv.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(2).Text.ToLower = "*\shell\foo")
        Assert.Equal(New String() {"Foo Menu", "User-Defined", "foo %1"}, New String() {row.Text, row.SubItems(1).Text, row.SubItems(3).Text})
        mr.DelRegShellSubKey(row.SubItems(2).Text)
        Assert.Null(Registry.ClassesRoot.OpenSubKey("*\Shell\Foo"))

        mr.RestoreMRFileSys()
        lv.Items.Clear()
        mr.GetRegShellexMR("*", lv)
        Assert.Contains("Original Item", lv.Items(0).SubItems(1).Text)

        mr.CopyTo(True, False)
        Assert.True(mr.HaveCopyTo)
        mr.CopyTo(False, True)
        Assert.False(mr.HaveCopyTo)
    End Sub

    <Fact>
    Public Sub ReduceDeletesKeyboardLayoutKey()
        Dim k = Registry.LocalMachine.CreateSubKey("SYSTEM\ControlSet001\Control\Keyboard Layouts\00000411")
        k.SetValue("Layout File", "kbdjpn.dll")
        k.CreateSubKey("Sub")
        Dim reduce As New MyCls.MyClsSysReduce
        reduce.DelSubKey("00000411")
        Assert.Null(Registry.LocalMachine.OpenSubKey("SYSTEM\ControlSet001\Control\Keyboard Layouts\00000411"))
    End Sub

    <Fact>
    Public Sub OETitleSavedUnderTheCurrentIdentity()
        Dim ids = Registry.CurrentUser.CreateSubKey("Identities")
        ids.SetValue("Default User ID", "{X}")
        ids.SetValue("Last User ID", "{X}")
        ids.CreateSubKey("{X}")
        Dim oe As New MyCls.MyClsOE
        oe.OEWinTitle = "Hi"
        Assert.Equal("Hi", Registry.CurrentUser.OpenSubKey("Identities\{X}\Software\Microsoft\Outlook Express\5.0").GetValue("WindowTitle"))
        Assert.Equal("Hi", New MyCls.MyClsOE().OEWinTitle)
    End Sub

    <Fact>
    Public Sub NetSettingsWrittenAndReadBack()
        Dim net As New MyCls.MyClsNet
        net.HiddenServerName = True
        Assert.Equal(1, Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\LanmanServer\Parameters").GetValue("Hidden"))
        Assert.True(New MyCls.MyClsNet().HiddenServerName)
        net.fDenyTSConnections = True
        Assert.Equal(0, Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Terminal Server").GetValue("fDenyTSConnections"))
        ' MTU belongs to each adapter's key under Interfaces.
        Const Interfaces As String = "SYSTEM\CurrentControlSet\Services\Tcpip\Parameters\Interfaces"
        Registry.LocalMachine.CreateSubKey(Interfaces & "\{A1}")
        net.MTU = 1492
        Assert.Equal(1492, Registry.LocalMachine.OpenSubKey(Interfaces & "\{A1}").GetValue("MTU"))
        Assert.Null(Registry.LocalMachine.OpenSubKey(Interfaces).GetValue("MTU"))
        Assert.Equal(1492, New MyCls.MyClsNet().MTU)
    End Sub

    ' 清理文件的设置: a file type deleted and saved is gone when the settings open again.
    <Fact>
    Public Sub ClearFileSettingsLeaveOutADeletedFileType()
        ' The settings are read beside the program: the shipped file goes there for this test.
        Dim ini As String = IO.Path.Combine(Application.StartupPath, "Config.ini")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Config.ini"), ini, True)
        Try
            Dim f As New frmClearFileSet
            f.Show()
            Dim gone As ListViewItem = f.livFileType.Items(0)
            gone.Selected = True
            Handler(f, "BtnDel_Click")
            Using New MsgAnswer("OK")
                Handler(f, "BtnSaveToDisk_Click")
            End Using
            Dim g As New frmClearFileSet
            Dim texts = g.livFileType.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
            Assert.DoesNotContain(gone.Text, texts)
            Assert.Equal(f.livFileType.Items.Count, texts.Count)
            f.Dispose()
            g.Dispose()
        Finally
            IO.File.Delete(ini)
        End Try
    End Sub

    ' 收藏夹检查: a hosts file that cannot be written is reported, not a crash.
    <Fact>
    Public Sub CheckFavoritesReportsAHostsFileItCannotWrite()
        Dim f As New frmCheckFav
        Using New MsgAnswer("OK")
            Handler(f, "btnIPtoDisk_Click")
        End Using
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ColorSchemeChosenInSettingsIsStored()
        frmSoftwareSet.ObjfrmMain = New frmMain
        Dim f As New frmSoftwareSet
        Dim other As String = [Enum].GetNames(GetType(DevComponents.DotNetBar.eSideBarColorScheme)).First(Function(n) n <> "SystemColors")
        f.CBColorScheme.SelectedItem = other
        Assert.Equal(other, MyClsOther.MyClsRegConfig.ReadRegConfig("ColorScheme"))
        f.Dispose()
        frmSoftwareSet.ObjfrmMain.Dispose()
    End Sub
End Class
