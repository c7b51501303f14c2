Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.picMin = New System.Windows.Forms.PictureBox()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.panTitle = New System.Windows.Forms.Panel()
        Me.picAbout = New System.Windows.Forms.PictureBox()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.lblVer = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.panLLine = New System.Windows.Forms.Panel()
        Me.panRLine = New System.Windows.Forms.Panel()
        Me.panBLine = New System.Windows.Forms.Panel()
        Me.ButtonItem34 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem36 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem35 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem32 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem33 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem29 = New DevComponents.DotNetBar.ButtonItem()
        Me.BIProductKey = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem30 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem27 = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem7 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.ButtonItem28 = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBar1 = New DevComponents.DotNetBar.SideBar()
        Me.SideBarPanelItem1 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.BIWelcome = New DevComponents.DotNetBar.ButtonItem()
        Me.BIProcessManager = New DevComponents.DotNetBar.ButtonItem()
        Me.BIOptimizeWizard = New DevComponents.DotNetBar.ButtonItem()
        Me.BI1ClickCleaner = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem2 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem3 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem4 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem22 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem5 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem24 = New DevComponents.DotNetBar.ButtonItem()
        Me.SideBarPanelItem6 = New DevComponents.DotNetBar.SideBarPanelItem()
        Me.ButtonItem25 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem26 = New DevComponents.DotNetBar.ButtonItem()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.BIStatus = New DevComponents.DotNetBar.LabelItem()
        Me.ProgressBarItem1 = New DevComponents.DotNetBar.ProgressBarItem()
        Me.CMSAbout = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMISettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMIBuy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMIHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMIAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MIOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIUtilities = New System.Windows.Forms.ToolStripMenuItem()
        Me.MISystemInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIProcess = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI1ClickCleaner = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIServiceManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIStartup = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIMemory = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIDiskAnalyzer = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIJunkFileCleaner = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIDuplicateFilesFinder = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIRegCleaner = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIRegDefrag = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIUninstaller = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIDesktopCleaner = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIIcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIRunShortcutCreator = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIWallpaper = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIFileSecurity = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIOptimizationWizard = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIPrivacyProtector = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIIEManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIWindows = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIShutdown = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIFileSplitter = New System.Windows.Forms.ToolStripMenuItem()
        Me.MINoBalloon = New System.Windows.Forms.ToolStripMenuItem()
        Me.MINoTray = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.BIRepairCenter = New DevComponents.DotNetBar.ButtonItem()
        Me.MIRepairCenter = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.picMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panTitle.SuspendLayout()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMSAbout.SuspendLayout()
        Me.CMSTray.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer2
        '
        Me.Timer2.Interval = 240000
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 15000
        '
        'picMin
        '
        Me.picMin.BackColor = System.Drawing.Color.Transparent
        Me.picMin.Image = CType(resources.GetObject("picMin.Image"), System.Drawing.Image)
        Me.picMin.Location = New System.Drawing.Point(609, 4)
        Me.picMin.Name = "picMin"
        Me.picMin.Size = New System.Drawing.Size(22, 22)
        Me.picMin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMin.TabIndex = 2
        Me.picMin.TabStop = False
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.Image = CType(resources.GetObject("picClose.Image"), System.Drawing.Image)
        Me.picClose.Location = New System.Drawing.Point(637, 4)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(22, 22)
        Me.picClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picClose.TabIndex = 1
        Me.picClose.TabStop = False
        '
        'panTitle
        '
        Me.panTitle.BackgroundImage = CType(resources.GetObject("panTitle.BackgroundImage"), System.Drawing.Image)
        Me.panTitle.Controls.Add(Me.picAbout)
        Me.panTitle.Controls.Add(Me.picUpdate)
        Me.panTitle.Controls.Add(Me.lblVer)
        Me.panTitle.Controls.Add(Me.picMin)
        Me.panTitle.Controls.Add(Me.picClose)
        Me.panTitle.Controls.Add(Me.PictureBox1)
        Me.panTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.panTitle.Location = New System.Drawing.Point(0, 0)
        Me.panTitle.Name = "panTitle"
        Me.panTitle.Size = New System.Drawing.Size(674, 49)
        Me.panTitle.TabIndex = 7
        '
        'picAbout
        '
        Me.picAbout.BackColor = System.Drawing.Color.Transparent
        Me.picAbout.Image = CType(resources.GetObject("picAbout.Image"), System.Drawing.Image)
        Me.picAbout.Location = New System.Drawing.Point(594, 28)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(70, 20)
        Me.picAbout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAbout.TabIndex = 5
        Me.picAbout.TabStop = False
        '
        'picUpdate
        '
        Me.picUpdate.BackColor = System.Drawing.Color.Transparent
        Me.picUpdate.Image = My.Resources.UpdatesCHN1
        Me.picUpdate.Location = New System.Drawing.Point(510, 28)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.Size = New System.Drawing.Size(70, 20)
        Me.picUpdate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picUpdate.TabIndex = 4
        Me.picUpdate.TabStop = False
        '
        'lblVer
        '
        Me.lblVer.AutoSize = True
        Me.lblVer.BackColor = System.Drawing.Color.Transparent
        Me.lblVer.Font = New System.Drawing.Font("SimSun", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.lblVer.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblVer.Location = New System.Drawing.Point(408, 32)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(63, 14)
        Me.lblVer.TabIndex = 3
        Me.lblVer.Text = "version"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(635, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'panLLine
        '
        Me.panLLine.BackgroundImage = CType(resources.GetObject("panLLine.BackgroundImage"), System.Drawing.Image)
        Me.panLLine.Dock = System.Windows.Forms.DockStyle.Left
        Me.panLLine.Location = New System.Drawing.Point(0, 49)
        Me.panLLine.Name = "panLLine"
        Me.panLLine.Size = New System.Drawing.Size(2, 455)
        Me.panLLine.TabIndex = 8
        '
        'panRLine
        '
        Me.panRLine.BackgroundImage = CType(resources.GetObject("panRLine.BackgroundImage"), System.Drawing.Image)
        Me.panRLine.Dock = System.Windows.Forms.DockStyle.Right
        Me.panRLine.Location = New System.Drawing.Point(672, 49)
        Me.panRLine.Name = "panRLine"
        Me.panRLine.Size = New System.Drawing.Size(2, 455)
        Me.panRLine.TabIndex = 10
        '
        'panBLine
        '
        Me.panBLine.BackgroundImage = CType(resources.GetObject("panBLine.BackgroundImage"), System.Drawing.Image)
        Me.panBLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panBLine.Location = New System.Drawing.Point(2, 502)
        Me.panBLine.Name = "panBLine"
        Me.panBLine.Size = New System.Drawing.Size(670, 2)
        Me.panBLine.TabIndex = 11
        '
        'ButtonItem34
        '
        Me.ButtonItem34.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem34.Image = CType(resources.GetObject("ButtonItem34.Image"), System.Drawing.Image)
        Me.ButtonItem34.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem34.Name = "ButtonItem34"
        Me.ButtonItem34.Text = "帮助"
        Me.ButtonItem34.Tooltip = "指导您如何指导您如何使用本软件."
        '
        'ButtonItem36
        '
        Me.ButtonItem36.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem36.Image = CType(resources.GetObject("ButtonItem36.Image"), System.Drawing.Image)
        Me.ButtonItem36.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem36.Name = "ButtonItem36"
        Me.ButtonItem36.Text = "关于"
        Me.ButtonItem36.Tooltip = "关于本软件的版权及注册信息."
        '
        'ButtonItem35
        '
        Me.ButtonItem35.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem35.Image = CType(resources.GetObject("ButtonItem35.Image"), System.Drawing.Image)
        Me.ButtonItem35.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem35.Name = "ButtonItem35"
        Me.ButtonItem35.Text = "软件注册"
        Me.ButtonItem35.Tooltip = "指导如何注册本软件."
        '
        'ButtonItem32
        '
        Me.ButtonItem32.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem32.Image = CType(resources.GetObject("ButtonItem32.Image"), System.Drawing.Image)
        Me.ButtonItem32.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem32.Name = "ButtonItem32"
        Me.ButtonItem32.Text = "限制登录时间"
        Me.ButtonItem32.Tooltip = "您可以指定任何其它用户的登录时间"
        '
        'ButtonItem33
        '
        Me.ButtonItem33.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem33.Image = CType(resources.GetObject("ButtonItem33.Image"), System.Drawing.Image)
        Me.ButtonItem33.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem33.Name = "ButtonItem33"
        Me.ButtonItem33.Text = "软件设置"
        Me.ButtonItem33.Tooltip = "设置本软件的启动密码及皮肤颜色等."
        '
        'ButtonItem29
        '
        Me.ButtonItem29.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem29.Image = CType(resources.GetObject("ButtonItem29.Image"), System.Drawing.Image)
        Me.ButtonItem29.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem29.Name = "ButtonItem29"
        Me.ButtonItem29.Text = "Windows程序"
        Me.ButtonItem29.Tooltip = "一些Windows常用命令,方便调用."
        '
        'BIProductKey
        '
        Me.BIProductKey.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIProductKey.Image = CType(resources.GetObject("BIProductKey.Image"), System.Drawing.Image)
        Me.BIProductKey.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BIProductKey.Name = "BIProductKey"
        Me.BIProductKey.Text = "微软产品键"
        Me.BIProductKey.Tooltip = "找回安装微软产品时需要的注册码."
        '
        'ButtonItem30
        '
        Me.ButtonItem30.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem30.Image = CType(resources.GetObject("ButtonItem30.Image"), System.Drawing.Image)
        Me.ButtonItem30.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem30.Name = "ButtonItem30"
        Me.ButtonItem30.Text = "定时关机及提醒"
        Me.ButtonItem30.Tooltip = "定时关闭、重启等计算机或提醒."
        '
        'ButtonItem27
        '
        Me.ButtonItem27.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem27.Image = CType(resources.GetObject("ButtonItem27.Image"), System.Drawing.Image)
        Me.ButtonItem27.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem27.Name = "ButtonItem27"
        Me.ButtonItem27.Text = "OE电子邮件"
        Me.ButtonItem27.Tooltip = "设置及备份Outlook Express."
        '
        'SideBarPanelItem7
        '
        Me.SideBarPanelItem7.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(246, 246, 246)
        Me.SideBarPanelItem7.BackgroundStyle.BackColor2.Color = System.Drawing.Color.FromArgb(250, 250, 250)
        Me.SideBarPanelItem7.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem7.BackgroundStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem7.BackgroundStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem7.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem7.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem7.HeaderHotStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem7.HeaderHotStyle.GradientAngle = 90
        Me.SideBarPanelItem7.HeaderSideHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem7.HeaderSideHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem7.HeaderSideHotStyle.GradientAngle = 90
        Me.SideBarPanelItem7.HeaderSideStyle.BackColor1.Color = System.Drawing.Color.FromArgb(223, 237, 254)
        Me.SideBarPanelItem7.HeaderSideStyle.BackColor2.Color = System.Drawing.Color.FromArgb(142, 179, 231)
        Me.SideBarPanelItem7.HeaderSideStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem7.HeaderSideStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem7.HeaderSideStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem7.HeaderSideStyle.GradientAngle = 90
        Me.SideBarPanelItem7.HeaderStyle.BackColor1.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem7.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem7.HeaderStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem7.HeaderStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem7.HeaderStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem7.HeaderStyle.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SideBarPanelItem7.HeaderStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem7.HeaderStyle.GradientAngle = 90
        Me.SideBarPanelItem7.Name = "SideBarPanelItem7"
        Me.SideBarPanelItem7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem29, Me.BIProductKey, Me.ButtonItem30, Me.ButtonItem32, Me.ButtonItem28})
        Me.SideBarPanelItem7.Text = "杂项程序"
        '
        'ButtonItem28
        '
        Me.ButtonItem28.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem28.Image = CType(resources.GetObject("ButtonItem28.Image"), System.Drawing.Image)
        Me.ButtonItem28.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem28.Name = "ButtonItem28"
        Me.ButtonItem28.Text = "文件分割器"
        Me.ButtonItem28.Tooltip = "将大文件分割成小文件."
        '
        'SideBar1
        '
        Me.SideBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.SideBar1.Appearance = DevComponents.DotNetBar.eSideBarAppearance.Flat
        Me.SideBar1.BackColor = System.Drawing.SystemColors.Window
        Me.SideBar1.BorderStyle = DevComponents.DotNetBar.eBorderType.None
        Me.SideBar1.ColorScheme.ItemCheckedBackground = System.Drawing.Color.Empty
        Me.SideBar1.ColorScheme.ItemCheckedBorder = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.SideBar1.ColorScheme.ItemExpandedBackground = System.Drawing.Color.FromArgb(254, 142, 75)
        Me.SideBar1.ColorScheme.ItemExpandedBackground2 = System.Drawing.Color.FromArgb(255, 207, 139)
        Me.SideBar1.ColorScheme.ItemExpandedShadow = System.Drawing.Color.Empty
        Me.SideBar1.ColorScheme.ItemExpandedText = System.Drawing.SystemColors.ControlDarkDark
        Me.SideBar1.ColorScheme.ItemHotBackground = System.Drawing.Color.FromArgb(255, 244, 204)
        Me.SideBar1.ColorScheme.ItemHotBackground2 = System.Drawing.Color.FromArgb(255, 208, 145)
        Me.SideBar1.ColorScheme.ItemHotBorder = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.SideBar1.ColorScheme.ItemPressedBackground = System.Drawing.Color.FromArgb(254, 142, 75)
        Me.SideBar1.ColorScheme.ItemPressedBackground2 = System.Drawing.Color.FromArgb(255, 207, 139)
        Me.SideBar1.ColorScheme.ItemPressedBorder = System.Drawing.Color.FromArgb(0, 0, 128)
        Me.SideBar1.ColorScheme.ItemPressedText = System.Drawing.SystemColors.ControlText
        Me.SideBar1.ColorScheme.MenuBackground = System.Drawing.Color.FromArgb(246, 246, 246)
        Me.SideBar1.ColorScheme.MenuBorder = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBar1.ColorScheme.MenuSide = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBar1.ColorScheme.MenuSide2 = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SideBar1.ExpandedPanel = Me.SideBarPanelItem1
        Me.SideBar1.Font = New System.Drawing.Font("SimSun", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.SideBar1.Location = New System.Drawing.Point(2, 49)
        Me.SideBar1.Name = "SideBar1"
        Me.SideBar1.Panels.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SideBarPanelItem1, Me.SideBarPanelItem2, Me.SideBarPanelItem3, Me.SideBarPanelItem4, Me.SideBarPanelItem5, Me.SideBarPanelItem6, Me.SideBarPanelItem7})
        Me.SideBar1.Size = New System.Drawing.Size(130, 453)
        Me.SideBar1.TabIndex = 17
        Me.SideBar1.Text = "SideBar1"
        Me.SideBar1.UsingSystemColors = True
        '
        'SideBarPanelItem1
        '
        Me.SideBarPanelItem1.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(246, 246, 246)
        Me.SideBarPanelItem1.BackgroundStyle.BackColor2.Color = System.Drawing.Color.FromArgb(250, 250, 250)
        Me.SideBarPanelItem1.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem1.BackgroundStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem1.BackgroundStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem1.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem1.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem1.HeaderHotStyle.Font = New System.Drawing.Font("SimSun", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.SideBarPanelItem1.HeaderHotStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem1.HeaderHotStyle.GradientAngle = 90
        Me.SideBarPanelItem1.HeaderMouseDownStyle.Font = New System.Drawing.Font("SimSun", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.SideBarPanelItem1.HeaderSideHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem1.HeaderSideHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem1.HeaderSideHotStyle.Font = New System.Drawing.Font("SimSun", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.SideBarPanelItem1.HeaderSideHotStyle.GradientAngle = 90
        Me.SideBarPanelItem1.HeaderSideMouseDownStyle.Font = New System.Drawing.Font("SimSun", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.SideBarPanelItem1.HeaderSideStyle.BackColor1.Color = System.Drawing.Color.FromArgb(223, 237, 254)
        Me.SideBarPanelItem1.HeaderSideStyle.BackColor2.Color = System.Drawing.Color.FromArgb(142, 179, 231)
        Me.SideBarPanelItem1.HeaderSideStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem1.HeaderSideStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem1.HeaderSideStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem1.HeaderSideStyle.Font = New System.Drawing.Font("SimSun", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.SideBarPanelItem1.HeaderSideStyle.GradientAngle = 90
        Me.SideBarPanelItem1.HeaderStyle.BackColor1.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem1.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem1.HeaderStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem1.HeaderStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem1.HeaderStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem1.HeaderStyle.Font = New System.Drawing.Font("SimSun", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.SideBarPanelItem1.HeaderStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem1.HeaderStyle.GradientAngle = 90
        Me.SideBarPanelItem1.Name = "SideBarPanelItem1"
        Me.SideBarPanelItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BIWelcome, Me.BIProcessManager, Me.BIOptimizeWizard, Me.BI1ClickCleaner, Me.BIRepairCenter})
        Me.SideBarPanelItem1.Text = "操作系统"
        '
        'BIWelcome
        '
        Me.BIWelcome.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIWelcome.Image = CType(resources.GetObject("BIWelcome.Image"), System.Drawing.Image)
        Me.BIWelcome.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BIWelcome.Name = "BIWelcome"
        Me.BIWelcome.Text = "系统信息"
        Me.BIWelcome.Tooltip = "硬件及软件的详细信息."
        '
        'BIProcessManager
        '
        Me.BIProcessManager.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIProcessManager.Image = CType(resources.GetObject("BIProcessManager.Image"), System.Drawing.Image)
        Me.BIProcessManager.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BIProcessManager.Name = "BIProcessManager"
        Me.BIProcessManager.Text = "进程管理器"
        Me.BIProcessManager.Tooltip = "管理查看正在运行的进程及线程."
        '
        'BIOptimizeWizard
        '
        Me.BIOptimizeWizard.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIOptimizeWizard.Image = CType(resources.GetObject("BIOptimizeWizard.Image"), System.Drawing.Image)
        Me.BIOptimizeWizard.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BIOptimizeWizard.Name = "BIOptimizeWizard"
        Me.BIOptimizeWizard.Text = "优化向导"
        Me.BIOptimizeWizard.Tooltip = "指导您一步一步优化您的系统."
        '
        'BI1ClickCleaner
        '
        Me.BI1ClickCleaner.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BI1ClickCleaner.Image = CType(resources.GetObject("BI1ClickCleaner.Image"), System.Drawing.Image)
        Me.BI1ClickCleaner.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI1ClickCleaner.Name = "BI1ClickCleaner"
        Me.BI1ClickCleaner.Text = "一键清理"
        Me.BI1ClickCleaner.Tooltip = "点击一下即可自动清理垃圾文件及注册表."
        '
        'SideBarPanelItem2
        '
        Me.SideBarPanelItem2.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(246, 246, 246)
        Me.SideBarPanelItem2.BackgroundStyle.BackColor2.Color = System.Drawing.Color.FromArgb(250, 250, 250)
        Me.SideBarPanelItem2.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem2.BackgroundStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem2.BackgroundStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem2.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem2.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem2.HeaderHotStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem2.HeaderHotStyle.GradientAngle = 90
        Me.SideBarPanelItem2.HeaderSideHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem2.HeaderSideHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem2.HeaderSideHotStyle.GradientAngle = 90
        Me.SideBarPanelItem2.HeaderSideStyle.BackColor1.Color = System.Drawing.Color.FromArgb(223, 237, 254)
        Me.SideBarPanelItem2.HeaderSideStyle.BackColor2.Color = System.Drawing.Color.FromArgb(142, 179, 231)
        Me.SideBarPanelItem2.HeaderSideStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem2.HeaderSideStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem2.HeaderSideStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem2.HeaderSideStyle.GradientAngle = 90
        Me.SideBarPanelItem2.HeaderStyle.BackColor1.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem2.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem2.HeaderStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem2.HeaderStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem2.HeaderStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem2.HeaderStyle.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SideBarPanelItem2.HeaderStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem2.HeaderStyle.GradientAngle = 90
        Me.SideBarPanelItem2.Name = "SideBarPanelItem2"
        Me.SideBarPanelItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem8})
        Me.SideBarPanelItem2.Text = "系统优化"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem2.Image = CType(resources.GetObject("ButtonItem2.Image"), System.Drawing.Image)
        Me.ButtonItem2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "系统提速"
        Me.ButtonItem2.Tooltip = "全面提升系统的运行速度."
        '
        'ButtonItem3
        '
        Me.ButtonItem3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem3.Image = CType(resources.GetObject("ButtonItem3.Image"), System.Drawing.Image)
        Me.ButtonItem3.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "服务管理器"
        Me.ButtonItem3.Tooltip = "调整系统服务以提高系统效率."
        '
        'ButtonItem4
        '
        Me.ButtonItem4.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem4.Image = CType(resources.GetObject("ButtonItem4.Image"), System.Drawing.Image)
        Me.ButtonItem4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "多媒体"
        Me.ButtonItem4.Tooltip = "优化多媒体配置."
        '
        'ButtonItem8
        '
        Me.ButtonItem8.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem8.Image = CType(resources.GetObject("ButtonItem8.Image"), System.Drawing.Image)
        Me.ButtonItem8.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "启动管理"
        Me.ButtonItem8.Tooltip = "调整开机自动运行的程序以提升性能."
        '
        'SideBarPanelItem3
        '
        Me.SideBarPanelItem3.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(246, 246, 246)
        Me.SideBarPanelItem3.BackgroundStyle.BackColor2.Color = System.Drawing.Color.FromArgb(250, 250, 250)
        Me.SideBarPanelItem3.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem3.BackgroundStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem3.BackgroundStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem3.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem3.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem3.HeaderHotStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem3.HeaderHotStyle.GradientAngle = 90
        Me.SideBarPanelItem3.HeaderSideHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem3.HeaderSideHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem3.HeaderSideHotStyle.GradientAngle = 90
        Me.SideBarPanelItem3.HeaderSideStyle.BackColor1.Color = System.Drawing.Color.FromArgb(223, 237, 254)
        Me.SideBarPanelItem3.HeaderSideStyle.BackColor2.Color = System.Drawing.Color.FromArgb(142, 179, 231)
        Me.SideBarPanelItem3.HeaderSideStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem3.HeaderSideStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem3.HeaderSideStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem3.HeaderSideStyle.GradientAngle = 90
        Me.SideBarPanelItem3.HeaderStyle.BackColor1.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem3.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem3.HeaderStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem3.HeaderStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem3.HeaderStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem3.HeaderStyle.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SideBarPanelItem3.HeaderStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem3.HeaderStyle.GradientAngle = 90
        Me.SideBarPanelItem3.Name = "SideBarPanelItem3"
        Me.SideBarPanelItem3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem5, Me.ButtonItem12, Me.ButtonItem13, Me.ButtonItem10, Me.ButtonItem6, Me.ButtonItem11, Me.ButtonItem1, Me.ButtonItem14})
        Me.SideBarPanelItem3.Text = "系统清理"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem5.Image = CType(resources.GetObject("ButtonItem5.Image"), System.Drawing.Image)
        Me.ButtonItem5.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "磁盘分析"
        Me.ButtonItem5.Tooltip = "查看哪些文件占用了您的硬盘空间."
        '
        'ButtonItem12
        '
        Me.ButtonItem12.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem12.Image = CType(resources.GetObject("ButtonItem12.Image"), System.Drawing.Image)
        Me.ButtonItem12.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.Text = "系统减肥"
        Me.ButtonItem12.Tooltip = "删除一些冗余的系统文件,桌面及屏保文件."
        '
        'ButtonItem13
        '
        Me.ButtonItem13.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem13.Image = CType(resources.GetObject("ButtonItem13.Image"), System.Drawing.Image)
        Me.ButtonItem13.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.Text = "智能卸载"
        Me.ButtonItem13.Tooltip = "完整、智能地分析卸载安装程序."
        '
        'ButtonItem10
        '
        Me.ButtonItem10.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem10.Image = CType(resources.GetObject("ButtonItem10.Image"), System.Drawing.Image)
        Me.ButtonItem10.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.Text = "清理垃圾文件"
        Me.ButtonItem10.Tooltip = "查找并清除硬盘上的无用文件（夹）."
        '
        'ButtonItem6
        '
        Me.ButtonItem6.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem6.Image = CType(resources.GetObject("ButtonItem6.Image"), System.Drawing.Image)
        Me.ButtonItem6.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.Text = "查找重复文件"
        Me.ButtonItem6.Tooltip = "查找您硬盘上的重复文件."
        '
        'ButtonItem11
        '
        Me.ButtonItem11.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem11.Image = CType(resources.GetObject("ButtonItem11.Image"), System.Drawing.Image)
        Me.ButtonItem11.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.Text = "清理注册表"
        Me.ButtonItem11.Tooltip = "清理注册表垃圾以提高系统性能."
        '
        'ButtonItem1
        '
        Me.ButtonItem1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem1.Image = CType(resources.GetObject("ButtonItem1.Image"), System.Drawing.Image)
        Me.ButtonItem1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "整理注册表碎片"
        Me.ButtonItem1.Tooltip = "清除注册表中的碎片以提高系统性能。"
        '
        'ButtonItem14
        '
        Me.ButtonItem14.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem14.Image = CType(resources.GetObject("ButtonItem14.Image"), System.Drawing.Image)
        Me.ButtonItem14.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem14.Name = "ButtonItem14"
        Me.ButtonItem14.Text = "桌面清理"
        Me.ButtonItem14.Tooltip = "帮您自动清理桌面上的所有文件."
        '
        'SideBarPanelItem4
        '
        Me.SideBarPanelItem4.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(246, 246, 246)
        Me.SideBarPanelItem4.BackgroundStyle.BackColor2.Color = System.Drawing.Color.FromArgb(250, 250, 250)
        Me.SideBarPanelItem4.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem4.BackgroundStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem4.BackgroundStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem4.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem4.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem4.HeaderHotStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem4.HeaderHotStyle.GradientAngle = 90
        Me.SideBarPanelItem4.HeaderSideHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem4.HeaderSideHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem4.HeaderSideHotStyle.GradientAngle = 90
        Me.SideBarPanelItem4.HeaderSideStyle.BackColor1.Color = System.Drawing.Color.FromArgb(223, 237, 254)
        Me.SideBarPanelItem4.HeaderSideStyle.BackColor2.Color = System.Drawing.Color.FromArgb(142, 179, 231)
        Me.SideBarPanelItem4.HeaderSideStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem4.HeaderSideStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem4.HeaderSideStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem4.HeaderSideStyle.GradientAngle = 90
        Me.SideBarPanelItem4.HeaderStyle.BackColor1.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem4.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem4.HeaderStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem4.HeaderStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem4.HeaderStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem4.HeaderStyle.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SideBarPanelItem4.HeaderStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem4.HeaderStyle.GradientAngle = 90
        Me.SideBarPanelItem4.Name = "SideBarPanelItem4"
        Me.SideBarPanelItem4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem15, Me.ButtonItem16, Me.ButtonItem21, Me.ButtonItem22, Me.ButtonItem7, Me.ButtonItem23})
        Me.SideBarPanelItem4.Text = "个性设置"
        '
        'ButtonItem15
        '
        Me.ButtonItem15.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem15.Image = CType(resources.GetObject("ButtonItem15.Image"), System.Drawing.Image)
        Me.ButtonItem15.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem15.Text = "系统个性"
        Me.ButtonItem15.Tooltip = "根据您的想法调整系统设置."
        '
        'ButtonItem16
        '
        Me.ButtonItem16.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem16.Image = CType(resources.GetObject("ButtonItem16.Image"), System.Drawing.Image)
        Me.ButtonItem16.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.Text = "鼠标右键"
        Me.ButtonItem16.Tooltip = "随意设置鼠标右键菜单内容."
        '
        'ButtonItem21
        '
        Me.ButtonItem21.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem21.Image = CType(resources.GetObject("ButtonItem21.Image"), System.Drawing.Image)
        Me.ButtonItem21.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.Text = "系统图标"
        Me.ButtonItem21.Tooltip = "设置系统图标."
        '
        'ButtonItem22
        '
        Me.ButtonItem22.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem22.Image = CType(resources.GetObject("ButtonItem22.Image"), System.Drawing.Image)
        Me.ButtonItem22.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem22.Name = "ButtonItem22"
        Me.ButtonItem22.Text = "墙纸更换器"
        Me.ButtonItem22.Tooltip = "自动地改变您桌面的背景."
        '
        'ButtonItem7
        '
        Me.ButtonItem7.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem7.Image = CType(resources.GetObject("ButtonItem7.Image"), System.Drawing.Image)
        Me.ButtonItem7.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "运行快捷命令"
        Me.ButtonItem7.Tooltip = "创建运行快捷命令,方便程序启动."
        '
        'ButtonItem23
        '
        Me.ButtonItem23.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem23.Image = CType(resources.GetObject("ButtonItem23.Image"), System.Drawing.Image)
        Me.ButtonItem23.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem23.Name = "ButtonItem23"
        Me.ButtonItem23.Text = "输入法"
        Me.ButtonItem23.Tooltip = "调整设置输入法."
        '
        'SideBarPanelItem5
        '
        Me.SideBarPanelItem5.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(246, 246, 246)
        Me.SideBarPanelItem5.BackgroundStyle.BackColor2.Color = System.Drawing.Color.FromArgb(250, 250, 250)
        Me.SideBarPanelItem5.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem5.BackgroundStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem5.BackgroundStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem5.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem5.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem5.HeaderHotStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem5.HeaderHotStyle.GradientAngle = 90
        Me.SideBarPanelItem5.HeaderSideHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem5.HeaderSideHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem5.HeaderSideHotStyle.GradientAngle = 90
        Me.SideBarPanelItem5.HeaderSideStyle.BackColor1.Color = System.Drawing.Color.FromArgb(223, 237, 254)
        Me.SideBarPanelItem5.HeaderSideStyle.BackColor2.Color = System.Drawing.Color.FromArgb(142, 179, 231)
        Me.SideBarPanelItem5.HeaderSideStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem5.HeaderSideStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem5.HeaderSideStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem5.HeaderSideStyle.GradientAngle = 90
        Me.SideBarPanelItem5.HeaderStyle.BackColor1.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem5.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem5.HeaderStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem5.HeaderStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem5.HeaderStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem5.HeaderStyle.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SideBarPanelItem5.HeaderStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem5.HeaderStyle.GradientAngle = 90
        Me.SideBarPanelItem5.Name = "SideBarPanelItem5"
        Me.SideBarPanelItem5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem17, Me.ButtonItem18, Me.ButtonItem19, Me.ButtonItem20, Me.ButtonItem24})
        Me.SideBarPanelItem5.Text = "安全设置"
        '
        'ButtonItem17
        '
        Me.ButtonItem17.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem17.Image = CType(resources.GetObject("ButtonItem17.Image"), System.Drawing.Image)
        Me.ButtonItem17.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem17.Name = "ButtonItem17"
        Me.ButtonItem17.Text = "系统安全"
        Me.ButtonItem17.Tooltip = "设置属性以提高系统安全性."
        '
        'ButtonItem18
        '
        Me.ButtonItem18.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem18.Image = CType(resources.GetObject("ButtonItem18.Image"), System.Drawing.Image)
        Me.ButtonItem18.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.Text = "驱动器及程序"
        Me.ButtonItem18.Tooltip = "用来设置驱动器及应用程序的安全."
        '
        'ButtonItem19
        '
        Me.ButtonItem19.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem19.Image = CType(resources.GetObject("ButtonItem19.Image"), System.Drawing.Image)
        Me.ButtonItem19.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.Text = "文件及文件夹"
        Me.ButtonItem19.Tooltip = "提高文件及文件夹的安全性."
        '
        'ButtonItem20
        '
        Me.ButtonItem20.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem20.Image = CType(resources.GetObject("ButtonItem20.Image"), System.Drawing.Image)
        Me.ButtonItem20.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem20.Name = "ButtonItem20"
        Me.ButtonItem20.Text = "隐私保护"
        Me.ButtonItem20.Tooltip = "通过删除本机用户的操作记录以保护个人隐私."
        '
        'ButtonItem24
        '
        Me.ButtonItem24.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem24.Image = CType(resources.GetObject("ButtonItem24.Image"), System.Drawing.Image)
        Me.ButtonItem24.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem24.Name = "ButtonItem24"
        Me.ButtonItem24.Text = "数据备份"
        Me.ButtonItem24.Tooltip = "备份激活文件及个人数据."
        '
        'SideBarPanelItem6
        '
        Me.SideBarPanelItem6.BackgroundStyle.BackColor1.Color = System.Drawing.Color.FromArgb(246, 246, 246)
        Me.SideBarPanelItem6.BackgroundStyle.BackColor2.Color = System.Drawing.Color.FromArgb(250, 250, 250)
        Me.SideBarPanelItem6.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem6.BackgroundStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem6.BackgroundStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem6.HeaderHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem6.HeaderHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem6.HeaderHotStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem6.HeaderHotStyle.GradientAngle = 90
        Me.SideBarPanelItem6.HeaderSideHotStyle.BackColor1.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem6.HeaderSideHotStyle.BackColor2.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem6.HeaderSideHotStyle.GradientAngle = 90
        Me.SideBarPanelItem6.HeaderSideStyle.BackColor1.Color = System.Drawing.Color.FromArgb(223, 237, 254)
        Me.SideBarPanelItem6.HeaderSideStyle.BackColor2.Color = System.Drawing.Color.FromArgb(142, 179, 231)
        Me.SideBarPanelItem6.HeaderSideStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem6.HeaderSideStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem6.HeaderSideStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem6.HeaderSideStyle.GradientAngle = 90
        Me.SideBarPanelItem6.HeaderStyle.BackColor1.Color = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.SideBarPanelItem6.HeaderStyle.BackColor2.Color = System.Drawing.Color.FromArgb(135, 173, 228)
        Me.SideBarPanelItem6.HeaderStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SideBarPanelItem6.HeaderStyle.BorderColor.Color = System.Drawing.Color.FromArgb(0, 45, 150)
        Me.SideBarPanelItem6.HeaderStyle.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.SideBarPanelItem6.HeaderStyle.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SideBarPanelItem6.HeaderStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.SideBarPanelItem6.HeaderStyle.GradientAngle = 90
        Me.SideBarPanelItem6.Name = "SideBarPanelItem6"
        Me.SideBarPanelItem6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem25, Me.ButtonItem26, Me.ButtonItem27})
        Me.SideBarPanelItem6.Text = "网络设置"
        '
        'ButtonItem25
        '
        Me.ButtonItem25.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem25.Image = CType(resources.GetObject("ButtonItem25.Image"), System.Drawing.Image)
        Me.ButtonItem25.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem25.Name = "ButtonItem25"
        Me.ButtonItem25.Text = "网络设置与应用"
        Me.ButtonItem25.Tooltip = "优化网络系统及一些网络应用."
        '
        'ButtonItem26
        '
        Me.ButtonItem26.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem26.Image = CType(resources.GetObject("ButtonItem26.Image"), System.Drawing.Image)
        Me.ButtonItem26.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem26.Name = "ButtonItem26"
        Me.ButtonItem26.Text = "IE管理器"
        Me.ButtonItem26.Tooltip = "设置修理Internet Explorer浏览器."
        '
        'Bar1
        '
        Me.Bar1.BackgroundImageAlpha = CType(255, Byte)
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Font = New System.Drawing.Font("SimSun", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BIStatus, Me.ProgressBarItem1})
        Me.Bar1.Location = New System.Drawing.Point(132, 481)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(540, 21)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Bar1.TabIndex = 18
        Me.Bar1.TabStop = False
        '
        'BIStatus
        '
        Me.BIStatus.BackColor = System.Drawing.Color.Empty
        Me.BIStatus.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.BIStatus.DividerStyle = False
        Me.BIStatus.Font = Nothing
        Me.BIStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BIStatus.Name = "BIStatus"
        Me.BIStatus.PaddingBottom = 0
        Me.BIStatus.PaddingLeft = 0
        Me.BIStatus.PaddingRight = 0
        Me.BIStatus.PaddingTop = 0
        Me.BIStatus.SingleLineColor = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.BIStatus.Stretch = True
        Me.BIStatus.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.BIStatus.TextAlignment = System.Drawing.StringAlignment.Near
        Me.BIStatus.TextLineAlignment = System.Drawing.StringAlignment.Center
        Me.BIStatus.Width = 200
        '
        'ProgressBarItem1
        '
        Me.ProgressBarItem1.ChunkColor = System.Drawing.Color.FromArgb(254, 142, 75)
        Me.ProgressBarItem1.ChunkColor2 = System.Drawing.Color.FromArgb(255, 207, 139)
        Me.ProgressBarItem1.ChunkGradientAngle = 90.0!
        Me.ProgressBarItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ProgressBarItem1.Name = "ProgressBarItem1"
        Me.ProgressBarItem1.RecentlyUsed = False
        Me.ProgressBarItem1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ProgressBarItem1.Text = "ProgressBarItem1"
        Me.ProgressBarItem1.Visible = False
        Me.ProgressBarItem1.Width = 285
        '
        'CMSAbout
        '
        Me.CMSAbout.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.CMSAbout.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMISettings, Me.ToolStripSeparator1, Me.TSMIBuy, Me.ToolStripSeparator2, Me.TSMIHelp, Me.ToolStripSeparator3, Me.TSMIAbout})
        Me.CMSAbout.Name = "CMSAbout"
        Me.CMSAbout.Size = New System.Drawing.Size(119, 110)
        '
        'TSMISettings
        '
        Me.TSMISettings.Image = CType(resources.GetObject("TSMISettings.Image"), System.Drawing.Image)
        Me.TSMISettings.Name = "TSMISettings"
        Me.TSMISettings.Size = New System.Drawing.Size(118, 22)
        Me.TSMISettings.Text = "软件设置"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(115, 6)
        '
        'TSMIBuy
        '
        Me.TSMIBuy.Image = CType(resources.GetObject("TSMIBuy.Image"), System.Drawing.Image)
        Me.TSMIBuy.Name = "TSMIBuy"
        Me.TSMIBuy.Size = New System.Drawing.Size(118, 22)
        Me.TSMIBuy.Text = "注册购买"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(115, 6)
        '
        'TSMIHelp
        '
        Me.TSMIHelp.Name = "TSMIHelp"
        Me.TSMIHelp.Size = New System.Drawing.Size(118, 22)
        Me.TSMIHelp.Text = "帮助"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(115, 6)
        '
        'TSMIAbout
        '
        Me.TSMIAbout.Image = CType(resources.GetObject("TSMIAbout.Image"), System.Drawing.Image)
        Me.TSMIAbout.Name = "TSMIAbout"
        Me.TSMIAbout.Size = New System.Drawing.Size(118, 22)
        Me.TSMIAbout.Text = "关于"
        '
        'CMSTray
        '
        Me.CMSTray.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.CMSTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MIOpen, Me.MIUtilities, Me.MINoBalloon, Me.MINoTray, Me.MIQuit})
        Me.CMSTray.Name = "CMSTray"
        Me.CMSTray.Size = New System.Drawing.Size(167, 114)
        '
        'MIOpen
        '
        Me.MIOpen.Name = "MIOpen"
        Me.MIOpen.Size = New System.Drawing.Size(166, 22)
        Me.MIOpen.Text = "主程序"
        '
        'MIUtilities
        '
        Me.MIUtilities.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MISystemInfo, Me.MIProcess, Me.MI1ClickCleaner, Me.MIRepairCenter, Me.MIServiceManager, Me.MIStartup, Me.MIMemory, Me.MIDiskAnalyzer, Me.MIJunkFileCleaner, Me.MIDuplicateFilesFinder, Me.MIRegCleaner, Me.MIRegDefrag, Me.MIUninstaller, Me.MIDesktopCleaner, Me.MIIcon, Me.MIRunShortcutCreator, Me.MIWallpaper, Me.MIFileSecurity, Me.MIOptimizationWizard, Me.MIPrivacyProtector, Me.MIIEManager, Me.MIWindows, Me.MIShutdown, Me.MIFileSplitter})
        Me.MIUtilities.Name = "MIUtilities"
        Me.MIUtilities.Size = New System.Drawing.Size(166, 22)
        Me.MIUtilities.Text = "实用程序"
        '
        'MISystemInfo
        '
        Me.MISystemInfo.Name = "MISystemInfo"
        Me.MISystemInfo.Size = New System.Drawing.Size(154, 22)
        Me.MISystemInfo.Text = "系统信息"
        '
        'MIProcess
        '
        Me.MIProcess.Name = "MIProcess"
        Me.MIProcess.Size = New System.Drawing.Size(154, 22)
        Me.MIProcess.Text = "进程管理器"
        '
        'MI1ClickCleaner
        '
        Me.MI1ClickCleaner.Name = "MI1ClickCleaner"
        Me.MI1ClickCleaner.Size = New System.Drawing.Size(154, 22)
        Me.MI1ClickCleaner.Text = "一键清理"
        '
        'MIServiceManager
        '
        Me.MIServiceManager.Name = "MIServiceManager"
        Me.MIServiceManager.Size = New System.Drawing.Size(154, 22)
        Me.MIServiceManager.Text = "服务管理器"
        '
        'MIStartup
        '
        Me.MIStartup.Name = "MIStartup"
        Me.MIStartup.Size = New System.Drawing.Size(154, 22)
        Me.MIStartup.Text = "启动管理"
        '
        'MIMemory
        '
        Me.MIMemory.Name = "MIMemory"
        Me.MIMemory.Size = New System.Drawing.Size(154, 22)
        Me.MIMemory.Text = "内存整理"
        '
        'MIDiskAnalyzer
        '
        Me.MIDiskAnalyzer.Name = "MIDiskAnalyzer"
        Me.MIDiskAnalyzer.Size = New System.Drawing.Size(154, 22)
        Me.MIDiskAnalyzer.Text = "磁盘分析"
        '
        'MIJunkFileCleaner
        '
        Me.MIJunkFileCleaner.Name = "MIJunkFileCleaner"
        Me.MIJunkFileCleaner.Size = New System.Drawing.Size(154, 22)
        Me.MIJunkFileCleaner.Text = "清理垃圾文件"
        '
        'MIDuplicateFilesFinder
        '
        Me.MIDuplicateFilesFinder.Name = "MIDuplicateFilesFinder"
        Me.MIDuplicateFilesFinder.Size = New System.Drawing.Size(154, 22)
        Me.MIDuplicateFilesFinder.Text = "查找重复文件"
        '
        'MIRegCleaner
        '
        Me.MIRegCleaner.Name = "MIRegCleaner"
        Me.MIRegCleaner.Size = New System.Drawing.Size(154, 22)
        Me.MIRegCleaner.Text = "清理注册表"
        '
        'MIRegDefrag
        '
        Me.MIRegDefrag.Name = "MIRegDefrag"
        Me.MIRegDefrag.Size = New System.Drawing.Size(154, 22)
        Me.MIRegDefrag.Text = "注册表碎片整理"
        '
        'MIUninstaller
        '
        Me.MIUninstaller.Name = "MIUninstaller"
        Me.MIUninstaller.Size = New System.Drawing.Size(154, 22)
        Me.MIUninstaller.Text = "智能卸载"
        '
        'MIDesktopCleaner
        '
        Me.MIDesktopCleaner.Name = "MIDesktopCleaner"
        Me.MIDesktopCleaner.Size = New System.Drawing.Size(154, 22)
        Me.MIDesktopCleaner.Text = "桌面清理"
        '
        'MIIcon
        '
        Me.MIIcon.Name = "MIIcon"
        Me.MIIcon.Size = New System.Drawing.Size(154, 22)
        Me.MIIcon.Text = "图标管理器"
        '
        'MIRunShortcutCreator
        '
        Me.MIRunShortcutCreator.Name = "MIRunShortcutCreator"
        Me.MIRunShortcutCreator.Size = New System.Drawing.Size(154, 22)
        Me.MIRunShortcutCreator.Text = "运行快捷命令"
        '
        'MIWallpaper
        '
        Me.MIWallpaper.Name = "MIWallpaper"
        Me.MIWallpaper.Size = New System.Drawing.Size(154, 22)
        Me.MIWallpaper.Text = "桌面墙纸更换器"
        '
        'MIFileSecurity
        '
        Me.MIFileSecurity.Name = "MIFileSecurity"
        Me.MIFileSecurity.Size = New System.Drawing.Size(154, 22)
        Me.MIFileSecurity.Text = "文件安全"
        '
        'MIOptimizationWizard
        '
        Me.MIOptimizationWizard.Name = "MIOptimizationWizard"
        Me.MIOptimizationWizard.Size = New System.Drawing.Size(154, 22)
        Me.MIOptimizationWizard.Text = "优化向导"
        '
        'MIPrivacyProtector
        '
        Me.MIPrivacyProtector.Name = "MIPrivacyProtector"
        Me.MIPrivacyProtector.Size = New System.Drawing.Size(154, 22)
        Me.MIPrivacyProtector.Text = "隐私保护"
        '
        'MIIEManager
        '
        Me.MIIEManager.Name = "MIIEManager"
        Me.MIIEManager.Size = New System.Drawing.Size(154, 22)
        Me.MIIEManager.Text = "IE管理器"
        '
        'MIWindows
        '
        Me.MIWindows.Name = "MIWindows"
        Me.MIWindows.Size = New System.Drawing.Size(154, 22)
        Me.MIWindows.Text = "Windows程序"
        '
        'MIShutdown
        '
        Me.MIShutdown.Name = "MIShutdown"
        Me.MIShutdown.Size = New System.Drawing.Size(154, 22)
        Me.MIShutdown.Text = "自动关机及提醒"
        '
        'MIFileSplitter
        '
        Me.MIFileSplitter.Name = "MIFileSplitter"
        Me.MIFileSplitter.Size = New System.Drawing.Size(154, 22)
        Me.MIFileSplitter.Text = "文件分割器"
        '
        'MINoBalloon
        '
        Me.MINoBalloon.Name = "MINoBalloon"
        Me.MINoBalloon.Size = New System.Drawing.Size(166, 22)
        Me.MINoBalloon.Text = "禁止气球提示"
        '
        'MINoTray
        '
        Me.MINoTray.Name = "MINoTray"
        Me.MINoTray.Size = New System.Drawing.Size(166, 22)
        Me.MINoTray.Text = "禁止缩小到通知栏"
        '
        'MIQuit
        '
        Me.MIQuit.Name = "MIQuit"
        Me.MIQuit.Size = New System.Drawing.Size(166, 22)
        Me.MIQuit.Text = "退出"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.CMSTray
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        '
        'BIRepairCenter
        '
        Me.BIRepairCenter.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIRepairCenter.Image = CType(resources.GetObject("BIRepairCenter.Image"), System.Drawing.Image)
        Me.BIRepairCenter.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BIRepairCenter.Name = "BIRepairCenter"
        Me.BIRepairCenter.Text = "修理中心"
        Me.BIRepairCenter.Tooltip = "对系统进行全面的修理"
        '
        'MIRepairCenter
        '
        Me.MIRepairCenter.Name = "MIRepairCenter"
        Me.MIRepairCenter.Size = New System.Drawing.Size(154, 22)
        Me.MIRepairCenter.Text = "修理中心"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(674, 504)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.SideBar1)
        Me.Controls.Add(Me.panBLine)
        Me.Controls.Add(Me.panRLine)
        Me.Controls.Add(Me.panLLine)
        Me.Controls.Add(Me.panTitle)
        Me.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.picMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panTitle.ResumeLayout(False)
        Me.panTitle.PerformLayout()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSAbout.ResumeLayout(False)
        Me.CMSTray.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Builds every control, menu, timer and the tray icon through InitializeComponent, so all the
    ''' Friend fields are set before the Load event reaches InitMain.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The disposing flag is True only on an explicit Dispose call, so the managed components
    ''' container is touched only then and not during finalization.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The container owns Timer1, Timer2, CMSAbout, CMSTray and NotifyIcon1 because each
            ' was constructed with Me.components, so disposing it stops both timers and removes
            ' the tray icon.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed after the container, which lets it release the child controls
        ' and the window handle last.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Created first in InitializeComponent, because every component built with it as an argument
    ''' depends on it existing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' A 49-pixel strip docked to the top that holds the minimize, close, update and about picture
    ''' boxes and the version label; the form has FormBorderStyle None, so this strip stands in for
    ''' the system caption.
    ''' </summary>
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents picAbout As System.Windows.Forms.PictureBox
    Friend WithEvents picUpdate As System.Windows.Forms.PictureBox
    Friend WithEvents lblVer As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' panLLine, panRLine and panBLine are 2-pixel strips docked left, right and bottom that draw
    ''' the border the borderless form lacks.
    ''' </summary>
    Friend WithEvents panLLine As System.Windows.Forms.Panel
    Friend WithEvents panRLine As System.Windows.Forms.Panel
    Friend WithEvents panBLine As System.Windows.Forms.Panel
    Friend WithEvents ButtonItem34 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem36 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem35 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem32 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem33 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem29 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIProductKey As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem30 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem27 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem7 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents ButtonItem28 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Holds seven panels, with SideBarPanelItem1 expanded at start; each panel's SubItems list
    ''' sets the order of its buttons.
    ''' </summary>
    Friend WithEvents SideBar1 As DevComponents.DotNetBar.SideBar
    Friend WithEvents SideBarPanelItem1 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents BIWelcome As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIProcessManager As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIOptimizeWizard As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI1ClickCleaner As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem2 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem3 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem14 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem4 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents ButtonItem15 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem16 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem21 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem22 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem23 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem5 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents ButtonItem17 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem18 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem19 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem20 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem24 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem6 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents ButtonItem25 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem26 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' A status bar docked to the bottom that carries BIStatus (200 wide) and ProgressBarItem1 (285
    ''' wide), which starts hidden.
    ''' </summary>
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents ProgressBarItem1 As DevComponents.DotNetBar.ProgressBarItem
    ''' <summary>
    ''' Settings, buy, help and about entries, separated by three ToolStripSeparators.
    ''' </summary>
    Friend WithEvents CMSAbout As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMISettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMIBuy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMIHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMIAbout As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Assigned to NotifyIcon1.ContextMenuStrip, so it opens on the tray icon; MIUtilities holds
    ''' twenty-four tool entries.
    ''' </summary>
    Friend WithEvents CMSTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MIOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIUtilities As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIQuit As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Added as the fifth item of SideBarPanelItem1, and mirrored by MIRepairCenter in the tray
    ''' menu.
    ''' </summary>
    Friend WithEvents BIRepairCenter As DevComponents.DotNetBar.ButtonItem

#End Region

    ''' <summary>
    ''' Shared, so a single splash reference is kept across all frmMain instances.
    ''' </summary>
    Friend Shared ObjfrmSplash As frmSplash
    ''' <summary>
    ''' One field per tool window, each typed as the base Form so that any form class can be stored;
    ''' the form is an MDI container, so such windows can be hosted inside it.
    ''' </summary>
    Private ObjfrmWelcome As System.Windows.Forms.Form
    Private ObjfrmSysSpeed As System.Windows.Forms.Form
    Private ObjfrmMultimedia As System.Windows.Forms.Form
    Private ObjfrmSysReduce As System.Windows.Forms.Form
    Private ObjfrmSysPerSet As System.Windows.Forms.Form
    Private ObjfrmContextMenu As System.Windows.Forms.Form
    Private ObjfrmIME As System.Windows.Forms.Form
    Private ObjfrmSysSecurity As System.Windows.Forms.Form
    Private ObjSecDrvFile As System.Windows.Forms.Form
    Private ObjfrmFileFolderSec As System.Windows.Forms.Form
    Private ObjfrmBackupData As System.Windows.Forms.Form
    Private ObjfrmNet As System.Windows.Forms.Form
    Private ObjfrmOE As System.Windows.Forms.Form
    Private ObjfrmProductKey As System.Windows.Forms.Form
    Private ObjLogonTime As System.Windows.Forms.Form
    Private ObjfrmSysRepair As System.Windows.Forms.Form
    Private ObjfrmService As System.Windows.Forms.Form
    Private ObjfrmPrivacyProtector As System.Windows.Forms.Form
    Private ObjfrmIE As System.Windows.Forms.Form
    ''' <summary>
    ''' Holds a single ButtonItem, the same type as every sidebar entry.
    ''' </summary>
    Private CheckedButtonItem As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Eight images in four pairs, one pair for each of the four title-bar picture boxes: picMin,
    ''' picClose, picUpdate and picAbout.
    ''' </summary>
    Private minEnter, minNormal, closeEnter, closeNormal, update1, update2, about1, about2 As Image
    ''' <summary>
    ''' ReleaseCapture frees the mouse capture held by the calling thread's window; it is declared
    ''' here because the form has no system caption.
    ''' </summary>
    Private Declare Function ReleaseCapture Lib "user32" () As Integer
    ''' <summary>
    ''' Sends a message through the ANSI SendMessageA entry point and waits for it to be handled;
    ''' the window handle and the parameters are declared as 32-bit Integers.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' Load fires after the constructor has finished, so InitMain can rely on every control built
    ''' by InitializeComponent.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitMain()
    End Sub

End Class
