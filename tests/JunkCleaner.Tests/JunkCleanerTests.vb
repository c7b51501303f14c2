Imports System.IO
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
        MakeFile("empty.dat", "")
        MakeFile("sub/d.tmp")
        MakeFile("skipped/e.tmp")
        Dim lnkBroken As New clsShortcut.ShellShortcut(Path.Combine(strDir, "broken.lnk"))
        lnkBroken.Path = Path.Combine(strDir, "gone.exe")
        lnkBroken.Save()
        Dim lnkGood As New clsShortcut.ShellShortcut(Path.Combine(strDir, "good.lnk"))
        lnkGood.Path = MakeFile("there.exe")
        lnkGood.Save()

        Dim rows() As String = Scan(Sub(s) s.StartScanFile(strDir, {"*.tmp", "~*.*", "*.~*"}, {Path.Combine(strDir, "skipped")}, True, True))
        Assert.Equal({"a.tmp|.tmp file", "broken.lnk|Invalid link file", "c.~xx|.~xx file", "empty.dat|0 byte file", "sub" & Path.DirectorySeparatorChar & "d.tmp|.tmp file", "~b.doc|.doc file"}, rows)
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
        Assert.Equal({"~full|Invalid folder", "~old|Invalid folder"}, Scan(Sub(s) s.StartScanUnlessDir(strDir, Nothing)))
        Assert.Equal({"empty|Empty folder", "~old|Empty folder"}, Scan(Sub(s) s.StartScanNullDir(strDir, Nothing)))
    End Sub

End Class
