Imports System.IO
Imports System.Reflection
Imports Xunit

' The scan rules on a folder holding junk beside sound files.
Public Class JunkCleanerTests
    Private ReadOnly strDir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "jctest" & Guid.NewGuid().ToString("N"))).FullName
    Private ReadOnly livResult As New ListView

    Private Function MakeFile(ByVal strName As String, Optional ByVal strText As String = "sound") As String
        Dim strPath As String = Path.Combine(strDir, strName)
        Directory.CreateDirectory(Path.GetDirectoryName(strPath))
        File.WriteAllText(strPath, strText)
        Return strPath
    End Function

    Private Function Scan(ByVal action As Action(Of Junk_Cleaner.MyClsScanDirAndFile)) As String()
        livResult.Items.Clear()
        action(New Junk_Cleaner.MyClsScanDirAndFile(livResult, New StatusBar, New ImageList))
        Return livResult.Items.Cast(Of ListViewItem).Select(Function(i) i.Text.Substring(strDir.Length + 1) & "|" & i.SubItems(2).Text).OrderBy(Function(s) s, StringComparer.Ordinal).ToArray()
    End Function

    <Fact>
    Public Sub FileScanFindsPatternsEmptyFilesAndBrokenShortcuts()
        MakeFile("a.tmp") : MakeFile("~b.doc") : MakeFile("c.~xx") : MakeFile("keep.txt") : MakeFile("tiny.dat", "x")
        MakeFile("~f.tmp") : MakeFile("thumbs.db")
        MakeFile("empty.dat", "")
        MakeFile("sub/d.tmp")
        MakeFile("skipped/e.tmp")
        Dim lnkBroken As New clsShortcut.ShellShortcut(Path.Combine(strDir, "broken.lnk"))
        lnkBroken.Path = Path.Combine(strDir, "gone.exe")
        lnkBroken.Save()
        Dim lnkGood As New clsShortcut.ShellShortcut(Path.Combine(strDir, "good.lnk"))
        lnkGood.Path = MakeFile("there.exe")
        lnkGood.Save()
        Dim lnkFolder As New clsShortcut.ShellShortcut(Path.Combine(strDir, "folder.lnk"))
        lnkFolder.Path = Path.Combine(strDir, "sub")
        lnkFolder.Save()

        Dim rows() As String = Scan(Sub(s) s.StartScanFile(strDir, {"*.tmp", "~*.*", "*.~*", "Thumbs.*"}, {Path.Combine(strDir, "skipped")}, True, True))
        Assert.Equal({"a.tmp|.tmp file", "broken.lnk|Invalid link file", "c.~xx|.~xx file", "empty.dat|0 byte file", "sub" & Path.DirectorySeparatorChar & "d.tmp|.tmp file", "thumbs.db|.db file", "~b.doc|.doc file", "~f.tmp|.tmp file"}, rows)
    End Sub

    <Fact>
    Public Sub SkipReadOnlyLeavesReadOnlyFilesOut()
        File.SetAttributes(MakeFile("ro.tmp"), FileAttributes.ReadOnly)
        MakeFile("rw.tmp")
        Try
            Junk_Cleaner.blnSkipReadOnly = True
            Assert.Equal({"rw.tmp|.tmp file"}, Scan(Sub(s) s.StartScanFile(strDir, {"*.tmp"}, Nothing, False, False)))
            Junk_Cleaner.blnSkipReadOnly = False
            Assert.Equal({"ro.tmp|.tmp file", "rw.tmp|.tmp file"}, Scan(Sub(s) s.StartScanFile(strDir, {"*.tmp"}, Nothing, False, False)))
        Finally
            Junk_Cleaner.blnSkipReadOnly = False
        End Try
    End Sub

    <Fact>
    Public Sub TempScanListsEveryFileButTheExcludedTypes()
        MakeFile("one.txt") : MakeFile("deep/two.bin") : MakeFile("three.log")
        Assert.Equal({"deep" & Path.DirectorySeparatorChar & "two.bin|.bin file", "one.txt|.txt file"}, Scan(Sub(s) s.StartScanFile(strDir, {"*.log"})))
    End Sub

    <Fact>
    Public Sub FolderScansFindTildeAndEmptyFolders()
        Directory.CreateDirectory(Path.Combine(strDir, "~old"))
        MakeFile("~full/x.txt")
        Directory.CreateDirectory(Path.Combine(strDir, "empty"))
        MakeFile("full/y.txt")
        Assert.Equal({"~full|Invalid folder", "~old|Invalid folder"}, Scan(Sub(s) s.StartScanUselessDir(strDir, Nothing)))
        Assert.Equal({"empty|Empty folder", "~old|Empty folder"}, Scan(Sub(s) s.StartScanNullDir(strDir, Nothing)))
    End Sub

    ' The jobs through the form: the drive list holds the test folder; Options find zero-length files, not the temp folder.
    Private WithEvents tmrAnswer As New Timer With {.Interval = 100}

    ' Answers the confirm box with Yes.
    Private Sub tmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrAnswer.Tick
        For Each frm As Form In Application.OpenForms
            For Each ctl As Control In frm.Controls
                If frm.GetType.Name.Contains("MessageBox") AndAlso TypeOf ctl Is Button AndAlso ctl.Text.Replace("&", "") = "Yes" Then CType(ctl, Button).PerformClick() : Exit Sub
            Next
        Next
    End Sub

    Private Function NewForm(ByVal strDelWay As String) As Junk_Cleaner.frmMain
        Dim frm As New Junk_Cleaner.frmMain
        frm.Show()
        Dim frmOptions As Junk_Cleaner.frmOptions = CType(GetType(Junk_Cleaner.frmMain).GetField("ObjfrmOptions", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Junk_Cleaner.frmOptions)
        frmOptions.clbOtherSet.SetItemChecked(1, True)
        frmOptions.clbOtherSet.SetItemChecked(2, False)
        frmOptions.radDel.Checked = (strDelWay = "Delete")
        frm.livDrive.Items.Clear()
        frm.livDrive.Items.Add(strDir).Checked = True
        Return frm
    End Function

    Private Shared Sub Click(ByVal frm As Junk_Cleaner.frmMain, ByVal btn As ToolBarButton)
        GetType(Junk_Cleaner.frmMain).GetMethod("ToolBar1_ButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {frm.ToolBar1, New ToolBarButtonClickEventArgs(btn)})
    End Sub

    Private Function ScanAndRemove(ByVal strDelWay As String) As String()
        Dim strJunk() As String = {MakeFile("a.tmp"), MakeFile("empty.dat", ""), MakeFile("song.wav"), MakeFile("tune.mp3")}
        Dim frm As Junk_Cleaner.frmMain = NewForm(strDelWay)
        Click(frm, frm.TBBScan)
        Do Until frm.TBBScan.Enabled : Application.DoEvents() : Loop
        Assert.Equal({strJunk(0), strJunk(1)}, frm.livScanFile.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(t) t, StringComparer.Ordinal))
        Click(frm, frm.TBBSelectAll)
        tmrAnswer.Start()
        Click(frm, frm.TBBDelete)
        tmrAnswer.Stop()
        Assert.Equal(0, frm.livScanFile.Items.Count)
        frm.Close()
        Return Directory.GetFiles(strDir).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    <Fact>
    Public Sub ScanListsTheJunkAndDeleteRemovesIt()
        Assert.Equal({"song.wav", "tune.mp3"}, ScanAndRemove("Delete"))
    End Sub

    <Fact>
    Public Sub RecycleMovesTheJunkToTheTrash()
        Assert.Equal({"song.wav", "tune.mp3"}, ScanAndRemove("Recycle"))
        Dim strTrash As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".local", "share", "Trash", "files")
        Assert.True(File.Exists(Path.Combine(strTrash, "empty.dat")) And File.Exists(Path.Combine(strTrash, "a.tmp")))
    End Sub

    <Fact>
    Public Sub StopEndsTheScanAtOnce()
        For i As Integer = 1 To 2000 : MakeFile("z" & i & ".dat", "") : Next
        Dim frm As Junk_Cleaner.frmMain = NewForm("Delete")
        Click(frm, frm.TBBScan)
        Do Until frm.livScanFile.Items.Count > 20 : Application.DoEvents() : Loop
        Dim dtStop As Date = Now
        Click(frm, frm.TBBStop)
        Assert.True((Now - dtStop).TotalSeconds < 1)
        Assert.True(frm.livScanFile.Items.Count < 2000)
        Assert.StartsWith("Scan stopped!", frm.StatusBar1.Text)
        frm.Close()
    End Sub

End Class
