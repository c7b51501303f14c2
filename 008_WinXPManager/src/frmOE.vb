' Lets the user edit Outlook Express settings and back up or restore its data. The settings come
' from a MyClsOE instance and are written back to it when saved or reset. Backup and restore are
' driven by btnOK: both require a registered copy and a closed OE. They then move the Identities
' and account registry keys through regedit, the mail store folder and the .wab address book.
' Progress and status are reported on the shared main form, so ObjfrmMain must be set before
' either runs.
Imports System.IO
Imports System.Threading

Public Class frmOE
    ''' <summary>
    ''' Main window whose status label and progress bar MainStatus and the backup and restore steps
    ''' update; it is shared and must be assigned before this form is used.
    ''' </summary>
    Public Shared ObjfrmMain As frmMain
    Private ObjMyClsOE As New MyCls.MyClsOE
    ''' <summary>
    ''' Backup root, built by plain concatenation with "regInfo", "emails" and "addressBook", so it
    ''' must end with a backslash.
    ''' </summary>
    Private backupPath As String

    Sub New()
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Initfrm()
    End Sub

    '初始化窗体
    Private Sub Initfrm()
        Panel1.BackColor = SystemColors.Window
        Me.picOpenBK.Image = publicVarFun.OF
        initOETweak()
    End Sub

    '初始化OE的属性设置
    Private Sub initOETweak()
        ' Copies each current setting from ObjMyClsOE into its matching control;
        ' BtnSaveOETweak_Click writes the same seven values back in the same pairing.
        With ObjMyClsOE
            Me.txtOETip.Text = .OEWinTitle
            Me.chkEncode.Checked = .EncodeMessages
            Me.chkNoModifyAccts.Checked = .NoModifyAccts
            Me.chkNoSplash.Checked = .NoSplash
            Me.chkHideMessenger.Checked = .HideMessenger
            Me.chkBlockAttachments.Checked = .BlockAttachments
            Me.chkMsoe.Checked = .DisableMsoe
        End With
    End Sub

    '保存OE的属性设置
    Private Sub BtnSaveOETweak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveOETweak.Click
        With ObjMyClsOE
            .OEWinTitle = Me.txtOETip.Text
            .EncodeMessages = Me.chkEncode.Checked
            .NoModifyAccts = Me.chkNoModifyAccts.Checked
            .NoSplash = Me.chkNoSplash.Checked
            .HideMessenger = Me.chkHideMessenger.Checked
            .BlockAttachments = Me.chkBlockAttachments.Checked
            .DisableMsoe = Me.chkMsoe.Checked
        End With
        MessageBox.Show("设置已完成,再次启动OE即可生效!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    '将OE的属性设置全部恢复为默认状态
    Private Sub btnRTweak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRTweak.Click
        Dim o As Control
        ' Only check boxes directly inside grbOEProperty are cleared; check boxes nested in other
        ' containers keep their state.
        For Each o In Me.grbOEProperty.Controls
            If TypeOf o Is CheckBox Then
                CType(o, CheckBox).Checked = False
            End If
        Next
        Me.txtOETip.Text = ""
        ' The cleared controls are then pushed through the same property setters as a normal save,
        ' so resetting is a save of all-false values and an empty title.
        With ObjMyClsOE
            .OEWinTitle = Me.txtOETip.Text
            .EncodeMessages = Me.chkEncode.Checked
            .NoModifyAccts = Me.chkNoModifyAccts.Checked
            .NoSplash = Me.chkNoSplash.Checked
            .HideMessenger = Me.chkHideMessenger.Checked
            .BlockAttachments = Me.chkBlockAttachments.Checked
            .DisableMsoe = Me.chkMsoe.Checked
        End With
        MessageBox.Show("已恢复到系统默认状态,再次启动OE即可生效!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    '检测OE是否正在运行
    Public Function OERunning() As Boolean
        ' msimn is the Outlook Express process name. With none found, the caller may proceed at
        ' once.
        Dim myProcess() As Process = Process.GetProcessesByName("msimn")
        If myProcess.Length = 0 Then
            Return False
        Else
            Dim res As DialogResult = MessageBox.Show("Outlook Express 正在运行,是否将其关闭?", "信息", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = DialogResult.Yes Then
                ' Every matching process is killed. The method then returns False, so callers
                ' treat OE as closed; True comes back only when the user refuses.
                For Each p As Process In myProcess
                    p.Kill()
                Next
                Return False
            Else
                Return True
            End If
        End If
    End Function

    '备份、恢复个人上网“ID”
    Private Function BackupRestoreIdentities(ByVal blnBackup As Boolean, ByVal blnRestore As Boolean) As Boolean
        ' Both arguments are wrapped in quotes so paths containing spaces stay one regedit
        ' argument, e.g. "D:\My Backup\regInfo\Identities.reg".
        Dim strCmdStr As String = """" & backupPath & "regInfo\Identities.reg" & """"
        Dim strCmdRoot As String = """HKEY_CURRENT_USER\Identities"""
        Try
            If blnBackup Then
                ' /e exports the key to the file. The restore branch uses /s to import silently
                ' and waits for regedit to exit before returning.
                Process.Start("regedit", "/e " & strCmdStr & " " & strCmdRoot)
            ElseIf blnRestore Then
                Process.Start("regedit", "/s " & strCmdStr).WaitForExit()
            End If
            ' True here means Process.Start did not throw; regedit's exit code is not read. With
            ' both flags False nothing is launched and True is still returned.
            Return True
        Catch
            Return False
        End Try
    End Function

    '备份、恢复帐户信息
    Private Function BackupRestoreAccounts(ByVal blnBackup As Boolean, ByVal blnRestore As Boolean) As Boolean
        ' Same pattern as BackupRestoreIdentities, applied to the Internet Account Manager key and
        ' Accounts.reg.
        Dim strCmdStr As String = """" & backupPath & "regInfo\Accounts.reg" & """"
        Dim strCmdRoot As String = """HKEY_CURRENT_USER\Software\Microsoft\Internet Account Manager"""
        Try
            If blnBackup Then
                Process.Start("regedit", "/e " & strCmdStr & " " & strCmdRoot)
            ElseIf blnRestore Then
                Process.Start("regedit", "/s " & strCmdStr).WaitForExit()
            End If
            Return True
        Catch
            Return False
        End Try
    End Function

    '备份OE时,是否可选路径
    Private Sub rbBackup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbBackup.CheckedChanged
        ' The path box and its browse picture are usable only in backup mode; restore picks its
        ' folder through its own dialog.
        Me.txtBackupPath.Enabled = Me.rbBackup.Checked
        Me.picOpenBK.Enabled = Me.rbBackup.Checked
    End Sub

    'Ok按钮按下时执行相应的操作
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If rbBackup.Checked Then
            If Me.txtBackupPath.Text <> "" Then
                ' A typed path is taken as is, so it must end in a backslash like the one
                ' picOpenBK_Click builds.
                backupPath = Me.txtBackupPath.Text
                backupOE()
            Else
                MessageBox.Show("请选择一个备份文件夹!", "提示", _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            RestoreOEData()
        End If
    End Sub

    '执行备份操作
    Private Sub backupOE()
        If Not publicVarFun.IsRegistered Then
            MessageBox.Show("对不起，未注册用户不能使用该功能！", "未注册用户", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If OERunning() Then Exit Sub

        '--------------------------------------------开始备份操作
        MainStatus(True, "正在备份OE数据，请稍等...", "")
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        ' CreateDirectory also creates missing parent folders and does nothing if the folder
        ' already exists, so reusing a backup folder is allowed.
        Directory.CreateDirectory(backupPath & "regInfo")
        Application.DoEvents()
        Directory.CreateDirectory(backupPath & "emails")
        Application.DoEvents()
        Directory.CreateDirectory(backupPath & "addressBook")
        ' Progress moves in fixed steps of 20 after each stage; each failure exit calls
        ' MainStatus(False, ...), which hides the bar and resets it to 0.
        ObjfrmMain.ProgressBarItem1.Value = 20
        Application.DoEvents()
        ' A failed identity export ends the backup. Accounts, mail and address book are each
        ' optional through their check boxes.
        If Not BackupRestoreIdentities(True, False) Then
            MainStatus(False, "", "备份个人ID信息失败！")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ObjfrmMain.ProgressBarItem1.Value = 40
        Application.DoEvents()
        If chkBackupAccounts.Checked Then
            If Not BackupRestoreAccounts(True, False) Then
                Me.Cursor = Cursors.Default
                MainStatus(False, "", "备份帐户信息失败！")
                MessageBox.Show("备份帐户信息失败！", "错误", _
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If
        ObjfrmMain.ProgressBarItem1.Value = 60
        Application.DoEvents()
        If chkBackupEmails.Checked Then
            Dim objCopyFl As MyClsOther.MyClsCopyMoveEntireDir
            Try
                ' Copies the whole mail store folder reported by OEStoreRoot into the emails
                ' subfolder.
                objCopyFl = New MyClsOther.MyClsCopyMoveEntireDir(ObjMyClsOE.OEStoreRoot, backupPath & "emails", False)
                objCopyFl.CopyAllFile()
            Catch
                MainStatus(False, "", "备份邮件失败！")
                MessageBox.Show("备份邮件失败！", "错误", _
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try
        End If
        ObjfrmMain.ProgressBarItem1.Value = 80
        Application.DoEvents()
        If chkAddressBooks.Checked Then
            Dim addrbookPath, addrbookFile As String
            Try
                addrbookPath = ObjMyClsOE.OEAddressBook
                ' The address book keeps its original file name inside addressBook, and an
                ' existing copy is overwritten.
                addrbookFile = Path.GetFileName(addrbookPath)
                File.Copy(addrbookPath, backupPath & "addressBook\" & addrbookFile, True)
            Catch
                MainStatus(False, "", "备份地址簿失败！")
                MessageBox.Show("备份地址簿失败！", "错误", _
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try
        End If
        ObjfrmMain.ProgressBarItem1.Value = 100
        MainStatus(False, "", "Outlook Express 数据备份完成！")
        Me.Cursor = Cursors.Default
        Application.DoEvents()
        '显示完成信息
        If MessageBox.Show("备份完成,是否查看备份的文件?", "查看", _
         MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Opens Explorer with the backup folder selected.
            Process.Start("explorer", "/e, /select, " & backupPath)
        End If
    End Sub

    '选择备份文件夹路径
    Private Sub picOpenBK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOpenBK.Click
        Me.FolderBrowserDialog1.ShowNewFolderButton = True
        FolderBrowserDialog1.Description = "请选择一个备份文件夹"
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            Dim str As String = Me.FolderBrowserDialog1.SelectedPath
            ' Drops a trailing backslash so a drive root works too: picking "D:\" gives "D:" and
            ' then "D:\BackupOE(" plus today's date as yyyyMMdd plus ")\".
            If str.EndsWith("\") Then str = str.Remove(str.Length - 1, 1)
            txtBackupPath.Text = str & "\BackupOE(" & Format(Now, "yyyyMMdd") & ")\"
        End If
    End Sub

    '执行恢复操作
    Private Sub RestoreOEData()
        If Not publicVarFun.IsRegistered Then
            MessageBox.Show("对不起,未注册用户不能使用该功能!", "未注册用户", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If OERunning() Then Exit Sub
        '--------------------------------------------开始恢复操作
        With FolderBrowserDialog1
            .ShowNewFolderButton = False
            .Description = "请选择OE备份文件夹"
            If .ShowDialog() = DialogResult.OK Then
                ' The chosen folder should be a BackupOE folder made by backupOE; a backslash is
                ' appended so the subfolder names join correctly.
                backupPath = .SelectedPath & "\"
            Else
                Exit Sub
            End If
        End With
        ' Identities.reg is the only file checked before anything is changed; without it the
        ' restore stops before deleting the current identities.
        If Not File.Exists(backupPath & "regInfo\Identities.reg") Then
            MessageBox.Show("未能恢复个人ID信息！", "失败", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        MainStatus(True, "正在恢复OE数据,请稍等...", "")
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        '删除OE默认安装后带的个人ID和帐户,如果不删,那么恢复的将不是备份的旧ID而是新ID.
        ObjMyClsOE.DelOldIdentities()
        Application.DoEvents()
        ObjMyClsOE.DelOldAccounts()
        ObjfrmMain.ProgressBarItem1.Value = 20
        Application.DoEvents()
        If Not BackupRestoreIdentities(False, True) Then
            MainStatus(False, "", "未能恢复个人ID信息！")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ObjfrmMain.ProgressBarItem1.Value = 40
        Application.DoEvents()
        ' Unlike identities, an account import failure does not stop the restore. The message is
        ' shown and the wait cursor is put back before continuing.
        If Not BackupRestoreAccounts(False, True) Then
            Me.Cursor = Cursors.Default
            MessageBox.Show("未能恢复帐户信息!", "失败", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Cursor = Cursors.WaitCursor
        End If
        ObjfrmMain.ProgressBarItem1.Value = 60
        Application.DoEvents()
        '恢复邮件
        Try
            ' Blocks the UI thread for 5 seconds before GetDefaultUserID. The regedit imports
            ' above have already been waited on until they finished.
            Thread.Sleep(5000)
            ' The mail store path is rebuilt from the default user ID as it stands after the
            ' import: ApplicationData\Identities\<id>\Microsoft\Outlook Express\. OEStoreRoot is
            ' pointed at it before the copy.
            Dim defaultUser As String = ObjMyClsOE.GetDefaultUserID()
            Dim appDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
            Dim storeRoot As String = appDataPath & "\Identities\" & defaultUser & "\Microsoft\Outlook Express\"
            ObjMyClsOE.OEStoreRoot = storeRoot
            Directory.CreateDirectory(storeRoot)
            Application.DoEvents()
            ' Any failure in reading the ID, creating the folder or copying is caught together,
            ' reported, and the restore goes on to the address book.
            Dim objCopyMoveFl As New MyClsOther.MyClsCopyMoveEntireDir(backupPath & "emails", storeRoot, False)
            objCopyMoveFl.CopyAllFile()
        Catch
            Me.Cursor = Cursors.Default
            MessageBox.Show("未能恢复所有邮件!", "失败", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Cursor = Cursors.WaitCursor
        End Try
        ObjfrmMain.ProgressBarItem1.Value = 80
        Application.DoEvents()
        '恢复地址簿
        Try
            Dim filePath As String = ""
            ' If several .wab files exist, the last one listed wins. If there are none, filePath
            ' stays empty, File.Copy throws, and the catch reports the failure.
            For Each wabFile As String In Directory.GetFiles(backupPath & "addressBook\", "*.wab")
                filePath = wabFile
            Next
            Dim addressbook As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Address Book\"
            ' The restored book is named after the current Windows user, e.g. user "alice" gives
            ' alice.wab, whatever the backed-up file was called.
            Dim fileName As String = System.Environment.UserName & ".wab"
            ObjMyClsOE.OEAddressBook = addressbook & fileName
            Directory.CreateDirectory(addressbook)
            Application.DoEvents()
            File.Copy(filePath, addressbook & fileName, True)
        Catch
            Me.Cursor = Cursors.Default
            MessageBox.Show("未能恢复地址簿!", "失败", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ObjfrmMain.ProgressBarItem1.Value = 100
        MainStatus(False, "", "Outlook Express信息恢复完成")
        Application.DoEvents()
        Me.Cursor = Cursors.Default
    End Sub

    '主界面状态栏
    Private Sub MainStatus(ByVal blnStart As Boolean, ByVal startTip As String, ByVal endTip As String)
        ' True shows a full-width progress bar with startTip. False hides the bar, resets it to 0
        ' and stretches the status label to show endTip.
        If blnStart Then
            ObjfrmMain.BIStatus.Stretch = False
            ObjfrmMain.ProgressBarItem1.Maximum = 100
            ObjfrmMain.ProgressBarItem1.Stretch = True
            ObjfrmMain.ProgressBarItem1.Visible = True
            ObjfrmMain.ProgressBarItem1.Displayed = True
            Application.DoEvents()
            ObjfrmMain.BIStatus.Text = startTip
        Else
            ObjfrmMain.ProgressBarItem1.Visible = False
            ObjfrmMain.ProgressBarItem1.Value = 0
            ObjfrmMain.BIStatus.Stretch = True
            ObjfrmMain.BIStatus.Text = endTip
        End If
    End Sub

End Class
