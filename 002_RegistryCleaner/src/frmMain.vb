' Main window of a registry cleaner: a tree of scan categories on the left picks which checks run,
' and a list view collects the entries they report. Start Scan shows a wait dialog, and startScan
' runs StartScanReg on a separate thread that hands each checked category to a
' ScanReg.MyClsScanReg bound to the list view and status bar. proScanState and proListView then
' set the toolbar buttons from the list's item and checked counts. Delete removes the checked
' entries from the registry after offering a full backup, and Backup Reg and Restore Reg export or
' import .reg files through regedit. ScanThread is shared by startScan, stopScan and the Closed
' handler, each of which waits for it to stop before going on.
Option Explicit On 

Imports System.ComponentModel.Component
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.Win32.Registry
Imports System.IO
Imports System.Threading

Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器所必需的
        InitializeComponent()
    End Sub

#Region "主功能部分"
    ''' <summary>
    ''' Scanner for the current run; it is created anew by each StartScanReg, and stopScan reads its
    ''' blnAdding flag to choose when to abort the thread.
    ''' </summary>
    Private objMyClsScanReg As ScanReg.MyClsScanReg
    ''' <summary>
    ''' Progress dialog shown while DelListViewItem works; it is disposed when the loop ends or the
    ''' user cancels.
    ''' </summary>
    Private objPD As ProgressDialog            'ProgressDialog
    ''' <summary>
    ''' Set by BackupRegistry once the export calls return without an exception; while it is False,
    ''' Delete first offers to make a backup.
    ''' </summary>
    Public blnRegBackuped As Boolean
#End Region

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread for its dialogs and common
    ''' controls.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmMain)
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An expired trial closes the window at once.
        If IsExpired Then
            MessageBox.Show("Trial escaped, please execute WinXP Manager to purchase software!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
        End If

        ' The wait dialog gets a reference back to this form.
        frmWait.objFrmMain = Me
        g = Me.CreateGraphics '创建初始化
        StatusBarWidth = CType(StatusBar1.Width, Short)   'StatusBar大小 

        'addTreeViewItem
        Dim tlvParent As New TreeListViewItem("Registry Entries")
        ' The labels added here are matched word for word in StartScanReg's Select Case, so
        ' renaming one means changing both places. The numbers are image indexes.
        tlvParent.ImageIndex = 0
        TreeListView1.Items.Add(tlvParent)
        tlvParent.Items.Add("Search invalid file type", 1)
        tlvParent.Items.Add("Search invalid path", 2)
        tlvParent.Items.Add("Search invalid uninstall", 3)
        tlvParent.Items.Add("Search invalid class relation", 4)
        tlvParent.Items.Add("Search invalid TypeLib", 5)
        tlvParent.Items.Add("Search invalid CLSID", 6)
        tlvParent.Items.Add("Search invalid ShareDLLs", 7)
        tlvParent.Items.Add("Search invalid program menu", 8)
        tlvParent.Items.Add("Search invalid helps", 9)
        tlvParent.Items.Add("Search invalid fonts", 10)
        tlvParent.Items.Add("Search invalid sounds", 11)
        tlvParent.Items.Add("Search unnecessary Window themes", 14)
        tlvParent.Items.Add("Search unnecessary mouse appearances", 15)
        TreeListView1.ExpandAll()
        Dim i As Byte
        ' Only the first eleven categories, up to "Search invalid sounds", start checked; the
        ' themes and mouse appearance checks begin unchecked.
        For i = 0 To 10
            TreeListView1.Items(0).Items(i).Checked = True
        Next
    End Sub


    Private Sub frmMain_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        StatusBarWidth = CType(StatusBar1.Width, Short)
    End Sub

    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' A width of -2 sizes each column to fit its header and content; this is done only when
        ' the window is maximized.
        If WindowState = FormWindowState.Maximized Then
            Dim i As Byte
            For i = 0 To livScanReg.Columns.Count - 1
                livScanReg.Columns(i).Width = -2
            Next
        End If
    End Sub

    Private Sub frmMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If Not ScanThread Is Nothing Then
            ' Stopped is a flag bit of ThreadState, so the And tests that one bit whatever other
            ' bits are set.
            If (ScanThread.ThreadState And ThreadState.Stopped) = 0 Then
                StatusBar1.Text = "Stopping scan thread..."
                Application.DoEvents()
                ScanThread.Abort()
                ' DoEvents keeps the window painting and lets the aborted thread finish while this
                ' loop waits for it.
                While (ScanThread.ThreadState And ThreadState.Stopped) = 0
                    Application.DoEvents()
                End While
            End If
            ' The root registry keys are closed only when a scan thread was ever created.
            ClassesRoot.Close()
            CurrentUser.Close()
            LocalMachine.Close()
        End If
        Return
    End Sub

    ''' <summary>
    ''' The scan's worker thread, read by stopScan and the Closed handler.
    ''' </summary>
    Dim ScanThread As Thread
    Dim objFrmWait As frmWait
    Public Sub startScan()
        ' Resets the tree colors and clears the list before the thread starts, so old results are
        ' not mixed with new ones.
        proScanState(True, False, False)
        ScanThread = New Thread(AddressOf Me.StartScanReg)
        ScanThread.Start()
    End Sub
    Public Sub stopScan()
        StatusBar1.Text = "Stopping scan thread..."
        Application.DoEvents()
        ' While the scanner's blnAdding flag is True, the thread is not aborted at once; the loop
        ' in the Else branch waits until the flag turns False.
        If objMyClsScanReg Is Nothing OrElse Not objMyClsScanReg.blnAdding Then
            ScanThread.Abort()
            While (ScanThread.ThreadState And ThreadState.Stopped) = 0
                Application.DoEvents()
            End While
        Else
            While objMyClsScanReg.blnAdding
                Application.DoEvents()
            End While
            ScanThread.Abort()
            While (ScanThread.ThreadState And ThreadState.Stopped) = 0
                Application.DoEvents()
            End While
        End If
        ' Writes "Scan Stopped" with the count of entries found so far and updates the toolbar.
        proScanState(False, True, False)
    End Sub

