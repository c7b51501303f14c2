' Reads Windows security, Control Panel, logon and update settings from one shared
' MyClsSysSecurity instance into this form's controls, and writes them back when a save or restore
' button is pressed. Initfrm styles the panels and then calls InitSecurity, which loads each group
' in its own Try so one failing group does not stop the rest. Control Panel applets are listed
' later, on the first Timer1 tick, from the library files in the system directory. Hiding or
' showing an applet edits the HKCU "Control Panel\don't load" key, and ItemIsHidden reads that
' same key to show each applet's status.
Imports Microsoft.Win32
Imports System.IO
Public Class frmSysSecurity
    ''' <summary>
    ''' The single settings object behind every section: the Init routines read its properties into
    ''' controls, and the save, restore and immediate-apply handlers write them back.
    ''' </summary>
    Private ObjMyClsSysSecurity As New MyCls.MyClsSysSecurity
    Private arrHidedUser() As String
    ''' <summary>
    ''' Registry key shared by ItemIsHidden, HiddenCPItem and UnHiddenCPItem; each of them reopens
    ''' it before use, so it carries no state between calls.
    ''' </summary>
    Private ObjRK As RegistryKey
    Private ObjLVI As ListViewItem
    ''' <summary>
    ''' Replaced by a new engine in LoadApplets; _appletLibraries holds its result and is read by
    ''' DisplayApplets, so LoadApplets must run first.
    ''' </summary>
    Private _appletEngine As New AppletEngine.AppletEngine
    Private _appletLibraries As ArrayList
