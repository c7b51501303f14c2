<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSoftwareSet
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
    Friend WithEvents CD As System.Windows.Forms.ColorDialog
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ILLB As System.Windows.Forms.ImageList
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ilTab As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRestoreColorScheme As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CBColorScheme As System.Windows.Forms.ComboBox
    Friend WithEvents chkHideTray As System.Windows.Forms.CheckBox
    Friend WithEvents grbOldPwd As System.Windows.Forms.GroupBox
    Friend WithEvents txtOldPwd As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnNewPWOK As System.Windows.Forms.Button
    Friend WithEvents txtNewPwdAgain As System.Windows.Forms.TextBox
    Friend WithEvents txtNewPwd As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSoftwareSet))
        Me.CD = New System.Windows.Forms.ColorDialog
        Me.OFD = New System.Windows.Forms.OpenFileDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.ILLB = New System.Windows.Forms.ImageList(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ilTab = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnRestoreColorScheme = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.CBColorScheme = New System.Windows.Forms.ComboBox
        Me.chkHideTray = New System.Windows.Forms.CheckBox
        Me.grbOldPwd = New System.Windows.Forms.GroupBox
        Me.txtOldPwd = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnNewPWOK = New System.Windows.Forms.Button
        Me.txtNewPwdAgain = New System.Windows.Forms.TextBox
        Me.txtNewPwd = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.grbOldPwd.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CD
        '
        Me.CD.FullOpen = True
        '
        'ILLB
        '
        Me.ILLB.ImageStream = CType(resources.GetObject("ILLB.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILLB.TransparentColor = System.Drawing.Color.Transparent
        Me.ILLB.Images.SetKeyName(0, "")
        '
        'FontDialog1
        '
        Me.FontDialog1.AllowVerticalFonts = False
        Me.FontDialog1.ShowEffects = False
        '
        'ilTab
        '
        Me.ilTab.ImageStream = CType(resources.GetObject("ilTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTab.TransparentColor = System.Drawing.Color.Transparent
        Me.ilTab.Images.SetKeyName(0, "")
        Me.ilTab.Images.SetKeyName(1, "")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnRestoreColorScheme)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.CBColorScheme)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(14, 183)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(506, 101)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "更改列表条颜色模板"
        '
        'btnRestoreColorScheme
        '
        Me.btnRestoreColorScheme.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestoreColorScheme.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestoreColorScheme.Location = New System.Drawing.Point(384, 58)
        Me.btnRestoreColorScheme.Name = "btnRestoreColorScheme"
        Me.btnRestoreColorScheme.Size = New System.Drawing.Size(101, 25)
        Me.btnRestoreColorScheme.TabIndex = 12
        Me.btnRestoreColorScheme.Text = "恢复默认"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(80, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "请选择可用的颜色模板"
        '
        'CBColorScheme
        '
        Me.CBColorScheme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBColorScheme.Location = New System.Drawing.Point(50, 58)
        Me.CBColorScheme.Name = "CBColorScheme"
        Me.CBColorScheme.Size = New System.Drawing.Size(208, 20)
        Me.CBColorScheme.TabIndex = 5
        '
        'chkHideTray
        '
        Me.chkHideTray.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkHideTray.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHideTray.Location = New System.Drawing.Point(17, 297)
        Me.chkHideTray.Name = "chkHideTray"
        Me.chkHideTray.Size = New System.Drawing.Size(280, 24)
        Me.chkHideTray.TabIndex = 31
        Me.chkHideTray.Text = "当最小化窗体时,本软件将自动缩小到通知区域"
        '
        'grbOldPwd
        '
        Me.grbOldPwd.Controls.Add(Me.txtOldPwd)
        Me.grbOldPwd.Controls.Add(Me.Label4)
        Me.grbOldPwd.Controls.Add(Me.Label3)
        Me.grbOldPwd.Controls.Add(Me.Label2)
        Me.grbOldPwd.Controls.Add(Me.BtnNewPWOK)
        Me.grbOldPwd.Controls.Add(Me.txtNewPwdAgain)
        Me.grbOldPwd.Controls.Add(Me.txtNewPwd)
        Me.grbOldPwd.Controls.Add(Me.PictureBox2)
        Me.grbOldPwd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbOldPwd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grbOldPwd.Location = New System.Drawing.Point(14, 15)
        Me.grbOldPwd.Name = "grbOldPwd"
        Me.grbOldPwd.Size = New System.Drawing.Size(506, 153)
        Me.grbOldPwd.TabIndex = 30
        Me.grbOldPwd.TabStop = False
        Me.grbOldPwd.Text = "设置启动密码"
        '
        'txtOldPwd
        '
        Me.txtOldPwd.Location = New System.Drawing.Point(84, 28)
        Me.txtOldPwd.Name = "txtOldPwd"
        Me.txtOldPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldPwd.Size = New System.Drawing.Size(271, 21)
        Me.txtOldPwd.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "旧 密 码："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 123)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "再输一遍："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "新 密 码："
        '
        'BtnNewPWOK
        '
        Me.BtnNewPWOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNewPWOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNewPWOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNewPWOK.Location = New System.Drawing.Point(388, 118)
        Me.BtnNewPWOK.Name = "BtnNewPWOK"
        Me.BtnNewPWOK.Size = New System.Drawing.Size(93, 23)
        Me.BtnNewPWOK.TabIndex = 6
        Me.BtnNewPWOK.Text = "确定"
        '
        'txtNewPwdAgain
        '
        Me.txtNewPwdAgain.Location = New System.Drawing.Point(84, 118)
        Me.txtNewPwdAgain.Name = "txtNewPwdAgain"
        Me.txtNewPwdAgain.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPwdAgain.Size = New System.Drawing.Size(271, 21)
        Me.txtNewPwdAgain.TabIndex = 5
        '
        'txtNewPwd
        '
        Me.txtNewPwd.Location = New System.Drawing.Point(84, 73)
        Me.txtNewPwd.Name = "txtNewPwd"
        Me.txtNewPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPwd.Size = New System.Drawing.Size(271, 21)
        Me.txtNewPwd.TabIndex = 4
        '
        'PictureBox2
        '
        Me.PictureBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(398, 20)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(72, 72)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 28
        Me.PictureBox2.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.[Error]
        '
        'frmSoftwareSet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkHideTray)
        Me.Controls.Add(Me.grbOldPwd)
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSoftwareSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grbOldPwd.ResumeLayout(False)
        Me.grbOldPwd.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
