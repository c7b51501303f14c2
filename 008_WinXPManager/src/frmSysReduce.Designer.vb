Option Strict On
Option Explicit On 

Partial Class frmSysReduce
#Region "Windows 窗体设计器生成的代码 "
    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenWPFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSaved As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblOldFree As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblUsed As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PieChartControl1 As System.Drawing.PieChart.PieChartControl
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnSysFileDel As System.Windows.Forms.Button
    Friend WithEvents chkDelHelpFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelIMEFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelDllFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelDrvFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelSysBkFile As System.Windows.Forms.CheckBox
    Friend WithEvents btnManageDesktop As System.Windows.Forms.Button
    Friend WithEvents picWPView As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnAddPaper As System.Windows.Forms.Button
    Friend WithEvents picMyXP2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDelWP As System.Windows.Forms.Button
    Friend WithEvents livWallpaper As System.Windows.Forms.ListView
    Friend WithEvents CHWPFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHWPSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHWPFullFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnManageSCR As System.Windows.Forms.Button
    Friend WithEvents lblShowSCR As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyXP3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnDelSCR As System.Windows.Forms.Button
    Friend WithEvents livSCR As System.Windows.Forms.ListView
    Friend WithEvents CHSCRFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHSCRSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHSCRFullName As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnUnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents picMyXP4 As System.Windows.Forms.PictureBox
    Friend WithEvents btnFindLanguage As System.Windows.Forms.Button
    Friend WithEvents btnDelLanguage As System.Windows.Forms.Button
    Friend WithEvents livLanguage As System.Windows.Forms.ListView
    Friend WithEvents CHLanguage As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHSubKey As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ilTab As System.Windows.Forms.ImageList
    Friend WithEvents picLine2 As System.Windows.Forms.PictureBox
    Friend WithEvents picLine3 As System.Windows.Forms.PictureBox
    Friend WithEvents picLine1 As System.Windows.Forms.PictureBox
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSysReduce))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkDelHelpFile = New System.Windows.Forms.CheckBox()
        Me.chkDelIMEFile = New System.Windows.Forms.CheckBox()
        Me.chkDelDllFile = New System.Windows.Forms.CheckBox()
        Me.chkDelDrvFile = New System.Windows.Forms.CheckBox()
        Me.chkDelSysBkFile = New System.Windows.Forms.CheckBox()
        Me.OpenWPFD = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picLine1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lblSaved = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblOldFree = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblUsed = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PieChartControl1 = New System.Drawing.PieChart.PieChartControl()
        Me.picMyXP1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnSysFileDel = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.picLine2 = New System.Windows.Forms.PictureBox()
        Me.btnManageDesktop = New System.Windows.Forms.Button()
        Me.picWPView = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnAddPaper = New System.Windows.Forms.Button()
        Me.picMyXP2 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDelWP = New System.Windows.Forms.Button()
        Me.livWallpaper = New System.Windows.Forms.ListView()
        Me.CHWPFileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CHWPSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CHWPFullFileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.picLine3 = New System.Windows.Forms.PictureBox()
        Me.btnManageSCR = New System.Windows.Forms.Button()
        Me.lblShowSCR = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.picMyXP3 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnDelSCR = New System.Windows.Forms.Button()
        Me.livSCR = New System.Windows.Forms.ListView()
        Me.CHSCRFileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CHSCRSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CHSCRFullName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.btnUnSelectAll = New System.Windows.Forms.Button()
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.picMyXP4 = New System.Windows.Forms.PictureBox()
        Me.btnFindLanguage = New System.Windows.Forms.Button()
        Me.btnDelLanguage = New System.Windows.Forms.Button()
        Me.livLanguage = New System.Windows.Forms.ListView()
        Me.CHLanguage = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CHFileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CHSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CHSubKey = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ilTab = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'chkDelHelpFile
        '
        Me.chkDelHelpFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDelHelpFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkDelHelpFile.Location = New System.Drawing.Point(278, 125)
        Me.chkDelHelpFile.Name = "chkDelHelpFile"
        Me.chkDelHelpFile.Size = New System.Drawing.Size(160, 24)
        Me.chkDelHelpFile.TabIndex = 62
        Me.chkDelHelpFile.Text = "删除帮助文件(约40MB)"
        Me.ToolTip1.SetToolTip(Me.chkDelHelpFile, "除非您非常熟悉操作系统,否则建议不要删除系统的帮助文件.")
        '
        'chkDelIMEFile
        '
        Me.chkDelIMEFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDelIMEFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkDelIMEFile.Location = New System.Drawing.Point(27, 171)
        Me.chkDelIMEFile.Name = "chkDelIMEFile"
        Me.chkDelIMEFile.Size = New System.Drawing.Size(257, 24)
        Me.chkDelIMEFile.TabIndex = 63
        Me.chkDelIMEFile.Text = "删除繁体中文、日文、韩文输入法(约86MB)"
        Me.ToolTip1.SetToolTip(Me.chkDelIMEFile, "如果您只用简体中文输入法,建议您选中该项.")
        '
        'chkDelDllFile
        '
        Me.chkDelDllFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDelDllFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkDelDllFile.Location = New System.Drawing.Point(27, 125)
        Me.chkDelDllFile.Name = "chkDelDllFile"
        Me.chkDelDllFile.Size = New System.Drawing.Size(168, 24)
        Me.chkDelDllFile.TabIndex = 61
        Me.chkDelDllFile.Text = "删除备份Dll文件(约362MB)"
        Me.ToolTip1.SetToolTip(Me.chkDelDllFile, "当WindowsXP所保护的系统Dll文件被非法替换、删除或破" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
        "坏时,系统可以自动地从备份的系统Dll文件中提取相应的" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
        "文件进行覆盖,维护系统的完整性和可用性.如果您有" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
        "WindowsXP安装光盘,就可以删除这些系统备份的Dll文件.")
        '
        'chkDelDrvFile
        '
        Me.chkDelDrvFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDelDrvFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkDelDrvFile.Location = New System.Drawing.Point(278, 79)
        Me.chkDelDrvFile.Name = "chkDelDrvFile"
        Me.chkDelDrvFile.Size = New System.Drawing.Size(192, 24)
        Me.chkDelDrvFile.TabIndex = 60
        Me.chkDelDrvFile.Text = "删除驱动备份文件(约73MB)"
        Me.ToolTip1.SetToolTip(Me.chkDelDrvFile, "如果您不经常卸载、安装新硬件,那么WindowsXP的驱动备" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
        "份文件没有多大用处,您可以把它删除.当需要时,可以通" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
        "过WindowsXP的安装光盘获取驱动所需的文件.")
        '
        'chkDelSysBkFile
        '
        Me.chkDelSysBkFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDelSysBkFile.ForeColor = System.Drawing.Color.Black
        Me.chkDelSysBkFile.Location = New System.Drawing.Point(27, 79)
        Me.chkDelSysBkFile.Name = "chkDelSysBkFile"
        Me.chkDelSysBkFile.Size = New System.Drawing.Size(176, 24)
        Me.chkDelSysBkFile.TabIndex = 59
        Me.chkDelSysBkFile.Text = "删除系统备份文件(约36MB)"
        Me.ToolTip1.SetToolTip(Me.chkDelSysBkFile, "当WindowsXP所保护的系统文件被非法替换、删除或破坏时" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
        ",系统可以自动地从备份的系统文件中提取相应的文件进" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
        "行覆盖,维护系统的完整性和可用性.如果您有WindowsXP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
        "安装光盘,就可以删除这些系统备份文件.")
        '
        'OpenWPFD
        '
        Me.OpenWPFD.Title = "请选择一个要增加的图片"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage4})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ilTab
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(535, 428)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(527, 397)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "系统文件"
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.picLine1, Me.PictureBox4, Me.lblSaved, Me.Label10, Me.Label11, Me.Label12, Me.lblOldFree, Me.Label13, Me.Label14, Me.lblUsed, Me.Label15, Me.PieChartControl1, Me.picMyXP1, Me.Label2, Me.BtnSysFileDel, Me.chkDelHelpFile, Me.chkDelIMEFile, Me.chkDelDllFile, Me.chkDelDrvFile, Me.chkDelSysBkFile})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(527, 397)
        Me.Panel1.TabIndex = 0
        '
        'picLine1
        '
        Me.picLine1.Location = New System.Drawing.Point(26, 359)
        Me.picLine1.Name = "picLine1"
        Me.picLine1.Size = New System.Drawing.Size(475, 2)
        Me.picLine1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLine1.TabIndex = 106
        Me.picLine1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Bitmap)
        Me.PictureBox4.Location = New System.Drawing.Point(19, 22)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 78
        Me.PictureBox4.TabStop = False
        '
        'lblSaved
        '
        Me.lblSaved.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSaved.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSaved.Location = New System.Drawing.Point(357, 302)
        Me.lblSaved.Name = "lblSaved"
        Me.lblSaved.Size = New System.Drawing.Size(132, 20)
        Me.lblSaved.TabIndex = 77
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Green
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(277, 301)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 16)
        Me.Label10.TabIndex = 75
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(300, 303)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 14)
        Me.Label11.TabIndex = 76
        Me.Label11.Text = "节省空间"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(300, 270)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 14)
        Me.Label12.TabIndex = 73
        Me.Label12.Text = "剩余空间"
        '
        'lblOldFree
        '
        Me.lblOldFree.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOldFree.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOldFree.Location = New System.Drawing.Point(357, 269)
        Me.lblOldFree.Name = "lblOldFree"
        Me.lblOldFree.Size = New System.Drawing.Size(132, 20)
        Me.lblOldFree.TabIndex = 74
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.Blue
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(277, 268)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(21, 16)
        Me.Label13.TabIndex = 72
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(300, 237)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 14)
        Me.Label14.TabIndex = 70
        Me.Label14.Text = "已用空间"
        '
        'lblUsed
        '
        Me.lblUsed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUsed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUsed.Location = New System.Drawing.Point(357, 236)
        Me.lblUsed.Name = "lblUsed"
        Me.lblUsed.Size = New System.Drawing.Size(132, 20)
        Me.lblUsed.TabIndex = 71
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.BackColor = System.Drawing.Color.Red
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Location = New System.Drawing.Point(277, 235)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 16)
        Me.Label15.TabIndex = 69
        '
        'PieChartControl1
        '
        Me.PieChartControl1.Location = New System.Drawing.Point(19, 220)
        Me.PieChartControl1.Name = "PieChartControl1"
        Me.PieChartControl1.Size = New System.Drawing.Size(250, 129)
        Me.PieChartControl1.TabIndex = 68
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 67
        Me.picMyXP1.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label2.Location = New System.Drawing.Point(57, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(443, 54)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "    在WindowsXP中,如果删除或更改了一些系统文件,系统会自动弹出文件保护" &
    "对话框提醒用户重新安装这些系统文件.如您确实不想要这些文件,只要点击""取消""即可,系统接着询问是否要保留这" &
    "些不可识别的文件版本,选择Yes."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnSysFileDel
        '
        Me.BtnSysFileDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSysFileDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSysFileDel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BtnSysFileDel.Location = New System.Drawing.Point(405, 367)
        Me.BtnSysFileDel.Name = "BtnSysFileDel"
        Me.BtnSysFileDel.Size = New System.Drawing.Size(96, 23)
        Me.BtnSysFileDel.TabIndex = 64
        Me.BtnSysFileDel.Text = "确定"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel2})
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(527, 397)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "桌面墙纸"
        '
        'Panel2
        '
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.picLine2, Me.btnManageDesktop, Me.picWPView, Me.PictureBox2, Me.Label9, Me.btnAddPaper, Me.picMyXP2, Me.Label1, Me.btnDelWP, Me.livWallpaper})
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(527, 397)
        Me.Panel2.TabIndex = 0
        '
        'picLine2
        '
        Me.picLine2.Location = New System.Drawing.Point(26, 359)
        Me.picLine2.Name = "picLine2"
        Me.picLine2.Size = New System.Drawing.Size(475, 2)
        Me.picLine2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLine2.TabIndex = 104
        Me.picLine2.TabStop = False
        '
        'btnManageDesktop
        '
        Me.btnManageDesktop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnManageDesktop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnManageDesktop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnManageDesktop.Location = New System.Drawing.Point(222, 366)
        Me.btnManageDesktop.Name = "btnManageDesktop"
        Me.btnManageDesktop.Size = New System.Drawing.Size(89, 23)
        Me.btnManageDesktop.TabIndex = 55
        Me.btnManageDesktop.Text = "管理"
        '
        'picWPView
        '
        Me.picWPView.BackColor = System.Drawing.Color.Black
        Me.picWPView.Location = New System.Drawing.Point(364, 52)
        Me.picWPView.Name = "picWPView"
        Me.picWPView.Size = New System.Drawing.Size(110, 72)
        Me.picWPView.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWPView.TabIndex = 54
        Me.picWPView.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Bitmap)
        Me.PictureBox2.Location = New System.Drawing.Point(357, 45)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 53
        Me.PictureBox2.TabStop = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label9.Location = New System.Drawing.Point(344, 283)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(148, 56)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "选择列表中图片文件预览或删除,在这也可以添加任何图片做为墙纸."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnAddPaper
        '
        Me.btnAddPaper.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddPaper.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddPaper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAddPaper.Location = New System.Drawing.Point(320, 366)
        Me.btnAddPaper.Name = "btnAddPaper"
        Me.btnAddPaper.Size = New System.Drawing.Size(89, 23)
        Me.btnAddPaper.TabIndex = 47
        Me.btnAddPaper.Text = "增加墙纸"
        '
        'picMyXP2
        '
        Me.picMyXP2.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP2.Name = "picMyXP2"
        Me.picMyXP2.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP2.TabIndex = 51
        Me.picMyXP2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(329, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 14)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "图片预览"
        '
        'btnDelWP
        '
        Me.btnDelWP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelWP.Enabled = False
        Me.btnDelWP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDelWP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDelWP.Location = New System.Drawing.Point(418, 366)
        Me.btnDelWP.Name = "btnDelWP"
        Me.btnDelWP.Size = New System.Drawing.Size(89, 23)
        Me.btnDelWP.TabIndex = 48
        Me.btnDelWP.Text = "删除"
        '
        'livWallpaper
        '
        Me.livWallpaper.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHWPFileName, Me.CHWPSize, Me.CHWPFullFileName})
        Me.livWallpaper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.livWallpaper.FullRowSelect = True
        Me.livWallpaper.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livWallpaper.Location = New System.Drawing.Point(18, 14)
        Me.livWallpaper.MultiSelect = False
        Me.livWallpaper.Name = "livWallpaper"
        Me.livWallpaper.Size = New System.Drawing.Size(300, 332)
        Me.livWallpaper.TabIndex = 46
        Me.livWallpaper.View = System.Windows.Forms.View.Details
        '
        'CHWPFileName
        '
        Me.CHWPFileName.Text = "文件名称"
        Me.CHWPFileName.Width = 180
        '
        'CHWPSize
        '
        Me.CHWPSize.Text = "大小(KB)"
        Me.CHWPSize.Width = 100
        '
        'CHWPFullFileName
        '
        Me.CHWPFullFileName.Width = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel3})
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(527, 397)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "屏幕保护"
        '
        'Panel3
        '
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.picLine3, Me.btnManageSCR, Me.lblShowSCR, Me.PictureBox1, Me.picMyXP3, Me.Label4, Me.Label3, Me.BtnDelSCR, Me.livSCR})
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(527, 397)
        Me.Panel3.TabIndex = 0
        '
        'picLine3
        '
        Me.picLine3.Location = New System.Drawing.Point(27, 358)
        Me.picLine3.Name = "picLine3"
        Me.picLine3.Size = New System.Drawing.Size(475, 2)
        Me.picLine3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLine3.TabIndex = 105
        Me.picLine3.TabStop = False
        '
        'btnManageSCR
        '
        Me.btnManageSCR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnManageSCR.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnManageSCR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnManageSCR.Location = New System.Drawing.Point(321, 366)
        Me.btnManageSCR.Name = "btnManageSCR"
        Me.btnManageSCR.Size = New System.Drawing.Size(87, 23)
        Me.btnManageSCR.TabIndex = 48
        Me.btnManageSCR.Text = "管理"
        '
        'lblShowSCR
        '
        Me.lblShowSCR.BackColor = System.Drawing.Color.Black
        Me.lblShowSCR.Location = New System.Drawing.Point(366, 54)
        Me.lblShowSCR.Name = "lblShowSCR"
        Me.lblShowSCR.Size = New System.Drawing.Size(110, 72)
        Me.lblShowSCR.TabIndex = 47
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Bitmap)
        Me.PictureBox1.Location = New System.Drawing.Point(359, 47)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 46
        Me.PictureBox1.TabStop = False
        '
        'picMyXP3
        '
        Me.picMyXP3.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP3.Name = "picMyXP3"
        Me.picMyXP3.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP3.TabIndex = 45
        Me.picMyXP3.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label4.Location = New System.Drawing.Point(344, 254)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 84)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "    注意:在删除屏幕保护文件后,系统会弹出文件保护对话框.只要点击""取消""按钮," &
    "在接下来的对话框中点击""是""即可."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(356, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 14)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "选择列表项目预览屏保"
        '
        'BtnDelSCR
        '
        Me.BtnDelSCR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelSCR.Enabled = False
        Me.BtnDelSCR.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelSCR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDelSCR.Location = New System.Drawing.Point(418, 366)
        Me.BtnDelSCR.Name = "BtnDelSCR"
        Me.BtnDelSCR.Size = New System.Drawing.Size(87, 23)
        Me.BtnDelSCR.TabIndex = 41
        Me.BtnDelSCR.Text = "删除"
        '
        'livSCR
        '
        Me.livSCR.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHSCRFileName, Me.CHSCRSize, Me.CHSCRFullName})
        Me.livSCR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.livSCR.FullRowSelect = True
        Me.livSCR.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livSCR.Location = New System.Drawing.Point(18, 14)
        Me.livSCR.MultiSelect = False
        Me.livSCR.Name = "livSCR"
        Me.livSCR.Size = New System.Drawing.Size(300, 332)
        Me.livSCR.TabIndex = 40
        Me.livSCR.View = System.Windows.Forms.View.Details
        '
        'CHSCRFileName
        '
        Me.CHSCRFileName.Text = "文件名称"
        Me.CHSCRFileName.Width = 195
        '
        'CHSCRSize
        '
        Me.CHSCRSize.Text = "大小(KB)"
        Me.CHSCRSize.Width = 100
        '
        'CHSCRFullName
        '
        Me.CHSCRFullName.Width = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel4})
        Me.TabPage4.ImageIndex = 3
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(527, 397)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "语言文件"
        '
        'Panel4
        '
        Me.Panel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox3, Me.btnUnSelectAll, Me.btnSelectAll, Me.picMyXP4, Me.btnFindLanguage, Me.btnDelLanguage, Me.livLanguage, Me.Label8})
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(527, 397)
        Me.Panel4.TabIndex = 0
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Bitmap)
        Me.PictureBox3.Location = New System.Drawing.Point(20, 16)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 50
        Me.PictureBox3.TabStop = False
        '
        'btnUnSelectAll
        '
        Me.btnUnSelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUnSelectAll.Enabled = False
        Me.btnUnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUnSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUnSelectAll.Location = New System.Drawing.Point(347, 366)
        Me.btnUnSelectAll.Name = "btnUnSelectAll"
        Me.btnUnSelectAll.Size = New System.Drawing.Size(76, 23)
        Me.btnUnSelectAll.TabIndex = 47
        Me.btnUnSelectAll.Text = "全否"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelectAll.Enabled = False
        Me.btnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSelectAll.Location = New System.Drawing.Point(270, 366)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(76, 23)
        Me.btnSelectAll.TabIndex = 46
        Me.btnSelectAll.Text = "全选"
        '
        'picMyXP4
        '
        Me.picMyXP4.Location = New System.Drawing.Point(24, 364)
        Me.picMyXP4.Name = "picMyXP4"
        Me.picMyXP4.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP4.TabIndex = 49
        Me.picMyXP4.TabStop = False
        '
        'btnFindLanguage
        '
        Me.btnFindLanguage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFindLanguage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFindLanguage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFindLanguage.Location = New System.Drawing.Point(181, 366)
        Me.btnFindLanguage.Name = "btnFindLanguage"
        Me.btnFindLanguage.Size = New System.Drawing.Size(76, 23)
        Me.btnFindLanguage.TabIndex = 45
        Me.btnFindLanguage.Text = "查找"
        '
        'btnDelLanguage
        '
        Me.btnDelLanguage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelLanguage.Enabled = False
        Me.btnDelLanguage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDelLanguage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDelLanguage.Location = New System.Drawing.Point(435, 366)
        Me.btnDelLanguage.Name = "btnDelLanguage"
        Me.btnDelLanguage.Size = New System.Drawing.Size(76, 23)
        Me.btnDelLanguage.TabIndex = 48
        Me.btnDelLanguage.Text = "删除"
        '
        'livLanguage
        '
        Me.livLanguage.CheckBoxes = True
        Me.livLanguage.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHLanguage, Me.CHFileName, Me.CHSize, Me.CHSubKey})
        Me.livLanguage.FullRowSelect = True
        Me.livLanguage.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livLanguage.Location = New System.Drawing.Point(14, 60)
        Me.livLanguage.MultiSelect = False
        Me.livLanguage.Name = "livLanguage"
        Me.livLanguage.Size = New System.Drawing.Size(498, 298)
        Me.livLanguage.TabIndex = 43
        Me.livLanguage.View = System.Windows.Forms.View.Details
        '
        'CHLanguage
        '
        Me.CHLanguage.Text = "语言种类"
        Me.CHLanguage.Width = 200
        '
        'CHFileName
        '
        Me.CHFileName.Text = "文件名"
        Me.CHFileName.Width = 160
        '
        'CHSize
        '
        Me.CHSize.Text = "尺寸(KB)"
        Me.CHSize.Width = 80
        '
        'CHSubKey
        '
        Me.CHSubKey.Text = "子键名"
        Me.CHSubKey.Width = 0
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(59, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(452, 49)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "    对于中国大陆用户来说,其它国家及地区的语言输入文件是不必要的.在这里您可" &
    "以删除这些冗余文件以减少硬盘占用.删除后系统会自动弹出文件保护对话框,只要点击""取消""按钮,随后选择""是""即可" &
    "."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ilTab
        '
        Me.ilTab.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTab.ImageSize = New System.Drawing.Size(20, 20)
        Me.ilTab.ImageStream = CType(resources.GetObject("ilTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTab.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmSysReduce
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1})
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSysReduce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