#Region "Load"
    Private Sub Initfrm()
        Panel1.BackColor = SystemColors.Window
        Panel3.BackColor = SystemColors.Window
        Panel4.BackColor = SystemColors.Window
        Panel5.BackColor = SystemColors.Window
        picMyXP1.Image = publicVarFun.MyXP
        picMyXP3.Image = publicVarFun.MyXP
        picMyXP4.Image = publicVarFun.MyXP
        picMyXP5.Image = publicVarFun.MyXP
        picLine1.Image = publicVarFun.Line
        ' Loading happens after the images are set, so the control values are filled in once the
        ' panels are styled.
        InitSecurity()
    End Sub

    Private Sub InitSecurity()
        Try
            ' Each section has its own Try: an exception in one section leaves the controls
            ' already filled in place and the next section still loads.
            InitSysSecurity()
        Catch ex As Exception
        End Try
        ' DoEvents between the sections lets pending paint messages run, so the form redraws while
        ' the later sections load.
        System.Windows.Forms.Application.DoEvents()
        Try
            InitContorl()
        Catch ex As Exception
        End Try
        System.Windows.Forms.Application.DoEvents()
        Try

            InitLogon()
        Catch ex As Exception

        End Try
        System.Windows.Forms.Application.DoEvents()
        Try
            initUpdates()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "系统限制"
    ''' <summary>
    ''' Mirrors BtnSaveSysSecurity_Click property by property; a checkbox added to one list must be
    ''' added to the other too, or it will be shown but not saved, or saved but not shown.
    ''' </summary>
    Private Sub InitSysSecurity()
        With ObjMyClsSysSecurity
            chkNoDriveTypeAutoRun.Checked = .NoDriveTypeAutoRun
            chkRestrictToPermittedSnapins.Checked = .RestrictToPermittedSnapins
            chkClearPageFileAtShutdown.Checked = .ClearPageFileAtShutdown
            chkNoRegedit.Checked = .DisableRegistryTools
            chkNoShowAllHiddenFile.Checked = .NoShowAllHiddenFile
            chkNoRegFile.Checked = .DisableRegFile
            chkParseAutoexec.Checked = .ParseAutoexec
            chkDisableTaskMgr.Checked = .DisableTaskMgr
            chkDisableCMD.Checked = .DisableCMD
            chkDisableCMDAndBAT.Checked = .DisableCMDAndBAT
            chkScancodeMap.Checked = .ScancodeMap
            chkIgnoreShiftOveride.Checked = .IgnoreShiftOveride
            chkSharingHandler.Checked = .SharingHandler
            chkNoFolderOptions.Checked = .NoFolderOptions
            chkDisableConfig.Checked = .DisableConfig
            chkNoSecurityTab.Checked = .NoSecurityTab
            chkNoFileAssociate.Checked = .NoFileAssociate
        End With
    End Sub
    '保存系统限制的设置
    Private Sub BtnSaveSysSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveSysSecurity.Click
        ' Every property is written from its checkbox on each save, changed or not, so the saved
        ' state always matches what the form shows.
        With ObjMyClsSysSecurity
            .NoDriveTypeAutoRun = chkNoDriveTypeAutoRun.Checked
            .RestrictToPermittedSnapins = chkRestrictToPermittedSnapins.Checked
            .ClearPageFileAtShutdown = chkClearPageFileAtShutdown.Checked
            .DisableRegistryTools = chkNoRegedit.Checked
            .NoShowAllHiddenFile = chkNoShowAllHiddenFile.Checked
            .ParseAutoexec = chkParseAutoexec.Checked
            .DisableRegFile = chkNoRegFile.Checked
            .DisableTaskMgr = chkDisableTaskMgr.Checked
            .DisableCMD = chkDisableCMD.Checked
            .DisableCMDAndBAT = chkDisableCMDAndBAT.Checked
            .ScancodeMap = chkScancodeMap.Checked
            .IgnoreShiftOveride = chkIgnoreShiftOveride.Checked
            .SharingHandler = chkSharingHandler.Checked
            .NoFolderOptions = chkNoFolderOptions.Checked
            .DisableConfig = chkDisableConfig.Checked
            .NoSecurityTab = chkNoSecurityTab.Checked
            .NoFileAssociate = chkNoFileAssociate.Checked
        End With
        publicVarFun.SaveAsk()

    End Sub

    Private Sub btnRecSysSecurity_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRecSysSecurity.Click
        Dim msg As DialogResult = MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If msg = DialogResult.No Then Exit Sub
        Dim cntSys, cntExp As Control
        Dim ckSys, ckExp As CheckBox
        ' Only the direct CheckBox children of gbSys and gbExplorer are cleared; checkboxes nested
        ' in other containers keep their state and are then saved as they stand.
        For Each cntSys In gbSys.Controls

            If TypeOf cntSys Is CheckBox Then
                ckSys = cntSys
                ckSys.Checked = False
            End If
        Next
        For Each cntExp In gbExplorer.Controls
            If TypeOf cntExp Is CheckBox Then
                ckExp = cntExp
                ckExp.Checked = False
            End If
        Next
        ' The save handler is reused here, so clearing the boxes and writing every property go
        ' through the same path as a normal save.
        BtnSaveSysSecurity_Click(sender, e)
    End Sub


#End Region

