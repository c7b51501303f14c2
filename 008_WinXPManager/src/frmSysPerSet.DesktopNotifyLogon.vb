' Lets the user edit desktop, taskbar and notification-area, Windows logon wallpaper and OEM
' support-information settings on this part of the form. Each section follows the same cycle: an
' init routine copies values from the shared ObjMyClsPersonalSet or ObjMyClsOEM object into the
' controls, a save handler copies the controls back, and a restore handler asks for confirmation,
' resets the controls and then calls the save handler. Both settings objects must be assigned
' before any init or save routine runs, because every member here reads them directly.
Imports System.IO
Partial Public Class frmSysPerSet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared settings object for the desktop, taskbar and logon sections; each property is read in
    ''' an init routine and written in the matching save handler.
    ''' </summary>
    Dim ObjMyClsPersonalSet As MyCls.MyClsPersonalSet
    Dim ObjLVI As ListViewItem

    ''创建本地的OEM信息对象
    Dim ObjMyClsOEM As MyCls.MyClsOEM
    ''' <summary>
    ''' Path of the last OEM bitmap that loaded without error; it stays Nothing until a picture is
    ''' chosen and loaded.
    ''' </summary>
    Dim picFileName As String
    ''' <summary>
    ''' Reused for both the current OEM logo and a newly picked one, and closed right after the
    ''' image is read.
    ''' </summary>
    Dim fs As FileStream

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below bind to these controls' events.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents trkbarMenuShowTime As System.Windows.Forms.TrackBar
    Friend WithEvents picOpenLogonWP As System.Windows.Forms.PictureBox
    Friend WithEvents txtLogonWallpaperPath As System.Windows.Forms.TextBox
    Friend WithEvents picLogonWallpaper As System.Windows.Forms.PictureBox
    Friend WithEvents gbNotify As System.Windows.Forms.GroupBox
    Friend WithEvents chkNoTrayItemsDisplay As System.Windows.Forms.CheckBox
    Friend WithEvents chkHideClock As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoSMBalloonTip As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoAutoTrayNotify As System.Windows.Forms.CheckBox
    Friend WithEvents gbTaskbar As System.Windows.Forms.GroupBox
    Friend WithEvents chkMinWidth As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoTrayContextMenu As System.Windows.Forms.CheckBox
    Friend WithEvents nudTaskbarGroupSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkTaskbarGroupSize As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoToolbarsOnTaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents chkLockTaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoTaskGrouping As System.Windows.Forms.CheckBox

#Region "恢复默认"
    Private Sub btnRestoreDM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreDM.Click
        ' Answering No leaves every control and stored setting untouched.
        If MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Me.trkbarMenuShowTime.Value = 10
        Dim item As Control
        ' Unchecks every start-menu list entry so the save handler writes them all as off.
        For Each ObjLVI In Me.livStartMenu.Items
            ObjLVI.Checked = False
        Next

        For Each item In Me.Panel3.Controls
            If TypeOf item Is CheckBox Then
                Dim cb As CheckBox = CType(item, CheckBox)
                cb.Checked = False
            End If
        Next
        ' Saves the cleared controls through the normal save handler; the two properties below are
        ' then written straight to the settings object rather than taken from the controls.
        BtnSaveDM_Click(sender, e)


        ObjMyClsPersonalSet.MenuShowDelay = 400
        ObjMyClsPersonalSet.MaxRecentDocs = 15

        SaveAsk

    End Sub
#End Region

