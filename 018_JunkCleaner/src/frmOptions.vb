''' <summary>
''' Scan options: file types, other searches, skipped folders and files, and how junk is removed.
''' Created once by frmMain, so the choices persist while the program runs.
''' </summary>
Public Class frmOptions

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Recommended: every type but *.bak and *.dmp; invalid shortcuts and the temporary folder.
        For i As Integer = 0 To clbFileType.Items.Count - 1
            clbFileType.SetItemChecked(i, clbFileType.Items(i) <> "*.bak" And clbFileType.Items(i) <> "*.dmp")
        Next
        clbOtherSet.SetItemChecked(0, True)
        clbOtherSet.SetItemChecked(2, True)
    End Sub

    ''' <summary>
    ''' The texts frmMain.StartScan dispatches on.
    ''' </summary>
    Public Function GetAllOtherCheckedItems() As CheckedListBox.CheckedItemCollection
        Return clbOtherSet.CheckedItems
    End Function

    ''' <summary>
    ''' Checked patterns ("*.tmp", "~*.*", "name.ext"); Nothing when none is checked.
    ''' </summary>
    Public Function GetTypeCheckedItems() As String()
        If clbFileType.CheckedItems.Count = 0 Then Return Nothing
        Dim arySelItem(clbFileType.CheckedItems.Count - 1) As String
        clbFileType.CheckedItems.CopyTo(arySelItem, 0)
        Return arySelItem
    End Function

    ''' <summary>
    ''' Full paths of the folders left out of the scan, one a line.
    ''' </summary>
    Public Function GetSkipFolderItems() As String()
        Return txtSkipFolder.Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' "Delete", "Recycle", or the folder the junk is moved into.
    ''' </summary>
    Public Function GetDelTypeAndDir() As String
        If radMoveToRecyle.Checked = True Then
            Return "Recycle"
        ElseIf radMovedir.Checked = True Then
            Return txtMoveDir.Text
        Else
            Return "Delete"
        End If
    End Function

    Private Sub chkSkip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSkipSysFiles.CheckedChanged, chkSkipReadOnly.CheckedChanged
        blnSkipSysFiles = chkSkipSysFiles.Checked
        blnSkipReadOnly = chkSkipReadOnly.Checked
    End Sub

    Private Sub radMovedir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMovedir.CheckedChanged
        txtMoveDir.Enabled = radMovedir.Checked
    End Sub
End Class
