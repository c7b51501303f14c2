<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmShutdown
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)

    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer

    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmShutdown))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnStart = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.LCDay1 = New WinControls.LEDControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.LCDay2 = New WinControls.LEDControl
        Me.LCRemain = New WinControls.LEDClock
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RBHibernate = New System.Windows.Forms.RadioButton
        Me.RBSuspend = New System.Windows.Forms.RadioButton
        Me.RBShutDown = New System.Windows.Forms.RadioButton
        Me.RBLogoff = New System.Windows.Forms.RadioButton
        Me.RBReboot = New System.Windows.Forms.RadioButton
        Me.RBPoweroff = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblSDTime = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.NUDHour = New System.Windows.Forms.NumericUpDown
        Me.NUDDay = New System.Windows.Forms.NumericUpDown
        Me.NUDSecond = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.NUDMinute = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.MCShutdown = New System.Windows.Forms.MonthCalendar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NUDHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDSecond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label10, Me.picMyXP1, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.btnStart, Me.BtnCancel, Me.LCDay1, Me.Label1, Me.LCDay2, Me.LCRemain, Me.GroupBox2, Me.GroupBox1, Me.MCShutdown})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 428)
        Me.Panel1.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(28, 387)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(473, 3)
        Me.Label10.TabIndex = 57
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(33, 392)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 26)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 56
        Me.picMyXP1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(107, 322)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 14)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Days"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(372, 322)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 14)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "Seconds"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(277, 322)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 14)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "Minutes"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(187, 322)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 14)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "Hours"
        '
        'btnStart
        '
        Me.btnStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnStart.Location = New System.Drawing.Point(418, 396)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(78, 23)
        Me.btnStart.TabIndex = 50
        Me.btnStart.Text = "Start"
        '
        'BtnCancel
        '
        Me.BtnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCancel.Location = New System.Drawing.Point(327, 396)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(78, 23)
        Me.BtnCancel.TabIndex = 49
        Me.BtnCancel.Text = "Reset"
        '
        'LCDay1
        '
        Me.LCDay1.BackColor = System.Drawing.Color.DarkRed
        Me.LCDay1.ForeColor = System.Drawing.Color.Chartreuse
        Me.LCDay1.Location = New System.Drawing.Point(121, 341)
        Me.LCDay1.Name = "LCDay1"
        Me.LCDay1.Number = 0
        Me.LCDay1.Size = New System.Drawing.Size(30, 32)
        Me.LCDay1.TabIndex = 32
        Me.LCDay1.Text = "LCday1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Maroon
        Me.Label1.Font = New System.Drawing.Font("SimSun", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Chartreuse
        Me.Label1.Location = New System.Drawing.Point(151, 341)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 32)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = ":"
        '
        'LCDay2
        '
        Me.LCDay2.BackColor = System.Drawing.Color.Maroon
        Me.LCDay2.ForeColor = System.Drawing.Color.Chartreuse
        Me.LCDay2.Location = New System.Drawing.Point(92, 341)
        Me.LCDay2.Name = "LCDay2"
        Me.LCDay2.Number = 0
        Me.LCDay2.Size = New System.Drawing.Size(29, 32)
        Me.LCDay2.TabIndex = 30
        Me.LCDay2.Text = "LedControl1"
        '
        'LCRemain
        '
        Me.LCRemain.BackColor = System.Drawing.Color.DarkRed
        Me.LCRemain.ForeColor = System.Drawing.Color.Chartreuse
        Me.LCRemain.Location = New System.Drawing.Point(174, 341)
        Me.LCRemain.Name = "LCRemain"
        Me.LCRemain.Size = New System.Drawing.Size(256, 32)
        Me.LCRemain.TabIndex = 29
        Me.LCRemain.Time = "00:00:00"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.RBHibernate, Me.RBSuspend, Me.RBShutDown, Me.RBLogoff, Me.RBReboot, Me.RBPoweroff})
        Me.GroupBox2.Location = New System.Drawing.Point(11, 184)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(502, 125)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Shutdown Type"
        '
        'RBHibernate
        '
        Me.RBHibernate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBHibernate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBHibernate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBHibernate.Image = CType(resources.GetObject("RBHibernate.Image"), System.Drawing.Image)
        Me.RBHibernate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RBHibernate.Location = New System.Drawing.Point(359, 81)
        Me.RBHibernate.Name = "RBHibernate"
        Me.RBHibernate.Size = New System.Drawing.Size(110, 24)
        Me.RBHibernate.TabIndex = 5
        Me.RBHibernate.Text = "Hibernate"
        Me.RBHibernate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.RBHibernate, "Saves your current desktop state to your hard disk so that you can resume where" & ControlChars.CrLf & "you left off, then Shuts down your computer.")
        '
        'RBSuspend
        '
        Me.RBSuspend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBSuspend.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBSuspend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBSuspend.Image = CType(resources.GetObject("RBSuspend.Image"), System.Drawing.Image)
        Me.RBSuspend.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RBSuspend.Location = New System.Drawing.Point(197, 81)
        Me.RBSuspend.Name = "RBSuspend"
        Me.RBSuspend.TabIndex = 4
        Me.RBSuspend.Text = "Stand By"
        Me.RBSuspend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.RBSuspend, "Puts your computer in a low-power state so that you can quickly resume your Windo" & _
                "ws session.")
        '
        'RBShutDown
        '
        Me.RBShutDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBShutDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBShutDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBShutDown.Image = CType(resources.GetObject("RBShutDown.Image"), System.Drawing.Image)
        Me.RBShutDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RBShutDown.Location = New System.Drawing.Point(197, 28)
        Me.RBShutDown.Name = "RBShutDown"
        Me.RBShutDown.Size = New System.Drawing.Size(100, 24)
        Me.RBShutDown.TabIndex = 3
        Me.RBShutDown.Text = "Turn Off"
        Me.RBShutDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.RBShutDown, "Shut down Windows so that you can safely turn off the computer.")
        '
        'RBLogoff
        '
        Me.RBLogoff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBLogoff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBLogoff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBLogoff.Image = CType(resources.GetObject("RBLogoff.Image"), System.Drawing.Image)
        Me.RBLogoff.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RBLogoff.Location = New System.Drawing.Point(26, 81)
        Me.RBLogoff.Name = "RBLogoff"
        Me.RBLogoff.Size = New System.Drawing.Size(90, 24)
        Me.RBLogoff.TabIndex = 2
        Me.RBLogoff.Text = "Logoff"
        Me.RBLogoff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.RBLogoff, "Closes your programs and ends your Windows session.")
        '
        'RBReboot
        '
        Me.RBReboot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBReboot.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBReboot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBReboot.Image = CType(resources.GetObject("RBReboot.Image"), System.Drawing.Image)
        Me.RBReboot.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RBReboot.Location = New System.Drawing.Point(360, 29)
        Me.RBReboot.Name = "RBReboot"
        Me.RBReboot.Size = New System.Drawing.Size(97, 24)
        Me.RBReboot.TabIndex = 1
        Me.RBReboot.Text = "Restart"
        Me.RBReboot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.RBReboot, "Shuts down Windows and then starts Windows again.")
        '
        'RBPoweroff
        '
        Me.RBPoweroff.Checked = True
        Me.RBPoweroff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBPoweroff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBPoweroff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBPoweroff.Image = CType(resources.GetObject("RBPoweroff.Image"), System.Drawing.Image)
        Me.RBPoweroff.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RBPoweroff.Location = New System.Drawing.Point(26, 26)
        Me.RBPoweroff.Name = "RBPoweroff"
        Me.RBPoweroff.Size = New System.Drawing.Size(108, 24)
        Me.RBPoweroff.TabIndex = 0
        Me.RBPoweroff.TabStop = True
        Me.RBPoweroff.Text = "Power off"
        Me.RBPoweroff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.RBPoweroff, "Shuts down Windows and then Powers off your machine(MainBoard ATX needed).")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblSDTime, Me.Label2, Me.NUDHour, Me.NUDDay, Me.NUDSecond, Me.Label5, Me.NUDMinute, Me.Label4, Me.Label3})
        Me.GroupBox1.Location = New System.Drawing.Point(288, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(225, 162)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Auto-Shutdown after a Specified time"
        '
        'lblSDTime
        '
        Me.lblSDTime.AutoSize = True
        Me.lblSDTime.Location = New System.Drawing.Point(18, 110)
        Me.lblSDTime.Name = "lblSDTime"
        Me.lblSDTime.Size = New System.Drawing.Size(0, 14)
        Me.lblSDTime.TabIndex = 23
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(20, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 14)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Days"
        '
        'NUDHour
        '
        Me.NUDHour.BackColor = System.Drawing.Color.Teal
        Me.NUDHour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUDHour.ForeColor = System.Drawing.SystemColors.Window
        Me.NUDHour.Location = New System.Drawing.Point(68, 52)
        Me.NUDHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.NUDHour.Name = "NUDHour"
        Me.NUDHour.Size = New System.Drawing.Size(30, 21)
        Me.NUDHour.TabIndex = 15
        '
        'NUDDay
        '
        Me.NUDDay.BackColor = System.Drawing.Color.Teal
        Me.NUDDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUDDay.ForeColor = System.Drawing.SystemColors.Window
        Me.NUDDay.Location = New System.Drawing.Point(16, 52)
        Me.NUDDay.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.NUDDay.Name = "NUDDay"
        Me.NUDDay.ReadOnly = True
        Me.NUDDay.Size = New System.Drawing.Size(30, 21)
        Me.NUDDay.TabIndex = 14
        Me.NUDDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NUDSecond
        '
        Me.NUDSecond.BackColor = System.Drawing.Color.Teal
        Me.NUDSecond.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUDSecond.ForeColor = System.Drawing.SystemColors.Window
        Me.NUDSecond.Location = New System.Drawing.Point(170, 52)
        Me.NUDSecond.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NUDSecond.Name = "NUDSecond"
        Me.NUDSecond.Size = New System.Drawing.Size(30, 21)
        Me.NUDSecond.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(161, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 14)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Seconds"
        '
        'NUDMinute
        '
        Me.NUDMinute.BackColor = System.Drawing.Color.Teal
        Me.NUDMinute.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUDMinute.ForeColor = System.Drawing.SystemColors.Window
        Me.NUDMinute.Location = New System.Drawing.Point(119, 52)
        Me.NUDMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NUDMinute.Name = "NUDMinute"
        Me.NUDMinute.Size = New System.Drawing.Size(30, 21)
        Me.NUDMinute.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(110, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 14)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Minutes"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(64, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 14)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Hours"
        '
        'MCShutdown
        '
        Me.MCShutdown.BackColor = System.Drawing.SystemColors.Info
        Me.MCShutdown.Location = New System.Drawing.Point(11, 16)
        Me.MCShutdown.MaxSelectionCount = 31
        Me.MCShutdown.Name = "MCShutdown"
        Me.MCShutdown.TabIndex = 14
        '
        'frmShutdown
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmShutdown"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.NUDHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDSecond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDMinute, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents MCShutdown As System.Windows.Forms.MonthCalendar
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents lblSDTime As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents NUDHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDSecond As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents LCDay1 As WinControls.LEDControl
    Friend WithEvents LCDay2 As WinControls.LEDControl
    Friend WithEvents LCRemain As WinControls.LEDClock
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RBLogoff As System.Windows.Forms.RadioButton
    Friend WithEvents RBReboot As System.Windows.Forms.RadioButton
    Friend WithEvents RBPoweroff As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RBShutDown As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RBSuspend As System.Windows.Forms.RadioButton
    Friend WithEvents RBHibernate As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

#End Region

End Class
