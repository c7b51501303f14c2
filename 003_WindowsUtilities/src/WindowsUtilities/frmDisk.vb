' Fills the livDisk list view with disk tools from the Windows system directory when the form
' loads. A double-clicked entry is handed to the shared ListViewDoubleClick routine. Every entry
' is added through GetItem, which receives the tool's full path, a caption, the list view, the
' ILDisk image list, an argument string and a description.
Namespace WindowsUtilities
Partial Public Class frmDisk
    Inherits System.Windows.Forms.Form

    Private Sub frmDisk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' BeginUpdate stops the list view from redrawing after each added item. It must stay
        ' paired with the EndUpdate call below, or the control is never redrawn with the new
        ' entries.
        livDisk.BeginUpdate()
        ' SystemDirectory returns the folder path without a trailing backslash, which is why each
        ' file name below is joined with a leading backslash.
        Dim path As String = System.Environment.SystemDirectory
        Call GetItem(path & "\dfrg.msc", "Disk Defragmenter", livDisk, ILDisk, "", _
                     "Disk Defragmenter is a system utility for analyzing local volumes and locating" & vbCrLf & _
                     "and consolidating fragmented files and folders.")

        Call GetItem(path & "\diskmgmt.msc", "Disk Management", livDisk, ILDisk, "", _
               "You use Disk Management to perform disk-related tasks, such as creating partitions" & vbCrLf & _
               "and volumes, formatting them, and assigning drive letters.")

        Call GetItem(path & "\cleanmgr.exe", "Clean up Drive", livDisk, ILDisk, "", _
               "Removes some files to clear space on your hard disk.")

        Call GetItem(path & "\ntmsmgr.msc", "Removable Storage", livDisk, ILDisk, "", _
               "Catalogs removable media and manages automated libraries.")

        Call GetItem(path & "\ntmsoprq.msc", "Removable Storage Operator Requests", livDisk, ILDisk, "", _
               "Catalogs removable media and manages automated libraries.")

        ' The console tools differ from the entries above: they pass a non-empty argument string,
        ' an empty description and an extra True.
        Call GetItem(path & "\chkdsk.exe", "Chkdsk", livDisk, ILDisk, "/k chkdsk.exe", "", True)
        Call GetItem(path & "\diskpart.exe", "Diskpart", livDisk, ILDisk, "/k diskpart.exe", "", True)


        livDisk.EndUpdate()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles livDisk.DoubleClick
        ' The wait cursor stays visible while the shared routine handles the clicked entry, and
        ' the default cursor comes back once that call returns.
        Me.Cursor = Cursors.WaitCursor
        Call ListViewDoubleClick(sender)
        Me.Cursor = Cursors.Default
    End Sub
End Class
End Namespace
