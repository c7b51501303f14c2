<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTheme
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents picOEPath As System.Windows.Forms.PictureBox
    Friend WithEvents OFDApplication As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtAppPath As System.Windows.Forms.TextBox
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnUninstallStyle As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTheme))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.picOEPath = New System.Windows.Forms.PictureBox
        Me.btnUninstallStyle = New System.Windows.Forms.Button
        Me.btnPreview = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.txtAppPath = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.OFDApplication = New System.Windows.Forms.OpenFileDialog
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.picOEPath, Me.btnUninstallStyle, Me.btnPreview, Me.btnApply, Me.Label7, Me.picMyXP1, Me.txtAppPath, Me.Label2, Me.GroupBox1, Me.Label1})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 428)
        Me.Panel1.TabIndex = 0
        '
        'picOEPath
        '
        Me.picOEPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOEPath.Location = New System.Drawing.Point(472, 352)
        Me.picOEPath.Name = "picOEPath"
        Me.picOEPath.Size = New System.Drawing.Size(17, 16)
        Me.picOEPath.TabIndex = 36
        Me.picOEPath.TabStop = False
        '
        'btnUninstallStyle
        '
        Me.btnUninstallStyle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUninstallStyle.Enabled = False
        Me.btnUninstallStyle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUninstallStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUninstallStyle.Location = New System.Drawing.Point(336, 398)
        Me.btnUninstallStyle.Name = "btnUninstallStyle"
        Me.btnUninstallStyle.Size = New System.Drawing.Size(78, 23)
        Me.btnUninstallStyle.TabIndex = 9
        Me.btnUninstallStyle.Text = "Restore"
        '
        'btnPreview
        '
        Me.btnPreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreview.Enabled = False
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPreview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPreview.Location = New System.Drawing.Point(222, 398)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(78, 23)
        Me.btnPreview.TabIndex = 8
        Me.btnPreview.Text = "Preview..."
        '
        'btnApply
        '
        Me.btnApply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApply.Enabled = False
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnApply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnApply.Location = New System.Drawing.Point(422, 398)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(78, 23)
        Me.btnApply.TabIndex = 10
        Me.btnApply.Text = "Apply"
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(26, 389)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(473, 3)
        Me.Label7.TabIndex = 32
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(24, 395)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 26)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 31
        Me.picMyXP1.TabStop = False
        '
        'txtAppPath
        '
        Me.txtAppPath.Location = New System.Drawing.Point(44, 350)
        Me.txtAppPath.Name = "txtAppPath"
        Me.txtAppPath.Size = New System.Drawing.Size(421, 21)
        Me.txtAppPath.TabIndex = 7
        Me.txtAppPath.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 326)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(344, 14)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Please choose the path of application you want to apply Visual Style"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1, Me.RadioButton1, Me.CheckBox1, Me.TextBox1, Me.ProgressBar1, Me.Button1})
        Me.GroupBox1.Location = New System.Drawing.Point(20, 55)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(489, 253)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "XP Visual Style Samples"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3})
        Me.TabControl1.Location = New System.Drawing.Point(116, 156)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(248, 42)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(240, 16)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(240, 16)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(240, 16)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton1.Location = New System.Drawing.Point(252, 213)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabIndex = 6
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "RadioButton"
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBox1.Location = New System.Drawing.Point(133, 213)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(96, 21)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "CheckBox"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(116, 117)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(248, 21)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = "TextBox"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(116, 76)
        Me.ProgressBar1.Maximum = 30
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(248, 23)
        Me.ProgressBar1.TabIndex = 2
        Me.ProgressBar1.Value = 30
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(116, 35)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(248, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Button"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(21, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(485, 35)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "    With XP Visual Style built into Windows XP, you can apply it to any Windows Applications. Just simply locate the program files that you want to build the XP Style for your application."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmTheme
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTheme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