#Region "桌面"
    Private Sub chkMaxRecentDocs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMaxRecentDocs.CheckedChanged
        ' The count box is editable only while its limit checkbox is ticked.
        Me.nudMaxRecentDocs.Enabled = Me.chkMaxRecentDocs.Checked
    End Sub

    Private Sub initDesktop()
        With ObjMyClsPersonalSet
            Me.chkPaintDesktopVersion.Checked = .PaintDesktopVersion
            Me.chkNoIsShortcut.Checked = .NoIsShortcut
            Me.chkLink.Checked = .Link
            Me.chkShowInfoTip.Checked = .ShowInfoTip
            Me.chkNoChangingWallPaper.Checked = .NoChangingWallPaper
            Me.chkNoDesktop.Checked = .NoDesktop
            Me.chkNoDesktopCleanupWizard.Checked = .NoDesktopCleanupWizard
            Me.chkNoDispCPL.Checked = .NoDispCPL
            Me.chkNoSaveSettings.Checked = .NoSaveSettings
            Me.chkDesktopProcess.Checked = .DesktopProcess
        End With
    End Sub

    Private Sub btnSaveDesktop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveDesktop.Click
        With ObjMyClsPersonalSet
            .PaintDesktopVersion = Me.chkPaintDesktopVersion.Checked
            .NoIsShortcut = Me.chkNoIsShortcut.Checked
            .Link = Me.chkLink.Checked
            .ShowInfoTip = Me.chkShowInfoTip.Checked
            .NoChangingWallPaper = Me.chkNoChangingWallPaper.Checked
            .NoDesktop = Me.chkNoDesktop.Checked
            .NoDesktopCleanupWizard = Me.chkNoDesktopCleanupWizard.Checked
            .NoDispCPL = Me.chkNoDispCPL.Checked
            .NoSaveSettings = Me.chkNoSaveSettings.Checked
            .DesktopProcess = Me.chkDesktopProcess.Checked
        End With

        SaveAsk
    End Sub

    Private Sub btnRestoreDesktop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreDesktop.Click
        If MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim item As Control
        For Each item In Me.Panel4.Controls
            If TypeOf item Is CheckBox Then
                Dim cb As CheckBox = CType(item, CheckBox)
                cb.Checked = False
            End If
        Next


        ' Reuses the save handler so the unchecked boxes in Panel4 are written to the settings
        ' object.
        btnSaveDesktop_Click(sender, e)

        SaveAsk
    End Sub
#End Region

