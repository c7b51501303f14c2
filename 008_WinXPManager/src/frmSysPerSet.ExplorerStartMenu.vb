' Lets the user view and change system, Explorer and Start menu/taskbar settings held by the
' shared ObjMyClsPersonalSet object. initfrm paints the panels and images, then calls each Init
' routine to copy stored values into the controls. Each Save button copies control state back into
' ObjMyClsPersonalSet and then calls SaveAsk. Each Restore button sets the controls to fixed
' defaults and then runs the matching Save handler. Paired CheckedChanged/ValueChanged/TextChanged
' handlers keep the enable state and linked controls in step, so the Save routines must read the
' same control pairs the Init routines fill.
Imports MyCls
Imports System
Imports System.Math
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Security.AccessControl
Partial Public Class frmSysPerSet
    Inherits System.Windows.Forms.Form
#Region "初始化"
    ''' <summary>
    ''' Runs once to prepare the form: fixed colours and images first, then the Init routines that
    ''' load stored settings into the controls.
    ''' </summary>
    Private Sub initfrm()
        Panel1.BackColor = SystemColors.Window
        Panel3.BackColor = SystemColors.Window
        Panel6.BackColor = SystemColors.Window
        Panel5.BackColor = SystemColors.Window
        Panel4.BackColor = SystemColors.Window
        Panel2.BackColor = SystemColors.Window
        picMyXP1.Image = MyXP
        picMyXP2.Image = MyXP
        picMyXP3.Image = MyXP
        picMyXP4.Image = MyXP
        picMyXP5.Image = MyXP
        picLine2.Image = Line
        picLine3.Image = Line
        '初始化
        Try
            InitSysPerSet()
        Catch
        End Try
        Try
            InitExplore()
        Catch
        End Try
        Try
            InitWinLogonWallpaper()
        Catch
        End Try
        Try
            InitDM()
        Catch
        End Try
        Try
            initDesktop()
        Catch
        End Try
        Try
            InitNotify()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Copies the system-information settings into the controls. nudCaretWidth has no local Try, so
    ''' a stored width outside its range throws, and the catch in initfrm then skips every line
    ''' after it here.
    ''' </summary>
    Private Sub InitSysPerSet()
        '系统信息-------------------------------------------------------------------------
        picOpenSetupPath.Image = [OF]
        With ObjMyClsPersonalSet
            chkNoLowDiskSpaceChecks.Checked = .NoLowDiskSpaceChecks
            nudCaretWidth.Value = CInt(.CaretWidth)
            chkSFCDisable.Checked = .SFCDisable
            chkEventLog.Checked = .PrintEventLog
            chkBeep.Checked = .Beep
            chkVerboseStatus.Checked = .VerboseStatus
            chkFullScreen.Checked = .FullScreen
            chkUseAdvancedSearchAlways.Checked = .UseAdvancedSearchAlways
            chkFilterFilesWithUnknownExtensions.Checked = .FilterFilesWithUnknownExtensions
            ' A stored scroll value outside the control's range throws and is ignored, leaving the
            ' previous value in place; the Select below still syncs the combo to whatever value
            ' the control holds.
            Try
                nudWheelScrollLines.Value = .WheelScrollLines
            Catch exp As Exception
            End Try
            ' Encodes the scroll mode: 0 shows "禁止", -1 shows "一页", anything else shows "行数" with
            ' the count in nudWheelScrollLines.
            Select Case nudWheelScrollLines.Value
                Case 0
                    cboWheelScrollLines.Text = "禁止"
                Case -1
                    cboWheelScrollLines.Text = "一页"
                Case Else
                    cboWheelScrollLines.Text = "行数"
            End Select
            txtOSVer.Text = .OSVersion
            txtOSBuildNumber.Text = .OSBuildNumber
            txtProductId.Text = .OSProductId
            txtRegisteredOwner.Text = .RegisteredOwner
            txtRegisteredOrganization.Text = .RegisteredOrganization
            txtSourcePath.Text = .SourcePath
            txtDefName.Text = .DefName
            txtDefCompany.Text = .DefCompany
        End With
    End Sub
#End Region
#Region "个性化设定-事件"
#Region "设定-事件"
    ''' <summary>
    ''' Writes every check box straight back, but caret width and wheel lines only when their
    ''' enabling check box is ticked, so an unticked option keeps its stored value.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        With ObjMyClsPersonalSet
            '系统信息-----------------------------------------------------
            If chkCaretWidth.Checked Then .CaretWidth = CByte(nudCaretWidth.Value)
            .NoLowDiskSpaceChecks = chkNoLowDiskSpaceChecks.Checked
            .SFCDisable = chkSFCDisable.Checked
            .PrintEventLog = chkEventLog.Checked
            .Beep = chkBeep.Checked
            .VerboseStatus = chkVerboseStatus.Checked
            .FullScreen = chkFullScreen.Checked
            .UseAdvancedSearchAlways = chkUseAdvancedSearchAlways.Checked
            .FilterFilesWithUnknownExtensions = chkFilterFilesWithUnknownExtensions.Checked
            If chkWheelScrollLines.Checked Then .WheelScrollLines = CLng(nudWheelScrollLines.Value)
            ' Text fields are written only when non-empty, so clearing a box does not blank the
            ' stored value; it is simply left unchanged.
            If txtOSVer.Text <> "" Then .OSVersion = txtOSVer.Text
            If txtOSBuildNumber.Text <> "" Then .OSBuildNumber = txtOSBuildNumber.Text
            If txtProductId.Text <> "" Then .OSProductId = txtProductId.Text
            If txtRegisteredOwner.Text <> "" Then .RegisteredOwner = txtRegisteredOwner.Text
            If txtRegisteredOrganization.Text <> "" Then .RegisteredOrganization = txtRegisteredOrganization.Text
            If txtSourcePath.Text <> "" Then .SourcePath = txtSourcePath.Text
            If txtDefName.Text <> "" Then .DefName = txtDefName.Text
            If txtDefCompany.Text <> "" Then .DefCompany = txtDefCompany.Text
        End With
        '询问------------------------------------------------
        SaveAsk()
    End Sub

    Private Sub btnRePerSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRePerSet.Click
        Dim iRet As Integer
        ' MessageBox.Show returns a DialogResult, compared here against MsgBoxResult; the Yes and
        ' No members of both enums have the same numeric values, so the comparison works. Yes
        ' falls through to the reset.
        iRet = MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Select Case iRet
            Case MsgBoxResult.Yes
            Case MsgBoxResult.No
                Exit Sub
        End Select
        Dim edt As Control
        Dim tedt As CheckBox
        ' Unticks every check box directly inside gbPerSet, including enabling boxes such as
        ' chkWheelScrollLines, which is why that one is ticked again after the loop.
        For Each edt In gbPerSet.Controls
            If TypeOf edt Is CheckBox Then
                tedt = edt
                tedt.Checked = False
            End If
        Next
        ' 3 is the value that goes with the "行数" mode; setting it fires
        ' nudWheelScrollLines_ValueChanged, which switches the combo to "行数".
        nudWheelScrollLines.Value = 3
        chkWheelScrollLines.Checked = True
        ' Reuses the normal save path, so the reset values are stored and SaveAsk runs exactly as
        ' for a manual save.
        btnSave_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Fills txtSourcePath from the folder picker; btnSave_Click stores it only because the text is
    ''' then non-empty.
    ''' </summary>
    Private Sub picOpenSetupPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOpenSetupPath.Click
        FolderBrowserDialog1.ShowNewFolderButton = False
        FolderBrowserDialog1.Description = "请选择安装文件夹"
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            txtSourcePath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub chkCaretWidth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCaretWidth.CheckedChanged
        nudCaretWidth.Enabled = chkCaretWidth.Checked
    End Sub

    Private Sub nudCaretWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudCaretWidth.ValueChanged
        ' Previews the caret width: the picture box width in pixels follows the spin value, e.g. 2
        ' gives a 2-pixel bar.
        picCaretWidth.Width = CInt(nudCaretWidth.Value)
    End Sub

    Private Sub chkWheelScrollLines_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWheelScrollLines.CheckedChanged
        cboWheelScrollLines.Enabled = chkWheelScrollLines.Checked
        nudWheelScrollLines.Enabled = chkWheelScrollLines.Checked
    End Sub

    ''' <summary>
    ''' Maps a combo choice to the spin value. Choosing "行数" only replaces the special values 0 and
    ''' -1 with 3, so an existing line count such as 5 is kept.
    ''' </summary>
    Private Sub cboWheelScrollLines_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWheelScrollLines.TextChanged
        Select Case cboWheelScrollLines.Text
            Case "禁止"
                nudWheelScrollLines.Value = 0
            Case "行数"
                If nudWheelScrollLines.Value = 0 OrElse nudWheelScrollLines.Value = -1 Then nudWheelScrollLines.Value = 3
            Case "一页"
                nudWheelScrollLines.Value = -1
        End Select
    End Sub

    ''' <summary>
    ''' The reverse of cboWheelScrollLines_TextChanged. The two handlers trigger each other, but the
    ''' chain stops because assigning an unchanged Text or Value raises no further event: choosing
    ''' "行数" at value 0 sets 3, which sets the text to "行数" again and ends there.
    ''' </summary>
    Private Sub nudWheelScrollLines_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudWheelScrollLines.ValueChanged
        Select Case nudWheelScrollLines.Value
            Case 0
                cboWheelScrollLines.Text = "禁止"
            Case -1
                cboWheelScrollLines.Text = "一页"
            Case Else
                cboWheelScrollLines.Text = "行数"
        End Select
    End Sub
#End Region
#Region "资源管理器-事件"
    ''' <summary>
    ''' Copies the Explorer settings into the controls; each Restore/Save handler further down must
    ''' mirror these mappings.
    ''' </summary>
    Private Sub InitExplore()
        '设定----------------------------------
        With ObjMyClsPersonalSet
            chkAutoRefurbishWindow.Checked = .AutoRefurbishWindow
            chkShellNoRoam.Checked = .ShellNoRoam
            chkAppendCompletion.Checked = .AppendCompletion
            chkPersistBrowsers.Checked = .PersistBrowsers
            ' Stored codes 0/1/4/2 select combo indexes 0/1/2/3; 0 and any unknown code untick the
            ' check box, and btnSaveExplore_Click writes 0 back in that case.
            Select Case .ShowDriveLettersFirst
                Case 0
                    chkShowDriveLettersFirst.Checked = False
                    cbShowDriveLettersFirst.SelectedIndex = 0
                Case 1
                    chkShowDriveLettersFirst.Checked = True
                    cbShowDriveLettersFirst.SelectedIndex = 1
                Case 4
                    chkShowDriveLettersFirst.Checked = True
                    cbShowDriveLettersFirst.SelectedIndex = 2
                Case 2
                    chkShowDriveLettersFirst.Checked = True
                    cbShowDriveLettersFirst.SelectedIndex = 3
                Case Else
                    chkShowDriveLettersFirst.Checked = False
                    cbShowDriveLettersFirst.SelectedIndex = 0
            End Select
            ' Thumbnail size and quality are each wrapped so an out-of-range stored value leaves
            ' the spin control unchanged instead of aborting the rest of this routine.
            Try
                nudThumbnailSize.Value = CInt(.ThumbnailSize)
            Catch
            End Try
            Try
                nudThumbnailQuality.Value = CInt(.ThumbnailQuality)
            Catch
            End Try
            chkDisableThumbnailCache.Checked = .DisableThumbnailCache
            ' The bang form reads ObjMyClsPersonalSet's default property with the string key
            ' "AltColor"; the saved value goes back through the same key.
            btnCompressCol.BackColor = !AltColor
            btnEncryptCol.BackColor = !AltEncryptionColor
            btnHotTracking.BackColor = .HotTracking
        End With
    End Sub

    Private Sub chkThumbnailSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkThumbnailSize.CheckedChanged
        nudThumbnailSize.Enabled = chkThumbnailSize.Checked
    End Sub

    Private Sub chkThumbnailQuality_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkThumbnailQuality.CheckedChanged
        nudThumbnailQuality.Enabled = chkThumbnailQuality.Checked
    End Sub

    ''' <summary>
    ''' Restores Explorer defaults: unticks the check boxes in Panel2, sets fixed values, then saves
    ''' through btnSaveExplore_Click.
    ''' </summary>
    Private Sub btnRestoreExplore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreExplore.Click
        Dim iRet As Integer
        iRet = MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Select Case iRet
            Case MsgBoxResult.Yes
            Case MsgBoxResult.No
                Exit Sub
        End Select
        Dim edt As Control
        Dim tedt As CheckBox
        For Each edt In Panel2.Controls
            If TypeOf edt Is CheckBox Then
                tedt = edt
                tedt.Checked = False
            End If
        Next
        ' Set explicitly after the loop so the default holds whether or not this box sits inside
        ' Panel2.
        chkDisableThumbnailCache.Checked = False
        ' Ticked with combo index 0, which btnSaveExplore_Click maps to stored code 0, the same as
        ' leaving the box unticked.
        chkShowDriveLettersFirst.Checked = True
        cbShowDriveLettersFirst.SelectedIndex = 0
        ' The enabling boxes are ticked so the default thumbnail size 96 and quality 90 below are
        ' actually written by the save handler.
        chkThumbnailSize.Checked = True
        chkThumbnailQuality.Checked = True
        nudThumbnailSize.Value = 96
        nudThumbnailQuality.Value = 90
        btnCompressCol.BackColor = Color.Blue
        btnEncryptCol.BackColor = Color.Green
        btnHotTracking.BackColor = Color.FromArgb(0, 0, 128)
        btnSaveExplore_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Writes the Explorer controls back. Thumbnail size and quality are written only when their
    ''' enabling boxes are ticked; the colours are taken from the buttons' BackColor.
    ''' </summary>
    Private Sub btnSaveExplore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExplore.Click
        With ObjMyClsPersonalSet
            .AutoRefurbishWindow = chkAutoRefurbishWindow.Checked
            .ShellNoRoam = chkShellNoRoam.Checked
            .AppendCompletion = chkAppendCompletion.Checked
            .PersistBrowsers = chkPersistBrowsers.Checked
            ' InitExplore 的反向:组合框序号 0/1/2/3 存为 0/1/4/2,未勾选存 0
            If chkShowDriveLettersFirst.Checked AndAlso cbShowDriveLettersFirst.SelectedIndex >= 0 Then
                .ShowDriveLettersFirst = New Integer() {0, 1, 4, 2}(cbShowDriveLettersFirst.SelectedIndex)
            Else
                .ShowDriveLettersFirst = 0
            End If
            If chkThumbnailSize.Checked Then .ThumbnailSize = CInt(nudThumbnailSize.Value)
            If chkThumbnailQuality.Checked Then .ThumbnailQuality = CInt(nudThumbnailQuality.Value)
            .DisableThumbnailCache = chkDisableThumbnailCache.Checked
            !AltColor = btnCompressCol.BackColor
            !AltEncryptionColor = btnEncryptCol.BackColor
            .HotTracking = btnHotTracking.BackColor
        End With
        SaveAsk()
    End Sub

    ''' <summary>
    ''' Shared by all three colour buttons: sender is used late-bound to read and set BackColor on
    ''' whichever button was clicked.
    ''' </summary>
    Private Sub btnCompressCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompressCol.Click, btnEncryptCol.Click, _
        btnHotTracking.Click
        Try
            ColorDialog1.Color = CType(sender.BackColor, Drawing.Color)
            ' The dialog result is ignored; on Cancel, ColorDialog1.Color keeps the colour seeded
            ' above, so the button keeps its colour.
            ColorDialog1.ShowDialog()
            sender.BackColor = ColorDialog1.Color
        Catch exp As Exception
        End Try
    End Sub

    Private Sub chkShowDriveLettersFirst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowDriveLettersFirst.CheckedChanged
        cbShowDriveLettersFirst.Enabled = chkShowDriveLettersFirst.Checked
    End Sub
#End Region
#Region "开始菜单和任务栏-事件"
    ''' <summary>
    ''' Loads the Start menu and taskbar settings into the controls; BtnSaveDM_Click must use the
    ''' same keys and arguments in the same sense.
    ''' </summary>
    Private Sub InitDM()
        '设定----------------------------------
        With ObjMyClsPersonalSet
            'trkbarMenuShowTime
            Try
                ' The track bar counts 40 ms steps: a stored delay of 400 gives position 10, and
                ' BtnSaveDM_Click multiplies back by 40. A value the track bar cannot hold throws
                ' and is ignored.
                trkbarMenuShowTime.Value = CDbl(.MenuShowDelay) / 40
            Catch
            End Try
            'livStartMenu
            For Each ObjLVI In livStartMenu.Items
                Select Case ObjLVI.Text
                    Case "隐藏<我的文档>"
                        ' A ticked item means "hidden", so ShowSMItems is negated. The
                        ' recent-documents entry passes 2 where the others pass 1, and the save
                        ' loop uses the same arguments.
                        ObjLVI.Checked = Not .ShowSMItems("Start_ShowMyDocs", 1)
                    Case "隐藏<我最近的文档>"
                        ObjLVI.Checked = Not .ShowSMItems("Start_ShowRecentDocs", 2)
                    Case "隐藏<图片收藏>"
                        ObjLVI.Checked = Not .ShowSMItems("Start_ShowMyPics", 1)
                    Case "隐藏<我的音乐>"
                        ObjLVI.Checked = Not .ShowSMItems("Start_ShowMyMusic", 1)
                    Case "隐藏<收藏夹>"
                        ObjLVI.Checked = Not .ShowSMItems("StartMenuFavorites", 1)
                    Case "隐藏<我的电脑>"
                        ObjLVI.Checked = Not .ShowSMItems("Start_ShowMyComputer", 1)
                    Case "隐藏<网上邻居>"
                        ObjLVI.Checked = Not .ShowSMItems("Start_ShowNetPlaces", 1)
                    Case "隐藏<控制面板>"
                        ObjLVI.Checked = Not .ShowSMItems("Start_ShowControlPanel", 1)
                    Case "隐藏<设定程序访问和默认值>"
                        ObjLVI.Checked = Not .ShowSMItems("Start_ShowSetProgramAccessAndDefaults", 1)
                    Case "隐藏<管理工具>"
                        ObjLVI.Checked = Not .ShowSMItems("Start_AdminToolsRoot", 1)
                    Case "隐藏<网络连接>"
                        ObjLVI.Checked = Not .ShowSMItems("Start_ShowNetConn", 1)
                    Case "隐藏<打印机和传真>"
                        ObjLVI.Checked = Not .ShowSMItems("Start_ShowPrinters", 1)
                    Case "隐藏<帮助和支持>"
                        ObjLVI.Checked = Not .ShowSMItems("Start_ShowHelp", 1)
                    Case "隐藏<搜索>"
                        ObjLVI.Checked = Not .ShowSMItems("Start_ShowSearch", 1)
                    Case "隐藏<运行>"
                        ObjLVI.Checked = Not .ShowSMItems("Start_ShowRun", 1)
                    Case "隐藏<所有程序>"
                        ' ShowSMOtherItems is used without negation: its value is taken to mean
                        ' hidden directly, and the save loop assigns Checked to it unchanged.
                        ObjLVI.Checked = .ShowSMOtherItems("NoStartMenuMorePrograms")
                    Case "隐藏<注销>"
                        ObjLVI.Checked = .ShowSMOtherItems("StartMenuLogoff")
                    Case "隐藏<关机>"
                        ObjLVI.Checked = .ShowSMOtherItems("NoClose")
                End Select
            Next
            chkNoUserNameInStartMenu.Checked = .NoUserNameInStartMenu
            chkNoStartMenuMFUprogramsList.Checked = .NoStartMenuMFUprogramsList
            chkNoChangeStartMenu.Checked = .NoChangeStartMenu
            chkStart_ScrollPrograms.Checked = .Start_ScrollPrograms
            chkDisablePersonalDirChange.Checked = .DisablePersonalDirChange
            chkSmoothScroll.Checked = .SmoothScroll
            chkMinAnimate.Checked = .MinAnimate
            ' A stored count of 0 is shown as 15 rather than 0.
            If .MaxRecentDocs = 0 Then
                nudMaxRecentDocs.Value = 15
            Else
                nudMaxRecentDocs.Value = CInt(.MaxRecentDocs)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes the Start menu settings back using the same item texts and keys as InitDM, then calls
    ''' SaveAsk.
    ''' </summary>
    Private Sub BtnSaveDM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveDM.Click
        With ObjMyClsPersonalSet
            ' Converts the track bar position back to milliseconds and stores it as a string, e.g.
            ' position 10 becomes "400".
            .MenuShowDelay = CStr(trkbarMenuShowTime.Value * 40)
            For Each ObjLVI In livStartMenu.Items
                Select Case ObjLVI.Text
                    Case "隐藏<我的文档>"
                        .ShowSMItems("Start_ShowMyDocs", 1) = Not ObjLVI.Checked
                    Case "隐藏<我最近的文档>"
                        .ShowSMItems("Start_ShowRecentDocs", 2) = Not ObjLVI.Checked
                    Case "隐藏<图片收藏>"
                        .ShowSMItems("Start_ShowMyPics", 1) = Not ObjLVI.Checked
                    Case "隐藏<我的音乐>"
                        .ShowSMItems("Start_ShowMyMusic", 1) = Not ObjLVI.Checked
                    Case "隐藏<收藏夹>"
                        .ShowSMItems("StartMenuFavorites", 1) = Not ObjLVI.Checked
                    Case "隐藏<我的电脑>"
                        .ShowSMItems("Start_ShowMyComputer", 1) = Not ObjLVI.Checked
                    Case "隐藏<网上邻居>"
                        .ShowSMItems("Start_ShowNetPlaces", 1) = Not ObjLVI.Checked
                    Case "隐藏<控制面板>"
                        .ShowSMItems("Start_ShowControlPanel", 1) = Not ObjLVI.Checked
                    Case "隐藏<设定程序访问和默认值>"
                        .ShowSMItems("Start_ShowSetProgramAccessAndDefaults", 1) = Not ObjLVI.Checked
                    Case "隐藏<管理工具>"
                        .ShowSMItems("Start_AdminToolsRoot", 1) = Not ObjLVI.Checked
                    Case "隐藏<网络连接>"
                        .ShowSMItems("Start_ShowNetConn", 1) = Not ObjLVI.Checked
                    Case "隐藏<打印机和传真>"
                        .ShowSMItems("Start_ShowPrinters", 1) = Not ObjLVI.Checked
                    Case "隐藏<帮助和支持>"
                        .ShowSMItems("Start_ShowHelp", 1) = Not ObjLVI.Checked
                    Case "隐藏<搜索>"
                        .ShowSMItems("Start_ShowSearch", 1) = Not ObjLVI.Checked
                    Case "隐藏<运行>"
                        .ShowSMItems("Start_ShowRun", 1) = Not ObjLVI.Checked
                    Case "隐藏<所有程序>"
                        .ShowSMOtherItems("NoStartMenuMorePrograms") = ObjLVI.Checked
                    Case "隐藏<注销>"
                        .ShowSMOtherItems("StartMenuLogoff") = ObjLVI.Checked
                    Case "隐藏<关机>"
                        .ShowSMOtherItems("NoClose") = ObjLVI.Checked
                End Select
            Next
            .NoUserNameInStartMenu = chkNoUserNameInStartMenu.Checked
            .NoStartMenuMFUprogramsList = chkNoStartMenuMFUprogramsList.Checked
            .NoChangeStartMenu = chkNoChangeStartMenu.Checked
            .Start_ScrollPrograms = chkStart_ScrollPrograms.Checked
            .DisablePersonalDirChange = chkDisablePersonalDirChange.Checked
            .SmoothScroll = chkSmoothScroll.Checked
            .MinAnimate = chkMinAnimate.Checked
            ' Written only when chkMaxRecentDocs is ticked; CByte throws if the spin value is
            ' outside 0 to 255.
            If chkMaxRecentDocs.Checked Then .MaxRecentDocs = CByte(nudMaxRecentDocs.Value)
        End With
        SaveAsk()
    End Sub
#End Region
#End Region
End Class
