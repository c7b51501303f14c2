Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

	'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

	'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Public WithEvents timerGetData As System.Windows.Forms.Timer
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents btnCanel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkCPUBusy As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoClearCB As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblPFTotal As System.Windows.Forms.Label
    Friend WithEvents lblAPF As System.Windows.Forms.Label
    Friend WithEvents grbPM As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPMTotal As System.Windows.Forms.Label
    Friend WithEvents lblAPM1 As System.Windows.Forms.Label
    Friend WithEvents grbAPM As System.Windows.Forms.GroupBox
    Friend WithEvents lblAPM As System.Windows.Forms.Label
    Friend WithEvents picAPM As System.Windows.Forms.PictureBox
    Friend WithEvents trkAPM As WinControls.Tracker
    Public WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents trkCPU As WinControls.Tracker
    Friend WithEvents lblCPU As System.Windows.Forms.Label
    Friend WithEvents picCPU As System.Windows.Forms.PictureBox
    '注意: 以下过程是 Windows 窗体设计器所必需的
	'可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
	<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.timerGetData = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnCanel = New System.Windows.Forms.Button
        Me.chkCPUBusy = New System.Windows.Forms.CheckBox
        Me.chkAutoClearCB = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblPFTotal = New System.Windows.Forms.Label
        Me.lblAPF = New System.Windows.Forms.Label
        Me.grbPM = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblPMTotal = New System.Windows.Forms.Label
        Me.lblAPM1 = New System.Windows.Forms.Label
        Me.grbAPM = New System.Windows.Forms.GroupBox
        Me.lblAPM = New System.Windows.Forms.Label
        Me.picAPM = New System.Windows.Forms.PictureBox
        Me.trkAPM = New WinControls.Tracker
        Me.btnStart = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.trkCPU = New WinControls.Tracker
        Me.lblCPU = New System.Windows.Forms.Label
        Me.picCPU = New System.Windows.Forms.PictureBox
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.grbPM.SuspendLayout()
        Me.grbAPM.SuspendLayout()
        CType(Me.picAPM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.picCPU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'timerGetData
        '
        Me.timerGetData.Interval = 1000
        '
        'PanelEx1
        '
        Me.PanelEx1.AntiAlias = True
        Me.PanelEx1.Controls.Add(Me.PictureBox1)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(432, 56)
        '
        '
        '
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(20, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 65
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label1.Location = New System.Drawing.Point(82, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(336, 43)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "WinXP Manager Memory Optimizer can monitor the Real-time situation of Physical Me" & _
            "mory and CPU usage, you should reorganize and release as much RAM as possible."
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(20, 360)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(135, 31)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 69
        Me.PictureBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Location = New System.Drawing.Point(14, 348)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(407, 9)
        Me.GroupBox3.TabIndex = 68
        Me.GroupBox3.TabStop = False
        '
        'btnCanel
        '
        Me.btnCanel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCanel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCanel.Location = New System.Drawing.Point(324, 364)
        Me.btnCanel.Name = "btnCanel"
        Me.btnCanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnCanel.Size = New System.Drawing.Size(97, 25)
        Me.btnCanel.TabIndex = 67
        Me.btnCanel.Text = "Exit"
        Me.btnCanel.UseVisualStyleBackColor = False
        '
        'chkCPUBusy
        '
        Me.chkCPUBusy.BackColor = System.Drawing.Color.Transparent
        Me.chkCPUBusy.Checked = True
        Me.chkCPUBusy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCPUBusy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCPUBusy.Location = New System.Drawing.Point(36, 331)
        Me.chkCPUBusy.Name = "chkCPUBusy"
        Me.chkCPUBusy.Size = New System.Drawing.Size(286, 18)
        Me.chkCPUBusy.TabIndex = 64
        Me.chkCPUBusy.Text = "Do not Optimize the RAM when the CPU is too busy"
        Me.chkCPUBusy.UseVisualStyleBackColor = False
        '
        'chkAutoClearCB
        '
        Me.chkAutoClearCB.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoClearCB.Checked = True
        Me.chkAutoClearCB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoClearCB.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoClearCB.Location = New System.Drawing.Point(36, 307)
        Me.chkAutoClearCB.Name = "chkAutoClearCB"
        Me.chkAutoClearCB.Size = New System.Drawing.Size(243, 18)
        Me.chkAutoClearCB.TabIndex = 63
        Me.chkAutoClearCB.Text = "Clear the Clipboard when Optimize RAM"
        Me.chkAutoClearCB.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.lblPFTotal)
        Me.GroupBox5.Controls.Add(Me.lblAPF)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Location = New System.Drawing.Point(224, 236)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(198, 65)
        Me.GroupBox5.TabIndex = 62
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Page File"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Available"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(32, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Total"
        '
        'lblPFTotal
        '
        Me.lblPFTotal.AutoSize = True
        Me.lblPFTotal.Location = New System.Drawing.Point(74, 22)
        Me.lblPFTotal.Name = "lblPFTotal"
        Me.lblPFTotal.Size = New System.Drawing.Size(57, 13)
        Me.lblPFTotal.TabIndex = 3
        Me.lblPFTotal.Text = "TotalValue"
        '
        'lblAPF
        '
        Me.lblAPF.AutoSize = True
        Me.lblAPF.Location = New System.Drawing.Point(74, 42)
        Me.lblAPF.Name = "lblAPF"
        Me.lblAPF.Size = New System.Drawing.Size(76, 13)
        Me.lblAPF.TabIndex = 0
        Me.lblAPF.Text = "AvailableValue"
        '
        'grbPM
        '
        Me.grbPM.BackColor = System.Drawing.SystemColors.Window
        Me.grbPM.Controls.Add(Me.Label3)
        Me.grbPM.Controls.Add(Me.Label2)
        Me.grbPM.Controls.Add(Me.lblPMTotal)
        Me.grbPM.Controls.Add(Me.lblAPM1)
        Me.grbPM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbPM.Location = New System.Drawing.Point(13, 236)
        Me.grbPM.Name = "grbPM"
        Me.grbPM.Size = New System.Drawing.Size(198, 65)
        Me.grbPM.TabIndex = 61
        Me.grbPM.TabStop = False
        Me.grbPM.Text = "Physical Memory"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Available"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(35, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Total"
        '
        'lblPMTotal
        '
        Me.lblPMTotal.AutoSize = True
        Me.lblPMTotal.Location = New System.Drawing.Point(76, 22)
        Me.lblPMTotal.Name = "lblPMTotal"
        Me.lblPMTotal.Size = New System.Drawing.Size(57, 13)
        Me.lblPMTotal.TabIndex = 2
        Me.lblPMTotal.Text = "TotalValue"
        Me.lblPMTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAPM1
        '
        Me.lblAPM1.AutoSize = True
        Me.lblAPM1.Location = New System.Drawing.Point(76, 42)
        Me.lblAPM1.Name = "lblAPM1"
        Me.lblAPM1.Size = New System.Drawing.Size(76, 13)
        Me.lblAPM1.TabIndex = 0
        Me.lblAPM1.Text = "AvailableValue"
        Me.lblAPM1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grbAPM
        '
        Me.grbAPM.BackColor = System.Drawing.SystemColors.Window
        Me.grbAPM.Controls.Add(Me.lblAPM)
        Me.grbAPM.Controls.Add(Me.picAPM)
        Me.grbAPM.Controls.Add(Me.trkAPM)
        Me.grbAPM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbAPM.Location = New System.Drawing.Point(13, 64)
        Me.grbAPM.Name = "grbAPM"
        Me.grbAPM.Size = New System.Drawing.Size(409, 85)
        Me.grbAPM.TabIndex = 59
        Me.grbAPM.TabStop = False
        Me.grbAPM.Text = "Free Physical Memory"
        '
        'lblAPM
        '
        Me.lblAPM.AutoSize = True
        Me.lblAPM.BackColor = System.Drawing.Color.Black
        Me.lblAPM.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblAPM.ForeColor = System.Drawing.Color.Lime
        Me.lblAPM.Location = New System.Drawing.Point(26, 58)
        Me.lblAPM.Name = "lblAPM"
        Me.lblAPM.Size = New System.Drawing.Size(24, 13)
        Me.lblAPM.TabIndex = 21
        Me.lblAPM.Text = "MB"
        '
        'picAPM
        '
        Me.picAPM.BackColor = System.Drawing.Color.Black
        Me.picAPM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picAPM.Location = New System.Drawing.Point(9, 16)
        Me.picAPM.Name = "picAPM"
        Me.picAPM.Size = New System.Drawing.Size(65, 63)
        Me.picAPM.TabIndex = 18
        Me.picAPM.TabStop = False
        '
        'trkAPM
        '
        Me.trkAPM.BackColor = System.Drawing.SystemColors.WindowText
        Me.trkAPM.Location = New System.Drawing.Point(79, 16)
        Me.trkAPM.LowerRange = 0
        Me.trkAPM.Name = "trkAPM"
        Me.trkAPM.RefreshingTime = WinControls.Tracker.eRefresh.Level1
        Me.trkAPM.Size = New System.Drawing.Size(322, 63)
        Me.trkAPM.TabIndex = 20
        Me.trkAPM.Text = "Tracker 1.0"
        Me.trkAPM.UpperRange = 80
        '
        'btnStart
        '
        Me.btnStart.BackColor = System.Drawing.SystemColors.Control
        Me.btnStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnStart.Location = New System.Drawing.Point(212, 364)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnStart.Size = New System.Drawing.Size(96, 25)
        Me.btnStart.TabIndex = 58
        Me.btnStart.Text = "Optimize Now"
        Me.btnStart.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox2.Controls.Add(Me.trkCPU)
        Me.GroupBox2.Controls.Add(Me.lblCPU)
        Me.GroupBox2.Controls.Add(Me.picCPU)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(13, 150)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(409, 84)
        Me.GroupBox2.TabIndex = 60
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "CPU Usage"
        '
        'trkCPU
        '
        Me.trkCPU.BackColor = System.Drawing.Color.Black
        Me.trkCPU.ForeColor = System.Drawing.Color.Black
        Me.trkCPU.Location = New System.Drawing.Point(79, 16)
        Me.trkCPU.LowerRange = 0
        Me.trkCPU.Name = "trkCPU"
        Me.trkCPU.RefreshingTime = WinControls.Tracker.eRefresh.Level1
        Me.trkCPU.Size = New System.Drawing.Size(322, 63)
        Me.trkCPU.TabIndex = 17
        Me.trkCPU.Text = "Tracker 1.0"
        Me.trkCPU.UpperRange = 80
        '
        'lblCPU
        '
        Me.lblCPU.AutoSize = True
        Me.lblCPU.BackColor = System.Drawing.Color.Black
        Me.lblCPU.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblCPU.ForeColor = System.Drawing.Color.Lime
        Me.lblCPU.Location = New System.Drawing.Point(33, 58)
        Me.lblCPU.Name = "lblCPU"
        Me.lblCPU.Size = New System.Drawing.Size(27, 13)
        Me.lblCPU.TabIndex = 16
        Me.lblCPU.Text = "0%"
        '
        'picCPU
        '
        Me.picCPU.BackColor = System.Drawing.Color.Black
        Me.picCPU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCPU.Location = New System.Drawing.Point(9, 16)
        Me.picCPU.Name = "picCPU"
        Me.picCPU.Size = New System.Drawing.Size(65, 63)
        Me.picCPU.TabIndex = 14
        Me.picCPU.TabStop = False
        '
        'frmMain
        '
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(432, 398)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnCanel)
        Me.Controls.Add(Me.chkCPUBusy)
        Me.Controls.Add(Me.chkAutoClearCB)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.grbPM)
        Me.Controls.Add(Me.grbAPM)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.grbPM.ResumeLayout(False)
        Me.grbPM.PerformLayout()
        Me.grbAPM.ResumeLayout(False)
        Me.grbAPM.PerformLayout()
        CType(Me.picAPM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.picCPU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