#Region "通知-任务栏"
    Private Sub InitNotify()
        With ObjMyClsPersonalSet
            Me.chkMinWidth.Checked = .MinWidth
            ' The "no task grouping" box is bound to TaskbarGlomming, and the save handler writes
            ' it back the same way, so the round trip stays consistent.
            Me.chkNoTaskGrouping.Checked = .TaskbarGlomming
            Me.chkNoAutoTrayNotify.Checked = .NoAutoTrayNotify
            Me.chkLockTaskbar.Checked = .LockTaskbar
            Me.chkNoSMBalloonTip.Checked = .NoSMBalloonTip
            Me.chkHideClock.Checked = .HideClock
            Me.chkNoTrayItemsDisplay.Checked = .NoTrayItemsDisplay
            Me.chkNoToolbarsOnTaskbar.Checked = .NoToolbarsOnTaskbar
            ' A stored group size outside the NumericUpDown's Minimum–Maximum range throws, and
            ' the box then keeps its current value.
            Try
                Me.nudTaskbarGroupSize.Value = .TaskbarGroupSize
            Catch

            End Try

            Me.chkNoTrayContextMenu.Checked = .NoTrayContextMenu
            Me.chkShowVolumeIcon.Checked = .ShowVolumeIcon

            Try
                ' CByte fails on values outside 0–255, and Value rejects values outside the
                ' control's range; either error leaves the control unchanged.
                Me.nudCoolSwitchRows.Value = CByte(.CoolSwitchRows)
            Catch e As Exception
            End Try

            Try
                Me.nudCoolSwitchColumns.Value = CByte(.CoolSwitchColumns)
            Catch e As Exception
            End Try

            ' The settings object fills the time text box and format combo box itself;
            ' SetsTimeFormat in the save handler is its counterpart.
            .GetsTimeFormat(Me.txtTimeText, Me.cboTimeFormat)
        End With
    End Sub

    Private Sub BtnNotifySave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNotifySave.Click
        With ObjMyClsPersonalSet
            .MinWidth = Me.chkMinWidth.Checked
            .TaskbarGlomming = Me.chkNoTaskGrouping.Checked
            .NoAutoTrayNotify = Me.chkNoAutoTrayNotify.Checked
            .LockTaskbar = Me.chkLockTaskbar.Checked
            .NoSMBalloonTip = Me.chkNoSMBalloonTip.Checked
            .HideClock = Me.chkHideClock.Checked
            .NoTrayItemsDisplay = Me.chkNoTrayItemsDisplay.Checked
            .NoToolbarsOnTaskbar = Me.chkNoToolbarsOnTaskbar.Checked
            .TaskbarGroupSize = Me.nudTaskbarGroupSize.Value
            .NoTrayContextMenu = Me.chkNoTrayContextMenu.Checked
            .ShowVolumeIcon = chkShowVolumeIcon.Checked
            .CoolSwitchRows = Me.nudCoolSwitchRows.Value
            .CoolSwitchColumns = Me.nudCoolSwitchColumns.Value
            .SetsTimeFormat(Me.txtTimeText.Text, Me.cboTimeFormat.Text)
        End With
        SaveAsk
    End Sub

    Private Sub btnRecNotifySave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecNotifySave.Click
        If MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim item As Control
        For Each item In Me.gbTaskbar.Controls
            If TypeOf item Is CheckBox Then
                Dim cb As CheckBox = CType(item, CheckBox)

                ' Every taskbar checkbox is cleared except the group-size one, which is ticked;
                ' its CheckedChanged handler then enables the size box so the value set below can
                ' be applied.
                If cb.Name <> "chkTaskbarGroupSize" Then
                    cb.Checked = False
                Else : cb.Checked = True
                End If

            End If
        Next

        For Each item In Me.gbNotify.Controls
            If TypeOf item Is CheckBox Then
                Dim cb As CheckBox = CType(item, CheckBox)
                cb.Checked = False
            End If
        Next
        ' With the size box reset and enabled, the defaults are group size 0, 3 rows by 7 columns
        ' and time format "HH:mm:ss" with empty text.
        Me.nudTaskbarGroupSize.Value = 0
        Me.nudCoolSwitchRows.Value = 3
        Me.nudCoolSwitchColumns.Value = 7
        Me.txtTimeText.Text = ""
        Me.cboTimeFormat.Text = "HH:mm:ss"
        BtnNotifySave_Click(sender, e)

        ' Unticking after the save fires chkTaskbarGroupSize_CheckedChanged, which disables the
        ' size box again; the save itself never reads this checkbox.
        Me.chkTaskbarGroupSize.Checked = False
    End Sub

    Private Sub chkTaskbarGroupSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaskbarGroupSize.CheckedChanged
        Me.nudTaskbarGroupSize.Enabled = Me.chkTaskbarGroupSize.Checked
        ' Keeps the group-size option and "no grouping" mutually exclusive; the two handlers stop
        ' reacting once a box is set to False, so they cannot loop.
        If Me.chkTaskbarGroupSize.Checked = True Then Me.chkNoTaskGrouping.Checked = False
    End Sub

    Private Sub chkNoTaskGrouping_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoTaskGrouping.CheckedChanged
        If Me.chkNoTaskGrouping.Checked Then Me.chkTaskbarGroupSize.Checked = False
    End Sub
#End Region

