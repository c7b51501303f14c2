<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoOptimize
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grbSelectNetType As System.Windows.Forms.GroupBox
    Friend WithEvents radT1 As System.Windows.Forms.RadioButton
    Friend WithEvents radCableModem As System.Windows.Forms.RadioButton
    Friend WithEvents radDSL As System.Windows.Forms.RadioButton
    Friend WithEvents radISDN As System.Windows.Forms.RadioButton
    Friend WithEvents rad36K As System.Windows.Forms.RadioButton
    Friend WithEvents rad56K As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblCPUType As System.Windows.Forms.Label
    Friend WithEvents lblVRMem As System.Windows.Forms.Label
    Friend WithEvents lblHDSize As System.Windows.Forms.Label
    Friend WithEvents lblPyMem As System.Windows.Forms.Label
    Friend WithEvents chkVRCD As System.Windows.Forms.CheckBox
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnOptimize As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents rbCRT As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbLCD As System.Windows.Forms.RadioButton

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAutoOptimize))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbLCD = New System.Windows.Forms.RadioButton
        Me.rbCRT = New System.Windows.Forms.RadioButton
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.chkVRCD = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblPyMem = New System.Windows.Forms.Label
        Me.lblHDSize = New System.Windows.Forms.Label
        Me.lblVRMem = New System.Windows.Forms.Label
        Me.lblCPUType = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnOptimize = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.grbSelectNetType = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.radT1 = New System.Windows.Forms.RadioButton
        Me.radCableModem = New System.Windows.Forms.RadioButton
        Me.radDSL = New System.Windows.Forms.RadioButton
        Me.radISDN = New System.Windows.Forms.RadioButton
        Me.rad36K = New System.Windows.Forms.RadioButton
        Me.rad56K = New System.Windows.Forms.RadioButton
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grbSelectNetType.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox4, Me.GroupBox2, Me.PictureBox3, Me.picMyXP1, Me.chkVRCD, Me.GroupBox1, Me.btnOptimize, Me.Label2, Me.grbSelectNetType})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 428)
        Me.Panel1.TabIndex = 0
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Bitmap)
        Me.PictureBox4.Location = New System.Drawing.Point(19, 12)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 136
        Me.PictureBox4.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbLCD, Me.rbCRT})
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(16, 189)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(301, 75)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Please select your Display Type"
        '
        'rbLCD
        '
        Me.rbLCD.Image = CType(resources.GetObject("rbLCD.Image"), System.Drawing.Bitmap)
        Me.rbLCD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbLCD.Location = New System.Drawing.Point(177, 23)
        Me.rbLCD.Name = "rbLCD"
        Me.rbLCD.Size = New System.Drawing.Size(83, 37)
        Me.rbLCD.TabIndex = 1
        Me.rbLCD.Text = "LCD"
        Me.rbLCD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbCRT
        '
        Me.rbCRT.Checked = True
        Me.rbCRT.Image = CType(resources.GetObject("rbCRT.Image"), System.Drawing.Bitmap)
        Me.rbCRT.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbCRT.Location = New System.Drawing.Point(36, 23)
        Me.rbCRT.Name = "rbCRT"
        Me.rbCRT.Size = New System.Drawing.Size(86, 37)
        Me.rbCRT.TabIndex = 0
        Me.rbCRT.TabStop = True
        Me.rbCRT.Text = "CRT"
        Me.rbCRT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Bitmap)
        Me.PictureBox3.Location = New System.Drawing.Point(464, 208)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 135
        Me.PictureBox3.TabStop = False
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(24, 395)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 26)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 134
        Me.picMyXP1.TabStop = False
        '
        'chkVRCD
        '
        Me.chkVRCD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkVRCD.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.chkVRCD.Location = New System.Drawing.Point(346, 211)
        Me.chkVRCD.Name = "chkVRCD"
        Me.chkVRCD.Size = New System.Drawing.Size(118, 24)
        Me.chkVRCD.TabIndex = 1
        Me.chkVRCD.Text = "Virtual CD installed"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.lblPyMem, Me.lblHDSize, Me.lblVRMem, Me.lblCPUType, Me.Label6, Me.Label5, Me.Label4, Me.Label3})
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(496, 121)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Your System Configure"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Bitmap)
        Me.PictureBox1.Location = New System.Drawing.Point(27, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(72, 72)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'lblPyMem
        '
        Me.lblPyMem.AutoSize = True
        Me.lblPyMem.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblPyMem.Location = New System.Drawing.Point(209, 73)
        Me.lblPyMem.Name = "lblPyMem"
        Me.lblPyMem.Size = New System.Drawing.Size(43, 14)
        Me.lblPyMem.TabIndex = 7
        Me.lblPyMem.Text = "Label10"
        '
        'lblHDSize
        '
        Me.lblHDSize.AutoSize = True
        Me.lblHDSize.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblHDSize.Location = New System.Drawing.Point(209, 48)
        Me.lblHDSize.Name = "lblHDSize"
        Me.lblHDSize.Size = New System.Drawing.Size(37, 14)
        Me.lblHDSize.TabIndex = 6
        Me.lblHDSize.Text = "Label9"
        '
        'lblVRMem
        '
        Me.lblVRMem.AutoSize = True
        Me.lblVRMem.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblVRMem.Location = New System.Drawing.Point(209, 98)
        Me.lblVRMem.Name = "lblVRMem"
        Me.lblVRMem.Size = New System.Drawing.Size(37, 14)
        Me.lblVRMem.TabIndex = 5
        Me.lblVRMem.Text = "Label8"
        '
        'lblCPUType
        '
        Me.lblCPUType.AutoSize = True
        Me.lblCPUType.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblCPUType.Location = New System.Drawing.Point(209, 23)
        Me.lblCPUType.Name = "lblCPUType"
        Me.lblCPUType.Size = New System.Drawing.Size(37, 14)
        Me.lblCPUType.TabIndex = 4
        Me.lblCPUType.Text = "Label7"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(116, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 14)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Virtual Memory: "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(125, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 14)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Harddisk Size: "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(109, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 14)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Physical Memory: "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(143, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 14)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "CPU Type: "
        '
        'btnOptimize
        '
        Me.btnOptimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOptimize.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOptimize.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnOptimize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnOptimize.Location = New System.Drawing.Point(414, 398)
        Me.btnOptimize.Name = "btnOptimize"
        Me.btnOptimize.Size = New System.Drawing.Size(90, 23)
        Me.btnOptimize.TabIndex = 3
        Me.btnOptimize.Text = "Optimize"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(60, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(449, 35)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Auto Optimizer is useful for those who are unfamiliar with computers. You can easily improve the performance of your computer."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbSelectNetType
        '
        Me.grbSelectNetType.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox2, Me.radT1, Me.radCableModem, Me.radDSL, Me.radISDN, Me.rad36K, Me.rad56K})
        Me.grbSelectNetType.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.grbSelectNetType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grbSelectNetType.Location = New System.Drawing.Point(16, 280)
        Me.grbSelectNetType.Name = "grbSelectNetType"
        Me.grbSelectNetType.Size = New System.Drawing.Size(496, 113)
        Me.grbSelectNetType.TabIndex = 2
        Me.grbSelectNetType.TabStop = False
        Me.grbSelectNetType.Text = "Select Network Type"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Bitmap)
        Me.PictureBox2.Location = New System.Drawing.Point(396, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'radT1
        '
        Me.radT1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radT1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.radT1.Location = New System.Drawing.Point(174, 79)
        Me.radT1.Name = "radT1"
        Me.radT1.Size = New System.Drawing.Size(99, 24)
        Me.radT1.TabIndex = 7
        Me.radT1.Text = "LAN or More"
        '
        'radCableModem
        '
        Me.radCableModem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radCableModem.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.radCableModem.Location = New System.Drawing.Point(31, 79)
        Me.radCableModem.Name = "radCableModem"
        Me.radCableModem.Size = New System.Drawing.Size(137, 24)
        Me.radCableModem.TabIndex = 6
        Me.radCableModem.Text = "Cable Modem"
        '
        'radDSL
        '
        Me.radDSL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radDSL.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.radDSL.Location = New System.Drawing.Point(174, 49)
        Me.radDSL.Name = "radDSL"
        Me.radDSL.Size = New System.Drawing.Size(91, 24)
        Me.radDSL.TabIndex = 5
        Me.radDSL.Text = "DSL"
        '
        'radISDN
        '
        Me.radISDN.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radISDN.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.radISDN.Location = New System.Drawing.Point(31, 49)
        Me.radISDN.Name = "radISDN"
        Me.radISDN.Size = New System.Drawing.Size(99, 24)
        Me.radISDN.TabIndex = 4
        Me.radISDN.Text = "ISDN"
        '
        'rad36K
        '
        Me.rad36K.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rad36K.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.rad36K.Location = New System.Drawing.Point(31, 19)
        Me.rad36K.Name = "rad36K"
        Me.rad36K.TabIndex = 2
        Me.rad36K.Text = "Dial-up 33.6K"
        '
        'rad56K
        '
        Me.rad56K.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rad56K.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.rad56K.Location = New System.Drawing.Point(174, 19)
        Me.rad56K.Name = "rad56K"
        Me.rad56K.Size = New System.Drawing.Size(77, 24)
        Me.rad56K.TabIndex = 1
        Me.rad56K.Text = "Dial-up 56K"
        '
        'frmAutoOptimize
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmAutoOptimize"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.grbSelectNetType.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
