Imports System.IO
Imports Xunit

Public Class WinUtilitiesTests
    <Fact>
    Public Sub GetItemListsAToolWhoseFileExistsAndSkipsAMissingOne()
        Dim strDir As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName)
        Directory.CreateDirectory(strDir)
        File.Copy(GetType(WinUtilitiesTests).Assembly.Location, Path.Combine(strDir, "calc.exe"))
        Dim lv As New ListView
        Dim il As New ImageList

        WindowsUtilities.Module1.GetItem(Path.Combine(strDir, "calc.exe"), "Calculator", lv, il, , "Does sums.")
        WindowsUtilities.Module1.GetItem(Path.Combine(strDir, "osk.exe"), "On-Screen Keyboard", lv, il, , "Types.")
        WindowsUtilities.Module1.GetItem(Path.Combine(strDir, "calc.exe"), "Ping", lv, il, "/k ping.exe", "", True)

        Assert.Equal(2, lv.Items.Count)
        Assert.Equal(New String() {"Calculator", Path.Combine(strDir, "calc.exe"), "", "False"}, lv.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        Assert.Equal("Does sums.", lv.Items(0).ToolTipText)
        Assert.Equal(New String() {"Ping", Path.Combine(strDir, "calc.exe"), "/k ping.exe", "True"}, lv.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        Assert.Equal(2, il.Images.Count)
        Assert.Equal(1, lv.Items(1).ImageIndex)
    End Sub
End Class
