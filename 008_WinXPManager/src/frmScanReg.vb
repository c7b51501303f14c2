' Runs registry scans on a background thread, lists what they find in livScanResult, and lets the
' user check and delete entries, export the registry to a .reg file, or import one back. The Start
' button launches StartScanReg on a new thread; it reads the checked categories and calls the
' matching MyClsScanReg routines, which fill the list view assigned in InitScanReg. proOther and
' proButton keep button captions and enabled states in step with the scan state and the checked
' rows. blnRegBackuped decides whether Delete first offers a backup, and every status message goes
' to ObjfrmMain.BIStatus, so ObjfrmMain must be assigned before a scan ends or Delete, Backup or
' Restore is used.
Imports ScanReg
Imports WinXP_Manager.publicVarFun
Public Class frmScanReg

    Public Sub New()
        MyBase.New()

        'Windows フォーム デザイナにこの呼び出しが必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します。
        InitScanReg()
    End Sub

#Region "Sub Variable"
    ''' <summary>
    ''' Scan engine for this form; its blnAdding flag is read by the Stop path before the thread is
    ''' aborted.
    ''' </summary>
    Private ObjMyClsScanReg As New MyClsScanReg
    ''' <summary>
    ''' Becomes True only after BtnBackupReg_Click finishes an export; it is public and the form
    ''' hands itself to frmBackupReg, so it can be read or set from outside.
    ''' </summary>
    Public blnRegBackuped As Boolean
    ''' <summary>
    ''' Replaced with a new thread on each Start and aborted on Stop.
    ''' </summary>
    Private ScanThread As Threading.Thread
    Public Shared ObjfrmMain As frmMain
#End Region

#Region "Sub New"
    ''' <summary>
    ''' Runs once from the constructor, after InitializeComponent has created the controls it
    ''' touches.
    ''' </summary>
    Private Sub InitScanReg()
        Me.BackgroundImage = BG
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Panel1.BackColor = Color.Transparent
        blnRegBackuped = False
        frmBackupReg.ObjfrmScanReg = Me
        ' Checks indexes 0 to 7, so the checked list box must hold at least eight items or
        ' SetItemChecked throws ArgumentOutOfRangeException.
        With clbSelectedItem
            .SetItemChecked(0, True)
            .SetItemChecked(1, True)
            .SetItemChecked(2, True)
            .SetItemChecked(3, True)
            .SetItemChecked(4, True)
            .SetItemChecked(5, True)
            .SetItemChecked(6, True)
            .SetItemChecked(7, True)
        End With
        ' The scanner writes its results into this list view, so it must be set before any scan
        ' starts.
        ObjMyClsScanReg.SetListViewName = livScanResult
    End Sub
#End Region
#Region "Sub StartScanReg"
    Private Sub StartScanReg()
        Dim i As Integer
        Dim arrChecked As ArrayList = Nothing
        ' The checked captions are copied into a new ArrayList through RunOnOwner, so the loop
        ' below walks a fixed snapshot instead of the live control collection.
        RunOnOwner(Me, Sub() arrChecked = New ArrayList(clbSelectedItem.CheckedItems))
        With arrChecked
            For i = 0 To .Count - 1
                Dim objItem As Object = .Item(i)
                With ObjMyClsScanReg
                    ' Matching is by exact caption text; a checked item whose caption matches no
                    ' Case is skipped without any message.
                    Select Case objItem
                        ' One category scans three hives in turn, each call finishing before the
                        ' next starts.
                        Case "Search invalid file and path values"
                            .StartScanErrorMessage("HKEY_CURRENT_USER")
                            Application.DoEvents()
                            .StartScanErrorMessage("HKEY_LOCAL_MACHINE")
                            Application.DoEvents()
                            .StartScanErrorMessage("HKEY_USER")
                            Application.DoEvents()
                        Case "Search invalid uninstall"
                            .StartScanUselessUninstall()
                            Application.DoEvents()
                        Case "Search invalid Class and file Type"
                            .StartScanErrClassAndFileRelation()
                            Application.DoEvents()
                        Case "Search invalid TypeLib"
                            .StartScanTypeLib()
                            Application.DoEvents()
                        Case "Search invalid CLSID"
                            .StartScanCLSID()
                            Application.DoEvents()
                        Case "Search invalid Dll file"
                            .StartScanUselessDll()
                            Application.DoEvents()
                        Case "Search invalid help and font"
                            .StartScanWinHelpErr()
                            Application.DoEvents()
                        Case "Search invalid message of startmenu"
                            .StartScanStartMeunErr()
                            Application.DoEvents()
                        Case "Search unnecessary Window theme"
                            .StartScanUselessWinColor()
                            Application.DoEvents()
                        Case "Search unnecessary mouse appearances"
                            .StartScanUselessMouseShape()
                            Application.DoEvents()
                    End Select
                End With
            Next
            ' Both branches of proOther run here: the Else branch writes "Searching Stoped", and
            ' then the blnCompleted branch replaces it with "Searching completed" and the row
            ' count.
            RunOnOwner(Me, Sub() proOther(False, True))
        End With
    End Sub
#End Region
#Region "Sub BtnStartStop_Click"
    Private Sub BtnStartStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStartStop.Click
        ' The button caption doubles as the scan state; "Start Search" means no scan is running.
        If BtnStartStop.Text = "Start Search" Then
            livScanResult.Items.Clear()
            Application.DoEvents()
            ' Switches the caption to "Stop Search" and disables Backup and Restore before the
            ' worker thread starts.
            proOther(True, False)
            ScanThread = New Threading.Thread(AddressOf StartScanReg)
            ScanThread.Start()
        Else
            ' If the scanner is in the middle of adding a row, the loop pumps messages until
            ' blnAdding clears, so the abort does not land partway through an add.
            If ObjMyClsScanReg.blnAdding = False Then
                ScanThread.Abort()
            Else
                While ObjMyClsScanReg.blnAdding
                    Application.DoEvents()
                End While
                ScanThread.Abort()
            End If
            proOther(False, False)
        End If
    End Sub
#End Region
#Region "Sub BtnSelAll_Click"
    Private Sub BtnSelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelAll.Click
        ' Select All is refused for unregistered users; they can still tick rows one by one.
        If IsRegistered = False Then
            MessageBox.Show("Registered Users Only! Please check the entries manually.", "UnRegistered", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The caption decides the direction; Delete is enabled only after checking every row.
        If BtnSelAll.Text = "Select All" Then
            BtnSelAll.Text = "UnSelect All"
            MyClsOther.MyClsListViewSet.UnOrChkAll(livScanResult, True)
            BtnDel.Enabled = True
        Else
            BtnSelAll.Text = "Select All"
            MyClsOther.MyClsListViewSet.UnOrChkAll(livScanResult, False)
            BtnDel.Enabled = False
        End If
    End Sub
#End Region
#Region "Sub BtnDel_Click"
    Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        ' Only offered when no backup has been made on this form; answering No still goes ahead
        ' with the deletion.
        If blnRegBackuped = False Then
            Dim drResult As DialogResult
            drResult = MessageBox.Show("It is very important to create a Backup of the Registry, do you want to create it?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If drResult = Windows.Forms.DialogResult.Yes Then
                ' Calls the backup handler directly; if the save dialog is cancelled,
                ' blnRegBackuped stays False and deletion still proceeds.
                BtnBackupReg_Click(sender, e)
                Application.DoEvents()
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        ObjfrmMain.BIStatus.Text = "Deleting, please wait..."
        ObjMyClsScanReg.DelListViewItem(livScanResult)
        Application.DoEvents()
        ObjfrmMain.BIStatus.Text = "The select entries have been deleted!"
        ' Recomputes the button states from whatever rows remain after deletion.
        proButton()
        Me.Cursor = Cursors.Default
    End Sub
#End Region
#Region " Sub 處理按鈕狀態 proButton"
    ''' <summary>
    ''' Derives the Delete and Select All states from the row counts; the three checks run in order,
    ''' so a later match overrides an earlier one.
    ''' </summary>
    Private Sub proButton()
        If livScanResult.Items.Count <> 0 Then
            BtnSelAll.Enabled = True
            ' CInt of a Boolean gives -1 for True and 0 for False, and Items.Count is at least 1
            ' here, so this test always passes; with 5 rows and 0 checked, 0 < 5 enables Delete,
            ' then the next block disables it again.
            If CInt(0 < livScanResult.CheckedItems.Count) < livScanResult.Items.Count Then
                BtnDel.Enabled = True
                BtnSelAll.Text = "Select All"
            End If
            If livScanResult.CheckedItems.Count = 0 Then
                BtnDel.Enabled = False
                BtnSelAll.Text = "Select All"
            End If
            ' With 5 rows and 5 checked, this last block wins and sets the caption to "UnSelect
            ' All".
            If livScanResult.Items.Count = livScanResult.CheckedItems.Count Then
                BtnDel.Enabled = True
                BtnSelAll.Text = "UnSelect All"
            End If
        Else
            ' With an empty list, both buttons are disabled whatever their captions say.
            BtnDel.Enabled = False
            BtnSelAll.Enabled = False
        End If
    End Sub
#End Region
#Region " Sub 處理其他按鈕狀態 proOther"
    ''' <summary>
    ''' blnStart True means a scan is beginning; False means it stopped or ended, and blnCompleted
    ''' adds the completion message on top.
    ''' </summary>
    Private Sub proOther(ByVal blnStart As Boolean, ByVal blnCompleted As Boolean)
        If blnStart Then
            BtnStartStop.Text = "Stop Search"
            BtnBackupReg.Enabled = False
            btnRestore.Enabled = False
            proButton()
            blnStart = False
        Else
            BtnStartStop.Text = "Start Search"
            BtnBackupReg.Enabled = True
            btnRestore.Enabled = True
            blnStart = True
            proButton()
            ' The count comes from ScanResuslt, so it covers every row found so far.
            ObjfrmMain.BIStatus.Text = "Searching Stoped, " & ScanResuslt()
        End If
        If blnCompleted Then
            BtnStartStop.Text = "Start Search"
            ObjfrmMain.BIStatus.Text = "Searching completed, " & ScanResuslt()
            proButton()
            blnCompleted = False
        End If
    End Sub
#End Region

#Region " Function Scan Result"
    Private Function ScanResuslt() As String
        ' Counts every row in the list, not only the checked ones.
        Return "found " & CStr(livScanResult.Items.Count) & " invalid keys!"
    End Function
#End Region
#Region "Sub livScanResult_MouseUp"
    Private Sub livScanResult_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles livScanResult.MouseUp
        ' Refreshes the buttons after a click, which may have toggled a row's checkbox.
        proButton()
    End Sub
#End Region
#Region "Sub sortListView"
    Private Sub livScanResult_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livScanResult.ColumnClick
        MyClsOther.sortListView(livScanResult, e)
    End Sub
#End Region
#Region "Sub btnBackup"
    Private Sub BtnBackupReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackupReg.Click
        With sfdBackupReg
            ' The default name carries the current date as eight digits in yyyyMMdd form.
            .FileName = "BackupRegistry(" & Format(Now, "yyyyMMdd") & ")"
            .AddExtension = True
            .DefaultExt = "reg"
            .Filter = "Registry File(*.reg)|*.reg"
            .InitialDirectory = "c:\"
            .OverwritePrompt = True
            .Title = "Backup Registry"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim strBackupFile As String = .FileName
                .Dispose()
                ObjfrmMain.BIStatus.Text = "Backing up Registry, please wait..."
                Application.DoEvents()
                Me.Cursor = Cursors.WaitCursor
                Try
                    ' regedit /e with no key exports the whole registry; Shell with Wait True
                    ' blocks until regedit exits, then the thread sleeps another two seconds.
                    Shell("regedit /e """ & strBackupFile & """", AppWinStyle.NormalFocus, True)
                    System.Threading.Thread.Sleep(2000)
                    Dim dInfo As New IO.FileInfo(strBackupFile)
                    ' The size is converted to megabytes, so a 30 MB file gives 30 < 40 and the
                    ' export runs a second time, as does a missing file.
                    If dInfo.Exists = False OrElse dInfo.Length / 1024 / 1024 < 40 Then
                        Shell("regedit /e """ & strBackupFile & """", AppWinStyle.NormalFocus, True)
                        System.Threading.Thread.Sleep(2000)
                    End If
                    ' The folder is saved so the Restore dialog can open there next time.
                    MyClsOther.MyClsRegConfig.WriteRegConfig("BackupRegPath", IO.Path.GetDirectoryName(strBackupFile))
                    blnRegBackuped = True
                    ObjfrmMain.BIStatus.Text = "Backing up Registry successfully!"
                    Dim drResult As DialogResult
                    drResult = MessageBox.Show("Backing up Registry successfully, do you want to view the backup file?", "Finish", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    ' Passing a folder path to Process.Start opens it in Explorer.
                    If drResult = Windows.Forms.DialogResult.Yes Then Process.Start(IO.Path.GetDirectoryName(strBackupFile))
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub
#End Region
#Region "SubRestoreRegFile"
    Private Sub btnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        ' An empty stored path makes the dialog fall back to c:\.
        Dim strBackupPath As String = CStr(MyClsOther.MyClsRegConfig.ReadRegConfig("BackupRegPath"))
        With ofdResRegistry
            .Filter = "Registry File(*.reg)|*.reg"
            .Title = "Restore Registry"
            If strBackupPath <> "" Then
                .InitialDirectory = strBackupPath
            Else
                .InitialDirectory = "c:\"
            End If
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim strResFile As String = .FileName
                .Dispose()
                ObjfrmMain.BIStatus.Text = "Restoring Registry, please wait..."
                Application.DoEvents()
                Me.Cursor = Cursors.WaitCursor
                Try
                    ' regedit /s imports the file without prompting; the Catch runs only if Shell
                    ' throws, not if regedit rejects the file's contents.
                    Shell(MyCls.MyClsSysInfo.GetWinPath & "\regedit.exe /s """ & strResFile & """", AppWinStyle.NormalFocus, True)
                    MessageBox.Show("Registry has been restored!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ObjfrmMain.BIStatus.Text = "Registry has been restored!"
                Catch
                    MessageBox.Show("Cannot restore Registry!", "Fail", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                Me.Cursor = Cursors.Default
            End If
        End With
    End Sub
#End Region
End Class
