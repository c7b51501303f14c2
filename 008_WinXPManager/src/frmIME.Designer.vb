<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmIME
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents BtnDown As System.Windows.Forms.Button
	Friend WithEvents livUsedIME As System.Windows.Forms.ListView
	Friend WithEvents CHUsedIME As System.Windows.Forms.ColumnHeader
	Friend WithEvents CHUsedIMEKeyName As System.Windows.Forms.ColumnHeader
	Friend WithEvents BtnDel As System.Windows.Forms.Button
	Friend WithEvents BtnUp As System.Windows.Forms.Button
	Friend WithEvents BtnAddIME As System.Windows.Forms.Button
	Friend WithEvents BtnSave As System.Windows.Forms.Button
	Friend WithEvents LivSysIME As System.Windows.Forms.ListView
	Friend WithEvents CHSysIMEName As System.Windows.Forms.ColumnHeader
	Friend WithEvents CHSysIMEKeyName As System.Windows.Forms.ColumnHeader
	Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents BtnSaveIMETip As System.Windows.Forms.Button
	Friend WithEvents chkIMETip As System.Windows.Forms.CheckBox
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents BtnSaveIMEStyle As System.Windows.Forms.Button
	Friend WithEvents radOldIMEStyle As System.Windows.Forms.RadioButton
	Friend WithEvents radWinXPIMEStyle As System.Windows.Forms.RadioButton
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents ilTab As System.Windows.Forms.ImageList

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIME))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnDown = New System.Windows.Forms.Button
        Me.livUsedIME = New System.Windows.Forms.ListView
        Me.CHUsedIME = New System.Windows.Forms.ColumnHeader
        Me.CHUsedIMEKeyName = New System.Windows.Forms.ColumnHeader
        Me.BtnDel = New System.Windows.Forms.Button
        Me.BtnUp = New System.Windows.Forms.Button
        Me.BtnAddIME = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.LivSysIME = New System.Windows.Forms.ListView
        Me.CHSysIMEName = New System.Windows.Forms.ColumnHeader
        Me.CHSysIMEKeyName = New System.Windows.Forms.ColumnHeader
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.BtnSaveIMETip = New System.Windows.Forms.Button
        Me.chkIMETip = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtnSaveIMEStyle = New System.Windows.Forms.Button
        Me.radOldIMEStyle = New System.Windows.Forms.RadioButton
        Me.radWinXPIMEStyle = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.ilTab = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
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
        Me.TabPage1.Text = "设置输入法顺序"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.BtnDown)
        Me.Panel1.Controls.Add(Me.livUsedIME)
        Me.Panel1.Controls.Add(Me.BtnDel)
        Me.Panel1.Controls.Add(Me.BtnUp)
        Me.Panel1.Controls.Add(Me.BtnAddIME)
        Me.Panel1.Controls.Add(Me.BtnSave)
        Me.Panel1.Controls.Add(Me.LivSysIME)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(527, 397)
        Me.Panel1.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(17, 337)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(75, 333)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(440, 58)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "    说明：当您使用 ""Ctrl + 左Shift"" 组合键切换输入法时,是按上表中从上到下的顺序轮换的;使用 ""Ctrl + 右Shift"" 组合键,是按上表中从下到上的顺序轮换的;当您打开一种输入法后,用 ""Ctrl + 空格"" 组合键将之关闭后,可以再用 ""Ctrl + 空格"" 键快速将其调出."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnDown
        '
        Me.BtnDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDown.Enabled = False
        Me.BtnDown.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDown.Location = New System.Drawing.Point(422, 243)
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.Size = New System.Drawing.Size(86, 23)
        Me.BtnDown.TabIndex = 28
        Me.BtnDown.Text = "向下"
        '
        'livUsedIME
        '
        Me.livUsedIME.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHUsedIME, Me.CHUsedIMEKeyName})
        Me.livUsedIME.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livUsedIME.Location = New System.Drawing.Point(11, 137)
        Me.livUsedIME.MultiSelect = False
        Me.livUsedIME.Name = "livUsedIME"
        Me.livUsedIME.Size = New System.Drawing.Size(387, 189)
        Me.livUsedIME.TabIndex = 26
        Me.livUsedIME.View = System.Windows.Forms.View.Details
        '
        'CHUsedIME
        '
        Me.CHUsedIME.Text = "当前可以使用的输入法"
        Me.CHUsedIME.Width = 355
        '
        'CHUsedIMEKeyName
        '
        Me.CHUsedIMEKeyName.Text = ""
        Me.CHUsedIMEKeyName.Width = 0
        '
        'BtnDel
        '
        Me.BtnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDel.Enabled = False
        Me.BtnDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDel.Location = New System.Drawing.Point(422, 273)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(86, 23)
        Me.BtnDel.TabIndex = 29
        Me.BtnDel.Text = "删除"
        '
        'BtnUp
        '
        Me.BtnUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnUp.Enabled = False
        Me.BtnUp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnUp.Location = New System.Drawing.Point(422, 215)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(86, 23)
        Me.BtnUp.TabIndex = 27
        Me.BtnUp.Text = "向上"
        '
        'BtnAddIME
        '
        Me.BtnAddIME.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAddIME.Enabled = False
        Me.BtnAddIME.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnAddIME.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAddIME.Location = New System.Drawing.Point(422, 100)
        Me.BtnAddIME.Name = "BtnAddIME"
        Me.BtnAddIME.Size = New System.Drawing.Size(86, 23)
        Me.BtnAddIME.TabIndex = 25
        Me.BtnAddIME.Text = "添加..."
        '
        'BtnSave
        '
        Me.BtnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSave.Location = New System.Drawing.Point(422, 301)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(86, 23)
        Me.BtnSave.TabIndex = 30
        Me.BtnSave.Text = "保存"
        '
        'LivSysIME
        '
        Me.LivSysIME.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHSysIMEName, Me.CHSysIMEKeyName})
        Me.LivSysIME.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LivSysIME.Location = New System.Drawing.Point(11, 11)
        Me.LivSysIME.MultiSelect = False
        Me.LivSysIME.Name = "LivSysIME"
        Me.LivSysIME.Size = New System.Drawing.Size(387, 111)
        Me.LivSysIME.TabIndex = 24
        Me.LivSysIME.View = System.Windows.Forms.View.Details
        '
        'CHSysIMEName
        '
        Me.CHSysIMEName.Text = "系统中已安装的所有输入法名称"
        Me.CHSysIMEName.Width = 355
        '
        'CHSysIMEKeyName
        '
        Me.CHSysIMEKeyName.Text = ""
        Me.CHSysIMEKeyName.Width = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.ImageIndex = 0
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(527, 397)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "设置输入法风格"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(527, 397)
        Me.Panel2.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(18, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 17
        Me.PictureBox2.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtnSaveIMETip)
        Me.GroupBox2.Controls.Add(Me.chkIMETip)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(19, 258)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(489, 129)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "开启/关闭输入法指示器"
        '
        'BtnSaveIMETip
        '
        Me.BtnSaveIMETip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveIMETip.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveIMETip.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnSaveIMETip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveIMETip.Location = New System.Drawing.Point(380, 94)
        Me.BtnSaveIMETip.Name = "BtnSaveIMETip"
        Me.BtnSaveIMETip.Size = New System.Drawing.Size(90, 23)
        Me.BtnSaveIMETip.TabIndex = 6
        Me.BtnSaveIMETip.Tag = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.BtnSaveIMETip.Text = "保存"
        '
        'chkIMETip
        '
        Me.chkIMETip.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIMETip.Location = New System.Drawing.Point(47, 36)
        Me.chkIMETip.Name = "chkIMETip"
        Me.chkIMETip.Size = New System.Drawing.Size(123, 22)
        Me.chkIMETip.TabIndex = 5
        Me.chkIMETip.Text = "开启输入法指示器"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnSaveIMEStyle)
        Me.GroupBox1.Controls.Add(Me.radOldIMEStyle)
        Me.GroupBox1.Controls.Add(Me.radWinXPIMEStyle)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(18, 78)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(489, 153)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "请选择一种输入法风格"
        '
        'BtnSaveIMEStyle
        '
        Me.BtnSaveIMEStyle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveIMEStyle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveIMEStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveIMEStyle.Location = New System.Drawing.Point(380, 118)
        Me.BtnSaveIMEStyle.Name = "BtnSaveIMEStyle"
        Me.BtnSaveIMEStyle.Size = New System.Drawing.Size(90, 23)
        Me.BtnSaveIMEStyle.TabIndex = 3
        Me.BtnSaveIMEStyle.Text = "保存"
        '
        'radOldIMEStyle
        '
        Me.radOldIMEStyle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radOldIMEStyle.Location = New System.Drawing.Point(48, 97)
        Me.radOldIMEStyle.Name = "radOldIMEStyle"
        Me.radOldIMEStyle.Size = New System.Drawing.Size(158, 24)
        Me.radOldIMEStyle.TabIndex = 2
        Me.radOldIMEStyle.Text = "原来的固定式输入法风格"
        '
        'radWinXPIMEStyle
        '
        Me.radWinXPIMEStyle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radWinXPIMEStyle.Location = New System.Drawing.Point(47, 39)
        Me.radWinXPIMEStyle.Name = "radWinXPIMEStyle"
        Me.radWinXPIMEStyle.Size = New System.Drawing.Size(134, 22)
        Me.radWinXPIMEStyle.TabIndex = 1
        Me.radWinXPIMEStyle.Text = "WinXP的输入法风格"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(71, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(437, 49)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "    WinXP的输入法风格是始终保持一种输入法的打开状态.有时我们打开一种输入法并将之关闭后,打开其它程序或切换到其它画面后,已被关闭的输入法又自动开启,给我们的操作带来不便.您可以通过设置恢复到原来的固定输入法风格."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ilTab
        '
        Me.ilTab.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTab.ImageSize = New System.Drawing.Size(20, 20)
        Me.ilTab.ImageStream = CType(resources.GetObject("ilTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTab.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmIME
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmIME"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
