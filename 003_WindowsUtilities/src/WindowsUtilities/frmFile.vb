' Builds the livFile list view of file-related system tools when the form loads, using GetItem
' with the ILFile image list. Double-clicks are routed to the shared ListViewDoubleClick routine.
Namespace WindowsUtilities
Partial Public Class frmFile
    Inherits System.Windows.Forms.Form

    Private Sub frmFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        livFile.BeginUpdate()
        Dim path As String = System.Environment.SystemDirectory
        ' This entry's path goes one folder deeper than the others, into usmt under the system
        ' directory.
        Call GetItem(path & "\usmt\migwiz.exe", "Files and Settings Transfer Wizard", livFile, ILFile, "", _
               "Helps you transfer files and settings from your old computer to your noew one.")

        Call GetItem(path & "\ciadv.msc", "Indexing Service", livFile, ILFile, "", _
               "Provides fast and flexible searching on file contents and properties.")

        Call GetItem(path & "\fsquirt.exe", "Bluetooth File Transfer Wizard", livFile, ILFile, "", _
               "This wizard transfers files between two computers or a computer and a Bluetooth device.")

        ' From here on, the entries are console tools, each with an argument string, no
        ' description and True. Some argument strings add a switch such as /scannow or /? after
        ' the program name.
        Call GetItem(path & "\sfc.exe", "Windows File Protection", livFile, ILFile, "/k sfc.exe/scannow", "", True)
        Call GetItem(path & "\convert.exe", "FAT To NTFS(Without data loss)", livFile, ILFile, "/k convert.exe/?", "", True)
        Call GetItem(path & "\cacls.exe", "Acls", livFile, ILFile, "/k cacls.exe", "", True)
        Call GetItem(path & "\fc.exe", "File Compare", livFile, ILFile, "/k fc.exe/?", "", True)
        Call GetItem(path & "\makecab.exe", "Makecab", livFile, ILFile, "/k makecab.exe", "", True)

        ' Ending the batch update lets the list view redraw once, showing all eight entries
        ' together.
        livFile.EndUpdate()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles livFile.DoubleClick
        ' The wait cursor covers the time the shared double-click routine takes, and the default
        ' cursor is restored after it returns.
        Me.Cursor = Cursors.WaitCursor
        Call ListViewDoubleClick(sender)
        Me.Cursor = Cursors.Default
    End Sub
End Class
End Namespace
