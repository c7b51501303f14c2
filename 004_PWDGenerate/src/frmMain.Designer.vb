Partial Class frmMain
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblLen As System.Windows.Forms.Label
    Friend WithEvents cmdGenerate As System.Windows.Forms.Button
    Friend WithEvents grpOptions As System.Windows.Forms.GroupBox
    Friend WithEvents chkUCAZ As System.Windows.Forms.CheckBox
    Friend WithEvents chkLCAZ As System.Windows.Forms.CheckBox
    Friend WithEvents chk09 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustom As System.Windows.Forms.CheckBox
    Friend WithEvents numLen As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkSymbols As System.Windows.Forms.CheckBox
    Friend WithEvents libPassword As System.Windows.Forms.ListBox
    Friend WithEvents nudCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents stbPWD As System.Windows.Forms.StatusBar
    Friend WithEvents sbp1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents txtCustom As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.cmdExit = New System.Windows.Forms.Button
        Me.numLen = New System.Windows.Forms.NumericUpDown
        Me.lblLen = New System.Windows.Forms.Label
        Me.cmdGenerate = New System.Windows.Forms.Button
        Me.grpOptions = New System.Windows.Forms.GroupBox
        Me.txtCustom = New System.Windows.Forms.TextBox
        Me.chkSymbols = New System.Windows.Forms.CheckBox
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.chkUCAZ = New System.Windows.Forms.CheckBox
        Me.chkLCAZ = New System.Windows.Forms.CheckBox
        Me.chk09 = New System.Windows.Forms.CheckBox
        Me.chkCustom = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudCount = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.libPassword = New System.Windows.Forms.ListBox
        Me.stbPWD = New System.Windows.Forms.StatusBar
        Me.sbp1 = New System.Windows.Forms.StatusBarPanel
        CType(Me.numLen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOptions.SuspendLayout()
        CType(Me.nudCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.sbp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdExit.Location = New System.Drawing.Point(280, 253)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(104, 25)
        Me.cmdExit.TabIndex = 16
        Me.cmdExit.Text = "Exit"
        '
        'numLen
        '
        Me.numLen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numLen.Location = New System.Drawing.Point(155, 18)
        Me.numLen.Maximum = New Decimal(New Integer() {48, 0, 0, 0})
        Me.numLen.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numLen.Name = "numLen"
        Me.numLen.Size = New System.Drawing.Size(41, 21)
        Me.numLen.TabIndex = 12
        Me.numLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numLen.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'lblLen
        '
        Me.lblLen.AutoSize = True
        Me.lblLen.Location = New System.Drawing.Point(18, 21)
        Me.lblLen.Name = "lblLen"
        Me.lblLen.Size = New System.Drawing.Size(125, 17)
        Me.lblLen.TabIndex = 11
        Me.lblLen.Text = "Password Length(2-48):"
        '
        'cmdGenerate
        '
        Me.cmdGenerate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdGenerate.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdGenerate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGenerate.Location = New System.Drawing.Point(85, 253)
        Me.cmdGenerate.Name = "cmdGenerate"
        Me.cmdGenerate.Size = New System.Drawing.Size(103, 25)
        Me.cmdGenerate.TabIndex = 15
        Me.cmdGenerate.Text = "Generate"
        '
        'grpOptions
        '
        Me.grpOptions.Controls.Add(Me.txtCustom)
        Me.grpOptions.Controls.Add(Me.chkSymbols)
        Me.grpOptions.Controls.Add(Me.chkAll)
        Me.grpOptions.Controls.Add(Me.chkUCAZ)
        Me.grpOptions.Controls.Add(Me.chkLCAZ)
        Me.grpOptions.Controls.Add(Me.chk09)
        Me.grpOptions.Controls.Add(Me.chkCustom)
        Me.grpOptions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpOptions.Location = New System.Drawing.Point(226, 6)
        Me.grpOptions.Name = "grpOptions"
        Me.grpOptions.Size = New System.Drawing.Size(223, 165)
        Me.grpOptions.TabIndex = 2
        Me.grpOptions.TabStop = False
        Me.grpOptions.Text = "Characters To Use"
        '
        'txtCustom
        '
        Me.txtCustom.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtCustom.Location = New System.Drawing.Point(11, 138)
        Me.txtCustom.Name = "txtCustom"
        Me.txtCustom.Size = New System.Drawing.Size(196, 21)
        Me.txtCustom.TabIndex = 9
        Me.txtCustom.Text = ""
        '
        'chkSymbols
        '
        Me.chkSymbols.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSymbols.Location = New System.Drawing.Point(11, 77)
        Me.chkSymbols.Name = "chkSymbols"
        Me.chkSymbols.Size = New System.Drawing.Size(81, 18)
        Me.chkSymbols.TabIndex = 6
        Me.chkSymbols.Text = "Symbols"
        '
        'chkAll
        '
        Me.chkAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAll.Location = New System.Drawing.Point(11, 97)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(93, 18)
        Me.chkAll.TabIndex = 7
        Me.chkAll.Text = "Use All above"
        '
        'chkUCAZ
        '
        Me.chkUCAZ.Checked = True
        Me.chkUCAZ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUCAZ.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUCAZ.Location = New System.Drawing.Point(11, 16)
        Me.chkUCAZ.Name = "chkUCAZ"
        Me.chkUCAZ.Size = New System.Drawing.Size(126, 18)
        Me.chkUCAZ.TabIndex = 3
        Me.chkUCAZ.Text = "Upper Case A to Z"
        '
        'chkLCAZ
        '
        Me.chkLCAZ.Checked = True
        Me.chkLCAZ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLCAZ.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkLCAZ.Location = New System.Drawing.Point(11, 36)
        Me.chkLCAZ.Name = "chkLCAZ"
        Me.chkLCAZ.Size = New System.Drawing.Size(121, 19)
        Me.chkLCAZ.TabIndex = 4
        Me.chkLCAZ.Text = "Lower Case a to z"
        '
        'chk09
        '
        Me.chk09.Checked = True
        Me.chk09.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk09.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chk09.Location = New System.Drawing.Point(11, 57)
        Me.chk09.Name = "chk09"
        Me.chk09.Size = New System.Drawing.Size(135, 18)
        Me.chk09.TabIndex = 5
        Me.chk09.Text = "Numbers 0 to 9"
        '
        'chkCustom
        '
        Me.chkCustom.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCustom.Location = New System.Drawing.Point(11, 117)
        Me.chkCustom.Name = "chkCustom"
        Me.chkCustom.Size = New System.Drawing.Size(128, 19)
        Me.chkCustom.TabIndex = 8
        Me.chkCustom.Text = "Custom Characters"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 17)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Passwords to Generate:"
        '
        'nudCount
        '
        Me.nudCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCount.Location = New System.Drawing.Point(155, 46)
        Me.nudCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCount.Name = "nudCount"
        Me.nudCount.Size = New System.Drawing.Size(41, 21)
        Me.nudCount.TabIndex = 14
        Me.nudCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudCount.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.numLen)
        Me.GroupBox1.Controls.Add(Me.nudCount)
        Me.GroupBox1.Controls.Add(Me.lblLen)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(226, 171)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(223, 75)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.libPassword)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(208, 242)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Passwords"
        '
        'libPassword
        '
        Me.libPassword.BackColor = System.Drawing.SystemColors.ControlLight
        Me.libPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.libPassword.HorizontalScrollbar = True
        Me.libPassword.Location = New System.Drawing.Point(9, 20)
        Me.libPassword.Name = "libPassword"
        Me.libPassword.Size = New System.Drawing.Size(189, 210)
        Me.libPassword.TabIndex = 1
        '
        'stbPWD
        '
        Me.stbPWD.Location = New System.Drawing.Point(0, 283)
        Me.stbPWD.Name = "stbPWD"
        Me.stbPWD.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbp1})
        Me.stbPWD.ShowPanels = True
        Me.stbPWD.Size = New System.Drawing.Size(459, 22)
        Me.stbPWD.TabIndex = 17
        '
        'sbp1
        '
        Me.sbp1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbp1.Icon = CType(resources.GetObject("sbp1.Icon"), System.Drawing.Icon)
        Me.sbp1.Text = "WinXP Manager Password Generator v1.0"
        Me.sbp1.Width = 443
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(459, 305)
        Me.Controls.Add(Me.stbPWD)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdGenerate)
        Me.Controls.Add(Me.grpOptions)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinXP Manager - Password Generator v1.0"
        CType(Me.numLen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOptions.ResumeLayout(False)
        CType(Me.nudCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.sbp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
