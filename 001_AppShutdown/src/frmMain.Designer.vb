Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    '窗体重写 dispose 以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents livPrograms As System.Windows.Forms.ListView
    Friend WithEvents CHProgramName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblProcessName As System.Windows.Forms.Label
    Friend WithEvents CHID As System.Windows.Forms.ColumnHeader
    Friend WithEvents nudTimeSpan As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lblCpuTip As System.Windows.Forms.Label
    '注意：以下过程是 Windows 窗体设计器所必需的。
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MIShow As System.Windows.Forms.MenuItem
    Friend WithEvents MIQuit As System.Windows.Forms.MenuItem
    Friend WithEvents ILFile As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudTimeSpan = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.livPrograms = New System.Windows.Forms.ListView()
        Me.CHProgramName = New System.Windows.Forms.ColumnHeader()
        Me.CHID = New System.Windows.Forms.ColumnHeader()
        Me.ILFile = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCpuTip = New System.Windows.Forms.Label()
        Me.lblProcessName = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MIShow = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MIQuit = New System.Windows.Forms.MenuItem()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudTimeSpan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.nudTimeSpan)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.livPrograms)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblCpuTip)
        Me.GroupBox1.Controls.Add(Me.lblProcessName)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(393, 315)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "程序关机"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(235, 285)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "分钟即自动关机"
        '
        'nudTimeSpan
        '
        Me.nudTimeSpan.Location = New System.Drawing.Point(184, 282)
        Me.nudTimeSpan.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudTimeSpan.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTimeSpan.Name = "nudTimeSpan"
        Me.nudTimeSpan.Size = New System.Drawing.Size(46, 21)
        Me.nudTimeSpan.TabIndex = 3
        Me.nudTimeSpan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTimeSpan.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 285)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "程序停止运行的连续时间超过"
        '
        'livPrograms
        '
        Me.livPrograms.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHProgramName, Me.CHID})
        Me.livPrograms.Location = New System.Drawing.Point(12, 73)
        Me.livPrograms.Name = "livPrograms"
        Me.livPrograms.Size = New System.Drawing.Size(365, 150)
        Me.livPrograms.SmallImageList = Me.ILFile
        Me.livPrograms.TabIndex = 1
        Me.livPrograms.View = System.Windows.Forms.View.Details
        '
        'CHProgramName
        '
        Me.CHProgramName.Text = "程序名称"
        Me.CHProgramName.Width = 321
        '
        'CHID
        '
        Me.CHID.Text = "ID"
        Me.CHID.Width = 0
        '
        'ILFile
        '
        Me.ILFile.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILFile.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILFile.ImageStream = CType(resources.GetObject("ILFile.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILFile.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(364, 43)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "    很多软件不具有工作结束后自动关机的功能，没关系，在这里您可以选择某个正在运行的软件并点击监视按钮，当" & _
        "选择的程序不再工作（CPU占用率为0），并持续到设定的时间后即自动关机。"
        '
        'lblCpuTip
        '
        Me.lblCpuTip.AutoSize = True
        Me.lblCpuTip.Location = New System.Drawing.Point(20, 259)
        Me.lblCpuTip.Name = "lblCpuTip"
        Me.lblCpuTip.Size = New System.Drawing.Size(141, 17)
        Me.lblCpuTip.TabIndex = 4
        Me.lblCpuTip.Text = "当前进程的CPU使用率：0%"
        '
        'lblProcessName
        '
        Me.lblProcessName.AutoSize = True
        Me.lblProcessName.Location = New System.Drawing.Point(20, 233)
        Me.lblProcessName.Name = "lblProcessName"
        Me.lblProcessName.Size = New System.Drawing.Size(75, 17)
        Me.lblProcessName.TabIndex = 3
        Me.lblProcessName.Text = "监视的程序："
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Enabled = False
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(306, 335)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(94, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "监视"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'btnRefresh
        '
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRefresh.Location = New System.Drawing.Point(201, 335)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(93, 24)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.Text = "刷新"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenu = Me.ContextMenu1
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MIShow, Me.MenuItem1, Me.MIQuit})
        '
        'MIShow
        '
        Me.MIShow.Index = 0
        Me.MIShow.Text = "显示主窗口"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'MIQuit
        '
        Me.MIQuit.Index = 2
        Me.MIQuit.Text = "退出"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(413, 367)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("宋体", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinXP总管 - 程序关机（未监视...）"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.nudTimeSpan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