#Region " ListView事件 "
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Dim strTBBbutName As String
        Dim itmButton As ListViewItem

        strTBBbutName = e.Button.Text
        ' Buttons are told apart by their caption text, so a renamed button must be renamed here
        ' too.
        Select Case strTBBbutName
            Case "Start Scan"
                '如果选择扫描类型没有被选择
                If Not TreeListView1.Items(0).Checked Then
                    MessageBox.Show("Please select a entry left at least to scan!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ''开始扫描
                objFrmWait = New frmWait()
                ' The wait dialog is shown modally; proScanState closes it when the scan
                ' completes.
                objFrmWait.ShowDialog()
            Case "Select All"
                For Each itmButton In livScanReg.Items
                    itmButton.Checked = True
                Next
                proListView(livScanReg.Items.Count, livScanReg.CheckedItems.Count)
            Case "UnSelect All"
                Dim itmButton1 As ListViewItem
                For Each itmButton1 In livScanReg.Items
                    itmButton1.Checked = False
                Next
                proListView(livScanReg.Items.Count, livScanReg.CheckedItems.Count)
            Case "Delete"
                If Not blnRegBackuped Then
                    '如果现在没有BACKUP REGISTRY
                    If MessageBox.Show("It is very important to backup system Registry, do you want to backup it before deleting?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        BackupRegistry()
                        Application.DoEvents()
                        ' If the backup fails, deletion goes on only when the user answers Yes to
                        ' the second question.
                        If Not blnRegBackuped AndAlso MessageBox.Show("Backing Registry up unsuccessfully, do you want continue to delete the entries?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Exit Sub
                    End If
                End If
                StatusBar1.Text = "Deleting, please wait..."
                Application.DoEvents()
                ' Deletion runs on the UI thread and pumps messages itself through DoEvents.
                DelListViewItem(livScanReg)
                StatusBar1.Text = "The selected entries have been deleted"
                proListView(livScanReg.Items.Count, livScanReg.CheckedItems.Count)
            Case "Backup Reg"
                BackupRegistry()
            Case "Restore Reg"
                RestoreRegistry()
            Case "Exit"
                Me.Close()
        End Select
    End Sub


    Private Sub livScanReg_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livScanReg.ColumnClick
        sortListView(livScanReg, e)
    End Sub

    Private Sub livScanReg_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles livScanReg.ItemCheck
        ' ItemCheck fires before the check changes, so CheckedItems still holds the old count:
        ' with 2 of 5 checked and an unchecked item being checked, proListView gets 5 and 3.
        If e.CurrentValue = CheckState.Checked Then
            proListView(livScanReg.Items.Count, livScanReg.CheckedItems.Count - 1)
        Else
            proListView(livScanReg.Items.Count, livScanReg.CheckedItems.Count + 1)
        End If
    End Sub
#End Region

#Region "扫描"
    '扫描
    Private Sub StartScanReg()

        ' The scanner gets the list view and status bar, so results and progress appear on the
        ' form while the thread runs.
        objMyClsScanReg = New ScanReg.MyClsScanReg(livScanReg, StatusBar1)
        Dim tlvItem As TreeListViewItem
        For Each tlvItem In Me.TreeListView1.Items(0).Items
            If tlvItem.Checked Then
                With objMyClsScanReg
                    Select Case tlvItem.Text
                        Case "Search invalid file type"
                            .StartScanFileType()
                        Case "Search invalid path"
                            ' The invalid path category scans two hives in turn, Software under
                            ' the current user and SOFTWARE under the local machine.
                            .StartScanErrorMessage(CurrentUser, "Software")
                            .StartScanErrorMessage(LocalMachine, "SOFTWARE")
                        Case "Search invalid uninstall"
                            .StartScanUselessUninstall()
                        Case "Search invalid class relation"
                            .StartScanErrClassAndFileRelation()
                        Case "Search invalid TypeLib"
                            .StartScanTypeLib()
                        Case "Search invalid CLSID"
                            .StartScanCLSID()
                        Case "Search invalid ShareDLLs"
                            .StartScanUselessDll()
                        Case "Search invalid program menu"
                            .StartScanStartMeunErr()
                        Case "Search invalid helps"
                            .StartScanWinHelpErr()
                        Case "Search invalid fonts"
                            .StartScanInvalidFonts()
                        Case "Search invalid sounds"
                            .StartScanSounds()
                        Case "Search unnecessary Window themes"
                            .StartScanUselessWinColor()
                        Case "Search unnecessary mouse appearances"
                            .StartScanUselessMouseShape()
                    End Select
                End With
                ' Each finished category turns green; RunOnOwner applies the change to the tree
                ' view.
                RunOnOwner(TreeListView1, Sub() tlvItem.ForeColor = Color.Green)
            End If
            Application.DoEvents()
        Next

        ' StartScanReg is the thread's entry point; the window is changed on its own thread.
        RunOnOwner(Me, Sub() proScanState(False, False, True))
    End Sub

    ''' <summary>
    ''' Deletes each checked list entry from the registry and then removes it from the list, with a
    ''' cancellable progress dialog.
    ''' </summary>
    Sub DelListViewItem(ByVal ListViewName As ListView)
        Dim intListView As Integer
        Dim strKeyName As String

        '为删除窗口初始化
        Dim chkItmDelete As ListView.CheckedListViewItemCollection = ListViewName.CheckedItems
        ' The total is taken before any item is removed, so the progress bar measures against the
        ' starting count.
        Dim intTotal As Integer = chkItmDelete.Count
        objPD = New ProgressDialog
        objPD.ProgressAnimation = ProgressDialog.StandardProgressAnimations.PermanentDelete
        objPD.Show(Me.Handle.ToInt32, "Delete Registry Entries", "WinXP Manager is deleting invalid Registry entries...")
        ' Pauses two seconds after the dialog opens, before the first deletion.
        System.Threading.Thread.Sleep(2000)

        Dim itmDelete As ListViewItem
        Dim strMainKey, strSubKey As String
        For Each itmDelete In chkItmDelete
            strKeyName = itmDelete.Text
            ' Each row holds the hive name in its text, the key path in column 1 and a value name
            ' in column 2.
            strMainKey = itmDelete.SubItems(1).Text
            strSubKey = itmDelete.SubItems(2).Text
            ' intListView counts the entries handled so far. When UpdateProgress returns True the
            ' dialog is closed and the loop stops, leaving the remaining entries in the list.
            If objPD.UpdateProgress(intListView, intTotal, "Deleting " & strKeyName & "\" & strMainKey & "\" & strSubKey) Then
                objPD.Dispose()
                Exit Sub
            End If

            Select Case strKeyName
                Case "HKEY_CLASSES_ROOT"
                    Try
                        ' An empty value name means the whole key, with all its subkeys, is
                        ' deleted; otherwise only that one value under the key is removed.
                        If strSubKey = "" Then
                            ClassesRoot.DeleteSubKeyTree(strMainKey)
                        Else
                            With ClassesRoot.OpenSubKey(strMainKey, True)
                                ' Passing False means a value that is already gone does not throw. Closing
                                ' the key lets Mono write it at once and read it afresh after a restore.
                                .DeleteValue(strSubKey, False)
                                .Close()
                            End With
                        End If
                    Catch
                    End Try
                Case "HKEY_CURRENT_USER"
                    Try
                        If strSubKey = "" Then
                            CurrentUser.DeleteSubKeyTree(strMainKey)
                        Else
                            With CurrentUser.OpenSubKey(strMainKey, True)
                                .DeleteValue(strSubKey, False)
                                .Close()
                            End With
                        End If
                    Catch
                    End Try
                ' A hive name other than these three deletes nothing, but its row is still removed
                ' below.
                Case "HKEY_LOCAL_MACHINE"
                    Try
                        If strSubKey = "" Then
                            LocalMachine.DeleteSubKeyTree(strMainKey)
                        Else
                            With LocalMachine.OpenSubKey(strMainKey, True)
                                .DeleteValue(strSubKey, False)
                                .Close()
                            End With
                        End If
                    Catch
                    End Try
            End Select
            itmDelete.Remove()
            intListView += 1
            Application.DoEvents()
        Next

        objPD.Dispose()
        ListViewName.Refresh()
        Application.DoEvents()
    End Sub

#End Region

#Region "Registry的Backup和Restore"
    'BackupRegistry
    Private Sub BackupRegistry()

        With sfdBackupReg
            Dim strBackupReg As String
            ' The suggested name carries the current date as eight digits, year then month then
            ' day.
            .FileName = "BackupRegistry(" & Format(Now, "yyyyMMdd") & ")"
            .AddExtension = True    '是否自动添加扩展名
            .DefaultExt = "reg"     '默认的文件格式
            .Filter = "Registry File(*.reg)|*.reg"
            .InitialDirectory = "c:\"    '初始化目录
            .OverwritePrompt = True
            .Title = "Backup Registry"
            If .ShowDialog() = DialogResult.OK Then
                strBackupReg = .FileName
                .Dispose()
                StatusBar1.Text = "Backing up Registry, please wait..."
                Application.DoEvents()
                Me.Cursor = Cursors.WaitCursor
                Try
                    '防止返回的记录太少：错误返回
                    Shell("regedit /e """ & strBackupReg & """", AppWinStyle.NormalFocus, True)
                    System.Threading.Thread.Sleep(2000)     '停他一会，以便读注册表
                    Dim FileInformation As New FileInfo(strBackupReg)
                    ' A file that is missing or under 40 MB, for example 30 MB, gives 30 < 40, so
                    ' the export is run once more to overwrite it.
                    If Not FileInformation.Exists OrElse FileInformation.Length / 1024 / 1024 < 40 Then
                        Shell("regedit /e """ & strBackupReg & """", AppWinStyle.NormalFocus, True)
                        System.Threading.Thread.Sleep(2000)     '停他一会，以便读注册表
                    End If
                    ' blnRegBackuped is set without checking the size of the second export.
                    blnRegBackuped = True
                    StatusBar1.Text = "Backing up Registry successfully!"

                    Dim intResult As DialogResult
                    intResult = MessageBox.Show("Backing up Registry successfully, do you want to view the backup file?", "Finish", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    If intResult = DialogResult.Yes Then
                        ' Explorer opens the backup's folder, so the backup file can be seen.
                        Process.Start("explorer", Path.GetDirectoryName(strBackupReg))
                    End If
                Catch ex As Exception
                    StatusBar1.Text = "Fail in backup Registry!"
                    MessageBox.Show(ex.Message)
                End Try
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub

    'RestoreRegistry
    Private Sub RestoreRegistry()
        With ofdResRegistry
            Dim strRestoreReg As String
            .Filter = "Registry File(*.reg)|*.reg"
            .Title = "Restore Registry"
            .InitialDirectory = "c:\"
            If .ShowDialog() = DialogResult.OK Then
                strRestoreReg = .FileName
                .Dispose()
                StatusBar1.Text = "Restoring Registry, please wait..."

                Application.DoEvents()

                Me.Cursor = Cursors.WaitCursor
                Try
                    ' regedit /s imports the file without prompting. The path is the parent of the
                    ' System folder, for example C:\Windows for C:\Windows\System32.
                    ' Mono has no System folder: regedit.exe is then found on the PATH.
                    Dim strRegedit As String = "regedit.exe"
                    ' Shell's last argument True makes this call wait until regedit has finished
                    ' importing.
                    If System.Environment.GetFolderPath(Environment.SpecialFolder.System) <> "" Then strRegedit = System.IO.Directory.GetParent(System.Environment.GetFolderPath(Environment.SpecialFolder.System)).ToString() & "\regedit.exe"
                    Shell(strRegedit & " /s """ & strRestoreReg & """", AppWinStyle.NormalFocus, True)
                    MessageBox.Show("Registry has been restored!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    StatusBar1.Text = "Registry has been restored!"
                Catch
                    MessageBox.Show("Fail in restoring Registry!", "Fail", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub

#End Region

#Region "设置按钮状态"
    '设置扫描状态
    Private Sub proScanState(ByVal blnStart As Boolean, ByVal blnStop As Boolean, ByVal blnCompleted As Boolean)
        Dim tlvItem As TreeListViewItem
        If blnStart Then
            For Each tlvItem In TreeListView1.Items(0).Items
                tlvItem.ForeColor = SystemColors.ControlText
            Next
            ''初始化
            livScanReg.Items.Clear()
            blnStart = False
        ElseIf blnStop Then
            ' The stopped and completed messages both end with the number of rows left in the
            ' list.
            StatusBar1.Text = "Scan Stopped, " & ScanResuslt()
            blnStart = True
        ElseIf blnCompleted Then
            ' The wait dialog opened by Start Scan is closed only here, when a scan completes.
            objFrmWait.Close()  '关闭
            StatusBar1.Text = "Scan completed, " & ScanResuslt()
            blnCompleted = False
        End If
        ' Every mode ends by setting the toolbar from the list's current counts.
        proListView(livScanReg.Items.Count, livScanReg.CheckedItems.Count) '按钮状态
    End Sub

    '设置ListView上的ToolBar的状态
    Private Sub proListView(ByVal itemCounts As Integer, ByVal checkedItemCounts As Integer)
        ' A nonzero item count converts to True, so this tests whether the list has any items.
        If itemCounts Then
            If checkedItemCounts = 0 Then
                Me.TBBSelectAll.Enabled = True
                Me.TBBUnSelectAll.Enabled = False
                Me.TBBDelete.Enabled = False
            ElseIf itemCounts = checkedItemCounts Then
                Me.TBBSelectAll.Enabled = False
                Me.TBBUnSelectAll.Enabled = True
                Me.TBBDelete.Enabled = True
            ElseIf 0 < checkedItemCounts < itemCounts Then
                Me.TBBSelectAll.Enabled = True
                Me.TBBUnSelectAll.Enabled = True
                Me.TBBDelete.Enabled = True
            End If
        Else
            Me.TBBSelectAll.Enabled = False
            Me.TBBUnSelectAll.Enabled = False
            Me.TBBDelete.Enabled = False
        End If
    End Sub

#End Region

#Region "统计"
    Private Function ScanResuslt() As String
        ' The count is the number of rows in the list, taken when this is called.
        Return "found " & CType(livScanReg.Items.Count, String) & " invalid entries."
    End Function
#End Region

End Class
