Imports System.IO
Imports Microsoft.Win32
Imports Xunit

Public Class UninstallerTests
    Private WithEvents tmrAnswer As New Timer With {.Interval = 100}

    ' Answers a message box with Yes.
    Private Sub tmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrAnswer.Tick
        For Each frm As Form In Application.OpenForms
            If frm.GetType.Name.Contains("MessageBox") Then
                For Each ctl As Control In frm.Controls
                    If TypeOf ctl Is Button AndAlso ctl.Text.Replace("&", "") = "Yes" Then
                        CType(ctl, Button).PerformClick()
                        Exit Sub
                    End If
                Next
            End If
        Next
    End Sub

    ' Program Files as the code finds it on Mono: HKLM ...\CurrentVersion ProgramFilesDir.
    Private Shared Function FindIn(ByVal strProgramFiles As String) As Uninstaller.frmFindInvalidFolder
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion").SetValue("ProgramFilesDir", strProgramFiles)
        Dim frm As New Uninstaller.frmFindInvalidFolder
        frm.Show()
        frm.btnFind.PerformClick()
        Return frm
    End Function

    Private Shared Function NewProgramFiles() As String
        Dim strDir As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName)
        Directory.CreateDirectory(Path.Combine(strDir, "Foo"))
        Directory.CreateDirectory(Path.Combine(strDir, "Bar"))
        File.WriteAllBytes(Path.Combine(strDir, "Bar", "readme.txt"), New Byte(1233) {})
        Directory.CreateDirectory(Path.Combine(strDir, "Baz", "bin"))
        File.WriteAllText(Path.Combine(strDir, "Baz", "bin", "baz.exe"), "")
        Directory.CreateDirectory(Path.Combine(strDir, "Microsoft Office"))
        Directory.CreateDirectory(Path.Combine(strDir, "Common Files"))
        Return strDir
    End Function

    <Fact>
    Public Sub FindListsFoldersWithoutAProgramOnly()
        Dim strDir As String = NewProgramFiles()
        Dim frm As Uninstaller.frmFindInvalidFolder = FindIn(strDir)
        Dim lstRows As New List(Of String)
        For Each itm As ListViewItem In frm.livInvalidProgramFilesDir.Items
            lstRows.Add(Path.GetFileName(itm.Text) & "|" & itm.SubItems(1).Text & "|" & itm.SubItems(2).Text)
        Next
        lstRows.Sort()
        Assert.Equal(New String() {"Bar|1,234|无可执行文件", "Foo|0|空的目录"}, lstRows.ToArray)
        Assert.Equal("分析完成", frm.ToolStripStatusLabel1.Text)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub DeleteMovesTheCheckedFoldersToTheRecycleBin()
        Dim strDir As String = NewProgramFiles()
        Dim frm As Uninstaller.frmFindInvalidFolder = FindIn(strDir)
        Dim itmFoo As ListViewItem = frm.livInvalidProgramFilesDir.Items.Cast(Of ListViewItem).First(Function(i) i.Text.EndsWith("Foo"))
        Dim itmBar As ListViewItem = frm.livInvalidProgramFilesDir.Items.Cast(Of ListViewItem).First(Function(i) i.Text.EndsWith("Bar"))
        itmBar.Checked = True
        itmFoo.Selected = True
        tmrAnswer.Start()
        frm.btnDelete.PerformClick()
        tmrAnswer.Stop()
        Assert.False(Directory.Exists(Path.Combine(strDir, "Bar")))
        Assert.True(Directory.Exists(Path.Combine(strDir, "Foo")))
        Dim strTrash As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".local", "share", "Trash", "files")
        Assert.Contains(Directory.GetDirectories(strTrash), Function(d) File.Exists(Path.Combine(d, "readme.txt")) AndAlso New FileInfo(Path.Combine(d, "readme.txt")).Length = 1234)
        Assert.Equal(1, frm.livInvalidProgramFilesDir.Items.Count)
        Assert.EndsWith("Foo", frm.livInvalidProgramFilesDir.Items(0).Text)
        Assert.Equal("所选择的文件夹已删除！", frm.ToolStripStatusLabel1.Text)
        frm.Dispose()
    End Sub
End Class