#Region "控制面板"
    ''' <summary>
    ''' Handles Click, not CheckedChanged, so it runs only on a user click and not when InitContorl
    ''' sets Checked; the setting is written at once.
    ''' </summary>
    Private Sub chkNoControlPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoControlPanel.Click
        If chkNoControlPanel.Checked = True Then
            livControlPanel.Enabled = False
            BtnHiddenUnCP.Enabled = False
            BtnDelCP.Enabled = False
            BtnRunCP.Enabled = False
        Else
            ' Unchecking enables the list again but leaves the three buttons disabled until
            ' livControlPanel_Click enables them on the next item click.
            livControlPanel.Enabled = True
        End If
        ObjMyClsSysSecurity.NoControlPanel = chkNoControlPanel.Checked
        publicVarFun.SaveAsk()
    End Sub

    Private Sub chkDisAdministrativeTool_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisAdministrativeTool.CheckedChanged
        ' This is a CheckedChanged handler, so it also runs, and shows its message, when
        ' InitContorl assigns a value that differs from the checkbox's current state.
        ObjMyClsSysSecurity.disableAdministrativeTool = chkDisAdministrativeTool.Checked
        MessageBox.Show("设置已生效!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub InitContorl()
        chkNoControlPanel.Checked = ObjMyClsSysSecurity.NoControlPanel
        chkDisAdministrativeTool.Checked = ObjMyClsSysSecurity.disableAdministrativeTool
        If chkNoControlPanel.Checked = True Then
            livControlPanel.Enabled = False
        Else
            livControlPanel.Enabled = True
        End If
        ' Enabling the timer puts off the slow applet scan until after the form has loaded;
        ' Timer1_Tick turns the timer off again, so the scan runs once.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is turned off first so that a slow scan cannot trigger a second tick and list
        ' the applets twice.
        Timer1.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        LoadApplets()
        DisplayApplets()

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub livControlPanel_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livControlPanel.ColumnClick
        LORVARA.clsListViewItemSorter.sortListView(livControlPanel, e)
    End Sub

    Private Sub LoadApplets()
        _appletEngine = New AppletEngine.AppletEngine
        Dim appletLibs As IO.FileInfo() = _appletEngine.FindAppletLibraries(MyCls.MyClsSysInfo.GetSysDirectory)
        ' The form's handle is passed in with the library files; CreateApplets returns the list of
        ' libraries that DisplayApplets walks.
        _appletLibraries = _appletEngine.CreateApplets(appletLibs, Me.Handle)
    End Sub

    Private Sub DisplayApplets()
        Dim appletLib As AppletEngine.AppletLibrary
        Dim applet As AppletEngine.Applet

        For Each appletLib In _appletLibraries
            ' The array is created once per library and refilled for each applet; columns are 0
            ' name, 1 description, 2 status text, 3 file name.
            Dim strSubItem(3) As String
            For Each applet In appletLib.Applets
                strSubItem(0) = applet.Name
                strSubItem(1) = applet.Description
                ' Column 3 is the key used everywhere else: BtnRunCP, BtnDelCP and the hide and
                ' unhide handlers all read it from the selected item.
                strSubItem(3) = getFileName(applet.ToString)
                ' The status text is also the flag: DisplayApplets colours an item from it, and
                ' livControlPanel_Click reads it to choose the button caption.
                If ItemIsHidden(strSubItem(3)) = False Then
                    strSubItem(2) = "正常"
                Else
                    strSubItem(2) = "隐藏"
                End If


                ObjLVI = New ListViewItem(strSubItem)
                If strSubItem(2) = "隐藏" Then
                    ObjLVI.ForeColor = Color.Brown
                End If
                ObjLVI.Tag = applet
                ' The index is read before the image is added, so it equals the position the image
                ' about to be added will take; with 3 images present, the index is 3 and the new
                ' image lands at 3.
                ObjLVI.ImageIndex = ilCPSmall.Images.Count
                If Not applet.SmallImage Is Nothing Then
                    ilCPSmall.Images.Add(applet.SmallImage)
                End If

                livControlPanel.Items.Add(ObjLVI)
            Next
        Next
    End Sub
    '获取*.cpl文件名
    Private Function getFileName(ByVal appletString As String) As String
        ' Keeps the part of the applet string before the first comma, then drops its first 8
        ' characters and its last one; a first part of 20 characters gives the 11 characters
        ' starting at index 8.
        Dim strTemp As String
        Dim strArrTemp() As String
        strTemp = appletString
        strArrTemp = strTemp.Split(New Char() {","c})
        strTemp = strArrTemp(0)
        getFileName = strTemp.Substring(8, strTemp.Length - 9)
    End Function

    '判断项目是否被隐藏
    Private Function ItemIsHidden(ByVal ItemName As String) As Boolean
        Try
            ' OpenSubKey returns Nothing when the key does not exist; the loop then throws, and
            ' the empty Catch lets the function end with Boolean's default value, False.
            ObjRK = Registry.CurrentUser.OpenSubKey("Control Panel\don't load")
            Dim strName As String
            ' Only value names are compared, with a case-sensitive string match; the data stored
            ' under each name is not read.
            For Each strName In ObjRK.GetValueNames
                If strName = ItemName Then
                    Return True
                End If
            Next
            Return False
        Catch
        End Try
    End Function

    '运行项目
    Private Sub BtnRunCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRunCP.Click
        Try
            ' The applet's file is handed to Explorer, which runs it. Any failure is ignored.
            Process.Start("explorer", livControlPanel.SelectedItems(0).SubItems(3).Text)
        Catch
        End Try
    End Sub

    '删除项目按钮的运行
    Private Sub BtnDelCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelCP.Click
        ' DelCPItem swallows every error, so the list row is removed by DeleteMoveToNext whether
        ' or not the file was actually deleted.
        DelCPItem(livControlPanel.SelectedItems(0).SubItems(3).Text)
        Application.DoEvents()
        Call LORVARA.ListViewMoveToNext.DeleteMoveToNext(livControlPanel)
    End Sub

    Private Sub DelCPItem(ByVal FileName As String)
        Try
            ' The file name from column 3 is joined to the system directory, where LoadApplets
            ' found the libraries.
            File.Delete(MyCls.MyClsSysInfo.GetSysDirectory & "\" & FileName)
        Catch
        End Try
    End Sub

    Private Sub BtnHiddenUnCP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHiddenUnCP.Click
        Try
            ' The button caption doubles as the mode: its text decides whether this click hides or
            ' shows, and it is swapped before the registry is written.
            If BtnHiddenUnCP.Text = "隐藏" Then
                BtnHiddenUnCP.Text = "消隐"
                HiddenCPItem(livControlPanel.SelectedItems(0).SubItems(3).Text)
                Application.DoEvents()
                ' The row's status text and colour are changed here by hand to match the registry
                ' change, since the list is not rebuilt.
                livControlPanel.SelectedItems(0).SubItems(2).Text = "隐藏"
                livControlPanel.SelectedItems(0).ForeColor = Color.Brown
                MessageBox.Show("隐藏已经完成!", "设置完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                BtnHiddenUnCP.Text = "隐藏"
                UnHiddenCPItem(livControlPanel.SelectedItems(0).SubItems(3).Text)
                Application.DoEvents()
                livControlPanel.SelectedItems(0).SubItems(2).Text = "正常"
                livControlPanel.SelectedItems(0).ForeColor = Color.Black
                MessageBox.Show("消除隐藏已经完成!", "设置完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch
        End Try
    End Sub

    Private Sub HiddenCPItem(ByVal ItemName As String)
        Try
            ' CreateSubKey makes the key if it is missing, so the writable open on the next line
            ' always finds it.
            Registry.CurrentUser.CreateSubKey("Control Panel\don't load") '非常重要，否则将可能出错
            ObjRK = Registry.CurrentUser.OpenSubKey("Control Panel\don't load", True)
            ' Hiding is a value named after the applet file with data "no"; ItemIsHidden looks
            ' only at the name.
            ObjRK.SetValue(ItemName, "no")
        Catch
        End Try
    End Sub
    Private Sub UnHiddenCPItem(ByVal ItemName As String)
        Try
            ObjRK = Registry.CurrentUser.OpenSubKey("Control Panel\don't load", True)
            ' Passing False means a value that is already gone is not an error, so showing an item
            ' that was never hidden does nothing.
            ObjRK.DeleteValue(ItemName, False)
        Catch
        End Try
    End Sub

    Private Sub livControlPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livControlPanel.Click
        BtnHiddenUnCP.Enabled = True
        BtnDelCP.Enabled = True
        BtnRunCP.Enabled = True
        ' Sets the toggle caption from the first selected row's status column, so the next
        ' BtnHiddenUnCP click does the opposite of the current state.
        If livControlPanel.SelectedItems(0).SubItems(2).Text = "正常" Then
            BtnHiddenUnCP.Text = "隐藏"
        Else
            BtnHiddenUnCP.Text = "消隐"
        End If

    End Sub

#End Region

#Region "登录设置"
    Private Sub InitLogon()
        With ObjMyClsSysSecurity
            txtLegalNoticeCaption.Text = .WinlogonLegalNoticeCaption
            txtLegalNoticeText.Text = .WinlogonLegalNoticeText
            ' The notice checkbox turns on if either field has text, while btnSaveLogon_Click
            ' accepts the notice only when both fields do.
            If txtLegalNoticeCaption.Text <> "" Or txtLegalNoticeText.Text <> "" Then chkWinlogonLegalNotice.Checked = True

            chkAutoAdminLogon.Checked = .AutoAdminLogon
            txtDefaultUserName.Text = .AutoLogonDefaultUserName
            txtDefaultPassword.Text = .AutoLogonDefaultPassword
            ' With no stored auto-logon user, the current Windows user name is offered in its
            ' place.
            If txtDefaultUserName.Text = "" Then txtDefaultUserName.Text = Environment.UserName
            chkForceAutoLogon.Checked = .ForceAutoLogon
            chkIgnoreShiftOverride.Checked = .IgnoreShiftOverride
            ' NumericUpDown.Value throws when the stored count lies outside the control's Minimum
            ' and Maximum; the value is then skipped and loading goes on.
            Try
                nudLogonCount.Value = .AutoLogonCount
            Catch
            End Try
            ' Called directly because chkAutoAdminLogon_CheckedChanged does not fire when the
            ' assigned value equals the current one, and the dependent fields must still match the
            ' checkbox.
            EnableAutoLogon()

            txtPasswordExpiryWarning.Text = .PasswordExpiryWarning
            Try
                nudMessageExpiryDays.Value = .MessageExpiryDays
            Catch
            End Try
            chkDontDisplayLastUserName.Checked = .DontDisplayLastUserName
            chkNoWelcomeScreen.Checked = .NoWelcomeScreen
            chkAllowMultipleTSSessions.Checked = .AllowMultipleTSSessions
        End With
        initHideUser()
    End Sub

    Private Sub btnSaveLogon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLogon.Click

        With ObjMyClsSysSecurity
            If chkWinlogonLegalNotice.Checked = True Then
                ' An incomplete notice exits before anything at all has been written.
                If txtLegalNoticeCaption.Text <> "" And txtLegalNoticeText.Text <> "" Then
                    .WinlogonLegalNoticeCaption = txtLegalNoticeCaption.Text
                    .WinlogonLegalNoticeText = txtLegalNoticeText.Text
                Else
                    MessageBox.Show("登录警告信息没有添全!", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                .WinlogonLegalNoticeCaption = ""
                .WinlogonLegalNoticeText = ""
            End If
            .AutoAdminLogon = chkAutoAdminLogon.Checked
            ' An empty password exits here, after the legal notice and AutoAdminLogon were already
            ' written but before the rest of the settings and the hidden-user list.
            If chkAutoAdminLogon.Checked = True Then
                If txtDefaultPassword.Text = "" Then
                    MessageBox.Show("自动登录必须先要设置用户密码！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub

                End If
                .AutoLogonDefaultUserName = txtDefaultUserName.Text
                .AutoLogonDefaultPassword = txtDefaultPassword.Text
                .ForceAutoLogon = chkForceAutoLogon.Checked
                .IgnoreShiftOverride = chkIgnoreShiftOverride.Checked
                ' The logon count is written only when its checkbox is ticked; otherwise the
                ' stored count keeps its earlier value.
                If chkAutoLogonCount.Checked = True Then .AutoLogonCount = nudLogonCount.Value
            Else
                ' Turning auto logon off clears the user, password and flags and sets the count to
                ' 0.
                .AutoLogonDefaultUserName = ""
                .AutoLogonDefaultPassword = ""
                .ForceAutoLogon = False
                .IgnoreShiftOverride = False
                .AutoLogonCount = 0

            End If
            .NoWelcomeScreen = chkNoWelcomeScreen.Checked
            .AllowMultipleTSSessions = chkAllowMultipleTSSessions.Checked
            ' The password warning and message expiry are written only when their checkboxes are
            ' ticked; unticked, the stored values stay as they were.
            If chkPasswordExpiryWarning.Checked = True Then .PasswordExpiryWarning = txtPasswordExpiryWarning.Text
            If chkMessageExpiryDays.Checked = True Then .MessageExpiryDays = nudMessageExpiryDays.Value
            .DontDisplayLastUserName = chkDontDisplayLastUserName.Checked
        End With

        ' The hidden-user list is saved last, so any of the Exit Sub paths above also skips it.
        SaveHideUser()
        MessageBox.Show("设置完成,重新启动机器后设置才能生效!", "结果", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub initHideUser()
        Try
            Dim strArrLVI(1) As String
            Dim LVI As ListViewItem
            ' One row per account, ticked when isHiddenUser reports it hidden; the second column
            ' is left empty.
            For Each str As String In ObjMyClsSysSecurity.GetAllAccounts
                strArrLVI(0) = str
                LVI = New ListViewItem(strArrLVI)
                LVI.ImageIndex = 0
                LVI.Checked = ObjMyClsSysSecurity.isHiddenUser(str)
                Me.livHideUser.Items.Add(LVI)
            Next
        Catch
        End Try
    End Sub

    Private Sub SaveHideUser()
        Dim LVI As ListViewItem
        ' Every row is written on each save: ticked rows are hidden and unticked rows are shown
        ' again, so the list fully decides the hidden state.
        For Each LVI In livHideUser.Items
            If LVI.Checked = True Then
                ObjMyClsSysSecurity.HideUser(LVI.Text)
            Else
                ObjMyClsSysSecurity.DelHideUser(LVI.Text)
            End If
        Next
    End Sub

    Private Sub btnRecLogon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecLogon.Click
        Dim msg As DialogResult = MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If msg = DialogResult.No Then Exit Sub
        ' Each setting is written to both the control and the stored object right away, so there
        ' is no separate save step; the account list, user name and password are left untouched.
        With ObjMyClsSysSecurity
            ' Unchecking this fires chkAutoAdminLogon_CheckedChanged, which disables the
            ' auto-logon fields.
            chkAutoAdminLogon.Checked = False
            .AutoAdminLogon = False
            chkForceAutoLogon.Checked = False
            .ForceAutoLogon = False
            chkIgnoreShiftOverride.Checked = False
            .IgnoreShiftOverride = False
            chkAutoLogonCount.Checked = False
            .AutoLogonCount = 0
            nudLogonCount.Value = 0
            chkNoWelcomeScreen.Checked = False
            .NoWelcomeScreen = False
            chkAllowMultipleTSSessions.Checked = False
            .AllowMultipleTSSessions = False
            chkDontDisplayLastUserName.Checked = False
            .DontDisplayLastUserName = False
            chkMessageExpiryDays.Checked = False
            ' 3 is used as the default message expiry, set in the stored value and in the control
            ' alike.
            .MessageExpiryDays = 3
            nudMessageExpiryDays.Value = 3
            chkPasswordExpiryWarning.Checked = False
            .PasswordExpiryWarning = ""
            txtPasswordExpiryWarning.Text = ""
            chkWinlogonLegalNotice.Checked = False
            .WinlogonLegalNoticeCaption = ""
            .WinlogonLegalNoticeText = ""
            txtLegalNoticeCaption.Text = ""
            txtLegalNoticeText.Text = ""
        End With
        MessageBox.Show("已恢复系统默认设置,重新启动机器后设置才能生效!", "结果", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Every auto-logon field follows the main checkbox; nudLogonCount is enabled with the rest
    ''' even when chkAutoLogonCount is unticked.
    ''' </summary>
    Private Sub EnableAutoLogon()
        txtDefaultUserName.Enabled = chkAutoAdminLogon.Checked
        txtDefaultPassword.Enabled = chkAutoAdminLogon.Checked
        btnViewPWD.Enabled = chkAutoAdminLogon.Checked
        chkForceAutoLogon.Enabled = chkAutoAdminLogon.Checked
        chkIgnoreShiftOverride.Enabled = chkAutoAdminLogon.Checked
        chkAutoLogonCount.Enabled = chkAutoAdminLogon.Checked
        nudLogonCount.Enabled = chkAutoAdminLogon.Checked


    End Sub
    Private Sub chkAutoAdminLogon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoAdminLogon.CheckedChanged
        EnableAutoLogon()

    End Sub
    Private Sub chkWinlogonLegalNotice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWinlogonLegalNotice.CheckedChanged
        txtLegalNoticeCaption.Enabled = chkWinlogonLegalNotice.Checked
        txtLegalNoticeText.Enabled = chkWinlogonLegalNotice.Checked

    End Sub
    Private Sub chkAutoLogonCount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoLogonCount.CheckedChanged
        nudLogonCount.Enabled = chkAutoLogonCount.Checked
    End Sub
    Private Sub chkMessageExpiryDays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMessageExpiryDays.CheckedChanged
        nudMessageExpiryDays.Enabled = chkMessageExpiryDays.Checked
    End Sub
    Private Sub chkPasswordExpiryWarning_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPasswordExpiryWarning.CheckedChanged
        txtPasswordExpiryWarning.Enabled = chkPasswordExpiryWarning.Checked

    End Sub
    Private Sub txtDefaultPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDefaultPassword.TextChanged
        publicVarFun.TextboxXPPWD(txtDefaultPassword)

    End Sub
    Private Sub btnViewPWD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewPWD.Click
        ' Shows the stored password, not the text box, so edits made since the last save are not
        ' reflected.
        If ObjMyClsSysSecurity.AutoLogonDefaultPassword <> "" Then
            MessageBox.Show("您的登录密码为：" & ObjMyClsSysSecurity.AutoLogonDefaultPassword, "明文密码", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("您没有设置自动登录密码!", "明文密码", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub llSyskey_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSyskey.LinkClicked
        '调用System目录下边的syskey
        Try
            ' Unlike most handlers in this form, a failure to start the program is reported to the
            ' user instead of being swallowed.
            Process.Start(Environment.SystemDirectory & "\syskey.exe")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
#End Region

#Region "升级及错误汇报设置"
    Private Sub initUpdates()
        With ObjMyClsSysSecurity
            chkRegDone.Checked = .RegDone
            chkDisableUpdate.Checked = .DisableWindowsUpdate
            chkIEWatsonDisabled.Checked = .IEWatsonDisabled
            chkNoUpdateCheck.Checked = .NoUpdateCheck
            ' This assignment has no Try of its own: a stored value outside the control's range
            ' throws, InitSecurity's catch ends this section, and the checkboxes after it keep
            ' their designer values.
            nudRebootRelaunchTimeout.Value = .RebootRelaunchTimeout
            chkDoReport.Checked = .DoReport
            chkUpdates.Checked = .AutoUpdates
            chkERSvc.Checked = .ERSvc
            chkOfficeXPReport.Checked = .OfficeXPReport
            chkOffice2003Report.Checked = .Office2003Report

        End With
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        With ObjMyClsSysSecurity
            .RegDone = chkRegDone.Checked
            .DisableWindowsUpdate = chkDisableUpdate.Checked

            .IEWatsonDisabled = chkIEWatsonDisabled.Checked
            .NoUpdateCheck = chkNoUpdateCheck.Checked
            ' The decimal control value is converted to the property's type when it is assigned.
            .RebootRelaunchTimeout = nudRebootRelaunchTimeout.Value
            .DoReport = chkDoReport.Checked
            .AutoUpdates = chkUpdates.Checked
            .ERSvc = chkERSvc.Checked
            .OfficeXPReport = chkOfficeXPReport.Checked
            .Office2003Report = chkOffice2003Report.Checked
        End With
        publicVarFun.SaveAsk()

    End Sub

    Private Sub btnRecError_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRecError.Click
        Dim msg As DialogResult = MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If msg = DialogResult.No Then Exit Sub
        Dim cntUpd, cntEpt As Control
        Dim ckUpd, ckEpt As CheckBox
        ' Only the direct CheckBox children of grbUpdate and grbErrorReport are cleared; the
        ' timeout control is reset separately below.
        For Each cntUpd In grbUpdate.Controls

            If TypeOf cntUpd Is CheckBox Then
                ckUpd = cntUpd
                ckUpd.Checked = False
            End If
        Next
        For Each cntEpt In grbErrorReport.Controls
            If TypeOf cntEpt Is CheckBox Then
                ckEpt = cntEpt
                ckEpt.Checked = False
            End If
        Next
        ' 10 is the restore value for the reboot timeout; the control is set as well because
        ' btnApply_Click reads the control and writes its value back.
        ObjMyClsSysSecurity.RebootRelaunchTimeout = 10
        nudRebootRelaunchTimeout.Value = 10
        ' Reuses the apply handler, so every update and reporting property is written from the
        ' cleared controls.
        btnApply_Click(sender, e)
    End Sub

#End Region


End Class
