Imports System.IO
Imports Microsoft.Win32
Imports Xunit

' The windows of these tests must not be made on two threads at once (Mono's WinForms).
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Registration, trial and start-up password, on a fresh trial in the run's own registry.
Public Class RegistrationTests
    Private ReadOnly rkWindows As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows NT\CurrentVersion\Windows")
    Private ReadOnly rkInternet As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings")

    Public Sub New()
        ' The keys every Windows machine has (the registry seed); the start-up password's key too.
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Internet Explorer\Main").Close()
        rkWindows.DeleteValue("Ksrq", False)
        rkInternet.DeleteValue("Expire", False)
    End Sub

    <Fact>
    Public Sub FreshTrialHasFifteenDaysAndKeepsItsStartDate()
        Assert.Equal("15", LORVARA.MyClsDetermineRegister.DetermineRegistered())
        Dim strStart As String = CStr(rkWindows.GetValue("Ksrq"))
        Assert.NotEmpty(strStart)
        Assert.Equal("15", LORVARA.MyClsDetermineRegister.DetermineRegistered())
        Assert.Equal(strStart, CStr(rkWindows.GetValue("Ksrq")))
    End Sub

    <Fact>
    Public Sub ExpireFlagEndsTheTrial()
        LORVARA.MyClsDetermineRegister.DetermineRegistered()
        rkInternet.SetValue("Expire", 1)
        Try
            Assert.Equal("Expired", LORVARA.MyClsDetermineRegister.DetermineRegistered())
        Finally
            ' The other parts' tests may share this registry, and the flag ends them.
            rkInternet.DeleteValue("Expire", False)
        End Try
    End Sub

    <Fact>
    Public Sub CodeThatDoesNotCheckOutLeavesTheTrial()
        LORVARA.Encrypt.MyClsRegister.WriteRegisterCode("AAAAA-BBBBB-CCCCC-DDDDD", "Tester")
        Try
            Assert.Equal("15", LORVARA.MyClsDetermineRegister.DetermineRegistered())
            Assert.False(LORVARA.Encrypt.MyClsRegister.IsRegistered)
        Finally
            Registry.CurrentUser.DeleteSubKeyTree("Software\" & LORVARA.SoftwareInfo.CompanyName & "\WinXP Manager", False)
        End Try
    End Sub

    <Fact>
    Public Sub StartupPasswordIsCheckedOnlyWhenSet()
        LORVARA.DeterminePassword.WriteRegPwd("secret")
        Assert.True(LORVARA.DeterminePassword.PwdIsRight("secret"))
        Assert.False(LORVARA.DeterminePassword.PwdIsRight("other"))
        Assert.False(LORVARA.DeterminePassword.PwdIsRight(""))
        LORVARA.DeterminePassword.RemoveRegPwd()
        Assert.True(LORVARA.DeterminePassword.PwdIsRight(""))
        Assert.True(LORVARA.DeterminePassword.DeterminePWD())
    End Sub
End Class

Public Class ListViewTests
    Private ReadOnly frm As New Form
    Private ReadOnly lv As New ListView With {.View = View.Details, .Dock = DockStyle.Fill}

    Public Sub New()
        lv.Columns.Add("Name")
        lv.Columns.Add("Size")
        lv.Items.Add(New ListViewItem(New String() {"b", "10"}))
        lv.Items.Add(New ListViewItem(New String() {"C", "9"}))
        lv.Items.Add(New ListViewItem(New String() {"a", "100"}))
        frm.Controls.Add(lv)
        frm.Show()
    End Sub

    Private Function Column(ByVal i As Integer) As String
        Return String.Join(",", lv.Items.Cast(Of ListViewItem).Select(Function(x) x.SubItems(i).Text))
    End Function

    <Fact>
    Public Sub ColumnClickSortsAndTogglesDirection()
        LORVARA.clsListViewItemSorter.sortListView(lv, New ColumnClickEventArgs(0))
        Assert.Equal("a,b,C", Column(0))
        LORVARA.clsListViewItemSorter.sortListView(lv, New ColumnClickEventArgs(0))
        Assert.Equal("C,b,a", Column(0))
        LORVARA.clsListViewItemSorter.sortListView(lv, New ColumnClickEventArgs(1))
        Assert.Equal("9,10,100", Column(1))
        LORVARA.clsListViewItemSorter.sortListView(lv, 1, False)
        Assert.Equal("100,10,9", Column(1))
        LORVARA.clsListViewItemSorter.sortListView(lv, 1, True)
        Assert.Equal("9,10,100", Column(1))
        frm.Close()
    End Sub

    <Fact>
    Public Sub DeleteMovesSelectionToTheNextRow()
        lv.Items(1).Selected = True
        LORVARA.ListViewMoveToNext.DeleteMoveToNext(lv)
        Assert.Equal("b,a", Column(0))
        Assert.True(lv.Items(1).Selected)
        LORVARA.ListViewMoveToNext.DeleteMoveToNext(lv)
        Assert.Equal("b", Column(0))
        Assert.True(lv.Items(0).Selected)
        lv.Items(0).Selected = False
        LORVARA.ListViewMoveToNext.DeleteMoveToNext(lv)
        Assert.Equal(1, lv.Items.Count)
        frm.Close()
    End Sub
End Class

Public Class FileOperateTests
    Private ReadOnly strDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(strDir, "folder", "sub"))
        File.WriteAllText(Path.Combine(strDir, "folder", "sub", "f.txt"), "x")
        File.WriteAllText(Path.Combine(strDir, "junk.tmp"), "x")
    End Sub

    <Fact>
    Public Sub DirectDeleteRemovesFilesAndFolders()
        Assert.Equal(0, LORVARA.FileOperate.ShellDirectDelete(Path.Combine(strDir, "junk.tmp")))
        Assert.Equal(0, LORVARA.FileOperate.ShellDirectDelete(Path.Combine(strDir, "folder")))
        Assert.False(File.Exists(Path.Combine(strDir, "junk.tmp")))
        Assert.False(Directory.Exists(Path.Combine(strDir, "folder")))
        Assert.NotEqual(0, LORVARA.FileOperate.ShellDirectDelete(Path.Combine(strDir, "junk.tmp")))
    End Sub

    <Fact>
    Public Sub RecycleMovesIntoTheTrashKeepingBothOfTwoNames()
        Dim strTrash As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".local", "share", "Trash")
        Dim strName As String = Path.GetFileName(strDir)
        Directory.CreateDirectory(Path.Combine(strDir, strName))
        Assert.Equal(0, LORVARA.FileOperate.ShellDelToRecycled(Path.Combine(strDir, strName), False))
        Directory.CreateDirectory(Path.Combine(strDir, strName))
        Assert.Equal(0, LORVARA.FileOperate.ShellDelToRecycled(Path.Combine(strDir, strName)))
        Assert.False(Directory.Exists(Path.Combine(strDir, strName)))
        Assert.True(Directory.Exists(Path.Combine(strTrash, "files", strName)))
        Assert.True(Directory.Exists(Path.Combine(strTrash, "files", strName & ".2")))
        Assert.True(File.Exists(Path.Combine(strTrash, "info", strName & ".2.trashinfo")))
        Assert.NotEqual(0, LORVARA.FileOperate.ShellDelToRecycled(Path.Combine(strDir, strName)))
    End Sub

    <Fact>
    Public Sub MoveTakesFilesAndFoldersIntoTheDestination()
        Dim strDest As String = Path.Combine(strDir, "dest")
        Assert.Equal(0, LORVARA.FileOperate.ShellMove(Path.Combine(strDir, "junk.tmp"), strDest))
        Assert.Equal(0, LORVARA.FileOperate.ShellMove(Path.Combine(strDir, "folder"), strDest))
        Assert.True(File.Exists(Path.Combine(strDest, "junk.tmp")))
        Assert.True(File.Exists(Path.Combine(strDest, "folder", "sub", "f.txt")))
        Assert.False(File.Exists(Path.Combine(strDir, "junk.tmp")))
    End Sub
