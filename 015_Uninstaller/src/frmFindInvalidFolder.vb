''' <summary>
''' Shows a checkable list of folders found under the Program Files folder, filled by
''' ScanInvalidProgramFile. From the list the user can check every row or none, open the selected
''' folder in Explorer, or send the checked folders to the Recycle Bin. The event handlers share the
''' list view and pass its current total and checked counts to proListView, which turns the
''' select-all, deselect-all and delete buttons on or off. The SelectedIndexChanged handler is also
''' called directly, with Nothing arguments, to refresh the open-folder button after a scan or a
''' delete.
''' </summary>
Public Class frmFindInvalidFolder

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Me.Cursor = Cursors.WaitCursor
        livInvalidProgramFilesDir.Items.Clear()
        Dim sRealProgramFiles As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        ' Mono gives "" for ProgramFiles; Windows keeps the same folder in the registry.
        If sRealProgramFiles = "" Then sRealProgramFiles = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion", "ProgramFilesDir", "")
        ' The scan writes its results into the list view, which was just cleared, and also gets
        ' the status label.
        ScanInvalidProgramFile(sRealProgramFiles, livInvalidProgramFilesDir, ToolStripStatusLabel1)
        Me.Cursor = Cursors.Default
        ' The handler ignores its arguments, so it is called directly to set the open-folder
        ' button from the new selection.
        livInvalidProgramFilesDir_SelectedIndexChanged(Nothing, Nothing)
        proListView(livInvalidProgramFilesDir.Items.Count, livInvalidProgramFilesDir.CheckedItems.Count)
    End Sub

    Private Sub btnOpenFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFolder.Click
        Try
            ' Only the first selected row is opened; the Try hides the exception SelectedItems(0)
            ' throws when nothing is selected, and any failure to start explorer.
            Process.Start("explorer", "/e, " & livInvalidProgramFilesDir.SelectedItems(0).Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        Dim itmItems As ListViewItem
        For Each itmItems In livInvalidProgramFilesDir.Items
            itmItems.Checked = True
        Next
        ' Each Checked change has already raised ItemCheck; this final call passes the settled
        ' counts.
        proListView(livInvalidProgramFilesDir.Items.Count, livInvalidProgramFilesDir.CheckedItems.Count)
    End Sub

    Private Sub btnDeselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeselectAll.Click
        Dim itmItems As ListViewItem
        For Each itmItems In livInvalidProgramFilesDir.Items
            itmItems.Checked = False
        Next
        proListView(livInvalidProgramFilesDir.Items.Count, livInvalidProgramFilesDir.CheckedItems.Count)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim prgDeleteProcess As New LORVARA.ProgressDialog
        Dim itmItem As ListViewItem
        Dim intCounts As Integer
        Dim checkedItems As Windows.Forms.ListView.CheckedListViewItemCollection = livInvalidProgramFilesDir.CheckedItems
        ' Answering No returns before the dialog is shown or anything is deleted.
        If MessageBox.Show("确实要将所选的项目删除到回收站吗？", "确认删除", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        prgDeleteProcess.ProgressAnimation = LORVARA.ProgressDialog.StandardProgressAnimations.FileMove
        prgDeleteProcess.Show(0, "删除文件", My.Application.Info.ProductName & "正在将文件删除到回收站")
        Application.DoEvents()
        For Each itmItem In checkedItems
            ' A True result from UpdateProgress ends the loop at once: the dialog is disposed and
            ' the remaining checked rows stay in the list.
            If prgDeleteProcess.UpdateProgress(intCounts, checkedItems.Count, "正在删除 " & itmItem.Text) Then
                prgDeleteProcess.Dispose()
                Me.Enabled = True
                Exit Sub
            End If
            Try
                ' Errors from the shell delete are swallowed, so the row below is removed from the
                ' list whether or not the delete succeeded.
                LORVARA.FileOperate.ShellDelToRecycled(itmItem.Text, False)
            Catch ex As Exception

            End Try
            ' DeleteMoveToNext removes the selected row, so the deleted row is made the only selected one.
            livInvalidProgramFilesDir.SelectedItems.Clear()
            itmItem.Selected = True
            LORVARA.ListViewMoveToNext.DeleteMoveToNext(livInvalidProgramFilesDir)
            ' intCounts is the number of rows already handled, so with three checked rows the
            ' dialog shows 0/3, 1/3 and 2/3.
            intCounts += 1
            ' Lets the form and the progress dialog repaint between deletes.
            Application.DoEvents()
        Next
        prgDeleteProcess.Dispose()
        Application.DoEvents()
        ' Brings this form back to the front once the progress dialog is gone.
        Me.Activate()
        ToolStripStatusLabel1.Text = "所选择的文件夹已删除！"
        livInvalidProgramFilesDir_SelectedIndexChanged(Nothing, Nothing)
        proListView(livInvalidProgramFilesDir.Items.Count, livInvalidProgramFilesDir.CheckedItems.Count)
    End Sub

    Private Sub livInvalidProgramFilesDir_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livInvalidProgramFilesDir.ColumnClick
        LORVARA.clsListViewItemSorter.sortListView(livInvalidProgramFilesDir, e)
    End Sub

    Private Sub livInvalidProgramFilesDir_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles livInvalidProgramFilesDir.ItemCheck
        ' ItemCheck runs before the state changes, so CheckedItems.Count still holds the old value
        ' and is adjusted by one; with 5 rows and 2 checked, unchecking one passes 1.
        If e.CurrentValue = CheckState.Checked Then
            proListView(livInvalidProgramFilesDir.Items.Count, livInvalidProgramFilesDir.CheckedItems.Count - 1)
        Else
            proListView(livInvalidProgramFilesDir.Items.Count, livInvalidProgramFilesDir.CheckedItems.Count + 1)
        End If
    End Sub

    Private Sub livInvalidProgramFilesDir_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles livInvalidProgramFilesDir.SelectedIndexChanged
        If livInvalidProgramFilesDir.SelectedItems.Count > 0 Then
            btnOpenFolder.Enabled = True
        Else
            btnOpenFolder.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Maps the counts to button states; with 4 rows of which 4 are checked, select-all turns off
    ''' and deselect-all and delete turn on. The open-folder button is left alone.
    ''' </summary>
    Private Sub proListView(ByVal itemCounts As Integer, ByVal checkedItemCounts As Integer)
        If itemCounts = 0 Then
            '条目数=0，将所有的按钮禁用
            btnSelectAll.Enabled = False
            btnDeselectAll.Enabled = False
            btnDelete.Enabled = False
        ElseIf checkedItemCounts = 0 Then
            '条目数<>0，而勾选的项目为0，将"全选"按钮开放，"全否"按钮禁用，
            btnSelectAll.Enabled = True
            btnDeselectAll.Enabled = False
            btnDelete.Enabled = False
        ElseIf itemCounts = checkedItemCounts Then
            '条目数=勾选的项目，将"全选"按钮禁用，"全否"按钮、删除按钮开放
            btnSelectAll.Enabled = False
            btnDeselectAll.Enabled = True
            btnDelete.Enabled = True
        ElseIf 0 < checkedItemCounts AndAlso checkedItemCounts < itemCounts Then
            '条目数>勾选的项目>0，将所有的按钮开放
            btnSelectAll.Enabled = True
            btnDeselectAll.Enabled = True
            btnDelete.Enabled = True
        End If
    End Sub
End Class
