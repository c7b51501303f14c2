Partial Class frmSysSpeed
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSysSpeed))
        Me.chkCloseZip = New System.Windows.Forms.CheckBox
        Me.chkCloseIndexingService = New System.Windows.Forms.CheckBox
        Me.chkAlwaysUnloadDll = New System.Windows.Forms.CheckBox
        Me.chkEnableBootoptimizefunction = New System.Windows.Forms.CheckBox
        Me.chkNtfsDisableLastAccessUpdate = New System.Windows.Forms.CheckBox
        Me.chkAutoRestartShell = New System.Windows.Forms.CheckBox
        Me.chkAutoReboot = New System.Windows.Forms.CheckBox
        Me.chkNoPagingFiles = New System.Windows.Forms.CheckBox
        Me.chkDrWatsonAuto = New System.Windows.Forms.CheckBox
        Me.chkAutoEndTask = New System.Windows.Forms.CheckBox
        Me.chkDisableIDE = New System.Windows.Forms.CheckBox
        Me.chkEnablePrefetcher = New System.Windows.Forms.CheckBox
        Me.chkReportBootOk = New System.Windows.Forms.CheckBox
        Me.btnNVIDIA = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkDisablePagingExecutive = New System.Windows.Forms.CheckBox
        Me.picLine1 = New System.Windows.Forms.PictureBox
        Me.btnDefault = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.BtnSaveSysSpeed = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnClearMem = New System.Windows.Forms.Button
        Me.btnStoreDiskCache = New System.Windows.Forms.Button
        Me.btnSaveCache = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnQueryL2 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnQueryMemory = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.rad512Up = New System.Windows.Forms.RadioButton
        Me.rad512 = New System.Windows.Forms.RadioButton
        Me.rad128 = New System.Windows.Forms.RadioButton
        Me.rad256 = New System.Windows.Forms.RadioButton
        Me.picMyXP4 = New System.Windows.Forms.PictureBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.chkBootExecute = New System.Windows.Forms.CheckBox
        Me.chkDiskScan = New System.Windows.Forms.CheckBox
        Me.chkSynchronousMachineGroupPolicy = New System.Windows.Forms.CheckBox
        Me.lilClearPrefetch = New System.Windows.Forms.LinkLabel
        Me.picLine2 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnRestoreBS = New System.Windows.Forms.Button
        Me.GBBootItem = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.livBootItem = New System.Windows.Forms.ListView
        Me.CHBootItemName = New System.Windows.Forms.ColumnHeader
        Me.CHExplain = New System.Windows.Forms.ColumnHeader
        Me.CHKeyName = New System.Windows.Forms.ColumnHeader
        Me.CHOtherStr = New System.Windows.Forms.ColumnHeader
        Me.BtnChangeName = New System.Windows.Forms.Button
        Me.BtnDel = New System.Windows.Forms.Button
        Me.rdbWait = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.rdbNoWait = New System.Windows.Forms.RadioButton
        Me.txtWaitTime = New System.Windows.Forms.TextBox
        Me.picMyXP2 = New System.Windows.Forms.PictureBox
        Me.chkInitialKeyboardIndicators = New System.Windows.Forms.CheckBox
        Me.chkLogEvent = New System.Windows.Forms.CheckBox
        Me.BtnSave = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.picLine3 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.picMyXP3 = New System.Windows.Forms.PictureBox
        Me.BtnRecLineSpeed = New System.Windows.Forms.Button
        Me.BtnSaveLineSpeed = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.trkHungAppTime = New System.Windows.Forms.TrackBar
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.trkbarWaitKillAppTime = New System.Windows.Forms.TrackBar
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblSlowy = New System.Windows.Forms.Label
        Me.lblFast = New System.Windows.Forms.Label
        Me.trkbarWaitKillServiceTime = New System.Windows.Forms.TrackBar
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.picLine4 = New System.Windows.Forms.PictureBox
        Me.picMyXP5 = New System.Windows.Forms.PictureBox
        Me.btnSaveVisual = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.tbUserPreferencesMask = New System.Windows.Forms.TrackBar
        Me.ilTab = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Rad16L2 = New System.Windows.Forms.RadioButton
        Me.Rad12L2 = New System.Windows.Forms.RadioButton
        Me.Rad6L2 = New System.Windows.Forms.RadioButton
        Me.Rad8L2 = New System.Windows.Forms.RadioButton
        Me.Rad4L2 = New System.Windows.Forms.RadioButton
        Me.Rad3L2 = New System.Windows.Forms.RadioButton
        Me.Rad2L2 = New System.Windows.Forms.RadioButton
        Me.Rad1L2 = New System.Windows.Forms.RadioButton
        Me.Rad512L2 = New System.Windows.Forms.RadioButton
        Me.Rad256L2 = New System.Windows.Forms.RadioButton
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyXP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.picMyXP4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.picLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBBootItem.SuspendLayout()
        CType(Me.picMyXP2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLine3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyXP3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.trkHungAppTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.trkbarWaitKillAppTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.trkbarWaitKillServiceTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLine4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyXP5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbUserPreferencesMask, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkCloseZip
        '
        Me.chkCloseZip.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCloseZip.ForeColor = System.Drawing.Color.Black
        Me.chkCloseZip.Location = New System.Drawing.Point(24, 39)
        Me.chkCloseZip.Name = "chkCloseZip"
        Me.chkCloseZip.Size = New System.Drawing.Size(176, 19)
        Me.chkCloseZip.TabIndex = 68
        Me.chkCloseZip.Text = "关闭WinXP的Zip文件夹功能"
        Me.ToolTip1.SetToolTip(Me.chkCloseZip, "Windows XP内置了对.ZIP文件的支持，我们可以把zip文件" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "当成文件夹浏览.不过,系统要使用部分资源来实现这一功" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "能,从而使打开包含大的或多的ZIP文件的文件夹变得很慢," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "如果安装了第三方的压缩软件应禁用这一功能.")
        '
        'chkCloseIndexingService
        '
        Me.chkCloseIndexingService.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCloseIndexingService.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkCloseIndexingService.Location = New System.Drawing.Point(24, 11)
        Me.chkCloseIndexingService.Name = "chkCloseIndexingService"
        Me.chkCloseIndexingService.Size = New System.Drawing.Size(207, 19)
        Me.chkCloseIndexingService.TabIndex = 67
        Me.chkCloseIndexingService.Text = "关闭索引服务以加快文件访问速度"
        Me.ToolTip1.SetToolTip(Me.chkCloseIndexingService, "XP会记录所有文件的索引以加快查找文件的速度,但这会" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "减慢诸如打开、关闭文件等的速度,如果您不经常做大量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "的文件查找工作,建议关闭此功能.")
        '
        'chkAlwaysUnloadDll
        '
        Me.chkAlwaysUnloadDll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAlwaysUnloadDll.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkAlwaysUnloadDll.Location = New System.Drawing.Point(24, 235)
        Me.chkAlwaysUnloadDll.Name = "chkAlwaysUnloadDll"
        Me.chkAlwaysUnloadDll.Size = New System.Drawing.Size(213, 19)
        Me.chkAlwaysUnloadDll.TabIndex = 57
        Me.chkAlwaysUnloadDll.Text = "总是从内存中卸载无用的动态链接"
        Me.ToolTip1.SetToolTip(Me.chkAlwaysUnloadDll, "资源管理器经常在内存中留下无用的动态链接,从而增加内" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "存的开销.开启该项功能可以经常卸载内存中的无用动态" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "链接文件.")
        '
        'chkEnableBootoptimizefunction
        '
        Me.chkEnableBootoptimizefunction.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEnableBootoptimizefunction.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkEnableBootoptimizefunction.Location = New System.Drawing.Point(24, 179)
        Me.chkEnableBootoptimizefunction.Name = "chkEnableBootoptimizefunction"
        Me.chkEnableBootoptimizefunction.Size = New System.Drawing.Size(163, 19)
        Me.chkEnableBootoptimizefunction.TabIndex = 55
        Me.chkEnableBootoptimizefunction.Text = "启动自动最优化磁盘功能"
        Me.ToolTip1.SetToolTip(Me.chkEnableBootoptimizefunction, "自动最优化磁盘是Windows XP的新功能,启用该功能,在需" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "要时可以自动初始优化磁盘系统.")
        '
        'chkNtfsDisableLastAccessUpdate
        '
        Me.chkNtfsDisableLastAccessUpdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNtfsDisableLastAccessUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkNtfsDisableLastAccessUpdate.Location = New System.Drawing.Point(24, 151)
        Me.chkNtfsDisableLastAccessUpdate.Name = "chkNtfsDisableLastAccessUpdate"
        Me.chkNtfsDisableLastAccessUpdate.Size = New System.Drawing.Size(232, 19)
        Me.chkNtfsDisableLastAccessUpdate.TabIndex = 54
        Me.chkNtfsDisableLastAccessUpdate.Text = "禁止刷新最后访问时间以提高NTFS性能"
        Me.ToolTip1.SetToolTip(Me.chkNtfsDisableLastAccessUpdate, "当系统访问NTFS分区上的一个目录时,会更新其侦测到的" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "每一个目录的最后访问时间,如果在这个目录中有很多的" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "子目录,就会严重影响系统性能.启用该项会禁止刷新最后" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "访问时间以提高性能.")
        '
        'chkAutoRestartShell
        '
        Me.chkAutoRestartShell.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoRestartShell.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkAutoRestartShell.Location = New System.Drawing.Point(24, 207)
        Me.chkAutoRestartShell.Name = "chkAutoRestartShell"
        Me.chkAutoRestartShell.Size = New System.Drawing.Size(260, 19)
        Me.chkAutoRestartShell.TabIndex = 56
        Me.chkAutoRestartShell.Text = "当资源管理器崩溃时则自动重启资源管理器"
        Me.ToolTip1.SetToolTip(Me.chkAutoRestartShell, "如果资源管理器崩溃(桌面无法显示图标或任务栏),那么" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "你可能就必须使用键盘快捷键来注销,并重新启动资源管" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "理器.启用该项可以在资源管理器崩溃后自动重启.")
        '
        'chkAutoReboot
        '
        Me.chkAutoReboot.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoReboot.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkAutoReboot.Location = New System.Drawing.Point(24, 123)
        Me.chkAutoReboot.Name = "chkAutoReboot"
        Me.chkAutoReboot.Size = New System.Drawing.Size(217, 19)
        Me.chkAutoReboot.TabIndex = 53
        Me.chkAutoReboot.Text = "当WinXP崩溃时则系统自动重新启动"
        Me.ToolTip1.SetToolTip(Me.chkAutoReboot, "起用该项可以在系统崩溃时自动重新启动.")
        '
        'chkNoPagingFiles
        '
        Me.chkNoPagingFiles.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoPagingFiles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkNoPagingFiles.Location = New System.Drawing.Point(24, 291)
        Me.chkNoPagingFiles.Name = "chkNoPagingFiles"
        Me.chkNoPagingFiles.Size = New System.Drawing.Size(312, 19)
        Me.chkNoPagingFiles.TabIndex = 59
        Me.chkNoPagingFiles.Text = "禁止系统使用页面文件（物理内存大于1GB推荐）"
        Me.ToolTip1.SetToolTip(Me.chkNoPagingFiles, "如果有大于1GB物理内存,启用该项则可以禁止系统使用页" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "面文件,强迫所有的文件驻留在内存中,从而没有了内存和" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "硬盘上的数据交换,会大大提高系统运行效率（需重启）." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "另外,如果禁用了页面文件,则磁盘碎片整理功能将不可用.")
        '
        'chkDrWatsonAuto
        '
        Me.chkDrWatsonAuto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDrWatsonAuto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkDrWatsonAuto.Location = New System.Drawing.Point(24, 67)
        Me.chkDrWatsonAuto.Name = "chkDrWatsonAuto"
        Me.chkDrWatsonAuto.Size = New System.Drawing.Size(228, 19)
        Me.chkDrWatsonAuto.TabIndex = 51
        Me.chkDrWatsonAuto.Text = "禁止华生医生（Dr.Watson）调试器"
        Me.ToolTip1.SetToolTip(Me.chkDrWatsonAuto, "Dr.Watson是自带的系统维护工具,它会在程序加载失败或" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "崩溃时显示,但硬盘会读很久,而且会占用很多空间.启用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "该项,可以将Dr.Watson关闭.")
        '
        'chkAutoEndTask
        '
        Me.chkAutoEndTask.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoEndTask.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkAutoEndTask.Location = New System.Drawing.Point(24, 95)
        Me.chkAutoEndTask.Name = "chkAutoEndTask"
        Me.chkAutoEndTask.Size = New System.Drawing.Size(164, 19)
        Me.chkAutoEndTask.TabIndex = 52
        Me.chkAutoEndTask.Text = "自动关闭停止响应的程序"
        Me.ToolTip1.SetToolTip(Me.chkAutoEndTask, "自动关闭停止响应的应用程序,而不是提示终止任务.")
        '
        'chkDisableIDE
        '
        Me.chkDisableIDE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableIDE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableIDE.Location = New System.Drawing.Point(31, 156)
        Me.chkDisableIDE.Name = "chkDisableIDE"
        Me.chkDisableIDE.Size = New System.Drawing.Size(268, 17)
        Me.chkDisableIDE.TabIndex = 57
        Me.chkDisableIDE.Text = "禁止在启动时自动检测不存在设备的IDE接口"
        Me.ToolTip1.SetToolTip(Me.chkDisableIDE, "XP在启动时会自动检测IDE控制器主次通道上所有的主、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "从设备(硬盘及光驱)类型,即使该设备不存在.启用该项可" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "以禁止系统在启动时检测不存在设备的IDE接口,这样可以" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "极大地提高启动速度.注意:如果您要安装新的IDE设备或" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "是改动设备插口,请先恢复该项.")
        '
        'chkEnablePrefetcher
        '
        Me.chkEnablePrefetcher.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEnablePrefetcher.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnablePrefetcher.Location = New System.Drawing.Point(31, 180)
        Me.chkEnablePrefetcher.Name = "chkEnablePrefetcher"
        Me.chkEnablePrefetcher.Size = New System.Drawing.Size(268, 17)
        Me.chkEnablePrefetcher.TabIndex = 50
        Me.chkEnablePrefetcher.Text = "关闭预读以减少开机进度条等待时间,加快启动"
        Me.ToolTip1.SetToolTip(Me.chkEnablePrefetcher, "WindowsXP使用预读设置这一新技术,以提高打开程序的速" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "度,但这样会减慢启动速度.您可以关闭预读以减少启动时间.")
        '
        'chkReportBootOk
        '
        Me.chkReportBootOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkReportBootOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReportBootOk.Location = New System.Drawing.Point(31, 252)
        Me.chkReportBootOk.Name = "chkReportBootOk"
        Me.chkReportBootOk.Size = New System.Drawing.Size(207, 17)
        Me.chkReportBootOk.TabIndex = 51
        Me.chkReportBootOk.Text = "关闭登录后创建成功登录报告功能"
        Me.ToolTip1.SetToolTip(Me.chkReportBootOk, "通常在登录成功后会创建LastKnownGood配置的副本,该项可以关闭此功能,以提高启动速度.")
        '
        'btnNVIDIA
        '
        Me.btnNVIDIA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNVIDIA.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNVIDIA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNVIDIA.Location = New System.Drawing.Point(124, 296)
        Me.btnNVIDIA.Name = "btnNVIDIA"
        Me.btnNVIDIA.Size = New System.Drawing.Size(205, 23)
        Me.btnNVIDIA.TabIndex = 64
        Me.btnNVIDIA.Text = "查找NVIDIA驱动帮助服务"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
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
        Me.TabPage1.Text = "系统速度"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.chkDisablePagingExecutive)
        Me.Panel1.Controls.Add(Me.picLine1)
        Me.Panel1.Controls.Add(Me.chkCloseZip)
        Me.Panel1.Controls.Add(Me.chkCloseIndexingService)
        Me.Panel1.Controls.Add(Me.btnDefault)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.picMyXP1)
        Me.Panel1.Controls.Add(Me.chkAlwaysUnloadDll)
        Me.Panel1.Controls.Add(Me.chkEnableBootoptimizefunction)
        Me.Panel1.Controls.Add(Me.chkNtfsDisableLastAccessUpdate)
        Me.Panel1.Controls.Add(Me.chkAutoRestartShell)
        Me.Panel1.Controls.Add(Me.chkAutoReboot)
        Me.Panel1.Controls.Add(Me.chkNoPagingFiles)
        Me.Panel1.Controls.Add(Me.chkDrWatsonAuto)
        Me.Panel1.Controls.Add(Me.chkAutoEndTask)
        Me.Panel1.Controls.Add(Me.BtnSaveSysSpeed)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(527, 397)
        Me.Panel1.TabIndex = 0
        '
        'chkDisablePagingExecutive
        '
        Me.chkDisablePagingExecutive.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisablePagingExecutive.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkDisablePagingExecutive.Location = New System.Drawing.Point(24, 263)
        Me.chkDisablePagingExecutive.Name = "chkDisablePagingExecutive"
        Me.chkDisablePagingExecutive.Size = New System.Drawing.Size(350, 19)
        Me.chkDisablePagingExecutive.TabIndex = 103
        Me.chkDisablePagingExecutive.Text = "强制系统文件保留在物理内存中（物理内存大于512MB推荐）"
        Me.ToolTip1.SetToolTip(Me.chkDisablePagingExecutive, "如果有512MB或更大的内存,启用该项后系统会将驱动及内" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "核文件保留在物理内存中,因为减少了与硬盘数据交换,所" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "以会明显提升系统性能.")
        '
        'picLine1
        '
        Me.picLine1.Location = New System.Drawing.Point(26, 359)
        Me.picLine1.Name = "picLine1"
        Me.picLine1.Size = New System.Drawing.Size(475, 2)
        Me.picLine1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLine1.TabIndex = 102
        Me.picLine1.TabStop = False
        '
        'btnDefault
        '
        Me.btnDefault.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDefault.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDefault.Location = New System.Drawing.Point(318, 367)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(87, 23)
        Me.btnDefault.TabIndex = 62
        Me.btnDefault.Text = "恢复默认"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(416, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 96)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 66
        Me.PictureBox1.TabStop = False
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 64
        Me.picMyXP1.TabStop = False
        '
        'BtnSaveSysSpeed
        '
        Me.BtnSaveSysSpeed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveSysSpeed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveSysSpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveSysSpeed.Location = New System.Drawing.Point(412, 367)
        Me.BtnSaveSysSpeed.Name = "BtnSaveSysSpeed"
        Me.BtnSaveSysSpeed.Size = New System.Drawing.Size(87, 23)
        Me.BtnSaveSysSpeed.TabIndex = 65
        Me.BtnSaveSysSpeed.Text = "保存"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(527, 397)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "内存、缓存"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btnClearMem)
        Me.Panel2.Controls.Add(Me.btnStoreDiskCache)
        Me.Panel2.Controls.Add(Me.btnSaveCache)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.picMyXP4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(527, 397)
        Me.Panel2.TabIndex = 0
        '
        'btnClearMem
        '
        Me.btnClearMem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClearMem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClearMem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnClearMem.Location = New System.Drawing.Point(186, 367)
        Me.btnClearMem.Name = "btnClearMem"
        Me.btnClearMem.Size = New System.Drawing.Size(114, 23)
        Me.btnClearMem.TabIndex = 35
        Me.btnClearMem.Text = "内存整理"
        '
        'btnStoreDiskCache
        '
        Me.btnStoreDiskCache.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStoreDiskCache.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnStoreDiskCache.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnStoreDiskCache.Location = New System.Drawing.Point(323, 367)
        Me.btnStoreDiskCache.Name = "btnStoreDiskCache"
        Me.btnStoreDiskCache.Size = New System.Drawing.Size(86, 23)
        Me.btnStoreDiskCache.TabIndex = 36
        Me.btnStoreDiskCache.Text = "恢复默认"
        '
        'btnSaveCache
        '
        Me.btnSaveCache.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveCache.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveCache.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveCache.Location = New System.Drawing.Point(419, 367)
        Me.btnSaveCache.Name = "btnSaveCache"
        Me.btnSaveCache.Size = New System.Drawing.Size(86, 23)
        Me.btnSaveCache.TabIndex = 37
        Me.btnSaveCache.Text = "保存"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Rad16L2)
        Me.GroupBox6.Controls.Add(Me.Rad12L2)
        Me.GroupBox6.Controls.Add(Me.Rad6L2)
        Me.GroupBox6.Controls.Add(Me.Rad8L2)
        Me.GroupBox6.Controls.Add(Me.Rad4L2)
        Me.GroupBox6.Controls.Add(Me.Rad3L2)
        Me.GroupBox6.Controls.Add(Me.Rad2L2)
        Me.GroupBox6.Controls.Add(Me.Rad1L2)
        Me.GroupBox6.Controls.Add(Me.Rad512L2)
        Me.GroupBox6.Controls.Add(Me.Rad256L2)
        Me.GroupBox6.Controls.Add(Me.btnQueryL2)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox6.Location = New System.Drawing.Point(15, 156)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(496, 162)
        Me.GroupBox6.TabIndex = 34
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "在系统中设置CPU的二级缓存(请选择您的CPU二级缓存大小)"
        '
        'btnQueryL2
        '
        Me.btnQueryL2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnQueryL2.Location = New System.Drawing.Point(204, 128)
        Me.btnQueryL2.Name = "btnQueryL2"
        Me.btnQueryL2.Size = New System.Drawing.Size(110, 22)
        Me.btnQueryL2.TabIndex = 23
        Me.btnQueryL2.Text = "软件查询"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(69, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(405, 37)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "    二级缓存是CPU的一个组成部分，对速度有很重要的作用。但XP不能自动检测CPU型号及其二级缓存容量，在这里可以选择您的CPU二级缓存。"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(26, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 46)
        Me.Label5.TabIndex = 10
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnQueryMemory)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.rad512Up)
        Me.GroupBox4.Controls.Add(Me.rad512)
        Me.GroupBox4.Controls.Add(Me.rad128)
        Me.GroupBox4.Controls.Add(Me.rad256)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox4.Location = New System.Drawing.Point(15, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(496, 131)
        Me.GroupBox4.TabIndex = 33
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "磁盘缓存设置(请选择您的内存大小)"
        '
        'btnQueryMemory
        '
        Me.btnQueryMemory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnQueryMemory.Location = New System.Drawing.Point(204, 98)
        Me.btnQueryMemory.Name = "btnQueryMemory"
        Me.btnQueryMemory.Size = New System.Drawing.Size(110, 22)
        Me.btnQueryMemory.TabIndex = 15
        Me.btnQueryMemory.Text = "软件查询"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(71, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(404, 34)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "     磁盘缓存对XP运行起着至关重要的作用，但是默认的I/O页面文件比较保守。所以，对于不同的内存采" & _
            "用不同的磁盘缓存是比较好的做法。"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(25, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 34)
        Me.Label6.TabIndex = 11
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rad512Up
        '
        Me.rad512Up.AutoSize = True
        Me.rad512Up.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rad512Up.Location = New System.Drawing.Point(320, 68)
        Me.rad512Up.Name = "rad512Up"
        Me.rad512Up.Size = New System.Drawing.Size(83, 17)
        Me.rad512Up.TabIndex = 5
        Me.rad512Up.Text = "512 M以上"
        '
        'rad512
        '
        Me.rad512.AutoSize = True
        Me.rad512.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rad512.Location = New System.Drawing.Point(253, 68)
        Me.rad512.Name = "rad512"
        Me.rad512.Size = New System.Drawing.Size(59, 17)
        Me.rad512.TabIndex = 4
        Me.rad512.Text = "512 M"
        '
        'rad128
        '
        Me.rad128.AutoSize = True
        Me.rad128.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rad128.Location = New System.Drawing.Point(106, 68)
        Me.rad128.Name = "rad128"
        Me.rad128.Size = New System.Drawing.Size(59, 17)
        Me.rad128.TabIndex = 2
        Me.rad128.Text = "128 M"
        '
        'rad256
        '
        Me.rad256.AutoSize = True
        Me.rad256.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rad256.Location = New System.Drawing.Point(177, 68)
        Me.rad256.Name = "rad256"
        Me.rad256.Size = New System.Drawing.Size(59, 17)
        Me.rad256.TabIndex = 3
        Me.rad256.Text = "256 M"
        '
        'picMyXP4
        '
        Me.picMyXP4.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP4.Name = "picMyXP4"
        Me.picMyXP4.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP4.TabIndex = 38
        Me.picMyXP4.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(527, 397)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "开机速度"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.Controls.Add(Me.chkBootExecute)
        Me.Panel3.Controls.Add(Me.chkDiskScan)
        Me.Panel3.Controls.Add(Me.chkSynchronousMachineGroupPolicy)
        Me.Panel3.Controls.Add(Me.lilClearPrefetch)
        Me.Panel3.Controls.Add(Me.picLine2)
        Me.Panel3.Controls.Add(Me.chkDisableIDE)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.btnRestoreBS)
        Me.Panel3.Controls.Add(Me.GBBootItem)
        Me.Panel3.Controls.Add(Me.picMyXP2)
        Me.Panel3.Controls.Add(Me.chkInitialKeyboardIndicators)
        Me.Panel3.Controls.Add(Me.chkEnablePrefetcher)
        Me.Panel3.Controls.Add(Me.chkLogEvent)
        Me.Panel3.Controls.Add(Me.BtnSave)
        Me.Panel3.Controls.Add(Me.chkReportBootOk)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(527, 397)
        Me.Panel3.TabIndex = 0
        '
        'chkBootExecute
        '
        Me.chkBootExecute.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBootExecute.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBootExecute.Location = New System.Drawing.Point(31, 324)
        Me.chkBootExecute.Name = "chkBootExecute"
        Me.chkBootExecute.Size = New System.Drawing.Size(148, 17)
        Me.chkBootExecute.TabIndex = 108
        Me.chkBootExecute.Text = "取消开机自动磁盘扫描"
        Me.ToolTip1.SetToolTip(Me.chkBootExecute, "选择此项后,系统会取消开机时的磁盘扫描.")
        '
        'chkDiskScan
        '
        Me.chkDiskScan.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDiskScan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiskScan.Location = New System.Drawing.Point(31, 300)
        Me.chkDiskScan.Name = "chkDiskScan"
        Me.chkDiskScan.Size = New System.Drawing.Size(171, 17)
        Me.chkDiskScan.TabIndex = 107
        Me.chkDiskScan.Text = "启动时扫描磁盘错误不等待"
        Me.ToolTip1.SetToolTip(Me.chkDiskScan, "选择此项后,如遇磁盘错误,系统在开机时会立刻开始磁盘扫描,而不会等待30秒.")
        '
        'chkSynchronousMachineGroupPolicy
        '
        Me.chkSynchronousMachineGroupPolicy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSynchronousMachineGroupPolicy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSynchronousMachineGroupPolicy.Location = New System.Drawing.Point(31, 204)
        Me.chkSynchronousMachineGroupPolicy.Name = "chkSynchronousMachineGroupPolicy"
        Me.chkSynchronousMachineGroupPolicy.Size = New System.Drawing.Size(222, 17)
        Me.chkSynchronousMachineGroupPolicy.TabIndex = 105
        Me.chkSynchronousMachineGroupPolicy.Text = "启动期间禁止更新组策略以加快启动"
        Me.ToolTip1.SetToolTip(Me.chkSynchronousMachineGroupPolicy, "当您的计算机连接到网络时,启动时很大一部分时间花在" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "更新组策略上,启用这个设置可以让更新在启动后进行,这样" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "启动会更快.")
        '
        'lilClearPrefetch
        '
        Me.lilClearPrefetch.AutoSize = True
        Me.lilClearPrefetch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lilClearPrefetch.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lilClearPrefetch.Location = New System.Drawing.Point(330, 181)
        Me.lilClearPrefetch.Name = "lilClearPrefetch"
        Me.lilClearPrefetch.Size = New System.Drawing.Size(77, 12)
        Me.lilClearPrefetch.TabIndex = 104
        Me.lilClearPrefetch.TabStop = True
        Me.lilClearPrefetch.Text = "清除预读文件"
        Me.ToolTip1.SetToolTip(Me.lilClearPrefetch, "当xp使用一段时间后,预读文件夹里的文件会变的很大,里" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "面会有死链文件,这会减慢系统速度.如果您没有关闭预读" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "功能,建议定期删除这些文件.")
        '
        'picLine2
        '
        Me.picLine2.Location = New System.Drawing.Point(26, 360)
        Me.picLine2.Name = "picLine2"
        Me.picLine2.Size = New System.Drawing.Size(475, 2)
        Me.picLine2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLine2.TabIndex = 103
        Me.picLine2.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(420, 255)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(77, 77)
        Me.PictureBox2.TabIndex = 56
        Me.PictureBox2.TabStop = False
        '
        'btnRestoreBS
        '
        Me.btnRestoreBS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestoreBS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestoreBS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRestoreBS.Location = New System.Drawing.Point(328, 367)
        Me.btnRestoreBS.Name = "btnRestoreBS"
        Me.btnRestoreBS.Size = New System.Drawing.Size(86, 23)
        Me.btnRestoreBS.TabIndex = 52
        Me.btnRestoreBS.Text = "恢复默认"
        '
        'GBBootItem
        '
        Me.GBBootItem.Controls.Add(Me.Label4)
        Me.GBBootItem.Controls.Add(Me.livBootItem)
        Me.GBBootItem.Controls.Add(Me.BtnChangeName)
        Me.GBBootItem.Controls.Add(Me.BtnDel)
        Me.GBBootItem.Controls.Add(Me.rdbWait)
        Me.GBBootItem.Controls.Add(Me.Label3)
        Me.GBBootItem.Controls.Add(Me.rdbNoWait)
        Me.GBBootItem.Controls.Add(Me.txtWaitTime)
        Me.GBBootItem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GBBootItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GBBootItem.Location = New System.Drawing.Point(14, 10)
        Me.GBBootItem.Name = "GBBootItem"
        Me.GBBootItem.Size = New System.Drawing.Size(498, 136)
        Me.GBBootItem.TabIndex = 46
        Me.GBBootItem.TabStop = False
        Me.GBBootItem.Text = "下面列出的是多操作系统启动时的选择项,您可以更改它的参数"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(14, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "WinXP出现启动菜单后等待状态:"
        '
        'livBootItem
        '
        Me.livBootItem.CheckBoxes = True
        Me.livBootItem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHBootItemName, Me.CHExplain, Me.CHKeyName, Me.CHOtherStr})
        Me.livBootItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.livBootItem.FullRowSelect = True
        Me.livBootItem.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livBootItem.LabelEdit = True
        Me.livBootItem.Location = New System.Drawing.Point(11, 18)
        Me.livBootItem.MultiSelect = False
        Me.livBootItem.Name = "livBootItem"
        Me.livBootItem.Size = New System.Drawing.Size(374, 86)
        Me.livBootItem.TabIndex = 1
        Me.livBootItem.UseCompatibleStateImageBehavior = False
        Me.livBootItem.View = System.Windows.Forms.View.Details
        '
        'CHBootItemName
        '
        Me.CHBootItemName.Text = "本机启动项目"
        Me.CHBootItemName.Width = 250
        '
        'CHExplain
        '
        Me.CHExplain.Text = "项目说明"
        Me.CHExplain.Width = 100
        '
        'CHKeyName
        '
        Me.CHKeyName.Text = ""
        Me.CHKeyName.Width = 0
        '
        'CHOtherStr
        '
        Me.CHOtherStr.Text = ""
        Me.CHOtherStr.Width = 0
        '
        'BtnChangeName
        '
        Me.BtnChangeName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnChangeName.Enabled = False
        Me.BtnChangeName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnChangeName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnChangeName.Location = New System.Drawing.Point(394, 26)
        Me.BtnChangeName.Name = "BtnChangeName"
        Me.BtnChangeName.Size = New System.Drawing.Size(91, 23)
        Me.BtnChangeName.TabIndex = 3
        Me.BtnChangeName.Text = "编辑"
        '
        'BtnDel
        '
        Me.BtnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDel.Enabled = False
        Me.BtnDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDel.Location = New System.Drawing.Point(394, 75)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(91, 23)
        Me.BtnDel.TabIndex = 2
        Me.BtnDel.Text = "删除"
        '
        'rdbWait
        '
        Me.rdbWait.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbWait.Location = New System.Drawing.Point(270, 108)
        Me.rdbWait.Name = "rdbWait"
        Me.rdbWait.Size = New System.Drawing.Size(48, 24)
        Me.rdbWait.TabIndex = 6
        Me.rdbWait.Text = "等待"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(372, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "秒"
        '
        'rdbNoWait
        '
        Me.rdbNoWait.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdbNoWait.Location = New System.Drawing.Point(196, 108)
        Me.rdbNoWait.Name = "rdbNoWait"
        Me.rdbNoWait.Size = New System.Drawing.Size(72, 24)
        Me.rdbNoWait.TabIndex = 5
        Me.rdbNoWait.Text = "不等待"
        '
        'txtWaitTime
        '
        Me.txtWaitTime.Location = New System.Drawing.Point(320, 110)
        Me.txtWaitTime.Name = "txtWaitTime"
        Me.txtWaitTime.Size = New System.Drawing.Size(48, 21)
        Me.txtWaitTime.TabIndex = 7
        '
        'picMyXP2
        '
        Me.picMyXP2.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP2.Name = "picMyXP2"
        Me.picMyXP2.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP2.TabIndex = 55
        Me.picMyXP2.TabStop = False
        '
        'chkInitialKeyboardIndicators
        '
        Me.chkInitialKeyboardIndicators.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkInitialKeyboardIndicators.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkInitialKeyboardIndicators.Location = New System.Drawing.Point(31, 276)
        Me.chkInitialKeyboardIndicators.Name = "chkInitialKeyboardIndicators"
        Me.chkInitialKeyboardIndicators.Size = New System.Drawing.Size(282, 17)
        Me.chkInitialKeyboardIndicators.TabIndex = 47
        Me.chkInitialKeyboardIndicators.Text = "WinXP启动时自动打开NumLock(小键盘数字输入)"
        '
        'chkLogEvent
        '
        Me.chkLogEvent.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkLogEvent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLogEvent.Location = New System.Drawing.Point(31, 228)
        Me.chkLogEvent.Name = "chkLogEvent"
        Me.chkLogEvent.Size = New System.Drawing.Size(160, 17)
        Me.chkLogEvent.TabIndex = 49
        Me.chkLogEvent.Text = "禁止将事件写入系统日志"
        '
        'BtnSave
        '
        Me.BtnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSave.Location = New System.Drawing.Point(423, 367)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(86, 23)
        Me.BtnSave.TabIndex = 53
        Me.BtnSave.Text = "保存"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.ImageIndex = 3
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(527, 397)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "关机速度"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.PictureBox4)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.picLine3)
        Me.Panel4.Controls.Add(Me.btnNVIDIA)
        Me.Panel4.Controls.Add(Me.PictureBox3)
        Me.Panel4.Controls.Add(Me.picMyXP3)
        Me.Panel4.Controls.Add(Me.BtnRecLineSpeed)
        Me.Panel4.Controls.Add(Me.BtnSaveLineSpeed)
        Me.Panel4.Controls.Add(Me.GroupBox8)
        Me.Panel4.Controls.Add(Me.GroupBox2)
        Me.Panel4.Controls.Add(Me.GroupBox3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(527, 397)
        Me.Panel4.TabIndex = 0
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(22, 246)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 105
        Me.PictureBox4.TabStop = False
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(76, 256)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(308, 30)
        Me.Label7.TabIndex = 104
        Me.Label7.Text = "    如果您安装了nVidia显卡,那么有时它的的驱动帮助服务会减慢电脑关机速度."
        '
        'picLine3
        '
        Me.picLine3.Location = New System.Drawing.Point(28, 359)
        Me.picLine3.Name = "picLine3"
        Me.picLine3.Size = New System.Drawing.Size(475, 2)
        Me.picLine3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLine3.TabIndex = 103
        Me.picLine3.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(420, 250)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(72, 72)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 69
        Me.PictureBox3.TabStop = False
        '
        'picMyXP3
        '
        Me.picMyXP3.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP3.Name = "picMyXP3"
        Me.picMyXP3.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP3.TabIndex = 67
        Me.picMyXP3.TabStop = False
        '
        'BtnRecLineSpeed
        '
        Me.BtnRecLineSpeed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRecLineSpeed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnRecLineSpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRecLineSpeed.Location = New System.Drawing.Point(328, 367)
        Me.BtnRecLineSpeed.Name = "BtnRecLineSpeed"
        Me.BtnRecLineSpeed.Size = New System.Drawing.Size(85, 23)
        Me.BtnRecLineSpeed.TabIndex = 65
        Me.BtnRecLineSpeed.Text = "恢复默认"
        '
        'BtnSaveLineSpeed
        '
        Me.BtnSaveLineSpeed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveLineSpeed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveLineSpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveLineSpeed.Location = New System.Drawing.Point(422, 367)
        Me.BtnSaveLineSpeed.Name = "BtnSaveLineSpeed"
        Me.BtnSaveLineSpeed.Size = New System.Drawing.Size(85, 23)
        Me.BtnSaveLineSpeed.TabIndex = 66
        Me.BtnSaveLineSpeed.Text = "保存"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.trkHungAppTime)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox8.Location = New System.Drawing.Point(14, 9)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(498, 63)
        Me.GroupBox8.TabIndex = 60
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "[关闭出错程序等待的时间]"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(467, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 16)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "慢"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 16)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "快"
        '
        'trkHungAppTime
        '
        Me.trkHungAppTime.AutoSize = False
        Me.trkHungAppTime.LargeChange = 1
        Me.trkHungAppTime.Location = New System.Drawing.Point(34, 22)
        Me.trkHungAppTime.Minimum = 1
        Me.trkHungAppTime.Name = "trkHungAppTime"
        Me.trkHungAppTime.Size = New System.Drawing.Size(434, 19)
        Me.trkHungAppTime.TabIndex = 1
        Me.trkHungAppTime.Value = 10
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.trkbarWaitKillAppTime)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(14, 163)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(498, 66)
        Me.GroupBox2.TabIndex = 62
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "[关闭程序等待的时间]"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(467, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "慢"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(17, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "快"
        '
        'trkbarWaitKillAppTime
        '
        Me.trkbarWaitKillAppTime.AutoSize = False
        Me.trkbarWaitKillAppTime.LargeChange = 1
        Me.trkbarWaitKillAppTime.Location = New System.Drawing.Point(32, 21)
        Me.trkbarWaitKillAppTime.Minimum = 1
        Me.trkbarWaitKillAppTime.Name = "trkbarWaitKillAppTime"
        Me.trkbarWaitKillAppTime.Size = New System.Drawing.Size(434, 21)
        Me.trkbarWaitKillAppTime.TabIndex = 5
        Me.trkbarWaitKillAppTime.Value = 10
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblSlowy)
        Me.GroupBox3.Controls.Add(Me.lblFast)
        Me.GroupBox3.Controls.Add(Me.trkbarWaitKillServiceTime)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(14, 87)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(498, 61)
        Me.GroupBox3.TabIndex = 61
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "[关闭服务等待的时间]"
        '
        'lblSlowy
        '
        Me.lblSlowy.Location = New System.Drawing.Point(464, 26)
        Me.lblSlowy.Name = "lblSlowy"
        Me.lblSlowy.Size = New System.Drawing.Size(16, 16)
        Me.lblSlowy.TabIndex = 1
        Me.lblSlowy.Text = "慢"
        '
        'lblFast
        '
        Me.lblFast.Location = New System.Drawing.Point(18, 26)
        Me.lblFast.Name = "lblFast"
        Me.lblFast.Size = New System.Drawing.Size(16, 16)
        Me.lblFast.TabIndex = 1
        Me.lblFast.Text = "快"
        '
        'trkbarWaitKillServiceTime
        '
        Me.trkbarWaitKillServiceTime.AutoSize = False
        Me.trkbarWaitKillServiceTime.LargeChange = 1
        Me.trkbarWaitKillServiceTime.Location = New System.Drawing.Point(31, 20)
        Me.trkbarWaitKillServiceTime.Minimum = 1
        Me.trkbarWaitKillServiceTime.Name = "trkbarWaitKillServiceTime"
        Me.trkbarWaitKillServiceTime.Size = New System.Drawing.Size(433, 20)
        Me.trkbarWaitKillServiceTime.TabIndex = 3
        Me.trkbarWaitKillServiceTime.Value = 10
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Transparent
        Me.TabPage5.Controls.Add(Me.Panel5)
        Me.TabPage5.ImageIndex = 4
        Me.TabPage5.Location = New System.Drawing.Point(4, 27)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(527, 397)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "性能与外观"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.Controls.Add(Me.PictureBox5)
        Me.Panel5.Controls.Add(Me.picLine4)
        Me.Panel5.Controls.Add(Me.picMyXP5)
        Me.Panel5.Controls.Add(Me.btnSaveVisual)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.tbUserPreferencesMask)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(527, 397)
        Me.Panel5.TabIndex = 0
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(24, 17)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 107
        Me.PictureBox5.TabStop = False
        '
        'picLine4
        '
        Me.picLine4.Location = New System.Drawing.Point(26, 358)
        Me.picLine4.Name = "picLine4"
        Me.picLine4.Size = New System.Drawing.Size(475, 2)
        Me.picLine4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLine4.TabIndex = 106
        Me.picLine4.TabStop = False
        '
        'picMyXP5
        '
        Me.picMyXP5.Location = New System.Drawing.Point(22, 363)
        Me.picMyXP5.Name = "picMyXP5"
        Me.picMyXP5.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP5.TabIndex = 105
        Me.picMyXP5.TabStop = False
        '
        'btnSaveVisual
        '
        Me.btnSaveVisual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveVisual.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveVisual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveVisual.Location = New System.Drawing.Point(420, 366)
        Me.btnSaveVisual.Name = "btnSaveVisual"
        Me.btnSaveVisual.Size = New System.Drawing.Size(85, 23)
        Me.btnSaveVisual.TabIndex = 104
        Me.btnSaveVisual.Text = "保存"
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label18.Location = New System.Drawing.Point(87, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(401, 39)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "    在这里，您可以选择一种方案，以便在性能与外观达成平衡。外观越好，性能越差，反之亦然。"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(453, 159)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "好"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(61, 159)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "差"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(249, 159)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "外观"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(453, 89)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "慢"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(61, 89)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "快"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(249, 89)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 12)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "性能"
        '
        'tbUserPreferencesMask
        '
        Me.tbUserPreferencesMask.AutoSize = False
        Me.tbUserPreferencesMask.Location = New System.Drawing.Point(55, 110)
        Me.tbUserPreferencesMask.Maximum = 5
        Me.tbUserPreferencesMask.Minimum = 1
        Me.tbUserPreferencesMask.Name = "tbUserPreferencesMask"
        Me.tbUserPreferencesMask.Size = New System.Drawing.Size(417, 43)
        Me.tbUserPreferencesMask.TabIndex = 7
        Me.tbUserPreferencesMask.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.tbUserPreferencesMask.Value = 1
        '
        'ilTab
        '
        Me.ilTab.ImageStream = CType(resources.GetObject("ilTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTab.TransparentColor = System.Drawing.Color.Transparent
        Me.ilTab.Images.SetKeyName(0, "")
        Me.ilTab.Images.SetKeyName(1, "")
        Me.ilTab.Images.SetKeyName(2, "")
        Me.ilTab.Images.SetKeyName(3, "")
        Me.ilTab.Images.SetKeyName(4, "Performance24.png")
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'Rad16L2
        '
        Me.Rad16L2.AutoSize = True
        Me.Rad16L2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Rad16L2.Location = New System.Drawing.Point(379, 96)
        Me.Rad16L2.Name = "Rad16L2"
        Me.Rad16L2.Size = New System.Drawing.Size(59, 17)
        Me.Rad16L2.TabIndex = 45
        Me.Rad16L2.Text = "16 MB"
        '
        'Rad12L2
        '
        Me.Rad12L2.AutoSize = True
        Me.Rad12L2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Rad12L2.Location = New System.Drawing.Point(313, 96)
        Me.Rad12L2.Name = "Rad12L2"
        Me.Rad12L2.Size = New System.Drawing.Size(59, 17)
        Me.Rad12L2.TabIndex = 44
        Me.Rad12L2.Text = "12 MB"
        '
        'Rad6L2
        '
        Me.Rad6L2.AutoSize = True
        Me.Rad6L2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Rad6L2.Location = New System.Drawing.Point(171, 96)
        Me.Rad6L2.Name = "Rad6L2"
        Me.Rad6L2.Size = New System.Drawing.Size(53, 17)
        Me.Rad6L2.TabIndex = 43
        Me.Rad6L2.Text = "6 MB"
        '
        'Rad8L2
        '
        Me.Rad8L2.AutoSize = True
        Me.Rad8L2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Rad8L2.Location = New System.Drawing.Point(247, 96)
        Me.Rad8L2.Name = "Rad8L2"
        Me.Rad8L2.Size = New System.Drawing.Size(53, 17)
        Me.Rad8L2.TabIndex = 42
        Me.Rad8L2.Text = "8 MB"
        '
        'Rad4L2
        '
        Me.Rad4L2.AutoSize = True
        Me.Rad4L2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Rad4L2.Location = New System.Drawing.Point(95, 96)
        Me.Rad4L2.Name = "Rad4L2"
        Me.Rad4L2.Size = New System.Drawing.Size(53, 17)
        Me.Rad4L2.TabIndex = 41
        Me.Rad4L2.Text = "4 MB"
        '
        'Rad3L2
        '
        Me.Rad3L2.AutoSize = True
        Me.Rad3L2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Rad3L2.Location = New System.Drawing.Point(379, 72)
        Me.Rad3L2.Name = "Rad3L2"
        Me.Rad3L2.Size = New System.Drawing.Size(53, 17)
        Me.Rad3L2.TabIndex = 40
        Me.Rad3L2.Text = "3 MB"
        '
        'Rad2L2
        '
        Me.Rad2L2.AutoSize = True
        Me.Rad2L2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Rad2L2.Location = New System.Drawing.Point(313, 72)
        Me.Rad2L2.Name = "Rad2L2"
        Me.Rad2L2.Size = New System.Drawing.Size(53, 17)
        Me.Rad2L2.TabIndex = 39
        Me.Rad2L2.Text = "2 MB"
        '
        'Rad1L2
        '
        Me.Rad1L2.AutoSize = True
        Me.Rad1L2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Rad1L2.Location = New System.Drawing.Point(247, 72)
        Me.Rad1L2.Name = "Rad1L2"
        Me.Rad1L2.Size = New System.Drawing.Size(53, 17)
        Me.Rad1L2.TabIndex = 38
        Me.Rad1L2.Text = "1 MB"
        '
        'Rad512L2
        '
        Me.Rad512L2.AutoSize = True
        Me.Rad512L2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Rad512L2.Location = New System.Drawing.Point(171, 72)
        Me.Rad512L2.Name = "Rad512L2"
        Me.Rad512L2.Size = New System.Drawing.Size(65, 17)
        Me.Rad512L2.TabIndex = 37
        Me.Rad512L2.Text = "512 KB"
        '
        'Rad256L2
        '
        Me.Rad256L2.AutoSize = True
        Me.Rad256L2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Rad256L2.Location = New System.Drawing.Point(95, 72)
        Me.Rad256L2.Name = "Rad256L2"
        Me.Rad256L2.Size = New System.Drawing.Size(65, 17)
        Me.Rad256L2.TabIndex = 36
        Me.Rad256L2.Text = "256 KB"
        '
        'frmSysSpeed
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSysSpeed"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picLine1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyXP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.picMyXP4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.picLine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBBootItem.ResumeLayout(False)
        Me.GBBootItem.PerformLayout()
        CType(Me.picMyXP2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLine3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyXP3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.trkHungAppTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.trkbarWaitKillAppTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.trkbarWaitKillServiceTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLine4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyXP5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbUserPreferencesMask, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