End Class

Public Class WindowTests
    <Fact>
    Public Sub ProgressClampsAboveFullAndReportsCancel()
        Dim objPD As New LORVARA.ProgressDialog
        objPD.ProgressAnimation = LORVARA.ProgressDialog.StandardProgressAnimations.PermanentDelete
        objPD.Show(0, "Removing Files", "removing files...")
        Assert.False(objPD.UpdateProgress(5, 3, "Removing x"))
        Dim frmPD As Form = Application.OpenForms.Cast(Of Form).First(Function(f) f.Text = "Removing Files")
        frmPD.Controls.OfType(Of Button).First.PerformClick()
        Assert.True(objPD.UpdateProgress(1, 3, "Removing y"))
        objPD.Dispose()
    End Sub

    <Fact>
    Public Sub IconsAreAlwaysThereForImageLists()
        Assert.True(LORVARA.DetectWindowsVersion.WindowsVersionOK())
        Dim il As New ImageList
        il.Images.Add(LORVARA.MyClsIcon.GetDefaultIcon("/no/such/file.exe", LORVARA.MyClsIcon.IconSize.Large, ""))
        il.Images.Add(LORVARA.MyClsIcon.ExtractIcons("Shell32.dll", 31))
        il.Images.Add(LORVARA.MyClsIcon.GetIconFromFilename("Shell32.dll", -101, False))
        Assert.Equal(3, il.Images.Count)
    End Sub
End Class