#Region "登录画面"
    Private Sub InitWinLogonWallpaper()
        ' Uses the image held in publicVarFun.OF as the picture-box button that opens the file
        ' dialog.
        Me.picOpenLogonWP.Image = CType(publicVarFun.OF, Image)

        ' Setting the text also fires txtLogonWallpaperPath_TextChanged, which loads the preview
        ' once more.
        Me.txtLogonWallpaperPath.Text = Me.ObjMyClsPersonalSet.WinlogonWallpaper
        Try
            ' An empty, missing or non-image path throws, and the preview then keeps whatever it
            ' showed before.
            Me.picLogonWallpaper.Image = Image.FromFile(Me.txtLogonWallpaperPath.Text)
        Catch

        End Try

        initOEM()
    End Sub

    Private Sub picOpenLogonWP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOpenLogonWP.Click
        ' Only .bmp files are offered; the new path becomes permanent only when btnSaveLgWp is
        ' clicked.
        OpenFileDialog1.Filter = "位图文件(*.bmp)|*.bmp"
        Dim dr As DialogResult = OpenFileDialog1.ShowDialog
        If dr = DialogResult.OK Then
            Me.txtLogonWallpaperPath.Text = Me.OpenFileDialog1.FileName
            Try
                Me.picLogonWallpaper.Image = Image.FromFile(Me.txtLogonWallpaperPath.Text)
            Catch

            End Try

        End If
    End Sub

    Private Sub btnSaveLgWp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLgWp.Click
        ' Writes whatever text is in the box, so a path typed by hand is saved without being
        ' checked.
        Me.ObjMyClsPersonalSet.WinlogonWallpaper = Me.txtLogonWallpaperPath.Text
        MessageBox.Show("设置完成,重新启动机器后设置才能生效!", "结果", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnBgDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBgDefault.Click
        If MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' An empty string is what this section stores as the system default.
        Me.ObjMyClsPersonalSet.WinlogonWallpaper = ""
        ' Clearing the text fires TextChanged, where Image.FromFile("") throws and is swallowed;
        ' the next step then clears the preview explicitly.
        Me.txtLogonWallpaperPath.Text = ""

        Try
            Me.picLogonWallpaper.Image = Nothing
        Catch

        End Try

        MessageBox.Show("已恢复默认,重新启动机器后设置才能生效!", "结果", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub txtLogonWallpaperPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLogonWallpaperPath.TextChanged
        Try
            ' Runs on every keystroke, so the preview follows typed paths whenever they name a
            ' readable image.
            Me.picLogonWallpaper.Image = Image.FromFile(Me.txtLogonWallpaperPath.Text)
        Catch

        End Try
    End Sub

    Private Sub initOEM()
        Try
            ' Oemlogo.bmp is read from the system directory; when the file is absent or cannot be
            ' read, the OEM picture is left blank and the text fields are still filled.
            fs = New FileStream(MyCls.MyClsSysInfo.GetSysDirectory & "\Oemlogo.bmp", FileMode.Open, FileAccess.Read)
            Me.picOEM.Image = Image.FromStream(fs)
            ''关闭文件，释放所有资源
            fs.Close()
        Catch

        End Try

        Me.txtManufacturer.Text = ObjMyClsOEM.getManufacturer
        Me.txtModel.Text = ObjMyClsOEM.getModel
        ' Support information is multi-line, so the text box is handed over for ObjMyClsOEM to
        ' fill, just as it is read back in the save handler.
        ObjMyClsOEM.getSupportInfo(Me.txtSupportInfo)
    End Sub

    Private Sub btnSaveOEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveOEM.Click
        ObjMyClsOEM.saveManufacturer(Me.txtManufacturer.Text)
        ObjMyClsOEM.saveModel(Me.txtModel.Text)
        ObjMyClsOEM.saveSupportInfo(Me.txtSupportInfo)
        ' Passes picFileName, which is still Nothing unless a picture was loaded through
        ' btnFindOEMPic in this session.
        ObjMyClsOEM.savePic(picFileName)
        MessageBox.Show("设置完成并已生效!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub btnFindOEMPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindOEMPic.Click
        OFDOEM.Filter = "位图文件(*.bmp)|*.bmp"
        ' The dialog result is not checked; if FileName is left empty, the FileStream constructor
        ' throws and both the picture and picFileName stay as they were.
        OFDOEM.ShowDialog()
        Try
            fs = New FileStream(OFDOEM.FileName, FileMode.Open, FileAccess.Read)
            Me.picOEM.Image = Image.FromStream(fs)
            ''关闭文件，释放所有资源
            fs.Close()
            ' Assigned only after the image has loaded, so a file that fails to decode is never
            ' saved.
            picFileName = OFDOEM.FileName
        Catch

        End Try
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        ' Opens the System Properties control panel, which shows the saved OEM details.
        Process.Start("sysdm.cpl")
    End Sub

    Private Sub btnRecOEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecOEM.Click
        ' The stored OEM data is reset first, then the form fields are cleared to match.
        ObjMyClsOEM.RestoreOEM()
        Me.picOEM.Image = Nothing
        Me.txtManufacturer.Text = ""
        Me.txtModel.Text = ""
        Me.txtSupportInfo.Text = ""
        MessageBox.Show("已恢复为系统默认设置并已生效!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

End Class
