Imports Microsoft.Win32.Registry
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports WinXP_Manager.clsUnit
Imports System.Text.Encoding
Imports WinXP_Manager.frmMain

Partial Public Class frmSysPerSet
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSysPerSet))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<我的文档>"}, 0, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<我最近的文档>"}, 1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<图片收藏>"}, 2, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<我的音乐>"}, 3, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<收藏夹>"}, 4, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<我的电脑>"}, 5, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<网上邻居>"}, 6, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("隐藏<控制面板>", 7)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("隐藏<设定程序访问和默认值>", 8)
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("隐藏<管理工具>", 9)
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<网络连接>"}, 10, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("隐藏<打印机和传真>", 11)
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<帮助和支持>"}, 12, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<搜索>"}, 13, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<运行>"}, 14, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<所有程序>"}, 15, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<注销>"}, 16, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"隐藏<关机>"}, 17, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkCaretWidth = New System.Windows.Forms.CheckBox
        Me.chkEventLog = New System.Windows.Forms.CheckBox
        Me.chkSFCDisable = New System.Windows.Forms.CheckBox
        Me.chkNoLowDiskSpaceChecks = New System.Windows.Forms.CheckBox
        Me.chkMinAnimate = New System.Windows.Forms.CheckBox
        Me.chkSmoothScroll = New System.Windows.Forms.CheckBox
        Me.chkNoTrayItemsDisplay = New System.Windows.Forms.CheckBox
        Me.chkHideClock = New System.Windows.Forms.CheckBox
        Me.chkNoSMBalloonTip = New System.Windows.Forms.CheckBox
        Me.chkNoAutoTrayNotify = New System.Windows.Forms.CheckBox
        Me.chkMinWidth = New System.Windows.Forms.CheckBox
        Me.chkNoTrayContextMenu = New System.Windows.Forms.CheckBox
        Me.chkTaskbarGroupSize = New System.Windows.Forms.CheckBox
        Me.chkNoToolbarsOnTaskbar = New System.Windows.Forms.CheckBox
        Me.chkLockTaskbar = New System.Windows.Forms.CheckBox
        Me.chkNoTaskGrouping = New System.Windows.Forms.CheckBox
        Me.chkBeep = New System.Windows.Forms.CheckBox
        Me.chkStart_ScrollPrograms = New System.Windows.Forms.CheckBox
        Me.chkNoSaveSettings = New System.Windows.Forms.CheckBox
        Me.chkNoChangingWallPaper = New System.Windows.Forms.CheckBox
        Me.chkNoDispCPL = New System.Windows.Forms.CheckBox
        Me.chkNoDesktop = New System.Windows.Forms.CheckBox
        Me.chkNoDesktopCleanupWizard = New System.Windows.Forms.CheckBox
        Me.chkDesktopProcess = New System.Windows.Forms.CheckBox
        Me.chkPaintDesktopVersion = New System.Windows.Forms.CheckBox
        Me.chkNoChangeStartMenu = New System.Windows.Forms.CheckBox
        Me.chkDisablePersonalDirChange = New System.Windows.Forms.CheckBox
        Me.chkShowInfoTip = New System.Windows.Forms.CheckBox
        Me.chkLink = New System.Windows.Forms.CheckBox
        Me.chkShowDriveLettersFirst = New System.Windows.Forms.CheckBox
        Me.chkAutoRefurbishWindow = New System.Windows.Forms.CheckBox
        Me.chkAppendCompletion = New System.Windows.Forms.CheckBox
        Me.chkPersistBrowsers = New System.Windows.Forms.CheckBox
        Me.chkShellNoRoam = New System.Windows.Forms.CheckBox
        Me.lblEncryptCol = New System.Windows.Forms.Label
        Me.lblCompressCol = New System.Windows.Forms.Label
        Me.lblHotTracking = New System.Windows.Forms.Label
        Me.chkVerboseStatus = New System.Windows.Forms.CheckBox
        Me.chkFullScreen = New System.Windows.Forms.CheckBox
        Me.chkThumbnailSize = New System.Windows.Forms.CheckBox
        Me.chkDisableThumbnailCache = New System.Windows.Forms.CheckBox
        Me.chkThumbnailQuality = New System.Windows.Forms.CheckBox
        Me.chkMaxRecentDocs = New System.Windows.Forms.CheckBox
        Me.chkShowVolumeIcon = New System.Windows.Forms.CheckBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.chkFilterFilesWithUnknownExtensions = New System.Windows.Forms.CheckBox
        Me.chkUseAdvancedSearchAlways = New System.Windows.Forms.CheckBox
        Me.chkWheelScrollLines = New System.Windows.Forms.CheckBox
        Me.btnHotTracking = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnRePerSet = New System.Windows.Forms.Button
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.gbPerSet = New System.Windows.Forms.GroupBox
        Me.cboWheelScrollLines = New System.Windows.Forms.ComboBox
        Me.nudWheelScrollLines = New System.Windows.Forms.NumericUpDown
        Me.picCaretWidth = New System.Windows.Forms.PictureBox
        Me.nudCaretWidth = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtDefCompany = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtDefName = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtOSVer = New System.Windows.Forms.TextBox
        Me.txtOSBuildNumber = New System.Windows.Forms.TextBox
        Me.picOpenSetupPath = New System.Windows.Forms.PictureBox
        Me.txtSourcePath = New System.Windows.Forms.TextBox
        Me.txtRegisteredOrganization = New System.Windows.Forms.TextBox
        Me.txtRegisteredOwner = New System.Windows.Forms.TextBox
        Me.txtProductId = New System.Windows.Forms.TextBox
        Me.txtComputerName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.nudThumbnailQuality = New System.Windows.Forms.NumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.nudThumbnailSize = New System.Windows.Forms.NumericUpDown
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.btnCompressCol = New System.Windows.Forms.Button
        Me.btnEncryptCol = New System.Windows.Forms.Button
        Me.picMyXP2 = New System.Windows.Forms.PictureBox
        Me.btnRestoreExplore = New System.Windows.Forms.Button
        Me.btnSaveExplore = New System.Windows.Forms.Button
        Me.cbShowDriveLettersFirst = New System.Windows.Forms.ComboBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.nudMaxRecentDocs = New System.Windows.Forms.NumericUpDown
        Me.picLine2 = New System.Windows.Forms.PictureBox
        Me.btnRestoreDM = New System.Windows.Forms.Button
        Me.picMyXP3 = New System.Windows.Forms.PictureBox
        Me.BtnSaveDM = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.trkbarMenuShowTime = New System.Windows.Forms.TrackBar
        Me.livStartMenu = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ilSM = New System.Windows.Forms.ImageList(Me.components)
        Me.chkNoUserNameInStartMenu = New System.Windows.Forms.CheckBox
        Me.chkNoStartMenuMFUprogramsList = New System.Windows.Forms.CheckBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.picMyXP4 = New System.Windows.Forms.PictureBox
        Me.picLine3 = New System.Windows.Forms.PictureBox
        Me.btnRestoreDesktop = New System.Windows.Forms.Button
        Me.btnSaveDesktop = New System.Windows.Forms.Button
        Me.chkNoIsShortcut = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.nudCoolSwitchColumns = New System.Windows.Forms.NumericUpDown
        Me.Label20 = New System.Windows.Forms.Label
        Me.nudCoolSwitchRows = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.btnRecNotifySave = New System.Windows.Forms.Button
        Me.picMyXP5 = New System.Windows.Forms.PictureBox
        Me.gbNotify = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.cboTimeFormat = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtTimeText = New System.Windows.Forms.TextBox
        Me.BtnNotifySave = New System.Windows.Forms.Button
        Me.gbTaskbar = New System.Windows.Forms.GroupBox
        Me.nudTaskbarGroupSize = New System.Windows.Forms.NumericUpDown
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnSaveOEM = New System.Windows.Forms.Button
        Me.btnRecOEM = New System.Windows.Forms.Button
        Me.btnView = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtModel = New System.Windows.Forms.TextBox
        Me.lblModel = New System.Windows.Forms.Label
        Me.lblManufacturer = New System.Windows.Forms.Label
        Me.txtManufacturer = New System.Windows.Forms.TextBox
        Me.txtSupportInfo = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnFindOEMPic = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.picOEM = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnBgDefault = New System.Windows.Forms.Button
        Me.picOpenLogonWP = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtLogonWallpaperPath = New System.Windows.Forms.TextBox
        Me.picLogonWallpaper = New System.Windows.Forms.PictureBox
        Me.btnSaveLgWp = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.ilTab = New System.Windows.Forms.ImageList(Me.components)
        Me.OFDOEM = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picMyXP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPerSet.SuspendLayout()
        CType(Me.nudWheelScrollLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCaretWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCaretWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picOpenSetupPath, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.nudThumbnailQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThumbnailSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.picMyXP2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.nudMaxRecentDocs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyXP3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.trkbarMenuShowTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.picMyXP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLine3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.nudCoolSwitchColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCoolSwitchRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyXP5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbNotify.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.gbTaskbar.SuspendLayout()
        CType(Me.nudTaskbarGroupSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.picOEM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.picOpenLogonWP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogonWallpaper, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'chkCaretWidth
        '
        Me.chkCaretWidth.AutoSize = True
        Me.chkCaretWidth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCaretWidth.Location = New System.Drawing.Point(225, 69)
        Me.chkCaretWidth.Name = "chkCaretWidth"
        Me.chkCaretWidth.Size = New System.Drawing.Size(126, 17)
        Me.chkCaretWidth.TabIndex = 4
        Me.chkCaretWidth.Text = "改变光标符号宽度"
        Me.ToolTip1.SetToolTip(Me.chkCaretWidth, "当您在Windows中编辑文本时,一个闪动的光标显示编辑的" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "位置.光标的宽度默认是一个像素.如果您发现不容易发现" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "这" & _
                "个闪动的光标,您可以改变其宽度.需重新启动.")
        '
        'chkEventLog
        '
        Me.chkEventLog.AutoSize = True
        Me.chkEventLog.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEventLog.Location = New System.Drawing.Point(225, 21)
        Me.chkEventLog.Name = "chkEventLog"
        Me.chkEventLog.Size = New System.Drawing.Size(174, 17)
        Me.chkEventLog.TabIndex = 6
        Me.chkEventLog.Text = "禁止在日记中记录打印事件"
        Me.ToolTip1.SetToolTip(Me.chkEventLog, "通常Windows在日记中记录每一项打印工作,这会使日记存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有很多冗余的信息.")
        '
        'chkSFCDisable
        '
        Me.chkSFCDisable.AutoSize = True
        Me.chkSFCDisable.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSFCDisable.Location = New System.Drawing.Point(26, 21)
        Me.chkSFCDisable.Name = "chkSFCDisable"
        Me.chkSFCDisable.Size = New System.Drawing.Size(180, 17)
        Me.chkSFCDisable.TabIndex = 2
        Me.chkSFCDisable.Text = "关闭Windows的文件保护功能"
        Me.ToolTip1.SetToolTip(Me.chkSFCDisable, "Windows 2000和XP包括一个叫Windows文件保护(WFP)的特" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "性,系统文件检查可以用来保持一些通用的DLL版本的一致" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "性,WFP是其中的一部分.这个特性有时也会防" & _
                "碍一些改变" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "系统文件的正确尝试,这里您可以关闭这个功能.")
        '
        'chkNoLowDiskSpaceChecks
        '
        Me.chkNoLowDiskSpaceChecks.AutoSize = True
        Me.chkNoLowDiskSpaceChecks.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoLowDiskSpaceChecks.Location = New System.Drawing.Point(26, 45)
        Me.chkNoLowDiskSpaceChecks.Name = "chkNoLowDiskSpaceChecks"
        Me.chkNoLowDiskSpaceChecks.Size = New System.Drawing.Size(150, 17)
        Me.chkNoLowDiskSpaceChecks.TabIndex = 5
        Me.chkNoLowDiskSpaceChecks.Text = "禁止磁盘空间不足警告"
        Me.ToolTip1.SetToolTip(Me.chkNoLowDiskSpaceChecks, "开启此项功能可以禁止您的硬盘快满时系统发出警告.")
        '
        'chkMinAnimate
        '
        Me.chkMinAnimate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMinAnimate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkMinAnimate.Location = New System.Drawing.Point(222, 227)
        Me.chkMinAnimate.Name = "chkMinAnimate"
        Me.chkMinAnimate.Size = New System.Drawing.Size(171, 18)
        Me.chkMinAnimate.TabIndex = 67
        Me.chkMinAnimate.Text = "关闭开始菜单的动画效果"
        Me.ToolTip1.SetToolTip(Me.chkMinAnimate, "此选项可以关闭开始菜单的动画效果,以减少耗费系统资源.")
        '
        'chkSmoothScroll
        '
        Me.chkSmoothScroll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSmoothScroll.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkSmoothScroll.Location = New System.Drawing.Point(222, 203)
        Me.chkSmoothScroll.Name = "chkSmoothScroll"
        Me.chkSmoothScroll.Size = New System.Drawing.Size(181, 20)
        Me.chkSmoothScroll.TabIndex = 66
        Me.chkSmoothScroll.Text = "开启菜单平滑卷动效果"
        Me.ToolTip1.SetToolTip(Me.chkSmoothScroll, "此项功能用于开启菜单的平滑卷动效果,但这将耗费系统资源.")
        '
        'chkNoTrayItemsDisplay
        '
        Me.chkNoTrayItemsDisplay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoTrayItemsDisplay.Location = New System.Drawing.Point(275, 18)
        Me.chkNoTrayItemsDisplay.Name = "chkNoTrayItemsDisplay"
        Me.chkNoTrayItemsDisplay.Size = New System.Drawing.Size(170, 18)
        Me.chkNoTrayItemsDisplay.TabIndex = 12
        Me.chkNoTrayItemsDisplay.Text = "隐藏通知区域中的所有图标"
        Me.ToolTip1.SetToolTip(Me.chkNoTrayItemsDisplay, "启用该项可以隐藏通知区域中的所有图标.")
        '
        'chkHideClock
        '
        Me.chkHideClock.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkHideClock.Location = New System.Drawing.Point(13, 39)
        Me.chkHideClock.Name = "chkHideClock"
        Me.chkHideClock.Size = New System.Drawing.Size(147, 18)
        Me.chkHideClock.TabIndex = 11
        Me.chkHideClock.Text = "隐藏通知区域中的时钟"
        Me.ToolTip1.SetToolTip(Me.chkHideClock, "启用该项可以隐藏通知区域中的时钟图标.")
        '
        'chkNoSMBalloonTip
        '
        Me.chkNoSMBalloonTip.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoSMBalloonTip.Location = New System.Drawing.Point(13, 60)
        Me.chkNoSMBalloonTip.Name = "chkNoSMBalloonTip"
        Me.chkNoSMBalloonTip.Size = New System.Drawing.Size(245, 18)
        Me.chkNoSMBalloonTip.TabIndex = 10
        Me.chkNoSMBalloonTip.Text = "取消开始菜单及通知区域的气球信息提示"
        Me.ToolTip1.SetToolTip(Me.chkNoSMBalloonTip, "启用该项可以禁止开始菜单及通知区域的不时弹出的气球信息提示.")
        '
        'chkNoAutoTrayNotify
        '
        Me.chkNoAutoTrayNotify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoAutoTrayNotify.Location = New System.Drawing.Point(13, 18)
        Me.chkNoAutoTrayNotify.Name = "chkNoAutoTrayNotify"
        Me.chkNoAutoTrayNotify.Size = New System.Drawing.Size(184, 18)
        Me.chkNoAutoTrayNotify.TabIndex = 9
        Me.chkNoAutoTrayNotify.Text = "展开通知区域并显示所有图标"
        Me.ToolTip1.SetToolTip(Me.chkNoAutoTrayNotify, "启用该项可以使通知区域中的图标全部显示出来.")
        '
        'chkMinWidth
        '
        Me.chkMinWidth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMinWidth.Location = New System.Drawing.Point(13, 18)
        Me.chkMinWidth.Name = "chkMinWidth"
        Me.chkMinWidth.Size = New System.Drawing.Size(154, 19)
        Me.chkMinWidth.TabIndex = 1
        Me.chkMinWidth.Text = "缩小任务栏按钮的尺寸"
        Me.ToolTip1.SetToolTip(Me.chkMinWidth, "您的任务条中的最小化按钮包含一个图标及一小段不完全的标题," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "这个设置可以删除文本减小按钮尺寸.需要重新启动")
        '
        'chkNoTrayContextMenu
        '
        Me.chkNoTrayContextMenu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoTrayContextMenu.Location = New System.Drawing.Point(13, 58)
        Me.chkNoTrayContextMenu.Name = "chkNoTrayContextMenu"
        Me.chkNoTrayContextMenu.Size = New System.Drawing.Size(246, 19)
        Me.chkNoTrayContextMenu.TabIndex = 4
        Me.chkNoTrayContextMenu.Text = "屏蔽鼠标右击任务栏及开始按钮弹出菜单"
        Me.ToolTip1.SetToolTip(Me.chkNoTrayContextMenu, "启用该项后,在任务栏及开始按钮上点击鼠标右键不会弹出菜单.")
        '
        'chkTaskbarGroupSize
        '
        Me.chkTaskbarGroupSize.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTaskbarGroupSize.Location = New System.Drawing.Point(13, 78)
        Me.chkTaskbarGroupSize.Name = "chkTaskbarGroupSize"
        Me.chkTaskbarGroupSize.Size = New System.Drawing.Size(275, 19)
        Me.chkTaskbarGroupSize.TabIndex = 6
        Me.chkTaskbarGroupSize.Text = "开启‘分组相似任务栏按钮’需打开窗口的数量"
        Me.ToolTip1.SetToolTip(Me.chkTaskbarGroupSize, "该项可以设置当某种窗口达到一个数量后,才激活""分组相似任务栏按钮"".")
        '
        'chkNoToolbarsOnTaskbar
        '
        Me.chkNoToolbarsOnTaskbar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoToolbarsOnTaskbar.Location = New System.Drawing.Point(276, 18)
        Me.chkNoToolbarsOnTaskbar.Name = "chkNoToolbarsOnTaskbar"
        Me.chkNoToolbarsOnTaskbar.Size = New System.Drawing.Size(195, 19)
        Me.chkNoToolbarsOnTaskbar.TabIndex = 3
        Me.chkNoToolbarsOnTaskbar.Text = "在任务栏中不显示任何的工具栏"
        Me.ToolTip1.SetToolTip(Me.chkNoToolbarsOnTaskbar, "启用该项可以使任务栏中不显示任何的工具栏.")
        '
        'chkLockTaskbar
        '
        Me.chkLockTaskbar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkLockTaskbar.Location = New System.Drawing.Point(13, 38)
        Me.chkLockTaskbar.Name = "chkLockTaskbar"
        Me.chkLockTaskbar.Size = New System.Drawing.Size(226, 19)
        Me.chkLockTaskbar.TabIndex = 2
        Me.chkLockTaskbar.Text = "禁用右击任务栏中的‘锁定任务栏’项"
        Me.ToolTip1.SetToolTip(Me.chkLockTaskbar, "启用该项可以禁用锁定任务栏的选项.")
        '
        'chkNoTaskGrouping
        '
        Me.chkNoTaskGrouping.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoTaskGrouping.Location = New System.Drawing.Point(276, 38)
        Me.chkNoTaskGrouping.Name = "chkNoTaskGrouping"
        Me.chkNoTaskGrouping.Size = New System.Drawing.Size(182, 19)
        Me.chkNoTaskGrouping.TabIndex = 5
        Me.chkNoTaskGrouping.Text = "禁用‘分组相似任务栏按钮’"
        Me.ToolTip1.SetToolTip(Me.chkNoTaskGrouping, "启用该功能后,系统不会将相似的窗口条目集合在一起或" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "作为单个按钮显示在任务栏上.")
        '
        'chkBeep
        '
        Me.chkBeep.AutoSize = True
        Me.chkBeep.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBeep.Location = New System.Drawing.Point(225, 45)
        Me.chkBeep.Name = "chkBeep"
        Me.chkBeep.Size = New System.Drawing.Size(126, 17)
        Me.chkBeep.TabIndex = 13
        Me.chkBeep.Text = "禁用所有系统铃声"
        Me.ToolTip1.SetToolTip(Me.chkBeep, "该项可以禁止主机发出声音")
        '
        'chkStart_ScrollPrograms
        '
        Me.chkStart_ScrollPrograms.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStart_ScrollPrograms.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkStart_ScrollPrograms.Location = New System.Drawing.Point(222, 157)
        Me.chkStart_ScrollPrograms.Name = "chkStart_ScrollPrograms"
        Me.chkStart_ScrollPrograms.Size = New System.Drawing.Size(129, 20)
        Me.chkStart_ScrollPrograms.TabIndex = 107
        Me.chkStart_ScrollPrograms.Text = "单列显示所有程序"
        Me.ToolTip1.SetToolTip(Me.chkStart_ScrollPrograms, "设置在开始菜单中是单列还是多列显示所有程序")
        '
        'chkNoSaveSettings
        '
        Me.chkNoSaveSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoSaveSettings.Location = New System.Drawing.Point(31, 271)
        Me.chkNoSaveSettings.Name = "chkNoSaveSettings"
        Me.chkNoSaveSettings.Size = New System.Drawing.Size(184, 21)
        Me.chkNoSaveSettings.TabIndex = 14
        Me.chkNoSaveSettings.Text = "退出系统时禁止更改桌面设置"
        Me.ToolTip1.SetToolTip(Me.chkNoSaveSettings, "当退出Windows时,系统通常会保存桌面布局,包括图标位置" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "、外观等参数以及任务栏等设置,启用该项可以禁止系" & _
                "统" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "改变您的桌面配置.")
        '
        'chkNoChangingWallPaper
        '
        Me.chkNoChangingWallPaper.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoChangingWallPaper.Location = New System.Drawing.Point(31, 139)
        Me.chkNoChangingWallPaper.Name = "chkNoChangingWallPaper"
        Me.chkNoChangingWallPaper.Size = New System.Drawing.Size(160, 21)
        Me.chkNoChangingWallPaper.TabIndex = 7
        Me.chkNoChangingWallPaper.Text = "禁止更改桌面墙纸"
        Me.ToolTip1.SetToolTip(Me.chkNoChangingWallPaper, "启用该项可以禁止其它人更改您的桌面背景.")
        '
        'chkNoDispCPL
        '
        Me.chkNoDispCPL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoDispCPL.Location = New System.Drawing.Point(31, 238)
        Me.chkNoDispCPL.Name = "chkNoDispCPL"
        Me.chkNoDispCPL.Size = New System.Drawing.Size(160, 21)
        Me.chkNoDispCPL.TabIndex = 12
        Me.chkNoDispCPL.Text = "禁用'显示'控制面板"
        Me.ToolTip1.SetToolTip(Me.chkNoDispCPL, "启用该项用以屏蔽对显示属性的访问.")
        '
        'chkNoDesktop
        '
        Me.chkNoDesktop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoDesktop.Location = New System.Drawing.Point(31, 172)
        Me.chkNoDesktop.Name = "chkNoDesktop"
        Me.chkNoDesktop.Size = New System.Drawing.Size(160, 21)
        Me.chkNoDesktop.TabIndex = 8
        Me.chkNoDesktop.Text = "屏蔽桌面图标及功能"
        Me.ToolTip1.SetToolTip(Me.chkNoDesktop, "启用该项可以隐藏所有桌面图标并禁用所有桌面功能.")
        '
        'chkNoDesktopCleanupWizard
        '
        Me.chkNoDesktopCleanupWizard.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoDesktopCleanupWizard.Location = New System.Drawing.Point(31, 205)
        Me.chkNoDesktopCleanupWizard.Name = "chkNoDesktopCleanupWizard"
        Me.chkNoDesktopCleanupWizard.Size = New System.Drawing.Size(125, 21)
        Me.chkNoDesktopCleanupWizard.TabIndex = 9
        Me.chkNoDesktopCleanupWizard.Text = "屏蔽桌面清理向导"
        Me.ToolTip1.SetToolTip(Me.chkNoDesktopCleanupWizard, "启用该项用以屏蔽对桌面的清理改动.")
        '
        'chkDesktopProcess
        '
        Me.chkDesktopProcess.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDesktopProcess.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkDesktopProcess.Location = New System.Drawing.Point(31, 304)
        Me.chkDesktopProcess.Name = "chkDesktopProcess"
        Me.chkDesktopProcess.Size = New System.Drawing.Size(245, 21)
        Me.chkDesktopProcess.TabIndex = 73
        Me.chkDesktopProcess.Text = "开机时为桌面和Explorer创建独立的进程"
        Me.ToolTip1.SetToolTip(Me.chkDesktopProcess, "windows默认创建一个包含桌面、任务栏及其它浏览器实" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "例的多线程Explorerf进程,如果一个实例失败,则都失败." & Global.Microsoft.VisualBasic.ChrW(13) & _
                Global.Microsoft.VisualBasic.ChrW(10) & "开启此项功能可以为桌面和浏览器创建独立的线程,可以提" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "高其稳定性.")
        '
        'chkPaintDesktopVersion
        '
        Me.chkPaintDesktopVersion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPaintDesktopVersion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkPaintDesktopVersion.Location = New System.Drawing.Point(31, 17)
        Me.chkPaintDesktopVersion.Name = "chkPaintDesktopVersion"
        Me.chkPaintDesktopVersion.Size = New System.Drawing.Size(184, 20)
        Me.chkPaintDesktopVersion.TabIndex = 71
        Me.chkPaintDesktopVersion.Text = "在桌面上显示操作系统版本号"
        Me.ToolTip1.SetToolTip(Me.chkPaintDesktopVersion, "启用该项可以将你的Windows的版本号在桌面的右下角显示出来.")
        '
        'chkNoChangeStartMenu
        '
        Me.chkNoChangeStartMenu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoChangeStartMenu.Location = New System.Drawing.Point(222, 135)
        Me.chkNoChangeStartMenu.Name = "chkNoChangeStartMenu"
        Me.chkNoChangeStartMenu.Size = New System.Drawing.Size(200, 18)
        Me.chkNoChangeStartMenu.TabIndex = 5
        Me.chkNoChangeStartMenu.Text = "禁止在开始菜单中手动修改项目"
        Me.ToolTip1.SetToolTip(Me.chkNoChangeStartMenu, "该项可以禁止用户在开始菜单中拖拽及鼠标右击项目")
        '
        'chkDisablePersonalDirChange
        '
        Me.chkDisablePersonalDirChange.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisablePersonalDirChange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisablePersonalDirChange.Location = New System.Drawing.Point(222, 181)
        Me.chkDisablePersonalDirChange.Name = "chkDisablePersonalDirChange"
        Me.chkDisablePersonalDirChange.Size = New System.Drawing.Size(200, 18)
        Me.chkDisablePersonalDirChange.TabIndex = 2
        Me.chkDisablePersonalDirChange.Text = "禁止更改'我的文档'目录位置"
        Me.ToolTip1.SetToolTip(Me.chkDisablePersonalDirChange, "该项禁止用户更改'我的文档'文件夹所处的路径位置.")
        '
        'chkShowInfoTip
        '
        Me.chkShowInfoTip.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkShowInfoTip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkShowInfoTip.Location = New System.Drawing.Point(31, 109)
        Me.chkShowInfoTip.Name = "chkShowInfoTip"
        Me.chkShowInfoTip.Size = New System.Drawing.Size(151, 18)
        Me.chkShowInfoTip.TabIndex = 108
        Me.chkShowInfoTip.Text = "禁止快捷方式显示提示"
        Me.ToolTip1.SetToolTip(Me.chkShowInfoTip, "当鼠标停在快捷方式上时会显示此链接的提示内容,启用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "该项可禁止显示该提示内容.")
        '
        'chkLink
        '
        Me.chkLink.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkLink.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkLink.Location = New System.Drawing.Point(31, 79)
        Me.chkLink.Name = "chkLink"
        Me.chkLink.Size = New System.Drawing.Size(229, 18)
        Me.chkLink.TabIndex = 107
        Me.chkLink.Text = "创建快捷方式时不产生""快捷方式""字样"
        Me.ToolTip1.SetToolTip(Me.chkLink, "通常在创建快捷方式时,会在快捷名称前添加""快捷方式""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "字样,启用该项可以禁止产生该字样.注意:在重新启动前" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
                "不要再创建任何快捷方式!")
        '
        'chkShowDriveLettersFirst
        '
        Me.chkShowDriveLettersFirst.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkShowDriveLettersFirst.Location = New System.Drawing.Point(29, 128)
        Me.chkShowDriveLettersFirst.Name = "chkShowDriveLettersFirst"
        Me.chkShowDriveLettersFirst.Size = New System.Drawing.Size(82, 14)
        Me.chkShowDriveLettersFirst.TabIndex = 23
        Me.chkShowDriveLettersFirst.Text = "驱动器盘符"
        Me.ToolTip1.SetToolTip(Me.chkShowDriveLettersFirst, "如果您的本地或映射驱动器的名字(卷标)很长,看后面的" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "驱动器盘符很不方便.本设置可以将盘符显示在前面.")
        '
        'chkAutoRefurbishWindow
        '
        Me.chkAutoRefurbishWindow.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoRefurbishWindow.Location = New System.Drawing.Point(29, 44)
        Me.chkAutoRefurbishWindow.Name = "chkAutoRefurbishWindow"
        Me.chkAutoRefurbishWindow.Size = New System.Drawing.Size(144, 14)
        Me.chkAutoRefurbishWindow.TabIndex = 21
        Me.chkAutoRefurbishWindow.Text = "自动刷新窗口的内容"
        Me.ToolTip1.SetToolTip(Me.chkAutoRefurbishWindow, "启用该项可以使资源管理器在文件或文件夹的改变后自动更新显示.")
        '
        'chkAppendCompletion
        '
        Me.chkAppendCompletion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAppendCompletion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkAppendCompletion.Location = New System.Drawing.Point(29, 16)
        Me.chkAppendCompletion.Name = "chkAppendCompletion"
        Me.chkAppendCompletion.Size = New System.Drawing.Size(186, 14)
        Me.chkAppendCompletion.TabIndex = 20
        Me.chkAppendCompletion.Text = "打开浏览器自动文本完成功能"
        Me.ToolTip1.SetToolTip(Me.chkAppendCompletion, "启用该功能后,Windows浏览器会自动在您输入的文本后面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "添加以前曾输入过的匹配内容,并显示一个可用的下拉列表.")
        '
        'chkPersistBrowsers
        '
        Me.chkPersistBrowsers.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPersistBrowsers.Location = New System.Drawing.Point(30, 72)
        Me.chkPersistBrowsers.Name = "chkPersistBrowsers"
        Me.chkPersistBrowsers.Size = New System.Drawing.Size(253, 14)
        Me.chkPersistBrowsers.TabIndex = 24
        Me.chkPersistBrowsers.Text = "启动后自动打开上一次退出时打开的文件夹"
        Me.ToolTip1.SetToolTip(Me.chkPersistBrowsers, "当您关闭系统时未关闭打开的文件夹,则重启后自动打开此文件夹.")
        '
        'chkShellNoRoam
        '
        Me.chkShellNoRoam.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkShellNoRoam.Location = New System.Drawing.Point(30, 100)
        Me.chkShellNoRoam.Name = "chkShellNoRoam"
        Me.chkShellNoRoam.Size = New System.Drawing.Size(199, 14)
        Me.chkShellNoRoam.TabIndex = 25
        Me.chkShellNoRoam.Text = "让系统记住更多的文件视图设置"
        Me.ToolTip1.SetToolTip(Me.chkShellNoRoam, "系统默认能记住400个上次打开的文件夹视图设置(如大图" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "标、详细资料等),启用该项可使系统记住1000个文件夹的" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "视图设置.")
        '
        'lblEncryptCol
        '
        Me.lblEncryptCol.AutoSize = True
        Me.lblEncryptCol.Location = New System.Drawing.Point(36, 46)
        Me.lblEncryptCol.Name = "lblEncryptCol"
        Me.lblEncryptCol.Size = New System.Drawing.Size(197, 12)
        Me.lblEncryptCol.TabIndex = 30
        Me.lblEncryptCol.Text = "NTFS系统中的加密文件或文件夹颜色"
        Me.ToolTip1.SetToolTip(Me.lblEncryptCol, "当一个NTFS文件或文件夹被加密后,浏览器会用一个不同的" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "颜色显示它,这个设置决定使用哪个颜色(需要重新启动).")
        '
        'lblCompressCol
        '
        Me.lblCompressCol.AutoSize = True
        Me.lblCompressCol.Location = New System.Drawing.Point(36, 22)
        Me.lblCompressCol.Name = "lblCompressCol"
        Me.lblCompressCol.Size = New System.Drawing.Size(197, 12)
        Me.lblCompressCol.TabIndex = 29
        Me.lblCompressCol.Text = "NTFS系统中的压缩文件或文件夹颜色"
        Me.ToolTip1.SetToolTip(Me.lblCompressCol, "当一个NTFS文件或文件夹被压缩后,浏览器会用一个不同的" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "颜色显示它,这个设置决定使用哪个颜色(需要重新启动).")
        '
        'lblHotTracking
        '
        Me.lblHotTracking.AutoSize = True
        Me.lblHotTracking.Location = New System.Drawing.Point(34, 72)
        Me.lblHotTracking.Name = "lblHotTracking"
        Me.lblHotTracking.Size = New System.Drawing.Size(209, 12)
        Me.lblHotTracking.TabIndex = 31
        Me.lblHotTracking.Text = "鼠标移动到单击的文件或文件夹上颜色"
        Me.ToolTip1.SetToolTip(Me.lblHotTracking, "这个设置可以改变当使用单击模式时,当前文件或文件夹" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "的链接颜色(需要重新启动).")
        '
        'chkVerboseStatus
        '
        Me.chkVerboseStatus.AutoSize = True
        Me.chkVerboseStatus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkVerboseStatus.Location = New System.Drawing.Point(26, 69)
        Me.chkVerboseStatus.Name = "chkVerboseStatus"
        Me.chkVerboseStatus.Size = New System.Drawing.Size(150, 17)
        Me.chkVerboseStatus.TabIndex = 21
        Me.chkVerboseStatus.Text = "显示详细的开关机信息"
        Me.ToolTip1.SetToolTip(Me.chkVerboseStatus, "这个设置可以让Windows显示详细的启动、关机、登录及" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注销的状态信息.这对诊断启动、关机慢等故障很有帮助.")
        '
        'chkFullScreen
        '
        Me.chkFullScreen.AutoSize = True
        Me.chkFullScreen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFullScreen.Location = New System.Drawing.Point(26, 93)
        Me.chkFullScreen.Name = "chkFullScreen"
        Me.chkFullScreen.Size = New System.Drawing.Size(168, 17)
        Me.chkFullScreen.TabIndex = 22
        Me.chkFullScreen.Text = "全屏幕运行控制台（DOS）"
        Me.ToolTip1.SetToolTip(Me.chkFullScreen, "这个设置可以让控制台全屏幕运行.")
        '
        'chkThumbnailSize
        '
        Me.chkThumbnailSize.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkThumbnailSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkThumbnailSize.Location = New System.Drawing.Point(18, 21)
        Me.chkThumbnailSize.Name = "chkThumbnailSize"
        Me.chkThumbnailSize.Size = New System.Drawing.Size(120, 18)
        Me.chkThumbnailSize.TabIndex = 72
        Me.chkThumbnailSize.Text = "浏览的缩略图尺寸"
        Me.ToolTip1.SetToolTip(Me.chkThumbnailSize, "该项设置可以设定在浏览器中的缩略图尺寸.")
        '
        'chkDisableThumbnailCache
        '
        Me.chkDisableThumbnailCache.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableThumbnailCache.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkDisableThumbnailCache.Location = New System.Drawing.Point(18, 52)
        Me.chkDisableThumbnailCache.Name = "chkDisableThumbnailCache"
        Me.chkDisableThumbnailCache.Size = New System.Drawing.Size(178, 14)
        Me.chkDisableThumbnailCache.TabIndex = 75
        Me.chkDisableThumbnailCache.Text = "禁止系统生成Thumbs.db文件"
        Me.ToolTip1.SetToolTip(Me.chkDisableThumbnailCache, resources.GetString("chkDisableThumbnailCache.ToolTip"))
        '
        'chkThumbnailQuality
        '
        Me.chkThumbnailQuality.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkThumbnailQuality.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkThumbnailQuality.Location = New System.Drawing.Point(279, 23)
        Me.chkThumbnailQuality.Name = "chkThumbnailQuality"
        Me.chkThumbnailQuality.Size = New System.Drawing.Size(123, 18)
        Me.chkThumbnailQuality.TabIndex = 76
        Me.chkThumbnailQuality.Text = "浏览的缩略图质量"
        Me.ToolTip1.SetToolTip(Me.chkThumbnailQuality, "设定缩略图质量,质量越好就越占用更多的内存及磁盘.")
        '
        'chkMaxRecentDocs
        '
        Me.chkMaxRecentDocs.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMaxRecentDocs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkMaxRecentDocs.Location = New System.Drawing.Point(222, 249)
        Me.chkMaxRecentDocs.Name = "chkMaxRecentDocs"
        Me.chkMaxRecentDocs.Size = New System.Drawing.Size(167, 18)
        Me.chkMaxRecentDocs.TabIndex = 113
        Me.chkMaxRecentDocs.Text = "更改我最近的文档显示数量"
        Me.ToolTip1.SetToolTip(Me.chkMaxRecentDocs, "此选项可以指定开始菜单中的我最近文档保存的项目数量（默认是15）.")
        '
        'chkShowVolumeIcon
        '
        Me.chkShowVolumeIcon.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkShowVolumeIcon.Location = New System.Drawing.Point(275, 39)
        Me.chkShowVolumeIcon.Name = "chkShowVolumeIcon"
        Me.chkShowVolumeIcon.Size = New System.Drawing.Size(184, 18)
        Me.chkShowVolumeIcon.TabIndex = 13
        Me.chkShowVolumeIcon.Text = "禁止在通知区域显示音量图标"
        Me.ToolTip1.SetToolTip(Me.chkShowVolumeIcon, "启用该项使通知区域不显示音量图标.")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(17, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(173, 45)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "该设置控制您按ALT+TAB键后的任务转换窗口大小(行及列数),需重新启动.")
        '
        'chkFilterFilesWithUnknownExtensions
        '
        Me.chkFilterFilesWithUnknownExtensions.AutoSize = True
        Me.chkFilterFilesWithUnknownExtensions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFilterFilesWithUnknownExtensions.Location = New System.Drawing.Point(26, 117)
        Me.chkFilterFilesWithUnknownExtensions.Name = "chkFilterFilesWithUnknownExtensions"
        Me.chkFilterFilesWithUnknownExtensions.Size = New System.Drawing.Size(126, 17)
        Me.chkFilterFilesWithUnknownExtensions.TabIndex = 23
        Me.chkFilterFilesWithUnknownExtensions.Text = "搜索所有文件类型"
        Me.ToolTip1.SetToolTip(Me.chkFilterFilesWithUnknownExtensions, "当使用""文件中的一个字或词组""搜索条件搜索文件时," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "系统默认不会搜索那些没有注册的文件类型(如 .h等类型" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "的文件" & _
                "),打开此项可以让系统搜索所有类型的文件.")
        '
        'chkUseAdvancedSearchAlways
        '
        Me.chkUseAdvancedSearchAlways.AutoSize = True
        Me.chkUseAdvancedSearchAlways.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUseAdvancedSearchAlways.Location = New System.Drawing.Point(225, 93)
        Me.chkUseAdvancedSearchAlways.Name = "chkUseAdvancedSearchAlways"
        Me.chkUseAdvancedSearchAlways.Size = New System.Drawing.Size(222, 17)
        Me.chkUseAdvancedSearchAlways.TabIndex = 24
        Me.chkUseAdvancedSearchAlways.Text = "直接打开搜索所有文件和文件夹窗口"
        Me.ToolTip1.SetToolTip(Me.chkUseAdvancedSearchAlways, "打开此选项,当点击搜索时,系统可以直接打开最常用的搜" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "索所有文件和文件夹窗口,而不是先打开搜索选项窗口.")
        '
        'chkWheelScrollLines
        '
        Me.chkWheelScrollLines.AutoSize = True
        Me.chkWheelScrollLines.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkWheelScrollLines.Location = New System.Drawing.Point(225, 117)
        Me.chkWheelScrollLines.Name = "chkWheelScrollLines"
        Me.chkWheelScrollLines.Size = New System.Drawing.Size(138, 17)
        Me.chkWheelScrollLines.TabIndex = 155
        Me.chkWheelScrollLines.Text = "鼠标滚轮滚动的行数"
        Me.ToolTip1.SetToolTip(Me.chkWheelScrollLines, "在Windows中,每滚动一次鼠标滚轮文档会滚动三行,在这里您" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "能改变每次滚动的行数.-1表示滚动一页;0表示不滚动;其它数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "值则表示具体的行数(需注销或重启)." &
                "")
        '
        'btnHotTracking
        '
        Me.btnHotTracking.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHotTracking.Location = New System.Drawing.Point(275, 66)
        Me.btnHotTracking.Name = "btnHotTracking"
        Me.btnHotTracking.Size = New System.Drawing.Size(80, 18)
        Me.btnHotTracking.TabIndex = 28
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ilTab
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(535, 428)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(527, 397)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "系统个性"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnRePerSet)
        Me.Panel1.Controls.Add(Me.picMyXP1)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.gbPerSet)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(527, 397)
        Me.Panel1.TabIndex = 0
        '
        'btnRePerSet
        '
        Me.btnRePerSet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRePerSet.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRePerSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRePerSet.Location = New System.Drawing.Point(321, 367)
        Me.btnRePerSet.Name = "btnRePerSet"
        Me.btnRePerSet.Size = New System.Drawing.Size(87, 23)
        Me.btnRePerSet.TabIndex = 140
        Me.btnRePerSet.Text = "恢复默认"
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 142
        Me.picMyXP1.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSave.Location = New System.Drawing.Point(420, 367)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(87, 23)
        Me.btnSave.TabIndex = 141
        Me.btnSave.Text = "保存"
        '
        'gbPerSet
        '
        Me.gbPerSet.Controls.Add(Me.cboWheelScrollLines)
        Me.gbPerSet.Controls.Add(Me.nudWheelScrollLines)
        Me.gbPerSet.Controls.Add(Me.chkWheelScrollLines)
        Me.gbPerSet.Controls.Add(Me.chkUseAdvancedSearchAlways)
        Me.gbPerSet.Controls.Add(Me.chkFilterFilesWithUnknownExtensions)
        Me.gbPerSet.Controls.Add(Me.chkFullScreen)
        Me.gbPerSet.Controls.Add(Me.chkVerboseStatus)
        Me.gbPerSet.Controls.Add(Me.chkBeep)
        Me.gbPerSet.Controls.Add(Me.picCaretWidth)
        Me.gbPerSet.Controls.Add(Me.nudCaretWidth)
        Me.gbPerSet.Controls.Add(Me.chkCaretWidth)
        Me.gbPerSet.Controls.Add(Me.chkEventLog)
        Me.gbPerSet.Controls.Add(Me.chkSFCDisable)
        Me.gbPerSet.Controls.Add(Me.chkNoLowDiskSpaceChecks)
        Me.gbPerSet.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbPerSet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.gbPerSet.Location = New System.Drawing.Point(10, 8)
        Me.gbPerSet.Name = "gbPerSet"
        Me.gbPerSet.Size = New System.Drawing.Size(506, 147)
        Me.gbPerSet.TabIndex = 138
        Me.gbPerSet.TabStop = False
        Me.gbPerSet.Text = "个性设置"
        '
        'cboWheelScrollLines
        '
        Me.cboWheelScrollLines.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWheelScrollLines.Enabled = False
        Me.cboWheelScrollLines.FormattingEnabled = True
        Me.cboWheelScrollLines.Items.AddRange(New Object() {"一页", "禁止", "行数"})
        Me.cboWheelScrollLines.Location = New System.Drawing.Point(356, 114)
        Me.cboWheelScrollLines.Name = "cboWheelScrollLines"
        Me.cboWheelScrollLines.Size = New System.Drawing.Size(54, 20)
        Me.cboWheelScrollLines.TabIndex = 157
        '
        'nudWheelScrollLines
        '
        Me.nudWheelScrollLines.Enabled = False
        Me.nudWheelScrollLines.Location = New System.Drawing.Point(418, 113)
        Me.nudWheelScrollLines.Maximum = New Decimal(New Integer() {-2, 0, 0, 0})
        Me.nudWheelScrollLines.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudWheelScrollLines.Name = "nudWheelScrollLines"
        Me.nudWheelScrollLines.Size = New System.Drawing.Size(79, 21)
        Me.nudWheelScrollLines.TabIndex = 156
        Me.nudWheelScrollLines.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudWheelScrollLines.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'picCaretWidth
        '
        Me.picCaretWidth.BackColor = System.Drawing.Color.Black
        Me.picCaretWidth.Location = New System.Drawing.Point(403, 60)
        Me.picCaretWidth.Name = "picCaretWidth"
        Me.picCaretWidth.Size = New System.Drawing.Size(1, 14)
        Me.picCaretWidth.TabIndex = 12
        Me.picCaretWidth.TabStop = False
        '
        'nudCaretWidth
        '
        Me.nudCaretWidth.Enabled = False
        Me.nudCaretWidth.Location = New System.Drawing.Point(359, 58)
        Me.nudCaretWidth.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudCaretWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCaretWidth.Name = "nudCaretWidth"
        Me.nudCaretWidth.Size = New System.Drawing.Size(35, 21)
        Me.nudCaretWidth.TabIndex = 11
        Me.nudCaretWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudCaretWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtDefCompany)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txtDefName)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtOSVer)
        Me.GroupBox1.Controls.Add(Me.txtOSBuildNumber)
        Me.GroupBox1.Controls.Add(Me.picOpenSetupPath)
        Me.GroupBox1.Controls.Add(Me.txtSourcePath)
        Me.GroupBox1.Controls.Add(Me.txtRegisteredOrganization)
        Me.GroupBox1.Controls.Add(Me.txtRegisteredOwner)
        Me.GroupBox1.Controls.Add(Me.txtProductId)
        Me.GroupBox1.Controls.Add(Me.txtComputerName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox1.Location = New System.Drawing.Point(10, 161)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(506, 151)
        Me.GroupBox1.TabIndex = 139
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "更改操作系统和安装信息"
        '
        'txtDefCompany
        '
        Me.txtDefCompany.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtDefCompany.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDefCompany.Location = New System.Drawing.Point(335, 121)
        Me.txtDefCompany.Name = "txtDefCompany"
        Me.txtDefCompany.Size = New System.Drawing.Size(127, 21)
        Me.txtDefCompany.TabIndex = 134
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(259, 124)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 12)
        Me.Label18.TabIndex = 135
        Me.Label18.Text = "安装公司名："
        '
        'txtDefName
        '
        Me.txtDefName.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtDefName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDefName.Location = New System.Drawing.Point(104, 121)
        Me.txtDefName.Name = "txtDefName"
        Me.txtDefName.Size = New System.Drawing.Size(127, 21)
        Me.txtDefName.TabIndex = 132
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(21, 126)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 12)
        Me.Label16.TabIndex = 133
        Me.Label16.Text = "安装用户名："
        '
        'txtOSVer
        '
        Me.txtOSVer.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtOSVer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtOSVer.Location = New System.Drawing.Point(104, 19)
        Me.txtOSVer.Name = "txtOSVer"
        Me.txtOSVer.Size = New System.Drawing.Size(127, 21)
        Me.txtOSVer.TabIndex = 11
        '
        'txtOSBuildNumber
        '
        Me.txtOSBuildNumber.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtOSBuildNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtOSBuildNumber.Location = New System.Drawing.Point(335, 19)
        Me.txtOSBuildNumber.Name = "txtOSBuildNumber"
        Me.txtOSBuildNumber.Size = New System.Drawing.Size(127, 21)
        Me.txtOSBuildNumber.TabIndex = 12
        '
        'picOpenSetupPath
        '
        Me.picOpenSetupPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOpenSetupPath.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.picOpenSetupPath.Location = New System.Drawing.Point(468, 87)
        Me.picOpenSetupPath.Name = "picOpenSetupPath"
        Me.picOpenSetupPath.Size = New System.Drawing.Size(18, 17)
        Me.picOpenSetupPath.TabIndex = 131
        Me.picOpenSetupPath.TabStop = False
        '
        'txtSourcePath
        '
        Me.txtSourcePath.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtSourcePath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSourcePath.Location = New System.Drawing.Point(335, 87)
        Me.txtSourcePath.Name = "txtSourcePath"
        Me.txtSourcePath.Size = New System.Drawing.Size(127, 21)
        Me.txtSourcePath.TabIndex = 16
        '
        'txtRegisteredOrganization
        '
        Me.txtRegisteredOrganization.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtRegisteredOrganization.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtRegisteredOrganization.Location = New System.Drawing.Point(104, 87)
        Me.txtRegisteredOrganization.Name = "txtRegisteredOrganization"
        Me.txtRegisteredOrganization.Size = New System.Drawing.Size(127, 21)
        Me.txtRegisteredOrganization.TabIndex = 15
        '
        'txtRegisteredOwner
        '
        Me.txtRegisteredOwner.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtRegisteredOwner.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtRegisteredOwner.Location = New System.Drawing.Point(335, 53)
        Me.txtRegisteredOwner.Name = "txtRegisteredOwner"
        Me.txtRegisteredOwner.Size = New System.Drawing.Size(127, 21)
        Me.txtRegisteredOwner.TabIndex = 14
        '
        'txtProductId
        '
        Me.txtProductId.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.txtProductId.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtProductId.Location = New System.Drawing.Point(104, 53)
        Me.txtProductId.Name = "txtProductId"
        Me.txtProductId.Size = New System.Drawing.Size(127, 21)
        Me.txtProductId.TabIndex = 13
        '
        'txtComputerName
        '
        Me.txtComputerName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComputerName.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.txtComputerName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtComputerName.Location = New System.Drawing.Point(60, -92)
        Me.txtComputerName.Name = "txtComputerName"
        Me.txtComputerName.Size = New System.Drawing.Size(261, 21)
        Me.txtComputerName.TabIndex = 111
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(271, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 128
        Me.Label1.Text = "安装路径："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(33, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 126
        Me.Label10.Text = "注册组织："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(271, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 124
        Me.Label2.Text = "注册用户："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(39, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 12)
        Me.Label4.TabIndex = 120
        Me.Label4.Text = "产品 ID："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(271, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 118
        Me.Label5.Text = "制造号码："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(33, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 116
        Me.Label13.Text = "系统版本："
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Panel2)
        Me.TabPage6.ImageIndex = 1
        Me.TabPage6.Location = New System.Drawing.Point(4, 27)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(527, 397)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "资源管理器"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Controls.Add(Me.GroupBox7)
        Me.Panel2.Controls.Add(Me.picMyXP2)
        Me.Panel2.Controls.Add(Me.btnRestoreExplore)
        Me.Panel2.Controls.Add(Me.btnSaveExplore)
        Me.Panel2.Controls.Add(Me.chkShellNoRoam)
        Me.Panel2.Controls.Add(Me.chkPersistBrowsers)
        Me.Panel2.Controls.Add(Me.chkShowDriveLettersFirst)
        Me.Panel2.Controls.Add(Me.cbShowDriveLettersFirst)
        Me.Panel2.Controls.Add(Me.chkAutoRefurbishWindow)
        Me.Panel2.Controls.Add(Me.chkAppendCompletion)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(527, 397)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.Controls.Add(Me.nudThumbnailQuality)
        Me.GroupBox8.Controls.Add(Me.chkThumbnailQuality)
        Me.GroupBox8.Controls.Add(Me.chkDisableThumbnailCache)
        Me.GroupBox8.Controls.Add(Me.Label17)
        Me.GroupBox8.Controls.Add(Me.nudThumbnailSize)
        Me.GroupBox8.Controls.Add(Me.chkThumbnailSize)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox8.Location = New System.Drawing.Point(20, 158)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(489, 78)
        Me.GroupBox8.TabIndex = 117
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "设置缩略图"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(451, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(11, 12)
        Me.Label15.TabIndex = 78
        Me.Label15.Text = "%"
        '
        'nudThumbnailQuality
        '
        Me.nudThumbnailQuality.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThumbnailQuality.Enabled = False
        Me.nudThumbnailQuality.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nudThumbnailQuality.Location = New System.Drawing.Point(399, 20)
        Me.nudThumbnailQuality.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudThumbnailQuality.Name = "nudThumbnailQuality"
        Me.nudThumbnailQuality.Size = New System.Drawing.Size(49, 21)
        Me.nudThumbnailQuality.TabIndex = 77
        Me.nudThumbnailQuality.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudThumbnailQuality.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(190, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 12)
        Me.Label17.TabIndex = 74
        Me.Label17.Text = "像素"
        '
        'nudThumbnailSize
        '
        Me.nudThumbnailSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThumbnailSize.Enabled = False
        Me.nudThumbnailSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nudThumbnailSize.Location = New System.Drawing.Point(136, 20)
        Me.nudThumbnailSize.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.nudThumbnailSize.Minimum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.nudThumbnailSize.Name = "nudThumbnailSize"
        Me.nudThumbnailSize.Size = New System.Drawing.Size(49, 21)
        Me.nudThumbnailSize.TabIndex = 73
        Me.nudThumbnailSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudThumbnailSize.Value = New Decimal(New Integer() {96, 0, 0, 0})
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnHotTracking)
        Me.GroupBox7.Controls.Add(Me.lblEncryptCol)
        Me.GroupBox7.Controls.Add(Me.lblCompressCol)
        Me.GroupBox7.Controls.Add(Me.btnCompressCol)
        Me.GroupBox7.Controls.Add(Me.lblHotTracking)
        Me.GroupBox7.Controls.Add(Me.btnEncryptCol)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox7.Location = New System.Drawing.Point(20, 249)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(489, 99)
        Me.GroupBox7.TabIndex = 116
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "设置系统颜色"
        '
        'btnCompressCol
        '
        Me.btnCompressCol.BackColor = System.Drawing.SystemColors.Control
        Me.btnCompressCol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCompressCol.Location = New System.Drawing.Point(275, 18)
        Me.btnCompressCol.Name = "btnCompressCol"
        Me.btnCompressCol.Size = New System.Drawing.Size(80, 18)
        Me.btnCompressCol.TabIndex = 26
        Me.btnCompressCol.UseVisualStyleBackColor = False
        '
        'btnEncryptCol
        '
        Me.btnEncryptCol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEncryptCol.Location = New System.Drawing.Point(275, 42)
        Me.btnEncryptCol.Name = "btnEncryptCol"
        Me.btnEncryptCol.Size = New System.Drawing.Size(80, 18)
        Me.btnEncryptCol.TabIndex = 27
        '
        'picMyXP2
        '
        Me.picMyXP2.Location = New System.Drawing.Point(21, 361)
        Me.picMyXP2.Name = "picMyXP2"
        Me.picMyXP2.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP2.TabIndex = 115
        Me.picMyXP2.TabStop = False
        '
        'btnRestoreExplore
        '
        Me.btnRestoreExplore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestoreExplore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestoreExplore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRestoreExplore.Location = New System.Drawing.Point(324, 366)
        Me.btnRestoreExplore.Name = "btnRestoreExplore"
        Me.btnRestoreExplore.Size = New System.Drawing.Size(87, 23)
        Me.btnRestoreExplore.TabIndex = 112
        Me.btnRestoreExplore.Text = "恢复默认"
        '
        'btnSaveExplore
        '
        Me.btnSaveExplore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveExplore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveExplore.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnSaveExplore.Location = New System.Drawing.Point(421, 366)
        Me.btnSaveExplore.Name = "btnSaveExplore"
        Me.btnSaveExplore.Size = New System.Drawing.Size(87, 23)
        Me.btnSaveExplore.TabIndex = 113
        Me.btnSaveExplore.Text = "保存"
        '
        'cbShowDriveLettersFirst
        '
        Me.cbShowDriveLettersFirst.Enabled = False
        Me.cbShowDriveLettersFirst.Items.AddRange(New Object() {"系统默认", "网络驱动器盘符显示在卷标前", "所有驱动器盘符显示在卷标前", "不显示"})
        Me.cbShowDriveLettersFirst.Location = New System.Drawing.Point(114, 124)
        Me.cbShowDriveLettersFirst.Name = "cbShowDriveLettersFirst"
        Me.cbShowDriveLettersFirst.Size = New System.Drawing.Size(184, 20)
        Me.cbShowDriveLettersFirst.TabIndex = 22
        Me.cbShowDriveLettersFirst.Text = "系统默认"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.ImageIndex = 2
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(527, 397)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "菜单"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.nudMaxRecentDocs)
        Me.Panel3.Controls.Add(Me.chkMaxRecentDocs)
        Me.Panel3.Controls.Add(Me.picLine2)
        Me.Panel3.Controls.Add(Me.chkStart_ScrollPrograms)
        Me.Panel3.Controls.Add(Me.btnRestoreDM)
        Me.Panel3.Controls.Add(Me.picMyXP3)
        Me.Panel3.Controls.Add(Me.chkMinAnimate)
        Me.Panel3.Controls.Add(Me.chkSmoothScroll)
        Me.Panel3.Controls.Add(Me.BtnSaveDM)
        Me.Panel3.Controls.Add(Me.GroupBox5)
        Me.Panel3.Controls.Add(Me.livStartMenu)
        Me.Panel3.Controls.Add(Me.chkNoChangeStartMenu)
        Me.Panel3.Controls.Add(Me.chkNoUserNameInStartMenu)
        Me.Panel3.Controls.Add(Me.chkNoStartMenuMFUprogramsList)
        Me.Panel3.Controls.Add(Me.chkDisablePersonalDirChange)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(527, 397)
        Me.Panel3.TabIndex = 0
        '
        'nudMaxRecentDocs
        '
        Me.nudMaxRecentDocs.Enabled = False
        Me.nudMaxRecentDocs.Location = New System.Drawing.Point(392, 246)
        Me.nudMaxRecentDocs.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMaxRecentDocs.Name = "nudMaxRecentDocs"
        Me.nudMaxRecentDocs.Size = New System.Drawing.Size(40, 21)
        Me.nudMaxRecentDocs.TabIndex = 114
        Me.nudMaxRecentDocs.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'picLine2
        '
        Me.picLine2.Location = New System.Drawing.Point(20, 358)
        Me.picLine2.Name = "picLine2"
        Me.picLine2.Size = New System.Drawing.Size(475, 2)
        Me.picLine2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLine2.TabIndex = 112
        Me.picLine2.TabStop = False
        '
        'btnRestoreDM
        '
        Me.btnRestoreDM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestoreDM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestoreDM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRestoreDM.Location = New System.Drawing.Point(322, 365)
        Me.btnRestoreDM.Name = "btnRestoreDM"
        Me.btnRestoreDM.Size = New System.Drawing.Size(87, 23)
        Me.btnRestoreDM.TabIndex = 71
        Me.btnRestoreDM.Text = "恢复默认"
        '
        'picMyXP3
        '
        Me.picMyXP3.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP3.Name = "picMyXP3"
        Me.picMyXP3.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP3.TabIndex = 74
        Me.picMyXP3.TabStop = False
        '
        'BtnSaveDM
        '
        Me.BtnSaveDM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveDM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveDM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BtnSaveDM.Location = New System.Drawing.Point(419, 365)
        Me.BtnSaveDM.Name = "BtnSaveDM"
        Me.BtnSaveDM.Size = New System.Drawing.Size(87, 23)
        Me.BtnSaveDM.TabIndex = 72
        Me.BtnSaveDM.Text = "保存"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.trkbarMenuShowTime)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox5.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(501, 63)
        Me.GroupBox5.TabIndex = 63
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "[菜单显示速度]"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(467, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "慢"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(23, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 16)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "快"
        '
        'trkbarMenuShowTime
        '
        Me.trkbarMenuShowTime.AutoSize = False
        Me.trkbarMenuShowTime.LargeChange = 1
        Me.trkbarMenuShowTime.Location = New System.Drawing.Point(48, 22)
        Me.trkbarMenuShowTime.Name = "trkbarMenuShowTime"
        Me.trkbarMenuShowTime.Size = New System.Drawing.Size(412, 21)
        Me.trkbarMenuShowTime.TabIndex = 1
        Me.trkbarMenuShowTime.Value = 10
        '
        'livStartMenu
        '
        Me.livStartMenu.CheckBoxes = True
        Me.livStartMenu.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.livStartMenu.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.StateImageIndex = 0
        ListViewItem3.StateImageIndex = 0
        ListViewItem4.StateImageIndex = 0
        ListViewItem5.StateImageIndex = 0
        ListViewItem6.StateImageIndex = 0
        ListViewItem7.StateImageIndex = 0
        ListViewItem8.StateImageIndex = 0
        ListViewItem9.StateImageIndex = 0
        ListViewItem10.StateImageIndex = 0
        ListViewItem11.StateImageIndex = 0
        ListViewItem12.StateImageIndex = 0
        ListViewItem13.StateImageIndex = 0
        ListViewItem14.StateImageIndex = 0
        ListViewItem15.StateImageIndex = 0
        ListViewItem16.StateImageIndex = 0
        ListViewItem17.StateImageIndex = 0
        ListViewItem18.StateImageIndex = 0
        Me.livStartMenu.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17, ListViewItem18})
        Me.livStartMenu.Location = New System.Drawing.Point(15, 87)
        Me.livStartMenu.MultiSelect = False
        Me.livStartMenu.Name = "livStartMenu"
        Me.livStartMenu.Size = New System.Drawing.Size(191, 255)
        Me.livStartMenu.SmallImageList = Me.ilSM
        Me.livStartMenu.TabIndex = 6
        Me.livStartMenu.UseCompatibleStateImageBehavior = False
        Me.livStartMenu.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 170
        '
        'ilSM
        '
        Me.ilSM.ImageStream = CType(resources.GetObject("ilSM.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilSM.TransparentColor = System.Drawing.Color.Transparent
        Me.ilSM.Images.SetKeyName(0, "")
        Me.ilSM.Images.SetKeyName(1, "")
        Me.ilSM.Images.SetKeyName(2, "")
        Me.ilSM.Images.SetKeyName(3, "")
        Me.ilSM.Images.SetKeyName(4, "")
        Me.ilSM.Images.SetKeyName(5, "")
        Me.ilSM.Images.SetKeyName(6, "")
        Me.ilSM.Images.SetKeyName(7, "")
        Me.ilSM.Images.SetKeyName(8, "")
        Me.ilSM.Images.SetKeyName(9, "")
        Me.ilSM.Images.SetKeyName(10, "")
        Me.ilSM.Images.SetKeyName(11, "")
        Me.ilSM.Images.SetKeyName(12, "")
        Me.ilSM.Images.SetKeyName(13, "")
        Me.ilSM.Images.SetKeyName(14, "")
        Me.ilSM.Images.SetKeyName(15, "")
        Me.ilSM.Images.SetKeyName(16, "")
        Me.ilSM.Images.SetKeyName(17, "")
        '
        'chkNoUserNameInStartMenu
        '
        Me.chkNoUserNameInStartMenu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoUserNameInStartMenu.Location = New System.Drawing.Point(222, 91)
        Me.chkNoUserNameInStartMenu.Name = "chkNoUserNameInStartMenu"
        Me.chkNoUserNameInStartMenu.Size = New System.Drawing.Size(260, 18)
        Me.chkNoUserNameInStartMenu.TabIndex = 4
        Me.chkNoUserNameInStartMenu.Text = "在开始菜单顶部不显示用户名(XP类型菜单)"
        '
        'chkNoStartMenuMFUprogramsList
        '
        Me.chkNoStartMenuMFUprogramsList.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoStartMenuMFUprogramsList.Location = New System.Drawing.Point(222, 113)
        Me.chkNoStartMenuMFUprogramsList.Name = "chkNoStartMenuMFUprogramsList"
        Me.chkNoStartMenuMFUprogramsList.Size = New System.Drawing.Size(271, 18)
        Me.chkNoStartMenuMFUprogramsList.TabIndex = 3
        Me.chkNoStartMenuMFUprogramsList.Text = "在开始菜单中不显示用户经常使用的程序名称"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel4)
        Me.TabPage5.ImageIndex = 3
        Me.TabPage5.Location = New System.Drawing.Point(4, 27)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(527, 397)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "桌面"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.picMyXP4)
        Me.Panel4.Controls.Add(Me.picLine3)
        Me.Panel4.Controls.Add(Me.btnRestoreDesktop)
        Me.Panel4.Controls.Add(Me.btnSaveDesktop)
        Me.Panel4.Controls.Add(Me.chkShowInfoTip)
        Me.Panel4.Controls.Add(Me.chkLink)
        Me.Panel4.Controls.Add(Me.chkPaintDesktopVersion)
        Me.Panel4.Controls.Add(Me.chkDesktopProcess)
        Me.Panel4.Controls.Add(Me.chkNoIsShortcut)
        Me.Panel4.Controls.Add(Me.chkNoSaveSettings)
        Me.Panel4.Controls.Add(Me.chkNoChangingWallPaper)
        Me.Panel4.Controls.Add(Me.chkNoDispCPL)
        Me.Panel4.Controls.Add(Me.chkNoDesktop)
        Me.Panel4.Controls.Add(Me.chkNoDesktopCleanupWizard)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(527, 397)
        Me.Panel4.TabIndex = 0
        '
        'picMyXP4
        '
        Me.picMyXP4.Location = New System.Drawing.Point(21, 361)
        Me.picMyXP4.Name = "picMyXP4"
        Me.picMyXP4.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP4.TabIndex = 112
        Me.picMyXP4.TabStop = False
        '
        'picLine3
        '
        Me.picLine3.Location = New System.Drawing.Point(20, 358)
        Me.picLine3.Name = "picLine3"
        Me.picLine3.Size = New System.Drawing.Size(475, 2)
        Me.picLine3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLine3.TabIndex = 111
        Me.picLine3.TabStop = False
        '
        'btnRestoreDesktop
        '
        Me.btnRestoreDesktop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestoreDesktop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestoreDesktop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRestoreDesktop.Location = New System.Drawing.Point(316, 365)
        Me.btnRestoreDesktop.Name = "btnRestoreDesktop"
        Me.btnRestoreDesktop.Size = New System.Drawing.Size(87, 23)
        Me.btnRestoreDesktop.TabIndex = 109
        Me.btnRestoreDesktop.Text = "恢复默认"
        '
        'btnSaveDesktop
        '
        Me.btnSaveDesktop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveDesktop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDesktop.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btnSaveDesktop.Location = New System.Drawing.Point(413, 365)
        Me.btnSaveDesktop.Name = "btnSaveDesktop"
        Me.btnSaveDesktop.Size = New System.Drawing.Size(87, 23)
        Me.btnSaveDesktop.TabIndex = 110
        Me.btnSaveDesktop.Text = "保存"
        '
        'chkNoIsShortcut
        '
        Me.chkNoIsShortcut.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoIsShortcut.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkNoIsShortcut.Location = New System.Drawing.Point(31, 49)
        Me.chkNoIsShortcut.Name = "chkNoIsShortcut"
        Me.chkNoIsShortcut.Size = New System.Drawing.Size(171, 18)
        Me.chkNoIsShortcut.TabIndex = 72
        Me.chkNoIsShortcut.Text = "删除桌面快捷方式的小箭头"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel5)
        Me.TabPage4.ImageIndex = 4
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(527, 397)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "任务栏"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.GroupBox9)
        Me.Panel5.Controls.Add(Me.btnRecNotifySave)
        Me.Panel5.Controls.Add(Me.picMyXP5)
        Me.Panel5.Controls.Add(Me.gbNotify)
        Me.Panel5.Controls.Add(Me.BtnNotifySave)
        Me.Panel5.Controls.Add(Me.gbTaskbar)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(527, 397)
        Me.Panel5.TabIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.PictureBox1)
        Me.GroupBox9.Controls.Add(Me.nudCoolSwitchColumns)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Controls.Add(Me.nudCoolSwitchRows)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox9.Location = New System.Drawing.Point(14, 127)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(499, 67)
        Me.GroupBox9.TabIndex = 119
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "设置任务转换窗口（ALT+TAB键）"
        '
        'nudCoolSwitchColumns
        '
        Me.nudCoolSwitchColumns.Location = New System.Drawing.Point(331, 38)
        Me.nudCoolSwitchColumns.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudCoolSwitchColumns.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCoolSwitchColumns.Name = "nudCoolSwitchColumns"
        Me.nudCoolSwitchColumns.Size = New System.Drawing.Size(54, 21)
        Me.nudCoolSwitchColumns.TabIndex = 4
        Me.nudCoolSwitchColumns.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudCoolSwitchColumns.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(297, 42)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "列："
        '
        'nudCoolSwitchRows
        '
        Me.nudCoolSwitchRows.Location = New System.Drawing.Point(331, 16)
        Me.nudCoolSwitchRows.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudCoolSwitchRows.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCoolSwitchRows.Name = "nudCoolSwitchRows"
        Me.nudCoolSwitchRows.Size = New System.Drawing.Size(54, 21)
        Me.nudCoolSwitchRows.TabIndex = 2
        Me.nudCoolSwitchRows.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudCoolSwitchRows.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(297, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "行："
        '
        'btnRecNotifySave
        '
        Me.btnRecNotifySave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecNotifySave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRecNotifySave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRecNotifySave.Location = New System.Drawing.Point(321, 367)
        Me.btnRecNotifySave.Name = "btnRecNotifySave"
        Me.btnRecNotifySave.Size = New System.Drawing.Size(87, 23)
        Me.btnRecNotifySave.TabIndex = 34
        Me.btnRecNotifySave.Text = "恢复默认"
        '
        'picMyXP5
        '
        Me.picMyXP5.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP5.Name = "picMyXP5"
        Me.picMyXP5.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP5.TabIndex = 36
        Me.picMyXP5.TabStop = False
        '
        'gbNotify
        '
        Me.gbNotify.Controls.Add(Me.GroupBox10)
        Me.gbNotify.Controls.Add(Me.chkShowVolumeIcon)
        Me.gbNotify.Controls.Add(Me.chkNoTrayItemsDisplay)
        Me.gbNotify.Controls.Add(Me.chkHideClock)
        Me.gbNotify.Controls.Add(Me.chkNoSMBalloonTip)
        Me.gbNotify.Controls.Add(Me.chkNoAutoTrayNotify)
        Me.gbNotify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbNotify.ForeColor = System.Drawing.SystemColors.WindowText
        Me.gbNotify.Location = New System.Drawing.Point(14, 204)
        Me.gbNotify.Name = "gbNotify"
        Me.gbNotify.Size = New System.Drawing.Size(499, 154)
        Me.gbNotify.TabIndex = 33
        Me.gbNotify.TabStop = False
        Me.gbNotify.Text = "设置‘通知区域’"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label23)
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Controls.Add(Me.cboTimeFormat)
        Me.GroupBox10.Controls.Add(Me.Label21)
        Me.GroupBox10.Controls.Add(Me.txtTimeText)
        Me.GroupBox10.Location = New System.Drawing.Point(52, 86)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(376, 61)
        Me.GroupBox10.TabIndex = 18
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "设置时间格式"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(250, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 18
        Me.Label23.Text = "时间格式"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(111, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "文字说明"
        '
        'cboTimeFormat
        '
        Me.cboTimeFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimeFormat.Items.AddRange(New Object() {"H:mm:ss", "HH:mm:ss", "tt h:mm:ss", "tt hh:mm:ss", "h:mm:ss tt", "hh:mm:ss tt"})
        Me.cboTimeFormat.Location = New System.Drawing.Point(218, 32)
        Me.cboTimeFormat.Name = "cboTimeFormat"
        Me.cboTimeFormat.Size = New System.Drawing.Size(123, 20)
        Me.cboTimeFormat.TabIndex = 16
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(204, 31)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(11, 12)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "+"
        '
        'txtTimeText
        '
        Me.txtTimeText.Location = New System.Drawing.Point(78, 31)
        Me.txtTimeText.Name = "txtTimeText"
        Me.txtTimeText.Size = New System.Drawing.Size(123, 21)
        Me.txtTimeText.TabIndex = 14
        '
        'BtnNotifySave
        '
        Me.BtnNotifySave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNotifySave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNotifySave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNotifySave.Location = New System.Drawing.Point(418, 367)
        Me.BtnNotifySave.Name = "BtnNotifySave"
        Me.BtnNotifySave.Size = New System.Drawing.Size(87, 23)
        Me.BtnNotifySave.TabIndex = 35
        Me.BtnNotifySave.Text = "保存"
        '
        'gbTaskbar
        '
        Me.gbTaskbar.Controls.Add(Me.chkMinWidth)
        Me.gbTaskbar.Controls.Add(Me.chkNoTrayContextMenu)
        Me.gbTaskbar.Controls.Add(Me.nudTaskbarGroupSize)
        Me.gbTaskbar.Controls.Add(Me.chkTaskbarGroupSize)
        Me.gbTaskbar.Controls.Add(Me.chkNoToolbarsOnTaskbar)
        Me.gbTaskbar.Controls.Add(Me.chkLockTaskbar)
        Me.gbTaskbar.Controls.Add(Me.chkNoTaskGrouping)
        Me.gbTaskbar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbTaskbar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.gbTaskbar.Location = New System.Drawing.Point(14, 9)
        Me.gbTaskbar.Name = "gbTaskbar"
        Me.gbTaskbar.Size = New System.Drawing.Size(499, 107)
        Me.gbTaskbar.TabIndex = 32
        Me.gbTaskbar.TabStop = False
        Me.gbTaskbar.Text = "设置‘任务栏’"
        '
        'nudTaskbarGroupSize
        '
        Me.nudTaskbarGroupSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudTaskbarGroupSize.Enabled = False
        Me.nudTaskbarGroupSize.Location = New System.Drawing.Point(290, 76)
        Me.nudTaskbarGroupSize.Name = "nudTaskbarGroupSize"
        Me.nudTaskbarGroupSize.Size = New System.Drawing.Size(46, 21)
        Me.nudTaskbarGroupSize.TabIndex = 7
        Me.nudTaskbarGroupSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTaskbarGroupSize.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel6)
        Me.TabPage3.ImageIndex = 5
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(527, 397)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "登录背景"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.GroupBox3)
        Me.Panel6.Controls.Add(Me.GroupBox2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(527, 397)
        Me.Panel6.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.btnSaveOEM)
        Me.GroupBox3.Controls.Add(Me.btnRecOEM)
        Me.GroupBox3.Controls.Add(Me.btnView)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(10, 152)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(508, 240)
        Me.GroupBox3.TabIndex = 107
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "个性化OEM信息"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(17, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'btnSaveOEM
        '
        Me.btnSaveOEM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveOEM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveOEM.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.btnSaveOEM.Location = New System.Drawing.Point(189, 208)
        Me.btnSaveOEM.Name = "btnSaveOEM"
        Me.btnSaveOEM.Size = New System.Drawing.Size(79, 23)
        Me.btnSaveOEM.TabIndex = 17
        Me.btnSaveOEM.Text = "保存"
        '
        'btnRecOEM
        '
        Me.btnRecOEM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecOEM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRecOEM.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.btnRecOEM.Location = New System.Drawing.Point(103, 208)
        Me.btnRecOEM.Name = "btnRecOEM"
        Me.btnRecOEM.Size = New System.Drawing.Size(79, 23)
        Me.btnRecOEM.TabIndex = 16
        Me.btnRecOEM.Text = "恢复"
        '
        'btnView
        '
        Me.btnView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnView.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.btnView.Location = New System.Drawing.Point(17, 208)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(79, 23)
        Me.btnView.TabIndex = 15
        Me.btnView.Text = "查看效果..."
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.txtModel)
        Me.GroupBox6.Controls.Add(Me.lblModel)
        Me.GroupBox6.Controls.Add(Me.lblManufacturer)
        Me.GroupBox6.Controls.Add(Me.txtManufacturer)
        Me.GroupBox6.Controls.Add(Me.txtSupportInfo)
        Me.GroupBox6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(283, 53)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(216, 180)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "设置OEM信息"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 12)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "技术支持信息"
        '
        'txtModel
        '
        Me.txtModel.Location = New System.Drawing.Point(60, 42)
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(146, 21)
        Me.txtModel.TabIndex = 4
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.Location = New System.Drawing.Point(12, 45)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(29, 12)
        Me.lblModel.TabIndex = 3
        Me.lblModel.Text = "型号"
        '
        'lblManufacturer
        '
        Me.lblManufacturer.AutoSize = True
        Me.lblManufacturer.Location = New System.Drawing.Point(12, 21)
        Me.lblManufacturer.Name = "lblManufacturer"
        Me.lblManufacturer.Size = New System.Drawing.Size(41, 12)
        Me.lblManufacturer.TabIndex = 2
        Me.lblManufacturer.Text = "制造商"
        '
        'txtManufacturer
        '
        Me.txtManufacturer.Location = New System.Drawing.Point(60, 17)
        Me.txtManufacturer.Name = "txtManufacturer"
        Me.txtManufacturer.Size = New System.Drawing.Size(145, 21)
        Me.txtManufacturer.TabIndex = 3
        '
        'txtSupportInfo
        '
        Me.txtSupportInfo.Location = New System.Drawing.Point(9, 95)
        Me.txtSupportInfo.Multiline = True
        Me.txtSupportInfo.Name = "txtSupportInfo"
        Me.txtSupportInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSupportInfo.Size = New System.Drawing.Size(197, 77)
        Me.txtSupportInfo.TabIndex = 5
        Me.txtSupportInfo.WordWrap = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.btnFindOEMPic)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.picOEM)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(9, 53)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(265, 149)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "OEM厂商图片"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 12)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "图片类型:BMP格式"
        '
        'btnFindOEMPic
        '
        Me.btnFindOEMPic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFindOEMPic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFindOEMPic.Location = New System.Drawing.Point(166, 116)
        Me.btnFindOEMPic.Name = "btnFindOEMPic"
        Me.btnFindOEMPic.Size = New System.Drawing.Size(89, 23)
        Me.btnFindOEMPic.TabIndex = 1
        Me.btnFindOEMPic.Text = "查找图片..."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(125, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 12)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "图片尺寸:172*120像素"
        '
        'picOEM
        '
        Me.picOEM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picOEM.Location = New System.Drawing.Point(9, 43)
        Me.picOEM.Name = "picOEM"
        Me.picOEM.Size = New System.Drawing.Size(148, 99)
        Me.picOEM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picOEM.TabIndex = 0
        Me.picOEM.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label3.Location = New System.Drawing.Point(52, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(439, 33)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "    您不想将这台电脑打造成属于自已的品牌电脑吗?OK,快来动手设定本机的OEM(原始设备制造商)信息吧!设定后的OEM信息显现在[控制面板]/[系统]中."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnBgDefault)
        Me.GroupBox2.Controls.Add(Me.picOpenLogonWP)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtLogonWallpaperPath)
        Me.GroupBox2.Controls.Add(Me.picLogonWallpaper)
        Me.GroupBox2.Controls.Add(Me.btnSaveLgWp)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(10, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(508, 140)
        Me.GroupBox2.TabIndex = 106
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "设置登录背景"
        '
        'btnBgDefault
        '
        Me.btnBgDefault.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBgDefault.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBgDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBgDefault.Location = New System.Drawing.Point(235, 108)
        Me.btnBgDefault.Name = "btnBgDefault"
        Me.btnBgDefault.Size = New System.Drawing.Size(86, 23)
        Me.btnBgDefault.TabIndex = 63
        Me.btnBgDefault.Text = "恢复默认"
        '
        'picOpenLogonWP
        '
        Me.picOpenLogonWP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOpenLogonWP.Location = New System.Drawing.Point(472, 79)
        Me.picOpenLogonWP.Name = "picOpenLogonWP"
        Me.picOpenLogonWP.Size = New System.Drawing.Size(19, 18)
        Me.picOpenLogonWP.TabIndex = 67
        Me.picOpenLogonWP.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(12, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(369, 31)
        Me.Label7.TabIndex = 68
        Me.Label7.Text = "在这里您可以自定义Windows XP 的登录背景图案."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLogonWallpaperPath
        '
        Me.txtLogonWallpaperPath.Location = New System.Drawing.Point(173, 79)
        Me.txtLogonWallpaperPath.Name = "txtLogonWallpaperPath"
        Me.txtLogonWallpaperPath.Size = New System.Drawing.Size(296, 21)
        Me.txtLogonWallpaperPath.TabIndex = 62
        '
        'picLogonWallpaper
        '
        Me.picLogonWallpaper.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLogonWallpaper.Location = New System.Drawing.Point(12, 55)
        Me.picLogonWallpaper.Name = "picLogonWallpaper"
        Me.picLogonWallpaper.Size = New System.Drawing.Size(131, 78)
        Me.picLogonWallpaper.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogonWallpaper.TabIndex = 65
        Me.picLogonWallpaper.TabStop = False
        '
        'btnSaveLgWp
        '
        Me.btnSaveLgWp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveLgWp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveLgWp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveLgWp.Location = New System.Drawing.Point(329, 108)
        Me.btnSaveLgWp.Name = "btnSaveLgWp"
        Me.btnSaveLgWp.Size = New System.Drawing.Size(86, 23)
        Me.btnSaveLgWp.TabIndex = 64
        Me.btnSaveLgWp.Text = "保存"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(180, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "图片路径："
        '
        'ilTab
        '
        Me.ilTab.ImageStream = CType(resources.GetObject("ilTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTab.TransparentColor = System.Drawing.Color.Transparent
        Me.ilTab.Images.SetKeyName(0, "")
        Me.ilTab.Images.SetKeyName(1, "")
        Me.ilTab.Images.SetKeyName(2, "")
        Me.ilTab.Images.SetKeyName(3, "")
        Me.ilTab.Images.SetKeyName(4, "")
        Me.ilTab.Images.SetKeyName(5, "")
        '
        'frmSysPerSet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSysPerSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picMyXP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPerSet.ResumeLayout(False)
        Me.gbPerSet.PerformLayout()
        CType(Me.nudWheelScrollLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCaretWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCaretWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picOpenSetupPath, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.nudThumbnailQuality, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThumbnailSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.picMyXP2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.nudMaxRecentDocs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyXP3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.trkbarMenuShowTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.picMyXP4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLine3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.nudCoolSwitchColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCoolSwitchRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyXP5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbNotify.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.gbTaskbar.ResumeLayout(False)
        CType(Me.nudTaskbarGroupSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.picOEM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.picOpenLogonWP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogonWallpaper, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
