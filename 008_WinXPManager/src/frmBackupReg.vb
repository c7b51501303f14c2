' Exports the whole registry to a user-chosen .reg file by running regedit and waiting for it to
' finish, then saves the chosen folder to the app config and marks the shared scan form as backed
' up.
Imports WinXP_Manager.MyCls.MyClsSysInfo
Imports MyClsOther
Imports System.IO.Path

Public Class frmBackupReg

    Public Shared ObjfrmScanReg As frmScanReg ' the frmScanReg the user sees (set by its constructor)

    Public Sub New()
        InitializeComponent()
        initFrm()
    End Sub

    Private Sub initFrm()
        Me.BackgroundImage = BG
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Panel1.BackColor = Color.Transparent

        picOpenBKRegPath.Image = [OF]
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If txtBackupPath.Text = "" Then
            Exit Sub
        End If

        lblTip.Visible = True
        ' Lets the tip label paint before the blocking export starts.
        Application.DoEvents()

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Wait is True, so this returns only after regedit exits; quotes keep paths with
            ' spaces intact.
            Shell(GetWinPath & "\regedit.exe /e " & Chr(34) & txtBackupPath.Text & Chr(34), AppWinStyle.NormalFocus, True)
            MessageBox.Show("Registry has been backupped successfully!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Stores only the folder, not the file name.
            MyClsRegConfig.WriteRegConfig("BackupRegPath", getDirectoryName(txtBackupPath.Text))
            ObjfrmScanReg.blnRegBackuped = True
            Me.Cursor = Cursors.Default
            Me.Close()
        Catch
        End Try

        lblTip.Visible = False
    End Sub

    Private Sub picOpenBKRegPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOpenBKRegPath.Click
        Dim paths As String = MyClsDirBrowserClass.ShowDialog()
        ' Appends directly, so "C:\Backup\" becomes "C:\Backup\BackupReg.reg".
        If paths <> "" Then txtBackupPath.Text = paths & "BackupReg.reg"
    End Sub
End Class
