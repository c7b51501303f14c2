<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMultimedia
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMultimedia))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkCloseShimgvw = New System.Windows.Forms.CheckBox
        Me.chkBMPDefaultIcon = New System.Windows.Forms.CheckBox
        Me.chkConfigFileAllocSize = New System.Windows.Forms.CheckBox
        Me.chkNoCDBurning = New System.Windows.Forms.CheckBox
        Me.chkAutoRunUSB = New System.Windows.Forms.CheckBox
        Me.chkAutoRunCD = New System.Windows.Forms.CheckBox
        Me.chkSoftwareOnly = New System.Windows.Forms.CheckBox
        Me.chkDisableDP2 = New System.Windows.Forms.CheckBox
        Me.ChkEnablevia4x = New System.Windows.Forms.CheckBox
        Me.chkDisableAGPSupport = New System.Windows.Forms.CheckBox
        Me.chkEmulationOnly = New System.Windows.Forms.CheckBox
        Me.chkShowFrameRate = New System.Windows.Forms.CheckBox
        Me.chkEnablePrintScreen = New System.Windows.Forms.CheckBox
        Me.chkDisableNoSysLock = New System.Windows.Forms.CheckBox
        Me.chkDisableMMX = New System.Windows.Forms.CheckBox
        Me.chkDisableWiderSurfaces = New System.Windows.Forms.CheckBox
        Me.chkForceNoSysLock = New System.Windows.Forms.CheckBox
        Me.chkVCD = New System.Windows.Forms.CheckBox
        Me.chkDisableAutoUpdate = New System.Windows.Forms.CheckBox
        Me.chkTitleBar = New System.Windows.Forms.CheckBox
        Me.chkMPOpenDir = New System.Windows.Forms.CheckBox
        Me.chkMP3Encoding = New System.Windows.Forms.CheckBox
        Me.chkEnableDVDUI = New System.Windows.Forms.CheckBox
        Me.chkCloseShmedia = New System.Windows.Forms.CheckBox
        Me.chkRM = New System.Windows.Forms.CheckBox
        Me.chkPreventCodecDownload = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cobCDCache = New System.Windows.Forms.ComboBox
        Me.cobCDPrefetch = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnDefaultDev = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.BtnSaveCD = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.picLine1 = New System.Windows.Forms.PictureBox
        Me.btnDefaultDirX = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.picMyXP2 = New System.Windows.Forms.PictureBox
        Me.btnDirectXSave = New System.Windows.Forms.Button
        Me.txtDirectXVer = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblMPVersion = New System.Windows.Forms.Label
        Me.picLine2 = New System.Windows.Forms.PictureBox
        Me.btnDefaultMP = New System.Windows.Forms.Button
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.picMyXP3 = New System.Windows.Forms.PictureBox
        Me.txtTitleBar = New System.Windows.Forms.TextBox
        Me.picOpenMPDir = New System.Windows.Forms.PictureBox
        Me.txtMPOpenDir = New System.Windows.Forms.TextBox
        Me.BtnAVSave = New System.Windows.Forms.Button
        Me.ilTab = New System.Windows.Forms.ImageList(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyXP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.picLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyXP2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.picLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyXP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOpenMPDir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'chkCloseShimgvw
        '
        Me.chkCloseShimgvw.AutoSize = True
        Me.chkCloseShimgvw.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCloseShimgvw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCloseShimgvw.Location = New System.Drawing.Point(42, 165)
        Me.chkCloseShimgvw.Name = "chkCloseShimgvw"
        Me.chkCloseShimgvw.Size = New System.Drawing.Size(192, 17)
        Me.chkCloseShimgvw.TabIndex = 63
        Me.chkCloseShimgvw.Text = "关闭Windows图片和传真查看器"
        Me.ToolTip1.SetToolTip(Me.chkCloseShimgvw, "Windows XP 默认将图片文件与""Windows图片和传真查看" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "器""进行关联,浏览及缩略图都是由其执行的.如果您有第" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "三方的图片查看器或想加快查找图片文件的速度,可以关" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "闭它.")
        '
        'chkBMPDefaultIcon
        '
        Me.chkBMPDefaultIcon.AutoSize = True
        Me.chkBMPDefaultIcon.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBMPDefaultIcon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBMPDefaultIcon.Location = New System.Drawing.Point(42, 135)
        Me.chkBMPDefaultIcon.Name = "chkBMPDefaultIcon"
        Me.chkBMPDefaultIcon.Size = New System.Drawing.Size(174, 17)
        Me.chkBMPDefaultIcon.TabIndex = 62
        Me.chkBMPDefaultIcon.Text = "自动查看位图文件的预览图"
        Me.ToolTip1.SetToolTip(Me.chkBMPDefaultIcon, "启用该项可以用位图文件(BMP)的预览图片来代替其默认图标," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "这是个极好的不用打开文件即可浏览的好方法.")
        '
        'chkConfigFileAllocSize
        '
        Me.chkConfigFileAllocSize.AutoSize = True
        Me.chkConfigFileAllocSize.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkConfigFileAllocSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkConfigFileAllocSize.Location = New System.Drawing.Point(42, 105)
        Me.chkConfigFileAllocSize.Name = "chkConfigFileAllocSize"
        Me.chkConfigFileAllocSize.Size = New System.Drawing.Size(174, 17)
        Me.chkConfigFileAllocSize.TabIndex = 61
        Me.chkConfigFileAllocSize.Text = "加快多媒体软件的运行速度"
        Me.ToolTip1.SetToolTip(Me.chkConfigFileAllocSize, "该项可以用来提高一些多媒体软件的运行速度.")
        '
        'chkNoCDBurning
        '
        Me.chkNoCDBurning.AutoSize = True
        Me.chkNoCDBurning.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoCDBurning.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoCDBurning.Location = New System.Drawing.Point(42, 75)
        Me.chkNoCDBurning.Name = "chkNoCDBurning"
        Me.chkNoCDBurning.Size = New System.Drawing.Size(150, 17)
        Me.chkNoCDBurning.TabIndex = 60
        Me.chkNoCDBurning.Text = "关闭内嵌的刻录CD功能"
        Me.ToolTip1.SetToolTip(Me.chkNoCDBurning, "该项用来关闭windowsXP自带的刻录机(CDR)功能.")
        '
        'chkAutoRunUSB
        '
        Me.chkAutoRunUSB.AutoSize = True
        Me.chkAutoRunUSB.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoRunUSB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoRunUSB.Location = New System.Drawing.Point(42, 45)
        Me.chkAutoRunUSB.Name = "chkAutoRunUSB"
        Me.chkAutoRunUSB.Size = New System.Drawing.Size(120, 17)
        Me.chkAutoRunUSB.TabIndex = 59
        Me.chkAutoRunUSB.Text = "自动运行USB设备"
        Me.ToolTip1.SetToolTip(Me.chkAutoRunUSB, "启用该项可以使系统自动运行连接的USB设备.")
        '
        'chkAutoRunCD
        '
        Me.chkAutoRunCD.AutoSize = True
        Me.chkAutoRunCD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoRunCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoRunCD.Location = New System.Drawing.Point(42, 15)
        Me.chkAutoRunCD.Name = "chkAutoRunCD"
        Me.chkAutoRunCD.Size = New System.Drawing.Size(150, 17)
        Me.chkAutoRunCD.TabIndex = 58
        Me.chkAutoRunCD.Text = "禁止自动运行插入的CD"
        Me.ToolTip1.SetToolTip(Me.chkAutoRunCD, "开启此项功能,可以让CPU不必随时查找CD,减少CPU占用率.")
        '
        'chkSoftwareOnly
        '
        Me.chkSoftwareOnly.AutoSize = True
        Me.chkSoftwareOnly.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSoftwareOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSoftwareOnly.Location = New System.Drawing.Point(44, 324)
        Me.chkSoftwareOnly.Name = "chkSoftwareOnly"
        Me.chkSoftwareOnly.Size = New System.Drawing.Size(114, 17)
        Me.chkSoftwareOnly.TabIndex = 59
        Me.chkSoftwareOnly.Text = "仅使用软件加速"
        Me.ToolTip1.SetToolTip(Me.chkSoftwareOnly, "仅使用软件加速而不使用Direct3D和OpenGL.")
        '
        'chkDisableDP2
        '
        Me.chkDisableDP2.AutoSize = True
        Me.chkDisableDP2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableDP2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableDP2.Location = New System.Drawing.Point(44, 297)
        Me.chkDisableDP2.Name = "chkDisableDP2"
        Me.chkDisableDP2.Size = New System.Drawing.Size(102, 17)
        Me.chkDisableDP2.TabIndex = 58
        Me.chkDisableDP2.Text = "禁用Direct3D"
        Me.ToolTip1.SetToolTip(Me.chkDisableDP2, "启用该项可以禁用Direct3D.")
        '
        'ChkEnablevia4x
        '
        Me.ChkEnablevia4x.AutoSize = True
        Me.ChkEnablevia4x.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ChkEnablevia4x.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEnablevia4x.Location = New System.Drawing.Point(44, 270)
        Me.ChkEnablevia4x.Name = "ChkEnablevia4x"
        Me.ChkEnablevia4x.Size = New System.Drawing.Size(90, 17)
        Me.ChkEnablevia4x.TabIndex = 57
        Me.ChkEnablevia4x.Text = "打开AGP 4X"
        Me.ToolTip1.SetToolTip(Me.ChkEnablevia4x, "启用该项可以打开系统的AGP 4X模式,但您的显示卡要支持该功能.")
        '
        'chkDisableAGPSupport
        '
        Me.chkDisableAGPSupport.AutoSize = True
        Me.chkDisableAGPSupport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableAGPSupport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableAGPSupport.Location = New System.Drawing.Point(44, 243)
        Me.chkDisableAGPSupport.Name = "chkDisableAGPSupport"
        Me.chkDisableAGPSupport.Size = New System.Drawing.Size(120, 17)
        Me.chkDisableAGPSupport.TabIndex = 56
        Me.chkDisableAGPSupport.Text = "禁止使用AGP方式"
        Me.ToolTip1.SetToolTip(Me.chkDisableAGPSupport, "启用该项可以禁止使用AGP接口的内存")
        '
        'chkEmulationOnly
        '
        Me.chkEmulationOnly.AutoSize = True
        Me.chkEmulationOnly.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEmulationOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEmulationOnly.Location = New System.Drawing.Point(44, 216)
        Me.chkEmulationOnly.Name = "chkEmulationOnly"
        Me.chkEmulationOnly.Size = New System.Drawing.Size(138, 17)
        Me.chkEmulationOnly.TabIndex = 55
        Me.chkEmulationOnly.Text = "仅使用二维加速(2D)"
        Me.ToolTip1.SetToolTip(Me.chkEmulationOnly, "启用该项可以只使用软件来模拟2D效果,如无特殊情况不推荐使用.")
        '
        'chkShowFrameRate
        '
        Me.chkShowFrameRate.AutoSize = True
        Me.chkShowFrameRate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkShowFrameRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkShowFrameRate.Location = New System.Drawing.Point(44, 189)
        Me.chkShowFrameRate.Name = "chkShowFrameRate"
        Me.chkShowFrameRate.Size = New System.Drawing.Size(144, 17)
        Me.chkShowFrameRate.TabIndex = 54
        Me.chkShowFrameRate.Text = "打开显示(帧数/每秒)"
        Me.ToolTip1.SetToolTip(Me.chkShowFrameRate, "启用该项可以在3D模式下显示每秒的帧速,但游戏必须支持该功能.")
        '
        'chkEnablePrintScreen
        '
        Me.chkEnablePrintScreen.AutoSize = True
        Me.chkEnablePrintScreen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEnablePrintScreen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnablePrintScreen.Location = New System.Drawing.Point(44, 162)
        Me.chkEnablePrintScreen.Name = "chkEnablePrintScreen"
        Me.chkEnablePrintScreen.Size = New System.Drawing.Size(150, 17)
        Me.chkEnablePrintScreen.TabIndex = 53
        Me.chkEnablePrintScreen.Text = "开启截取屏幕图像功能"
        Me.ToolTip1.SetToolTip(Me.chkEnablePrintScreen, "启用该项可以允许使用PrintScreenSys Rq键拷贝屏幕图案.")
        '
        'chkDisableNoSysLock
        '
        Me.chkDisableNoSysLock.AutoSize = True
        Me.chkDisableNoSysLock.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableNoSysLock.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableNoSysLock.Location = New System.Drawing.Point(44, 81)
        Me.chkDisableNoSysLock.Name = "chkDisableNoSysLock"
        Me.chkDisableNoSysLock.Size = New System.Drawing.Size(108, 17)
        Me.chkDisableNoSysLock.TabIndex = 50
        Me.chkDisableNoSysLock.Text = "禁止NoSysLock"
        Me.ToolTip1.SetToolTip(Me.chkDisableNoSysLock, "启用该项可以禁止NoSyslock使用在低分辨率的3D模式下.")
        '
        'chkDisableMMX
        '
        Me.chkDisableMMX.AutoSize = True
        Me.chkDisableMMX.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableMMX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableMMX.Location = New System.Drawing.Point(44, 108)
        Me.chkDisableMMX.Name = "chkDisableMMX"
        Me.chkDisableMMX.Size = New System.Drawing.Size(120, 17)
        Me.chkDisableMMX.TabIndex = 51
        Me.chkDisableMMX.Text = "禁止使用MMX技术"
        Me.ToolTip1.SetToolTip(Me.chkDisableMMX, "MMX多媒体处理指令是Intel公司的技术,可以加快媒体处理" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "速度,但有些特殊情况下需要关闭该功能.")
        '
        'chkDisableWiderSurfaces
        '
        Me.chkDisableWiderSurfaces.AutoSize = True
        Me.chkDisableWiderSurfaces.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableWiderSurfaces.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableWiderSurfaces.Location = New System.Drawing.Point(44, 135)
        Me.chkDisableWiderSurfaces.Name = "chkDisableWiderSurfaces"
        Me.chkDisableWiderSurfaces.Size = New System.Drawing.Size(114, 17)
        Me.chkDisableWiderSurfaces.TabIndex = 52
        Me.chkDisableWiderSurfaces.Text = "禁止使用大纹理"
        Me.ToolTip1.SetToolTip(Me.chkDisableWiderSurfaces, "启用该项可以禁止加载大纹理的3D贴图,以增加系统的稳定性.")
        '
        'chkForceNoSysLock
        '
        Me.chkForceNoSysLock.AutoSize = True
        Me.chkForceNoSysLock.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkForceNoSysLock.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkForceNoSysLock.Location = New System.Drawing.Point(44, 54)
        Me.chkForceNoSysLock.Name = "chkForceNoSysLock"
        Me.chkForceNoSysLock.Size = New System.Drawing.Size(132, 17)
        Me.chkForceNoSysLock.TabIndex = 49
        Me.chkForceNoSysLock.Text = "强制使用NoSysLock"
        Me.ToolTip1.SetToolTip(Me.chkForceNoSysLock, "启用该项可以强制NoSyslock使用在低分辨率的3D模式下.")
        '
        'chkVCD
        '
        Me.chkVCD.AutoSize = True
        Me.chkVCD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkVCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkVCD.Location = New System.Drawing.Point(30, 184)
        Me.chkVCD.Name = "chkVCD"
        Me.chkVCD.Size = New System.Drawing.Size(306, 17)
        Me.chkVCD.TabIndex = 46
        Me.chkVCD.Text = "使MediaPlayer默认打开的文件格式包括VCD影碟文件"
        Me.ToolTip1.SetToolTip(Me.chkVCD, "用MediaPlayer打开媒体文件时,默认地不可以识别VCD影碟" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文件(*.dat).启用该项可以识别VCD文件(该*.dat文件位" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "于VCD影碟的MPEG目录下)以便于播放.")
        '
        'chkDisableAutoUpdate
        '
        Me.chkDisableAutoUpdate.AutoSize = True
        Me.chkDisableAutoUpdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableAutoUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableAutoUpdate.Location = New System.Drawing.Point(30, 85)
        Me.chkDisableAutoUpdate.Name = "chkDisableAutoUpdate"
        Me.chkDisableAutoUpdate.Size = New System.Drawing.Size(240, 17)
        Me.chkDisableAutoUpdate.TabIndex = 43
        Me.chkDisableAutoUpdate.Text = "禁止MediaPlayer播放器的自动升级功能"
        Me.ToolTip1.SetToolTip(Me.chkDisableAutoUpdate, "当Windows Media Player正在使用时，它会通过互连网定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "期地检查新版本,在这您可以关闭这项功能.")
        '
        'chkTitleBar
        '
        Me.chkTitleBar.AutoSize = True
        Me.chkTitleBar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTitleBar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTitleBar.Location = New System.Drawing.Point(30, 283)
        Me.chkTitleBar.Name = "chkTitleBar"
        Me.chkTitleBar.Size = New System.Drawing.Size(180, 17)
        Me.chkTitleBar.TabIndex = 50
        Me.chkTitleBar.Text = "自定义MediaPlayer窗口标题"
        Me.ToolTip1.SetToolTip(Me.chkTitleBar, "该项用来更改MediaPlayer的默认打开目录.")
        '
        'chkMPOpenDir
        '
        Me.chkMPOpenDir.AutoSize = True
        Me.chkMPOpenDir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMPOpenDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMPOpenDir.Location = New System.Drawing.Point(30, 250)
        Me.chkMPOpenDir.Name = "chkMPOpenDir"
        Me.chkMPOpenDir.Size = New System.Drawing.Size(168, 17)
        Me.chkMPOpenDir.TabIndex = 47
        Me.chkMPOpenDir.Text = "MediaPlayer默认打开目录"
        Me.ToolTip1.SetToolTip(Me.chkMPOpenDir, "该项用来更改MediaPlayer的默认打开目录.")
        '
        'chkMP3Encoding
        '
        Me.chkMP3Encoding.AutoSize = True
        Me.chkMP3Encoding.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMP3Encoding.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMP3Encoding.Location = New System.Drawing.Point(30, 151)
        Me.chkMP3Encoding.Name = "chkMP3Encoding"
        Me.chkMP3Encoding.Size = New System.Drawing.Size(198, 17)
        Me.chkMP3Encoding.TabIndex = 45
        Me.chkMP3Encoding.Text = "增强MediaPlayer的MP3编码能力"
        Me.ToolTip1.SetToolTip(Me.chkMP3Encoding, "启用该项可以为MediaPlayer增加高质量的MP3编码能力.")
        '
        'chkEnableDVDUI
        '
        Me.chkEnableDVDUI.AutoSize = True
        Me.chkEnableDVDUI.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEnableDVDUI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnableDVDUI.Location = New System.Drawing.Point(30, 118)
        Me.chkEnableDVDUI.Name = "chkEnableDVDUI"
        Me.chkEnableDVDUI.Size = New System.Drawing.Size(234, 17)
        Me.chkEnableDVDUI.TabIndex = 44
        Me.chkEnableDVDUI.Text = "开启MediaPlayer播放器内置的DVD功能"
        Me.ToolTip1.SetToolTip(Me.chkEnableDVDUI, "开启此项可以启动MediaPlayer内置的DVD播放器.方法是先" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "启动媒体播放器,然后在文件菜单中选择""打开DVD"".")
        '
        'chkCloseShmedia
        '
        Me.chkCloseShmedia.AutoSize = True
        Me.chkCloseShmedia.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCloseShmedia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCloseShmedia.Location = New System.Drawing.Point(42, 195)
        Me.chkCloseShmedia.Name = "chkCloseShmedia"
        Me.chkCloseShmedia.Size = New System.Drawing.Size(156, 17)
        Me.chkCloseShmedia.TabIndex = 72
        Me.chkCloseShmedia.Text = "禁止预览AVI等视频文件"
        Me.ToolTip1.SetToolTip(Me.chkCloseShmedia, "在XP中,当打开包含有视频文件（如AVI文件）的文件夹时," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "系统速度会变得很慢,这是因为系统使用了视频预览功能," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有时也会造成视频文件无法删除的问题,这个设置可以关闭" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "视频预览功能.")
        '
        'chkRM
        '
        Me.chkRM.AutoSize = True
        Me.chkRM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRM.Location = New System.Drawing.Point(30, 217)
        Me.chkRM.Name = "chkRM"
        Me.chkRM.Size = New System.Drawing.Size(336, 17)
        Me.chkRM.TabIndex = 106
        Me.chkRM.Text = "使MediaPlayer默认打开的文件格式包括RM、RMVB视频文件"
        Me.ToolTip1.SetToolTip(Me.chkRM, "用MediaPlayer打开媒体文件时,默认地不可以识别Real的视频" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文件(*.rm及*.rmvb).启用该项可以识别此类型的文件以便于播放.")
        '
        'chkPreventCodecDownload
        '
        Me.chkPreventCodecDownload.AutoSize = True
        Me.chkPreventCodecDownload.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPreventCodecDownload.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPreventCodecDownload.Location = New System.Drawing.Point(30, 52)
        Me.chkPreventCodecDownload.Name = "chkPreventCodecDownload"
        Me.chkPreventCodecDownload.Size = New System.Drawing.Size(216, 17)
        Me.chkPreventCodecDownload.TabIndex = 107
        Me.chkPreventCodecDownload.Text = "禁止MediaPlayer自动下载编解码器"
        Me.ToolTip1.SetToolTip(Me.chkPreventCodecDownload, "如果打开此项,则不会自动从网络上下载解码器.")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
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
        Me.TabPage1.Text = "媒体设备及图像"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkCloseShmedia)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.chkCloseShimgvw)
        Me.Panel1.Controls.Add(Me.chkBMPDefaultIcon)
        Me.Panel1.Controls.Add(Me.btnDefaultDev)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.chkConfigFileAllocSize)
        Me.Panel1.Controls.Add(Me.picMyXP1)
        Me.Panel1.Controls.Add(Me.chkNoCDBurning)
        Me.Panel1.Controls.Add(Me.BtnSaveCD)
        Me.Panel1.Controls.Add(Me.chkAutoRunUSB)
        Me.Panel1.Controls.Add(Me.chkAutoRunCD)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(527, 397)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cobCDCache)
        Me.GroupBox1.Controls.Add(Me.cobCDPrefetch)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(17, 225)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(493, 93)
        Me.GroupBox1.TabIndex = 66
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "光驱优化"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(220, 29)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 15
        Me.PictureBox4.TabStop = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(46, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 17)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "设置光驱缓冲区大小："
        '
        'cobCDCache
        '
        Me.cobCDCache.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobCDCache.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cobCDCache.Items.AddRange(New Object() {"默认", "中等", "较大", "DVD", "虚拟光驱"})
        Me.cobCDCache.Location = New System.Drawing.Point(49, 56)
        Me.cobCDCache.Name = "cobCDCache"
        Me.cobCDCache.Size = New System.Drawing.Size(126, 20)
        Me.cobCDCache.TabIndex = 9
        '
        'cobCDPrefetch
        '
        Me.cobCDPrefetch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobCDPrefetch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cobCDPrefetch.Items.AddRange(New Object() {"1倍速CD", "2倍速CD", "4倍速CD/1倍速DVD", "8倍速CD/6倍速DVD", "16倍速CD/8倍速DVD", "24倍速CD/10倍速DVD", "32倍速CD/12倍速DVD", "36倍速CD", "40倍速CD/16倍速DVD", "48-52倍速CD", "虚拟光驱"})
        Me.cobCDPrefetch.Location = New System.Drawing.Point(304, 56)
        Me.cobCDPrefetch.Name = "cobCDPrefetch"
        Me.cobCDPrefetch.Size = New System.Drawing.Size(136, 20)
        Me.cobCDPrefetch.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(306, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 14)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "选择光驱速度："
        '
        'btnDefaultDev
        '
        Me.btnDefaultDev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDefaultDev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDefaultDev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDefaultDev.Location = New System.Drawing.Point(322, 367)
        Me.btnDefaultDev.Name = "btnDefaultDev"
        Me.btnDefaultDev.Size = New System.Drawing.Size(87, 23)
        Me.btnDefaultDev.TabIndex = 67
        Me.btnDefaultDev.Text = "恢复默认"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(411, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 96)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 70
        Me.PictureBox1.TabStop = False
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 69
        Me.picMyXP1.TabStop = False
        '
        'BtnSaveCD
        '
        Me.BtnSaveCD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveCD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveCD.Location = New System.Drawing.Point(418, 367)
        Me.BtnSaveCD.Name = "BtnSaveCD"
        Me.BtnSaveCD.Size = New System.Drawing.Size(87, 23)
        Me.BtnSaveCD.TabIndex = 68
        Me.BtnSaveCD.Text = "保存"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(527, 397)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "DirectDraw、Direct3D"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.picLine1)
        Me.Panel2.Controls.Add(Me.chkSoftwareOnly)
        Me.Panel2.Controls.Add(Me.btnDefaultDirX)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.chkDisableDP2)
        Me.Panel2.Controls.Add(Me.picMyXP2)
        Me.Panel2.Controls.Add(Me.ChkEnablevia4x)
        Me.Panel2.Controls.Add(Me.btnDirectXSave)
        Me.Panel2.Controls.Add(Me.chkDisableAGPSupport)
        Me.Panel2.Controls.Add(Me.chkEmulationOnly)
        Me.Panel2.Controls.Add(Me.chkShowFrameRate)
        Me.Panel2.Controls.Add(Me.chkEnablePrintScreen)
        Me.Panel2.Controls.Add(Me.chkDisableNoSysLock)
        Me.Panel2.Controls.Add(Me.chkDisableMMX)
        Me.Panel2.Controls.Add(Me.chkDisableWiderSurfaces)
        Me.Panel2.Controls.Add(Me.chkForceNoSysLock)
        Me.Panel2.Controls.Add(Me.txtDirectXVer)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(527, 397)
        Me.Panel2.TabIndex = 0
        '
        'picLine1
        '
        Me.picLine1.Location = New System.Drawing.Point(29, 359)
        Me.picLine1.Name = "picLine1"
        Me.picLine1.Size = New System.Drawing.Size(475, 2)
        Me.picLine1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLine1.TabIndex = 103
        Me.picLine1.TabStop = False
        '
        'btnDefaultDirX
        '
        Me.btnDefaultDirX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDefaultDirX.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDefaultDirX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDefaultDirX.Location = New System.Drawing.Point(319, 367)
        Me.btnDefaultDirX.Name = "btnDefaultDirX"
        Me.btnDefaultDirX.Size = New System.Drawing.Size(87, 23)
        Me.btnDefaultDirX.TabIndex = 61
        Me.btnDefaultDirX.Text = "恢复默认"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(410, 13)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(96, 96)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 65
        Me.PictureBox2.TabStop = False
        '
        'picMyXP2
        '
        Me.picMyXP2.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP2.Name = "picMyXP2"
        Me.picMyXP2.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP2.TabIndex = 64
        Me.picMyXP2.TabStop = False
        '
        'btnDirectXSave
        '
        Me.btnDirectXSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDirectXSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDirectXSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDirectXSave.Location = New System.Drawing.Point(417, 367)
        Me.btnDirectXSave.Name = "btnDirectXSave"
        Me.btnDirectXSave.Size = New System.Drawing.Size(87, 23)
        Me.btnDirectXSave.TabIndex = 62
        Me.btnDirectXSave.Text = "保存"
        '
        'txtDirectXVer
        '
        Me.txtDirectXVer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDirectXVer.Location = New System.Drawing.Point(122, 18)
        Me.txtDirectXVer.Name = "txtDirectXVer"
        Me.txtDirectXVer.Size = New System.Drawing.Size(177, 21)
        Me.txtDirectXVer.TabIndex = 48
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(46, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "DirectX版本"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(527, 397)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "媒体播放器MediaPlayer"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkPreventCodecDownload)
        Me.Panel3.Controls.Add(Me.chkRM)
        Me.Panel3.Controls.Add(Me.lblMPVersion)
        Me.Panel3.Controls.Add(Me.picLine2)
        Me.Panel3.Controls.Add(Me.btnDefaultMP)
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.chkVCD)
        Me.Panel3.Controls.Add(Me.chkDisableAutoUpdate)
        Me.Panel3.Controls.Add(Me.picMyXP3)
        Me.Panel3.Controls.Add(Me.chkTitleBar)
        Me.Panel3.Controls.Add(Me.txtTitleBar)
        Me.Panel3.Controls.Add(Me.chkMPOpenDir)
        Me.Panel3.Controls.Add(Me.chkMP3Encoding)
        Me.Panel3.Controls.Add(Me.picOpenMPDir)
        Me.Panel3.Controls.Add(Me.txtMPOpenDir)
        Me.Panel3.Controls.Add(Me.chkEnableDVDUI)
        Me.Panel3.Controls.Add(Me.BtnAVSave)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(527, 397)
        Me.Panel3.TabIndex = 0
        '
        'lblMPVersion
        '
        Me.lblMPVersion.AutoSize = True
        Me.lblMPVersion.Location = New System.Drawing.Point(34, 19)
        Me.lblMPVersion.Name = "lblMPVersion"
        Me.lblMPVersion.Size = New System.Drawing.Size(95, 12)
        Me.lblMPVersion.TabIndex = 105
        Me.lblMPVersion.Text = "MediaPlayer版本"
        '
        'picLine2
        '
        Me.picLine2.Location = New System.Drawing.Point(23, 359)
        Me.picLine2.Name = "picLine2"
        Me.picLine2.Size = New System.Drawing.Size(475, 2)
        Me.picLine2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLine2.TabIndex = 104
        Me.picLine2.TabStop = False
        '
        'btnDefaultMP
        '
        Me.btnDefaultMP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDefaultMP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDefaultMP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDefaultMP.Location = New System.Drawing.Point(315, 367)
        Me.btnDefaultMP.Name = "btnDefaultMP"
        Me.btnDefaultMP.Size = New System.Drawing.Size(87, 23)
        Me.btnDefaultMP.TabIndex = 52
        Me.btnDefaultMP.Text = "恢复默认"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(407, 13)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(96, 96)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 56
        Me.PictureBox3.TabStop = False
        '
        'picMyXP3
        '
        Me.picMyXP3.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP3.Name = "picMyXP3"
        Me.picMyXP3.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP3.TabIndex = 55
        Me.picMyXP3.TabStop = False
        '
        'txtTitleBar
        '
        Me.txtTitleBar.Enabled = False
        Me.txtTitleBar.Location = New System.Drawing.Point(210, 280)
        Me.txtTitleBar.Name = "txtTitleBar"
        Me.txtTitleBar.Size = New System.Drawing.Size(240, 21)
        Me.txtTitleBar.TabIndex = 51
        '
        'picOpenMPDir
        '
        Me.picOpenMPDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOpenMPDir.Enabled = False
        Me.picOpenMPDir.Location = New System.Drawing.Point(430, 247)
        Me.picOpenMPDir.Name = "picOpenMPDir"
        Me.picOpenMPDir.Size = New System.Drawing.Size(21, 19)
        Me.picOpenMPDir.TabIndex = 49
        Me.picOpenMPDir.TabStop = False
        '
        'txtMPOpenDir
        '
        Me.txtMPOpenDir.Enabled = False
        Me.txtMPOpenDir.Location = New System.Drawing.Point(210, 246)
        Me.txtMPOpenDir.Name = "txtMPOpenDir"
        Me.txtMPOpenDir.Size = New System.Drawing.Size(215, 21)
        Me.txtMPOpenDir.TabIndex = 48
        '
        'BtnAVSave
        '
        Me.BtnAVSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAVSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnAVSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAVSave.Location = New System.Drawing.Point(416, 367)
        Me.BtnAVSave.Name = "BtnAVSave"
        Me.BtnAVSave.Size = New System.Drawing.Size(87, 23)
        Me.BtnAVSave.TabIndex = 53
        Me.BtnAVSave.Text = "保存"
        '
        'ilTab
        '
        Me.ilTab.ImageStream = CType(resources.GetObject("ilTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTab.TransparentColor = System.Drawing.Color.Transparent
        Me.ilTab.Images.SetKeyName(0, "")
        Me.ilTab.Images.SetKeyName(1, "")
        Me.ilTab.Images.SetKeyName(2, "")
        '
        'frmMultimedia
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMultimedia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyXP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.picLine1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyXP2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.picLine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyXP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOpenMPDir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ilTab As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cobCDCache As System.Windows.Forms.ComboBox
    Friend WithEvents cobCDPrefetch As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkCloseShimgvw As System.Windows.Forms.CheckBox
    Friend WithEvents chkBMPDefaultIcon As System.Windows.Forms.CheckBox
    Friend WithEvents btnDefaultDev As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkConfigFileAllocSize As System.Windows.Forms.CheckBox
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkNoCDBurning As System.Windows.Forms.CheckBox
    Friend WithEvents BtnSaveCD As System.Windows.Forms.Button
    Friend WithEvents chkAutoRunUSB As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoRunCD As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoftwareOnly As System.Windows.Forms.CheckBox
    Friend WithEvents btnDefaultDirX As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents chkDisableDP2 As System.Windows.Forms.CheckBox
    Friend WithEvents picMyXP2 As System.Windows.Forms.PictureBox
    Friend WithEvents ChkEnablevia4x As System.Windows.Forms.CheckBox
    Friend WithEvents btnDirectXSave As System.Windows.Forms.Button
    Friend WithEvents chkDisableAGPSupport As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmulationOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowFrameRate As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnablePrintScreen As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableNoSysLock As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableMMX As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableWiderSurfaces As System.Windows.Forms.CheckBox
    Friend WithEvents chkForceNoSysLock As System.Windows.Forms.CheckBox
    Friend WithEvents txtDirectXVer As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnDefaultMP As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents chkVCD As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableAutoUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents picMyXP3 As System.Windows.Forms.PictureBox
    Friend WithEvents chkTitleBar As System.Windows.Forms.CheckBox
    Friend WithEvents txtTitleBar As System.Windows.Forms.TextBox
    Friend WithEvents chkMPOpenDir As System.Windows.Forms.CheckBox
    Friend WithEvents chkMP3Encoding As System.Windows.Forms.CheckBox
    Friend WithEvents picOpenMPDir As System.Windows.Forms.PictureBox
    Friend WithEvents txtMPOpenDir As System.Windows.Forms.TextBox
    Friend WithEvents chkEnableDVDUI As System.Windows.Forms.CheckBox
    Friend WithEvents BtnAVSave As System.Windows.Forms.Button
    Friend WithEvents picLine1 As System.Windows.Forms.PictureBox
    Friend WithEvents picLine2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblMPVersion As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents chkCloseShmedia As System.Windows.Forms.CheckBox
    Friend WithEvents chkRM As System.Windows.Forms.CheckBox
    Friend WithEvents chkPreventCodecDownload As System.Windows.Forms.CheckBox
End Class
