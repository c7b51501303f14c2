<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSysSecurity
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ILHideLogonUser As System.Windows.Forms.ImageList
    Friend WithEvents ilCPSmall As System.Windows.Forms.ImageList
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化。
        Initfrm()
    End Sub
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSysSecurity))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkNoFolderOptions = New System.Windows.Forms.CheckBox
        Me.chkNoShowAllHiddenFile = New System.Windows.Forms.CheckBox
        Me.chkSharingHandler = New System.Windows.Forms.CheckBox
        Me.chkRestrictToPermittedSnapins = New System.Windows.Forms.CheckBox
        Me.chkDisableConfig = New System.Windows.Forms.CheckBox
        Me.chkIgnoreShiftOveride = New System.Windows.Forms.CheckBox
        Me.chkDisableCMDAndBAT = New System.Windows.Forms.CheckBox
        Me.chkParseAutoexec = New System.Windows.Forms.CheckBox
        Me.chkDisableTaskMgr = New System.Windows.Forms.CheckBox
        Me.chkDisableCMD = New System.Windows.Forms.CheckBox
        Me.chkNoRegFile = New System.Windows.Forms.CheckBox
        Me.chkNoRegedit = New System.Windows.Forms.CheckBox
        Me.chkClearPageFileAtShutdown = New System.Windows.Forms.CheckBox
        Me.chkAllowMultipleTSSessions = New System.Windows.Forms.CheckBox
        Me.chkNoWelcomeScreen = New System.Windows.Forms.CheckBox
        Me.chkWinlogonLegalNotice = New System.Windows.Forms.CheckBox
        Me.chkDontDisplayLastUserName = New System.Windows.Forms.CheckBox
        Me.chkAutoLogonCount = New System.Windows.Forms.CheckBox
        Me.chkDisAdministrativeTool = New System.Windows.Forms.CheckBox
        Me.chkNoControlPanel = New System.Windows.Forms.CheckBox
        Me.chkRegDone = New System.Windows.Forms.CheckBox
        Me.chkOfficeXPReport = New System.Windows.Forms.CheckBox
        Me.chkERSvc = New System.Windows.Forms.CheckBox
        Me.chkUpdates = New System.Windows.Forms.CheckBox
        Me.chkDoReport = New System.Windows.Forms.CheckBox
        Me.chkNoUpdateCheck = New System.Windows.Forms.CheckBox
        Me.chkIEWatsonDisabled = New System.Windows.Forms.CheckBox
        Me.chkDisableUpdate = New System.Windows.Forms.CheckBox
        Me.chkOffice2003Report = New System.Windows.Forms.CheckBox
        Me.chkScancodeMap = New System.Windows.Forms.CheckBox
        Me.llSyskey = New System.Windows.Forms.LinkLabel
        Me.chkForceAutoLogon = New System.Windows.Forms.CheckBox
        Me.chkIgnoreShiftOverride = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudRebootRelaunchTimeout = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkNoSecurityTab = New System.Windows.Forms.CheckBox
        Me.chkNoFileAssociate = New System.Windows.Forms.CheckBox
        Me.ILHideLogonUser = New System.Windows.Forms.ImageList(Me.components)
        Me.ilCPSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnRecSysSecurity = New System.Windows.Forms.Button
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.gbExplorer = New System.Windows.Forms.GroupBox
        Me.gbSys = New System.Windows.Forms.GroupBox
        Me.BtnSaveSysSecurity = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.picLine1 = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.livHideUser = New System.Windows.Forms.ListView
        Me.CHHideUser = New System.Windows.Forms.ColumnHeader
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnRecLogon = New System.Windows.Forms.Button
        Me.picMyXP3 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtLegalNoticeText = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtLegalNoticeCaption = New System.Windows.Forms.TextBox
        Me.txtPasswordExpiryWarning = New System.Windows.Forms.TextBox
        Me.chkPasswordExpiryWarning = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.nudMessageExpiryDays = New System.Windows.Forms.NumericUpDown
        Me.chkMessageExpiryDays = New System.Windows.Forms.CheckBox
        Me.btnSaveLogon = New System.Windows.Forms.Button
        Me.grbAutoLogon = New System.Windows.Forms.GroupBox
        Me.btnViewPWD = New System.Windows.Forms.Button
        Me.txtDefaultPassword = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtDefaultUserName = New System.Windows.Forms.TextBox
        Me.chkAutoAdminLogon = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.nudLogonCount = New System.Windows.Forms.NumericUpDown
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.picMyXP4 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.BtnHiddenUnCP = New System.Windows.Forms.Button
        Me.BtnDelCP = New System.Windows.Forms.Button
        Me.BtnRunCP = New System.Windows.Forms.Button
        Me.livControlPanel = New System.Windows.Forms.ListView
        Me.CHCPName = New System.Windows.Forms.ColumnHeader
        Me.CHCPExplain = New System.Windows.Forms.ColumnHeader
        Me.CHCPItemStaue = New System.Windows.Forms.ColumnHeader
        Me.CHEngName = New System.Windows.Forms.ColumnHeader
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.grbErrorReport = New System.Windows.Forms.GroupBox
        Me.grbUpdate = New System.Windows.Forms.GroupBox
        Me.btnRecError = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.picMyXP5 = New System.Windows.Forms.PictureBox
        Me.btnApply = New System.Windows.Forms.Button
        Me.ilTab = New System.Windows.Forms.ImageList(Me.components)
        Me.ilSM = New System.Windows.Forms.ImageList(Me.components)
        Me.chkNoDriveTypeAutoRun = New System.Windows.Forms.CheckBox
        CType(Me.nudRebootRelaunchTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picMyXP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbExplorer.SuspendLayout()
        Me.gbSys.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.picLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.picMyXP3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudMessageExpiryDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbAutoLogon.SuspendLayout()
        CType(Me.nudLogonCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.picMyXP4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.grbErrorReport.SuspendLayout()
        Me.grbUpdate.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyXP5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'chkNoFolderOptions
        '
        Me.chkNoFolderOptions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoFolderOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoFolderOptions.Location = New System.Drawing.Point(16, 23)
        Me.chkNoFolderOptions.Name = "chkNoFolderOptions"
        Me.chkNoFolderOptions.Size = New System.Drawing.Size(188, 17)
        Me.chkNoFolderOptions.TabIndex = 14
        Me.chkNoFolderOptions.Text = "屏蔽工具菜单中的文件夹选项"
        Me.ToolTip1.SetToolTip(Me.chkNoFolderOptions, "该项可以禁止用户访问资源管理器工具菜单中文件夹选项.")
        '
        'chkNoShowAllHiddenFile
        '
        Me.chkNoShowAllHiddenFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoShowAllHiddenFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoShowAllHiddenFile.Location = New System.Drawing.Point(272, 23)
        Me.chkNoShowAllHiddenFile.Name = "chkNoShowAllHiddenFile"
        Me.chkNoShowAllHiddenFile.Size = New System.Drawing.Size(193, 17)
        Me.chkNoShowAllHiddenFile.TabIndex = 15
        Me.chkNoShowAllHiddenFile.Text = "强制不显示隐藏的文件和文件夹"
        Me.ToolTip1.SetToolTip(Me.chkNoShowAllHiddenFile, "启用该功能后,强制隐藏的文件及文件夹不可显示,即使在" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "资源管理器的菜单[工具]-->[文件夹选项]-->[查看]中" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "也不可更改.")
        '
        'chkSharingHandler
        '
        Me.chkSharingHandler.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSharingHandler.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSharingHandler.Location = New System.Drawing.Point(272, 51)
        Me.chkSharingHandler.Name = "chkSharingHandler"
        Me.chkSharingHandler.Size = New System.Drawing.Size(159, 17)
        Me.chkSharingHandler.TabIndex = 16
        Me.chkSharingHandler.Text = "删除共享资源的手形图标"
        Me.ToolTip1.SetToolTip(Me.chkSharingHandler, "通常在网上共享一个本地资源时,会在项目下面产生一个" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "手形图标,启用该项可以删除图标")
        '
        'chkRestrictToPermittedSnapins
        '
        Me.chkRestrictToPermittedSnapins.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRestrictToPermittedSnapins.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRestrictToPermittedSnapins.Location = New System.Drawing.Point(16, 50)
        Me.chkRestrictToPermittedSnapins.Name = "chkRestrictToPermittedSnapins"
        Me.chkRestrictToPermittedSnapins.Size = New System.Drawing.Size(194, 20)
        Me.chkRestrictToPermittedSnapins.TabIndex = 1
        Me.chkRestrictToPermittedSnapins.Text = "禁用所有管理控制台(MMC)程序"
        Me.ToolTip1.SetToolTip(Me.chkRestrictToPermittedSnapins, "启用该项可以禁止包括组策略在内的管理控制台及其管理" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "单元程序的运行,这样别人就不能非法对您的计算机的" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "设置进行更改.")
        '
        'chkDisableConfig
        '
        Me.chkDisableConfig.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableConfig.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableConfig.Location = New System.Drawing.Point(273, 167)
        Me.chkDisableConfig.Name = "chkDisableConfig"
        Me.chkDisableConfig.Size = New System.Drawing.Size(174, 20)
        Me.chkDisableConfig.TabIndex = 11
        Me.chkDisableConfig.Text = "禁止更改系统还原设置"
        Me.ToolTip1.SetToolTip(Me.chkDisableConfig, "系统还原允许用户将Windows设置恢复到以前的一个时间点" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(还原点),该项可以限制用户更改系统还原的现有设置.")
        '
        'chkIgnoreShiftOveride
        '
        Me.chkIgnoreShiftOveride.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIgnoreShiftOveride.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIgnoreShiftOveride.Location = New System.Drawing.Point(16, 137)
        Me.chkIgnoreShiftOveride.Name = "chkIgnoreShiftOveride"
        Me.chkIgnoreShiftOveride.Size = New System.Drawing.Size(244, 20)
        Me.chkIgnoreShiftOveride.TabIndex = 7
        Me.chkIgnoreShiftOveride.Text = "禁止启动时按住Shift屏蔽自动运行程序"
        Me.ToolTip1.SetToolTip(Me.chkIgnoreShiftOveride, "通常,当Windows启动时按住Shift键时,可以防止加载自动" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "运行程序,启用该项可以关闭该功能.")
        '
        'chkDisableCMDAndBAT
        '
        Me.chkDisableCMDAndBAT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableCMDAndBAT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableCMDAndBAT.Location = New System.Drawing.Point(273, 109)
        Me.chkDisableCMDAndBAT.Name = "chkDisableCMDAndBAT"
        Me.chkDisableCMDAndBAT.Size = New System.Drawing.Size(208, 19)
        Me.chkDisableCMDAndBAT.TabIndex = 8
        Me.chkDisableCMDAndBAT.Text = "禁止运行命令解释器及批处理文件"
        Me.ToolTip1.SetToolTip(Me.chkDisableCMDAndBAT, "启用该项,可以禁止运行控制台(Dos窗口)及批处理文件(.Bat),提高系统安全性.")
        '
        'chkParseAutoexec
        '
        Me.chkParseAutoexec.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkParseAutoexec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkParseAutoexec.Location = New System.Drawing.Point(16, 108)
        Me.chkParseAutoexec.Name = "chkParseAutoexec"
        Me.chkParseAutoexec.Size = New System.Drawing.Size(216, 20)
        Me.chkParseAutoexec.TabIndex = 5
        Me.chkParseAutoexec.Text = "系统启动时不处理Autoexec.bat"
        Me.ToolTip1.SetToolTip(Me.chkParseAutoexec, "XP默认情况下在开机时会处理Autoexec.bat文件,如果在" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "这个自动批处理文件中有一些危险的语句(如""format " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "c:/q""),那么是很危险的.如果您的程序没有需要该文件" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "的,可以启用该项.")
        '
        'chkDisableTaskMgr
        '
        Me.chkDisableTaskMgr.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableTaskMgr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableTaskMgr.Location = New System.Drawing.Point(273, 80)
        Me.chkDisableTaskMgr.Name = "chkDisableTaskMgr"
        Me.chkDisableTaskMgr.Size = New System.Drawing.Size(115, 19)
        Me.chkDisableTaskMgr.TabIndex = 6
        Me.chkDisableTaskMgr.Text = "禁用任务管理器"
        Me.ToolTip1.SetToolTip(Me.chkDisableTaskMgr, "启用该项可以禁止用户启动和结束本地进程,查看和管理" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "其它计算机上的进程、改变进程的优先级.")
        '
        'chkDisableCMD
        '
        Me.chkDisableCMD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableCMD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableCMD.Location = New System.Drawing.Point(16, 79)
        Me.chkDisableCMD.Name = "chkDisableCMD"
        Me.chkDisableCMD.Size = New System.Drawing.Size(202, 20)
        Me.chkDisableCMD.TabIndex = 3
        Me.chkDisableCMD.Text = "禁止运行命令解释器（Dos窗口）"
        Me.ToolTip1.SetToolTip(Me.chkDisableCMD, "禁止执行控制台窗口,可以屏蔽一些Dos命令的执行.")
        '
        'chkNoRegFile
        '
        Me.chkNoRegFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoRegFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoRegFile.Location = New System.Drawing.Point(273, 51)
        Me.chkNoRegFile.Name = "chkNoRegFile"
        Me.chkNoRegFile.Size = New System.Drawing.Size(144, 19)
        Me.chkNoRegFile.TabIndex = 4
        Me.chkNoRegFile.Text = "禁止使用*.Reg文件"
        Me.ToolTip1.SetToolTip(Me.chkNoRegFile, "执行*.reg文件会向注册表中写入内容,对系统的安全造成" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "威胁,您可以禁止使用*.reg文件.")
        '
        'chkNoRegedit
        '
        Me.chkNoRegedit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoRegedit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoRegedit.Location = New System.Drawing.Point(273, 21)
        Me.chkNoRegedit.Name = "chkNoRegedit"
        Me.chkNoRegedit.Size = New System.Drawing.Size(176, 20)
        Me.chkNoRegedit.TabIndex = 2
        Me.chkNoRegedit.Text = "防止其他人非法编辑注册表"
        Me.ToolTip1.SetToolTip(Me.chkNoRegedit, "注册表是复杂和危险的,所以我们往往希望别人不要尝试" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "着去修改它,启用该项功能后,可以禁止用户运行系统提" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "供的两个注册表编辑工具(Regedit及Regedit32).")
        '
        'chkClearPageFileAtShutdown
        '
        Me.chkClearPageFileAtShutdown.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkClearPageFileAtShutdown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkClearPageFileAtShutdown.Location = New System.Drawing.Point(273, 138)
        Me.chkClearPageFileAtShutdown.Name = "chkClearPageFileAtShutdown"
        Me.chkClearPageFileAtShutdown.Size = New System.Drawing.Size(136, 19)
        Me.chkClearPageFileAtShutdown.TabIndex = 12
        Me.chkClearPageFileAtShutdown.Text = "关机后清除页面文件"
        Me.ToolTip1.SetToolTip(Me.chkClearPageFileAtShutdown, "Windows的页面文件(PageFile)作为内存的一个补充,会记" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "录内存当中的这些内容.出于安全的考虑,一般使用完计算机" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "后,在关机时可以清除这些内容,但会降低关机速度.")
        '
        'chkAllowMultipleTSSessions
        '
        Me.chkAllowMultipleTSSessions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAllowMultipleTSSessions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAllowMultipleTSSessions.Location = New System.Drawing.Point(308, 281)
        Me.chkAllowMultipleTSSessions.Name = "chkAllowMultipleTSSessions"
        Me.chkAllowMultipleTSSessions.Size = New System.Drawing.Size(145, 18)
        Me.chkAllowMultipleTSSessions.TabIndex = 76
        Me.chkAllowMultipleTSSessions.Text = "禁止多用户的快速切换"
        Me.ToolTip1.SetToolTip(Me.chkAllowMultipleTSSessions, "切换用户允许您不用关闭任何正在运行的程序而快速地切" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "换到另一个用户,该项设置可以控制系统是否具有此功能.")
        '
        'chkNoWelcomeScreen
        '
        Me.chkNoWelcomeScreen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoWelcomeScreen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoWelcomeScreen.Location = New System.Drawing.Point(308, 258)
        Me.chkNoWelcomeScreen.Name = "chkNoWelcomeScreen"
        Me.chkNoWelcomeScreen.Size = New System.Drawing.Size(144, 18)
        Me.chkNoWelcomeScreen.TabIndex = 73
        Me.chkNoWelcomeScreen.Text = "隐藏登录时的欢迎屏幕"
        Me.ToolTip1.SetToolTip(Me.chkNoWelcomeScreen, "该项可以控制是否显示登录时显示的欢迎界面.")
        '
        'chkWinlogonLegalNotice
        '
        Me.chkWinlogonLegalNotice.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkWinlogonLegalNotice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkWinlogonLegalNotice.Location = New System.Drawing.Point(12, -2)
        Me.chkWinlogonLegalNotice.Name = "chkWinlogonLegalNotice"
        Me.chkWinlogonLegalNotice.Size = New System.Drawing.Size(134, 19)
        Me.chkWinlogonLegalNotice.TabIndex = 5
        Me.chkWinlogonLegalNotice.Text = "设置登录警告信息"
        Me.ToolTip1.SetToolTip(Me.chkWinlogonLegalNotice, "如果在启动Windows XP时,希望显示一些自己定义的个性化" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "的警告信息,可以用该项进行设置.")
        '
        'chkDontDisplayLastUserName
        '
        Me.chkDontDisplayLastUserName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDontDisplayLastUserName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDontDisplayLastUserName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkDontDisplayLastUserName.Location = New System.Drawing.Point(22, 258)
        Me.chkDontDisplayLastUserName.Name = "chkDontDisplayLastUserName"
        Me.chkDontDisplayLastUserName.Size = New System.Drawing.Size(185, 18)
        Me.chkDontDisplayLastUserName.TabIndex = 69
        Me.chkDontDisplayLastUserName.Text = "登录时不显示上次使用者名字"
        Me.ToolTip1.SetToolTip(Me.chkDontDisplayLastUserName, "Win9x以上的操作系统可以对以前用户登录的信息具有记忆" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "功能,下次重新启动计算机时,我们会在用户名栏中发现上" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "次用户的登录名,这个信息可能会被一些非法分子利用,而" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "给用户造成威胁,启用该项可以隐藏上机用户登录的名字")
        '
        'chkAutoLogonCount
        '
        Me.chkAutoLogonCount.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoLogonCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoLogonCount.Location = New System.Drawing.Point(295, 54)
        Me.chkAutoLogonCount.Name = "chkAutoLogonCount"
        Me.chkAutoLogonCount.Size = New System.Drawing.Size(116, 22)
        Me.chkAutoLogonCount.TabIndex = 67
        Me.chkAutoLogonCount.Text = "设置自动登录次数"
        Me.ToolTip1.SetToolTip(Me.chkAutoLogonCount, "这个设置可以限制自动登录的次数,一旦限制已经到了额" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "定次数,自动登录功能就会拒绝登录系统.")
        '
        'chkDisAdministrativeTool
        '
        Me.chkDisAdministrativeTool.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisAdministrativeTool.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisAdministrativeTool.Location = New System.Drawing.Point(279, 52)
        Me.chkDisAdministrativeTool.Name = "chkDisAdministrativeTool"
        Me.chkDisAdministrativeTool.Size = New System.Drawing.Size(157, 19)
        Me.chkDisAdministrativeTool.TabIndex = 46
        Me.chkDisAdministrativeTool.Text = "隐藏‘管理工具’项目"
        Me.ToolTip1.SetToolTip(Me.chkDisAdministrativeTool, "隐藏控制面板中的管理工具可以防止本机的重要设置被更改.")
        '
        'chkNoControlPanel
        '
        Me.chkNoControlPanel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoControlPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoControlPanel.Location = New System.Drawing.Point(20, 52)
        Me.chkNoControlPanel.Name = "chkNoControlPanel"
        Me.chkNoControlPanel.Size = New System.Drawing.Size(199, 19)
        Me.chkNoControlPanel.TabIndex = 45
        Me.chkNoControlPanel.Text = "屏蔽整个‘控制面板’的访问"
        Me.ToolTip1.SetToolTip(Me.chkNoControlPanel, "通过控制面板可以对计算机系统中的绝大部分软硬件进行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "设置和控制,启用该项可以防止其他人随意通过控制面板" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "对Windows系统进行非法修改")
        '
        'chkRegDone
        '
        Me.chkRegDone.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRegDone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRegDone.Location = New System.Drawing.Point(22, 20)
        Me.chkRegDone.Name = "chkRegDone"
        Me.chkRegDone.Size = New System.Drawing.Size(191, 16)
        Me.chkRegDone.TabIndex = 63
        Me.chkRegDone.Text = "不必注册即可进行Windows升级"
        Me.ToolTip1.SetToolTip(Me.chkRegDone, "Windows升级是一个很有用的程序,但升级前需要您注册个" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "人详细信息,该项设置可以使您绕过注册过程直接升级.")
        '
        'chkOfficeXPReport
        '
        Me.chkOfficeXPReport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkOfficeXPReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOfficeXPReport.Location = New System.Drawing.Point(22, 101)
        Me.chkOfficeXPReport.Name = "chkOfficeXPReport"
        Me.chkOfficeXPReport.Size = New System.Drawing.Size(189, 16)
        Me.chkOfficeXPReport.TabIndex = 70
        Me.chkOfficeXPReport.Text = "禁止Office XP向微软报告错误"
        Me.ToolTip1.SetToolTip(Me.chkOfficeXPReport, "当OfficeXP发生错误时会通过网络向微软发送错误报告," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "启用该项可以禁止该功能.")
        '
        'chkERSvc
        '
        Me.chkERSvc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkERSvc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkERSvc.Location = New System.Drawing.Point(22, 74)
        Me.chkERSvc.Name = "chkERSvc"
        Me.chkERSvc.Size = New System.Drawing.Size(163, 16)
        Me.chkERSvc.TabIndex = 69
        Me.chkERSvc.Text = "关闭错误报告服务"
        Me.ToolTip1.SetToolTip(Me.chkERSvc, "服务和应用程序在非标准环境下运行时允许错误报告.启用该项可以禁止该功能.")
        '
        'chkUpdates
        '
        Me.chkUpdates.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUpdates.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUpdates.Location = New System.Drawing.Point(22, 72)
        Me.chkUpdates.Name = "chkUpdates"
        Me.chkUpdates.Size = New System.Drawing.Size(161, 16)
        Me.chkUpdates.TabIndex = 65
        Me.chkUpdates.Text = "禁用保持自动更新服务"
        Me.ToolTip1.SetToolTip(Me.chkUpdates, "该项可以禁止当WindowsXP启动时加载的系统更新下载和安装")
        '
        'chkDoReport
        '
        Me.chkDoReport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDoReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDoReport.Location = New System.Drawing.Point(22, 47)
        Me.chkDoReport.Name = "chkDoReport"
        Me.chkDoReport.Size = New System.Drawing.Size(163, 16)
        Me.chkDoReport.TabIndex = 68
        Me.chkDoReport.Text = "禁止程序发生错误时汇报"
        Me.ToolTip1.SetToolTip(Me.chkDoReport, "当操作系统或程序发生错误时,系统会弹出窗口,询问是否要向微软发" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "送错误信息.启用该项,可以屏蔽汇报错误窗口的弹出.")
        '
        'chkNoUpdateCheck
        '
        Me.chkNoUpdateCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoUpdateCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoUpdateCheck.Location = New System.Drawing.Point(22, 98)
        Me.chkNoUpdateCheck.Name = "chkNoUpdateCheck"
        Me.chkNoUpdateCheck.Size = New System.Drawing.Size(161, 16)
        Me.chkNoUpdateCheck.TabIndex = 66
        Me.chkNoUpdateCheck.Text = "禁止IE自动检查软件升级"
        Me.ToolTip1.SetToolTip(Me.chkNoUpdateCheck, "IE5及更高版本可以自动检查软件升级,启用该项可以关闭此功能")
        '
        'chkIEWatsonDisabled
        '
        Me.chkIEWatsonDisabled.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIEWatsonDisabled.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIEWatsonDisabled.Location = New System.Drawing.Point(22, 20)
        Me.chkIEWatsonDisabled.Name = "chkIEWatsonDisabled"
        Me.chkIEWatsonDisabled.Size = New System.Drawing.Size(236, 16)
        Me.chkIEWatsonDisabled.TabIndex = 67
        Me.chkIEWatsonDisabled.Text = "禁止IE60发生错误时通过网络报告错误"
        Me.ToolTip1.SetToolTip(Me.chkIEWatsonDisabled, "启用该功能后,当IE6.0出现错误时,系统不会收集错误并" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "通过Internet将错误报告发送给微软的技术部门.")
        '
        'chkDisableUpdate
        '
        Me.chkDisableUpdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableUpdate.Location = New System.Drawing.Point(22, 46)
        Me.chkDisableUpdate.Name = "chkDisableUpdate"
        Me.chkDisableUpdate.Size = New System.Drawing.Size(160, 16)
        Me.chkDisableUpdate.TabIndex = 64
        Me.chkDisableUpdate.Text = "禁止所有系统升级程序"
        Me.ToolTip1.SetToolTip(Me.chkDisableUpdate, "屏蔽所有的Windows升级程序的运行,提高系统的安全性.")
        '
        'chkOffice2003Report
        '
        Me.chkOffice2003Report.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkOffice2003Report.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOffice2003Report.Location = New System.Drawing.Point(22, 128)
        Me.chkOffice2003Report.Name = "chkOffice2003Report"
        Me.chkOffice2003Report.Size = New System.Drawing.Size(213, 16)
        Me.chkOffice2003Report.TabIndex = 107
        Me.chkOffice2003Report.Text = "禁止Office 2003向微软报告错误"
        Me.ToolTip1.SetToolTip(Me.chkOffice2003Report, "当Office2003发生错误时会通过网络向微软发送错误报告," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "启用该项可以禁止该功能.")
        '
        'chkScancodeMap
        '
        Me.chkScancodeMap.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkScancodeMap.Location = New System.Drawing.Point(16, 166)
        Me.chkScancodeMap.Name = "chkScancodeMap"
        Me.chkScancodeMap.Size = New System.Drawing.Size(153, 20)
        Me.chkScancodeMap.TabIndex = 13
        Me.chkScancodeMap.Text = "禁用键盘上的 Win 键"
        Me.ToolTip1.SetToolTip(Me.chkScancodeMap, "有时在玩游戏时会不小心误按到位于Ctrl与Alt之间的Win键," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "该项设置可以禁用该键.重启或注销后生效.")
        '
        'llSyskey
        '
        Me.llSyskey.Image = CType(resources.GetObject("llSyskey.Image"), System.Drawing.Image)
        Me.llSyskey.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.llSyskey.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llSyskey.Location = New System.Drawing.Point(20, 330)
        Me.llSyskey.Name = "llSyskey"
        Me.llSyskey.Size = New System.Drawing.Size(216, 22)
        Me.llSyskey.TabIndex = 81
        Me.llSyskey.TabStop = True
        Me.llSyskey.Text = "为系统登录启用额外的密码保护"
        Me.llSyskey.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.llSyskey, "在Windows XP里,用户可以设置自己的密码,但为了进一步" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保证账户的安全,您还可以为系统多加一层密码保护,使系" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "统在进入用户选择界面前就要求输入密码.如果要取消该密" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "码,只要选择'系统产生的密码/在本机上保存启动密码'即可.")
        '
        'chkForceAutoLogon
        '
        Me.chkForceAutoLogon.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkForceAutoLogon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkForceAutoLogon.Location = New System.Drawing.Point(295, 14)
        Me.chkForceAutoLogon.Name = "chkForceAutoLogon"
        Me.chkForceAutoLogon.Size = New System.Drawing.Size(104, 16)
        Me.chkForceAutoLogon.TabIndex = 69
        Me.chkForceAutoLogon.Text = "强制自动登录"
        Me.ToolTip1.SetToolTip(Me.chkForceAutoLogon, "如果XP设为自动登录,当用户完成自动登录后,可以注销该" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "帐户返回到欢迎屏幕,再选择其它帐户登录.这个设置可以" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "强制在注销后自动重新再次登录该帐户而不显示其它帐户.")
        '
        'chkIgnoreShiftOverride
        '
        Me.chkIgnoreShiftOverride.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIgnoreShiftOverride.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIgnoreShiftOverride.Location = New System.Drawing.Point(295, 34)
        Me.chkIgnoreShiftOverride.Name = "chkIgnoreShiftOverride"
        Me.chkIgnoreShiftOverride.Size = New System.Drawing.Size(180, 16)
        Me.chkIgnoreShiftOverride.TabIndex = 70
        Me.chkIgnoreShiftOverride.Text = "禁止按住Shift绕过自动登录"
        Me.ToolTip1.SetToolTip(Me.chkIgnoreShiftOverride, "当使用了自动登录功能后,用户可以在启动时按住Shift键" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "来阻止自动登录,从而登录到其它帐户.这个设置可以让系" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "统忽略这种行为,强制自动登录到指定帐户.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "自动更新后每隔"
        Me.ToolTip1.SetToolTip(Me.Label1, "Windows自动更新后常会弹出一个重启的提示框,即使按了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "不重启,过一段时间仍会再次提示,这样工作或游戏经常被" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "打断,这里您可以改变提示的间隔时间.")
        '
        'nudRebootRelaunchTimeout
        '
        Me.nudRebootRelaunchTimeout.Location = New System.Drawing.Point(116, 124)
        Me.nudRebootRelaunchTimeout.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.nudRebootRelaunchTimeout.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRebootRelaunchTimeout.Name = "nudRebootRelaunchTimeout"
        Me.nudRebootRelaunchTimeout.Size = New System.Drawing.Size(52, 21)
        Me.nudRebootRelaunchTimeout.TabIndex = 68
        Me.nudRebootRelaunchTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.nudRebootRelaunchTimeout, "Windows自动更新后常会弹出一个重启的提示框,即使按了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "不重启,过一段时间仍会再次提示,这样工作或游戏经常被" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "打断,这里您可以改变提示的间隔时间.")
        Me.nudRebootRelaunchTimeout.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(173, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 12)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "分钟弹出重启提示对话框"
        Me.ToolTip1.SetToolTip(Me.Label2, "Windows自动更新后常会弹出一个重启的提示框,即使按了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "不重启,过一段时间仍会再次提示,这样工作或游戏经常被" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "打断,这里您可以改变提示的间隔时间.")
        '
        'chkNoSecurityTab
        '
        Me.chkNoSecurityTab.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoSecurityTab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoSecurityTab.Location = New System.Drawing.Point(16, 51)
        Me.chkNoSecurityTab.Name = "chkNoSecurityTab"
        Me.chkNoSecurityTab.Size = New System.Drawing.Size(196, 17)
        Me.chkNoSecurityTab.TabIndex = 17
        Me.chkNoSecurityTab.Text = "从资源管理器中删除安全选项卡"
        Me.ToolTip1.SetToolTip(Me.chkNoSecurityTab, "如果您启用此设置，用户为文件系统对象(包括文件夹、文件、快捷方式和驱动器)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "打开的""属性""对话框时，将无法访问""安全""选项卡。因此用户将不能改变安全" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "设置，也不能查看所有能访问上述资源的用户列表。")
        '
        'chkNoFileAssociate
        '
        Me.chkNoFileAssociate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoFileAssociate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoFileAssociate.Location = New System.Drawing.Point(16, 79)
        Me.chkNoFileAssociate.Name = "chkNoFileAssociate"
        Me.chkNoFileAssociate.Size = New System.Drawing.Size(162, 17)
        Me.chkNoFileAssociate.TabIndex = 18
        Me.chkNoFileAssociate.Text = "禁止修改文件类型关联"
        Me.ToolTip1.SetToolTip(Me.chkNoFileAssociate, "这个设置能禁止在资源管理器的文件夹选项中改变,增加或删除文件类型.")
        '
        'ILHideLogonUser
        '
        Me.ILHideLogonUser.ImageStream = CType(resources.GetObject("ILHideLogonUser.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILHideLogonUser.TransparentColor = System.Drawing.Color.Transparent
        Me.ILHideLogonUser.Images.SetKeyName(0, "")
        '
        'ilCPSmall
        '
        Me.ilCPSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilCPSmall.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilCPSmall.TransparentColor = System.Drawing.Color.Transparent
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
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
        Me.TabPage1.Text = "系统安全"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnRecSysSecurity)
        Me.Panel1.Controls.Add(Me.picMyXP1)
        Me.Panel1.Controls.Add(Me.gbExplorer)
        Me.Panel1.Controls.Add(Me.gbSys)
        Me.Panel1.Controls.Add(Me.BtnSaveSysSecurity)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(527, 397)
        Me.Panel1.TabIndex = 0
        '
        'btnRecSysSecurity
        '
        Me.btnRecSysSecurity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecSysSecurity.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRecSysSecurity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRecSysSecurity.Location = New System.Drawing.Point(327, 367)
        Me.btnRecSysSecurity.Name = "btnRecSysSecurity"
        Me.btnRecSysSecurity.Size = New System.Drawing.Size(87, 23)
        Me.btnRecSysSecurity.TabIndex = 84
        Me.btnRecSysSecurity.Text = "恢复默认"
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 86
        Me.picMyXP1.TabStop = False
        '
        'gbExplorer
        '
        Me.gbExplorer.Controls.Add(Me.chkNoFileAssociate)
        Me.gbExplorer.Controls.Add(Me.chkNoSecurityTab)
        Me.gbExplorer.Controls.Add(Me.chkNoFolderOptions)
        Me.gbExplorer.Controls.Add(Me.chkNoShowAllHiddenFile)
        Me.gbExplorer.Controls.Add(Me.chkSharingHandler)
        Me.gbExplorer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbExplorer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbExplorer.Location = New System.Drawing.Point(11, 212)
        Me.gbExplorer.Name = "gbExplorer"
        Me.gbExplorer.Size = New System.Drawing.Size(505, 118)
        Me.gbExplorer.TabIndex = 82
        Me.gbExplorer.TabStop = False
        Me.gbExplorer.Text = "资源管理器设置"
        '
        'gbSys
        '
        Me.gbSys.Controls.Add(Me.chkNoDriveTypeAutoRun)
        Me.gbSys.Controls.Add(Me.chkScancodeMap)
        Me.gbSys.Controls.Add(Me.chkRestrictToPermittedSnapins)
        Me.gbSys.Controls.Add(Me.chkDisableConfig)
        Me.gbSys.Controls.Add(Me.chkIgnoreShiftOveride)
        Me.gbSys.Controls.Add(Me.chkDisableCMDAndBAT)
        Me.gbSys.Controls.Add(Me.chkParseAutoexec)
        Me.gbSys.Controls.Add(Me.chkDisableTaskMgr)
        Me.gbSys.Controls.Add(Me.chkDisableCMD)
        Me.gbSys.Controls.Add(Me.chkNoRegFile)
        Me.gbSys.Controls.Add(Me.chkNoRegedit)
        Me.gbSys.Controls.Add(Me.chkClearPageFileAtShutdown)
        Me.gbSys.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbSys.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbSys.Location = New System.Drawing.Point(11, 9)
        Me.gbSys.Name = "gbSys"
        Me.gbSys.Size = New System.Drawing.Size(505, 193)
        Me.gbSys.TabIndex = 81
        Me.gbSys.TabStop = False
        Me.gbSys.Text = "系统限制"
        '
        'BtnSaveSysSecurity
        '
        Me.BtnSaveSysSecurity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveSysSecurity.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveSysSecurity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveSysSecurity.Location = New System.Drawing.Point(423, 367)
        Me.BtnSaveSysSecurity.Name = "BtnSaveSysSecurity"
        Me.BtnSaveSysSecurity.Size = New System.Drawing.Size(87, 23)
        Me.BtnSaveSysSecurity.TabIndex = 85
        Me.BtnSaveSysSecurity.Text = "保存"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.ImageIndex = 1
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(527, 397)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "登录设置"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.picLine1)
        Me.Panel3.Controls.Add(Me.llSyskey)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.chkAllowMultipleTSSessions)
        Me.Panel3.Controls.Add(Me.btnRecLogon)
        Me.Panel3.Controls.Add(Me.picMyXP3)
        Me.Panel3.Controls.Add(Me.chkNoWelcomeScreen)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.txtPasswordExpiryWarning)
        Me.Panel3.Controls.Add(Me.chkPasswordExpiryWarning)
        Me.Panel3.Controls.Add(Me.chkDontDisplayLastUserName)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.nudMessageExpiryDays)
        Me.Panel3.Controls.Add(Me.chkMessageExpiryDays)
        Me.Panel3.Controls.Add(Me.btnSaveLogon)
        Me.Panel3.Controls.Add(Me.grbAutoLogon)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(527, 397)
        Me.Panel3.TabIndex = 0
        '
        'picLine1
        '
        Me.picLine1.Location = New System.Drawing.Point(27, 359)
        Me.picLine1.Name = "picLine1"
        Me.picLine1.Size = New System.Drawing.Size(475, 2)
        Me.picLine1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLine1.TabIndex = 107
        Me.picLine1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.livHideUser)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(10, 153)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(510, 97)
        Me.GroupBox2.TabIndex = 77
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "在登录界面中隐藏登录用户名"
        '
        'livHideUser
        '
        Me.livHideUser.CheckBoxes = True
        Me.livHideUser.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHHideUser})
        Me.livHideUser.FullRowSelect = True
        Me.livHideUser.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livHideUser.Location = New System.Drawing.Point(316, 14)
        Me.livHideUser.MultiSelect = False
        Me.livHideUser.Name = "livHideUser"
        Me.livHideUser.Size = New System.Drawing.Size(182, 74)
        Me.livHideUser.TabIndex = 20
        Me.livHideUser.UseCompatibleStateImageBehavior = False
        Me.livHideUser.View = System.Windows.Forms.View.Details
        '
        'CHHideUser
        '
        Me.CHHideUser.Text = "用户账户列表"
        Me.CHHideUser.Width = 160
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label7.Location = New System.Drawing.Point(6, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(310, 64)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "请在想要隐藏的用户名画上勾点击保存即可.在登录时可按住Ctrl+Alt,再按二次Del键可输入任意用户名及密码."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnRecLogon
        '
        Me.btnRecLogon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecLogon.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRecLogon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRecLogon.Location = New System.Drawing.Point(327, 367)
        Me.btnRecLogon.Name = "btnRecLogon"
        Me.btnRecLogon.Size = New System.Drawing.Size(87, 23)
        Me.btnRecLogon.TabIndex = 78
        Me.btnRecLogon.Text = "恢复默认"
        '
        'picMyXP3
        '
        Me.picMyXP3.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP3.Name = "picMyXP3"
        Me.picMyXP3.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP3.TabIndex = 80
        Me.picMyXP3.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtLegalNoticeText)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtLegalNoticeCaption)
        Me.GroupBox1.Controls.Add(Me.chkWinlogonLegalNotice)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(510, 49)
        Me.GroupBox1.TabIndex = 66
        Me.GroupBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(259, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "内容"
        '
        'txtLegalNoticeText
        '
        Me.txtLegalNoticeText.Enabled = False
        Me.txtLegalNoticeText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtLegalNoticeText.Location = New System.Drawing.Point(295, 19)
        Me.txtLegalNoticeText.Name = "txtLegalNoticeText"
        Me.txtLegalNoticeText.Size = New System.Drawing.Size(200, 21)
        Me.txtLegalNoticeText.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(10, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "标题"
        '
        'txtLegalNoticeCaption
        '
        Me.txtLegalNoticeCaption.Enabled = False
        Me.txtLegalNoticeCaption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtLegalNoticeCaption.Location = New System.Drawing.Point(46, 19)
        Me.txtLegalNoticeCaption.Name = "txtLegalNoticeCaption"
        Me.txtLegalNoticeCaption.Size = New System.Drawing.Size(200, 21)
        Me.txtLegalNoticeCaption.TabIndex = 6
        '
        'txtPasswordExpiryWarning
        '
        Me.txtPasswordExpiryWarning.Enabled = False
        Me.txtPasswordExpiryWarning.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtPasswordExpiryWarning.Location = New System.Drawing.Point(180, 304)
        Me.txtPasswordExpiryWarning.Name = "txtPasswordExpiryWarning"
        Me.txtPasswordExpiryWarning.Size = New System.Drawing.Size(274, 21)
        Me.txtPasswordExpiryWarning.TabIndex = 75
        '
        'chkPasswordExpiryWarning
        '
        Me.chkPasswordExpiryWarning.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPasswordExpiryWarning.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPasswordExpiryWarning.Location = New System.Drawing.Point(22, 304)
        Me.chkPasswordExpiryWarning.Name = "chkPasswordExpiryWarning"
        Me.chkPasswordExpiryWarning.Size = New System.Drawing.Size(153, 18)
        Me.chkPasswordExpiryWarning.TabIndex = 74
        Me.chkPasswordExpiryWarning.Text = "口令要过期时的警告内容"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(150, 283)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 12)
        Me.Label4.TabIndex = 72
        Me.Label4.Text = "天内尚未阅读的邮件"
        '
        'nudMessageExpiryDays
        '
        Me.nudMessageExpiryDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudMessageExpiryDays.Enabled = False
        Me.nudMessageExpiryDays.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nudMessageExpiryDays.Location = New System.Drawing.Point(106, 280)
        Me.nudMessageExpiryDays.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudMessageExpiryDays.Name = "nudMessageExpiryDays"
        Me.nudMessageExpiryDays.Size = New System.Drawing.Size(39, 21)
        Me.nudMessageExpiryDays.TabIndex = 71
        Me.nudMessageExpiryDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMessageExpiryDays.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkMessageExpiryDays
        '
        Me.chkMessageExpiryDays.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMessageExpiryDays.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMessageExpiryDays.Location = New System.Drawing.Point(22, 281)
        Me.chkMessageExpiryDays.Name = "chkMessageExpiryDays"
        Me.chkMessageExpiryDays.Size = New System.Drawing.Size(83, 18)
        Me.chkMessageExpiryDays.TabIndex = 70
        Me.chkMessageExpiryDays.Text = "登录时显示"
        '
        'btnSaveLogon
        '
        Me.btnSaveLogon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveLogon.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveLogon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveLogon.Location = New System.Drawing.Point(423, 367)
        Me.btnSaveLogon.Name = "btnSaveLogon"
        Me.btnSaveLogon.Size = New System.Drawing.Size(87, 23)
        Me.btnSaveLogon.TabIndex = 79
        Me.btnSaveLogon.Text = "保存"
        '
        'grbAutoLogon
        '
        Me.grbAutoLogon.Controls.Add(Me.chkIgnoreShiftOverride)
        Me.grbAutoLogon.Controls.Add(Me.chkForceAutoLogon)
        Me.grbAutoLogon.Controls.Add(Me.btnViewPWD)
        Me.grbAutoLogon.Controls.Add(Me.txtDefaultPassword)
        Me.grbAutoLogon.Controls.Add(Me.Label13)
        Me.grbAutoLogon.Controls.Add(Me.txtDefaultUserName)
        Me.grbAutoLogon.Controls.Add(Me.chkAutoAdminLogon)
        Me.grbAutoLogon.Controls.Add(Me.Label10)
        Me.grbAutoLogon.Controls.Add(Me.nudLogonCount)
        Me.grbAutoLogon.Controls.Add(Me.chkAutoLogonCount)
        Me.grbAutoLogon.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbAutoLogon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grbAutoLogon.Location = New System.Drawing.Point(10, 64)
        Me.grbAutoLogon.Name = "grbAutoLogon"
        Me.grbAutoLogon.Size = New System.Drawing.Size(510, 82)
        Me.grbAutoLogon.TabIndex = 65
        Me.grbAutoLogon.TabStop = False
        '
        'btnViewPWD
        '
        Me.btnViewPWD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewPWD.Enabled = False
        Me.btnViewPWD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnViewPWD.Location = New System.Drawing.Point(172, 48)
        Me.btnViewPWD.Name = "btnViewPWD"
        Me.btnViewPWD.Size = New System.Drawing.Size(72, 23)
        Me.btnViewPWD.TabIndex = 25
        Me.btnViewPWD.Text = "查看密码"
        '
        'txtDefaultPassword
        '
        Me.txtDefaultPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDefaultPassword.Location = New System.Drawing.Point(52, 50)
        Me.txtDefaultPassword.Name = "txtDefaultPassword"
        Me.txtDefaultPassword.Size = New System.Drawing.Size(114, 21)
        Me.txtDefaultPassword.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(10, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "密码"
        '
        'txtDefaultUserName
        '
        Me.txtDefaultUserName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDefaultUserName.Location = New System.Drawing.Point(52, 20)
        Me.txtDefaultUserName.Name = "txtDefaultUserName"
        Me.txtDefaultUserName.Size = New System.Drawing.Size(192, 21)
        Me.txtDefaultUserName.TabIndex = 2
        '
        'chkAutoAdminLogon
        '
        Me.chkAutoAdminLogon.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoAdminLogon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoAdminLogon.Location = New System.Drawing.Point(12, -4)
        Me.chkAutoAdminLogon.Name = "chkAutoAdminLogon"
        Me.chkAutoAdminLogon.Size = New System.Drawing.Size(181, 23)
        Me.chkAutoAdminLogon.TabIndex = 1
        Me.chkAutoAdminLogon.Text = "开启系统管理员自动登录功能"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(10, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "用户名"
        '
        'nudLogonCount
        '
        Me.nudLogonCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudLogonCount.Enabled = False
        Me.nudLogonCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nudLogonCount.Location = New System.Drawing.Point(418, 53)
        Me.nudLogonCount.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudLogonCount.Name = "nudLogonCount"
        Me.nudLogonCount.Size = New System.Drawing.Size(42, 21)
        Me.nudLogonCount.TabIndex = 68
        Me.nudLogonCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudLogonCount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.ImageIndex = 2
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(527, 397)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "控制面板"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.chkDisAdministrativeTool)
        Me.Panel4.Controls.Add(Me.chkNoControlPanel)
        Me.Panel4.Controls.Add(Me.picMyXP4)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.BtnHiddenUnCP)
        Me.Panel4.Controls.Add(Me.BtnDelCP)
        Me.Panel4.Controls.Add(Me.BtnRunCP)
        Me.Panel4.Controls.Add(Me.livControlPanel)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(527, 397)
        Me.Panel4.TabIndex = 0
        '
        'picMyXP4
        '
        Me.picMyXP4.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP4.Name = "picMyXP4"
        Me.picMyXP4.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP4.TabIndex = 52
        Me.picMyXP4.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(11, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(324, 37)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "您可以隐藏、删除及运行控制面板中的项目"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnHiddenUnCP
        '
        Me.BtnHiddenUnCP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnHiddenUnCP.Enabled = False
        Me.BtnHiddenUnCP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnHiddenUnCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnHiddenUnCP.Location = New System.Drawing.Point(218, 366)
        Me.BtnHiddenUnCP.Name = "BtnHiddenUnCP"
        Me.BtnHiddenUnCP.Size = New System.Drawing.Size(92, 23)
        Me.BtnHiddenUnCP.TabIndex = 48
        Me.BtnHiddenUnCP.Text = "隐藏"
        '
        'BtnDelCP
        '
        Me.BtnDelCP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelCP.Enabled = False
        Me.BtnDelCP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDelCP.Location = New System.Drawing.Point(318, 366)
        Me.BtnDelCP.Name = "BtnDelCP"
        Me.BtnDelCP.Size = New System.Drawing.Size(92, 23)
        Me.BtnDelCP.TabIndex = 49
        Me.BtnDelCP.Text = "删除"
        '
        'BtnRunCP
        '
        Me.BtnRunCP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRunCP.Enabled = False
        Me.BtnRunCP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnRunCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRunCP.Location = New System.Drawing.Point(418, 366)
        Me.BtnRunCP.Name = "BtnRunCP"
        Me.BtnRunCP.Size = New System.Drawing.Size(92, 23)
        Me.BtnRunCP.TabIndex = 50
        Me.BtnRunCP.Text = "运行"
        '
        'livControlPanel
        '
        Me.livControlPanel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHCPName, Me.CHCPExplain, Me.CHCPItemStaue, Me.CHEngName})
        Me.livControlPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.livControlPanel.FullRowSelect = True
        Me.livControlPanel.Location = New System.Drawing.Point(11, 80)
        Me.livControlPanel.MultiSelect = False
        Me.livControlPanel.Name = "livControlPanel"
        Me.livControlPanel.Size = New System.Drawing.Size(504, 279)
        Me.livControlPanel.SmallImageList = Me.ilCPSmall
        Me.livControlPanel.TabIndex = 47
        Me.livControlPanel.UseCompatibleStateImageBehavior = False
        Me.livControlPanel.View = System.Windows.Forms.View.Details
        '
        'CHCPName
        '
        Me.CHCPName.Text = "项目名称"
        Me.CHCPName.Width = 120
        '
        'CHCPExplain
        '
        Me.CHCPExplain.Text = " 说明"
        Me.CHCPExplain.Width = 310
        '
        'CHCPItemStaue
        '
        Me.CHCPItemStaue.Text = "状态"
        Me.CHCPItemStaue.Width = 50
        '
        'CHEngName
        '
        Me.CHEngName.Text = ""
        Me.CHEngName.Width = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel5)
        Me.TabPage5.ImageIndex = 3
        Me.TabPage5.Location = New System.Drawing.Point(4, 27)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(527, 397)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "升级及错误汇报"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.grbErrorReport)
        Me.Panel5.Controls.Add(Me.grbUpdate)
        Me.Panel5.Controls.Add(Me.btnRecError)
        Me.Panel5.Controls.Add(Me.PictureBox1)
        Me.Panel5.Controls.Add(Me.picMyXP5)
        Me.Panel5.Controls.Add(Me.btnApply)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(527, 397)
        Me.Panel5.TabIndex = 0
        '
        'grbErrorReport
        '
        Me.grbErrorReport.Controls.Add(Me.chkOfficeXPReport)
        Me.grbErrorReport.Controls.Add(Me.chkERSvc)
        Me.grbErrorReport.Controls.Add(Me.chkDoReport)
        Me.grbErrorReport.Controls.Add(Me.chkIEWatsonDisabled)
        Me.grbErrorReport.Controls.Add(Me.chkOffice2003Report)
        Me.grbErrorReport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbErrorReport.Location = New System.Drawing.Point(14, 178)
        Me.grbErrorReport.Name = "grbErrorReport"
        Me.grbErrorReport.Size = New System.Drawing.Size(502, 154)
        Me.grbErrorReport.TabIndex = 109
        Me.grbErrorReport.TabStop = False
        Me.grbErrorReport.Text = "错误报告设置"
        '
        'grbUpdate
        '
        Me.grbUpdate.Controls.Add(Me.Label2)
        Me.grbUpdate.Controls.Add(Me.nudRebootRelaunchTimeout)
        Me.grbUpdate.Controls.Add(Me.Label1)
        Me.grbUpdate.Controls.Add(Me.chkUpdates)
        Me.grbUpdate.Controls.Add(Me.chkNoUpdateCheck)
        Me.grbUpdate.Controls.Add(Me.chkDisableUpdate)
        Me.grbUpdate.Controls.Add(Me.chkRegDone)
        Me.grbUpdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbUpdate.Location = New System.Drawing.Point(14, 12)
        Me.grbUpdate.Name = "grbUpdate"
        Me.grbUpdate.Size = New System.Drawing.Size(382, 156)
        Me.grbUpdate.TabIndex = 108
        Me.grbUpdate.TabStop = False
        Me.grbUpdate.Text = "升级调整"
        '
        'btnRecError
        '
        Me.btnRecError.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecError.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRecError.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRecError.Location = New System.Drawing.Point(320, 366)
        Me.btnRecError.Name = "btnRecError"
        Me.btnRecError.Size = New System.Drawing.Size(87, 23)
        Me.btnRecError.TabIndex = 71
        Me.btnRecError.Text = "恢复默认"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(409, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 96)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 75
        Me.PictureBox1.TabStop = False
        '
        'picMyXP5
        '
        Me.picMyXP5.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP5.Name = "picMyXP5"
        Me.picMyXP5.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP5.TabIndex = 74
        Me.picMyXP5.TabStop = False
        '
        'btnApply
        '
        Me.btnApply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnApply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnApply.Location = New System.Drawing.Point(415, 366)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(87, 23)
        Me.btnApply.TabIndex = 72
        Me.btnApply.Text = "应用"
        '
        'ilTab
        '
        Me.ilTab.ImageStream = CType(resources.GetObject("ilTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTab.TransparentColor = System.Drawing.Color.Transparent
        Me.ilTab.Images.SetKeyName(0, "")
        Me.ilTab.Images.SetKeyName(1, "")
        Me.ilTab.Images.SetKeyName(2, "")
        Me.ilTab.Images.SetKeyName(3, "")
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
        '
        'chkNoDriveTypeAutoRun
        '
        Me.chkNoDriveTypeAutoRun.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoDriveTypeAutoRun.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoDriveTypeAutoRun.Location = New System.Drawing.Point(16, 21)
        Me.chkNoDriveTypeAutoRun.Name = "chkNoDriveTypeAutoRun"
        Me.chkNoDriveTypeAutoRun.Size = New System.Drawing.Size(194, 20)
        Me.chkNoDriveTypeAutoRun.TabIndex = 14
        Me.chkNoDriveTypeAutoRun.Text = "禁用所有驱动器的自动播放功能"
        Me.ToolTip1.SetToolTip(Me.chkNoDriveTypeAutoRun, "有很多病毒利用驱动器的自动运行功能来快速传播，打开" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "该项可以禁止包括硬盘及U盘等所有驱动器的自动播放功能，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "这可以有效地防止病毒的感染。")
        '
        'frmSysSecurity
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSysSecurity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.nudRebootRelaunchTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picMyXP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbExplorer.ResumeLayout(False)
        Me.gbSys.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.picLine1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.picMyXP3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudMessageExpiryDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbAutoLogon.ResumeLayout(False)
        Me.grbAutoLogon.PerformLayout()
        CType(Me.nudLogonCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.picMyXP4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.grbErrorReport.ResumeLayout(False)
        Me.grbUpdate.ResumeLayout(False)
        Me.grbUpdate.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyXP5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnRecSysSecurity As System.Windows.Forms.Button
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents gbExplorer As System.Windows.Forms.GroupBox
    Friend WithEvents chkNoFolderOptions As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoShowAllHiddenFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkSharingHandler As System.Windows.Forms.CheckBox
    Friend WithEvents gbSys As System.Windows.Forms.GroupBox
    Friend WithEvents chkRestrictToPermittedSnapins As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableConfig As System.Windows.Forms.CheckBox
    Friend WithEvents chkIgnoreShiftOveride As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableCMDAndBAT As System.Windows.Forms.CheckBox
    Friend WithEvents chkParseAutoexec As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableTaskMgr As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableCMD As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoRegFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoRegedit As System.Windows.Forms.CheckBox
    Friend WithEvents chkClearPageFileAtShutdown As System.Windows.Forms.CheckBox
    Friend WithEvents BtnSaveSysSecurity As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents livHideUser As System.Windows.Forms.ListView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CHHideUser As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkAllowMultipleTSSessions As System.Windows.Forms.CheckBox
    Friend WithEvents btnRecLogon As System.Windows.Forms.Button
    Friend WithEvents picMyXP3 As System.Windows.Forms.PictureBox
    Friend WithEvents chkNoWelcomeScreen As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtLegalNoticeText As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLegalNoticeCaption As System.Windows.Forms.TextBox
    Friend WithEvents chkWinlogonLegalNotice As System.Windows.Forms.CheckBox
    Friend WithEvents txtPasswordExpiryWarning As System.Windows.Forms.TextBox
    Friend WithEvents chkPasswordExpiryWarning As System.Windows.Forms.CheckBox
    Friend WithEvents chkDontDisplayLastUserName As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudMessageExpiryDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkMessageExpiryDays As System.Windows.Forms.CheckBox
    Friend WithEvents btnSaveLogon As System.Windows.Forms.Button
    Friend WithEvents nudLogonCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkAutoLogonCount As System.Windows.Forms.CheckBox
    Friend WithEvents txtDefaultPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDefaultUserName As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoAdminLogon As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkDisAdministrativeTool As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoControlPanel As System.Windows.Forms.CheckBox
    Friend WithEvents picMyXP4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnHiddenUnCP As System.Windows.Forms.Button
    Friend WithEvents BtnDelCP As System.Windows.Forms.Button
    Friend WithEvents BtnRunCP As System.Windows.Forms.Button
    Friend WithEvents livControlPanel As System.Windows.Forms.ListView
    Friend WithEvents CHCPName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHCPExplain As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHCPItemStaue As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHEngName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkRegDone As System.Windows.Forms.CheckBox
    Friend WithEvents chkOfficeXPReport As System.Windows.Forms.CheckBox
    Friend WithEvents btnRecError As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyXP5 As System.Windows.Forms.PictureBox
    Friend WithEvents chkERSvc As System.Windows.Forms.CheckBox
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents chkUpdates As System.Windows.Forms.CheckBox
    Friend WithEvents chkDoReport As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoUpdateCheck As System.Windows.Forms.CheckBox
    Friend WithEvents chkIEWatsonDisabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents ilTab As System.Windows.Forms.ImageList
    Friend WithEvents ilSM As System.Windows.Forms.ImageList
    Friend WithEvents chkOffice2003Report As System.Windows.Forms.CheckBox
    Friend WithEvents chkScancodeMap As System.Windows.Forms.CheckBox
    Friend WithEvents btnViewPWD As System.Windows.Forms.Button
    Friend WithEvents llSyskey As System.Windows.Forms.LinkLabel
    Friend WithEvents picLine1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkForceAutoLogon As System.Windows.Forms.CheckBox
    Friend WithEvents chkIgnoreShiftOverride As System.Windows.Forms.CheckBox
    Friend WithEvents grbAutoLogon As System.Windows.Forms.GroupBox
    Friend WithEvents grbUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents grbErrorReport As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudRebootRelaunchTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkNoSecurityTab As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoFileAssociate As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoDriveTypeAutoRun As System.Windows.Forms.CheckBox
End Class
