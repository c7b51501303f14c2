' Copies activation files and the user's favorites, history and cookies into a chosen folder and
' copies them back, handing all file work to one MyClsBKData instance. The three activation
' buttons each open their own folder prompt and pass the chosen path straight through. The
' personal-data buttons instead read the folder picked earlier through the picture box into
' txtBackupPath. Those two buttons run the same fixed sequence of three optional steps, each using
' a fixed subfolder name, and report progress on the main form's status bar through MainStatus.
Imports Microsoft.Win32
Imports System.IO.IsolatedStorage
Imports MyCls
Imports System.Management
Public Class frmBackupData
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
        Call initFrm()
    End Sub

    ''' <summary>
    ''' Shared, so one main-form reference serves every instance of this form. It must be assigned
    ''' before either personal-data button is clicked, because MainStatus and the progress updates
    ''' use its members with no null check.
    ''' </summary>
    Public Shared ObjfrmMain As frmMain
    ''' <summary>
    ''' One helper is created per form and reused by every button, so all backup and restore calls
    ''' go through the same object.
    ''' </summary>
    Private ObjMyClsBKData As New MyClsBKData()

    '----------------------------------------------------           
    '----------------------------------------------------
    'Name:        initFrm
    'Description:初始化所用到的变量的默认值
    '     
    '----------------------------------------------------
    Private Sub initFrm()

        ' Only the image is set here; clicking this picture box is the way users fill
        ' txtBackupPath for the personal-data buttons.
        picBackupPath.Image = [OF]
        lblCurrentUser.Text = "当前用户名称: " & Environment.UserName
    End Sub
    '----------------------------------------------------           
    '----------------------------------------------------
    'Name:btnBackupXP_Click
    'Description: 备份Winxp激活文件
    '     
    '----------------------------------------------------
    Private Sub btnBackupXP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackupXP.Click
        ' The new-folder button is on for backups and off for restores, since a restore needs a
        ' folder that already holds a backup.
        FolderBrowserDialog1.ShowNewFolderButton = True
        FolderBrowserDialog1.Description = "请选择一个备份文件夹"

        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            ' A False result is silently ignored here, and the dialog is the only input;
            ' txtBackupPath is not read or changed.
            Dim bln As Boolean = ObjMyClsBKData.backupWinXP(FolderBrowserDialog1.SelectedPath)
            If (bln) Then
                MessageBox.Show("Windows XP的激活文件已被成功备份!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
    '----------------------------------------------------           
    '----------------------------------------------------
    'Name:btnBackupOffice_Click
    'Description: 备份Office激活文件
    '     
    '----------------------------------------------------
    Private Sub btnBackupOffice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackupOffice.Click
        FolderBrowserDialog1.ShowNewFolderButton = True
        FolderBrowserDialog1.Description = "请选择一个备份文件夹"

        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            ' As with the other activation backup, only success is reported to the user.
            Dim bln As Boolean = ObjMyClsBKData.backupOfficeActivation(FolderBrowserDialog1.SelectedPath)
            If (bln) Then
                MessageBox.Show("Office XP的激活文件已被成功备份!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
    '----------------------------------------------------           
    '----------------------------------------------------
    'Name:btnRestoreOffice_Click
    'Description: 恢复Office激活文件
    '     
    '----------------------------------------------------
    Private Sub btnRestoreOffice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreOffice.Click
        FolderBrowserDialog1.ShowNewFolderButton = False
        FolderBrowserDialog1.Description = "请选择备份文件夹"

        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            ' Unlike the two backup buttons, restore reports both outcomes, so a False result
            ' shows an error box.
            Dim bln As Boolean = ObjMyClsBKData.RestoreOfficeActivation(FolderBrowserDialog1.SelectedPath)
            If (bln) Then
                MessageBox.Show("Office XP的激活文件已被成功恢复!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else : MessageBox.Show("Office XP的激活文件未能恢复!", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    '----------------------------------------------------           
    '----------------------------------------------------
    'Name:picBackupPath_Click
    'Description: 选取备份目录
    '     
    '----------------------------------------------------
    Private Sub picBackupPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBackupPath.Click
        FolderBrowserDialog1.ShowNewFolderButton = True
        FolderBrowserDialog1.Description = "请选择一个备份文件夹"

        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            ' On cancel the previous text is kept, so an earlier choice survives until a
            ' personal-data run clears it.
            txtBackupPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
    '----------------------------------------------------
    'Name:     MainStatus
    'Description: 设置主窗体下方的状态条
    '
    ' Parameters: 
    '    blnStart:   true表示正在进行
    '    startTip:  过程开始的提示信息
    '    endTip: 过程结束的提示信息
    '----------------------------------------------------
    Private Sub MainStatus(ByVal blnStart As Boolean, ByVal startTip As String, ByVal endTip As String)
        ' Start mode stops the status label from stretching so the progress bar, fixed at a 0–100
        ' range, has room. End mode hides the bar, resets it to 0 and lets the label fill the bar
        ' again.
        If (blnStart) Then
            ObjfrmMain.BIStatus.Stretch = False
            ObjfrmMain.ProgressBarItem1.Maximum = 100
            ObjfrmMain.ProgressBarItem1.Stretch = True
            ObjfrmMain.ProgressBarItem1.Visible = True
            ObjfrmMain.ProgressBarItem1.Displayed = True
            ObjfrmMain.BIStatus.Text = startTip
        Else
            ObjfrmMain.ProgressBarItem1.Visible = False
            ObjfrmMain.ProgressBarItem1.Value = 0
            ObjfrmMain.BIStatus.Stretch = True
            ObjfrmMain.BIStatus.Text = endTip
        End If
    End Sub
    '----------------------------------------------------           
    '----------------------------------------------------
    'Name:btnBKPersonalData_Click
    'Description: 备份个人数据
    '     
    '----------------------------------------------------
    Private Sub btnBKPersonalData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBKPersonalData.Click
        ' Only an empty string is rejected; whatever path is in the box is otherwise passed on
        ' unchecked.
        If (txtBackupPath.Text = "") Then
            MessageBox.Show("请您选择备份的文件夹！", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        MainStatus(True, "正在备份个人数据，请稍等...", "")
        ' The work runs on the UI thread, so DoEvents lets the status text and cursor repaint
        ' before the first blocking copy.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor

        If (chkBKFavorite.Checked) Then
            ' Each step writes to a fixed subfolder under the chosen path, e.g. "D:\Bak" becomes
            ' "D:\Bak\Favorites". A failure shows a message but does not stop the later steps.
            If (Not ObjMyClsBKData.backupFavorite(txtBackupPath.Text & "\" & "Favorites")) Then
                ' The cursor is reset before the error box so the dialog is not shown with a wait
                ' cursor, then set back to wait at the next step.
                Me.Cursor = Cursors.Default
                MessageBox.Show("备份收藏夹失败！", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        ' Progress moves in fixed stages of 40, 80 and 100 after each step, whether or not that
        ' step was checked or succeeded.
        ObjfrmMain.ProgressBarItem1.Value = 40
        Application.DoEvents()

        If (chkBKHistory.Checked) Then
            If (Not ObjMyClsBKData.backupHistory(txtBackupPath.Text & "\" & "History")) Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("备份上网历史记录失败！", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        ObjfrmMain.ProgressBarItem1.Value = 80
        Application.DoEvents()

        If (chkBKCookies.Checked) Then
            If (Not ObjMyClsBKData.backupCookies(txtBackupPath.Text & "\" & "Cookies")) Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("备份Cookies失败！", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        ' The completion text is shown even if one or more steps failed, because failures have
        ' only been reported by their own message boxes.
        ObjfrmMain.ProgressBarItem1.Value = 100
        MainStatus(False, "", "备份个人数据完成！")

        ' Clearing the path forces the user to pick a folder again before the next backup or
        ' restore.
        txtBackupPath.Text = ""
        Application.DoEvents()
        Me.Cursor = Cursors.Default
    End Sub
    '----------------------------------------------------           
    '----------------------------------------------------
    'Name:RestorePersonalData_Click
    'Description:恢复个人数据
    '     
    '----------------------------------------------------
    Private Sub RestorePersonalData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestorePersonalData.Click
        If (txtBackupPath.Text = "") Then
            MessageBox.Show("请您选择备份文件夹!", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Restore mirrors the backup sequence step for step and reads the same subfolder names, so
        ' it finds what a backup wrote under the same root.
        MainStatus(True, "正在恢复个人数据，请稍等...", "")
        Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor

        ' The same three checkboxes choose what to restore, so restore only covers the parts the
        ' user ticks now, not what was backed up.
        If (chkBKFavorite.Checked) Then
            If (Not ObjMyClsBKData.RestoreFavorite(txtBackupPath.Text & "\" & "Favorites")) Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("恢复收藏夹失败", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        ObjfrmMain.ProgressBarItem1.Value = 40
        Application.DoEvents()

        If (chkBKHistory.Checked) Then

            If (Not ObjMyClsBKData.RestoreHistory(txtBackupPath.Text & "\" & "History")) Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("恢复上网历史记录失败", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        ' The stages match the backup sequence, and the bar again advances even when a step is
        ' skipped.
        ObjfrmMain.ProgressBarItem1.Value = 80
        Application.DoEvents()

        If (chkBKCookies.Checked) Then

            If (Not ObjMyClsBKData.RestoreCookies(txtBackupPath.Text & "\" & "Cookies")) Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("恢复Cookies失败", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        ObjfrmMain.ProgressBarItem1.Value = 100
        MainStatus(False, "", "个人数据恢复完成！")

        ' The path is cleared here too, so a restore cannot be run twice in a row without choosing
        ' the folder again.
        txtBackupPath.Text = ""
        Application.DoEvents()
        Me.Cursor = Cursors.Default
    End Sub

End Class
