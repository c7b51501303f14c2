<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOE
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
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents grbOEProperty As System.Windows.Forms.GroupBox
    Friend WithEvents chkMsoe As System.Windows.Forms.CheckBox
    Friend WithEvents chkBlockAttachments As System.Windows.Forms.CheckBox
    Friend WithEvents btnRTweak As System.Windows.Forms.Button
    Friend WithEvents BtnSaveOETweak As System.Windows.Forms.Button
    Friend WithEvents chkHideMessenger As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoSplash As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoModifyAccts As System.Windows.Forms.CheckBox
    Friend WithEvents chkEncode As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtOETip As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbRestore As System.Windows.Forms.RadioButton
    Friend WithEvents rbBackup As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents picOpenBK As System.Windows.Forms.PictureBox
    Friend WithEvents txtBackupPath As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkRules As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddressBooks As System.Windows.Forms.CheckBox
    Friend WithEvents chkBackupEmails As System.Windows.Forms.CheckBox
    Friend WithEvents chkBackupAccounts As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOE))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.grbOEProperty = New System.Windows.Forms.GroupBox
        Me.chkMsoe = New System.Windows.Forms.CheckBox
        Me.chkBlockAttachments = New System.Windows.Forms.CheckBox
        Me.btnRTweak = New System.Windows.Forms.Button
        Me.BtnSaveOETweak = New System.Windows.Forms.Button
        Me.chkHideMessenger = New System.Windows.Forms.CheckBox
        Me.chkNoSplash = New System.Windows.Forms.CheckBox
        Me.chkNoModifyAccts = New System.Windows.Forms.CheckBox
        Me.chkEncode = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtOETip = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.rbRestore = New System.Windows.Forms.RadioButton
        Me.rbBackup = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.picOpenBK = New System.Windows.Forms.PictureBox
        Me.txtBackupPath = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkRules = New System.Windows.Forms.CheckBox
        Me.chkAddressBooks = New System.Windows.Forms.CheckBox
        Me.chkBackupEmails = New System.Windows.Forms.CheckBox
        Me.chkBackupAccounts = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.grbOEProperty.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.grbOEProperty)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(535, 428)
        Me.Panel1.TabIndex = 0
        '
        'grbOEProperty
        '
        Me.grbOEProperty.Controls.Add(Me.chkMsoe)
        Me.grbOEProperty.Controls.Add(Me.chkBlockAttachments)
        Me.grbOEProperty.Controls.Add(Me.btnRTweak)
        Me.grbOEProperty.Controls.Add(Me.BtnSaveOETweak)
        Me.grbOEProperty.Controls.Add(Me.chkHideMessenger)
        Me.grbOEProperty.Controls.Add(Me.chkNoSplash)
        Me.grbOEProperty.Controls.Add(Me.chkNoModifyAccts)
        Me.grbOEProperty.Controls.Add(Me.chkEncode)
        Me.grbOEProperty.Controls.Add(Me.Label2)
        Me.grbOEProperty.Controls.Add(Me.txtOETip)
        Me.grbOEProperty.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbOEProperty.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.grbOEProperty.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grbOEProperty.Location = New System.Drawing.Point(13, 8)
        Me.grbOEProperty.Name = "grbOEProperty"
        Me.grbOEProperty.Size = New System.Drawing.Size(508, 215)
        Me.grbOEProperty.TabIndex = 11
        Me.grbOEProperty.TabStop = False
        Me.grbOEProperty.Text = "Outlook Express 属性设置"
        '
        'chkMsoe
        '
        Me.chkMsoe.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMsoe.Location = New System.Drawing.Point(19, 185)
        Me.chkMsoe.Name = "chkMsoe"
        Me.chkMsoe.Size = New System.Drawing.Size(238, 16)
        Me.chkMsoe.TabIndex = 9
        Me.chkMsoe.Text = "禁用OE提供给外部脚本调用的接口对象"
        Me.ToolTip1.SetToolTip(Me.chkMsoe, "许多病毒在利用OE来传播时,往往会自动往地址簿中的E-mail地址" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "发送以病毒自身为附件的邮件,启用该项即可阻止这种不安全因素.")
        '
        'chkBlockAttachments
        '
        Me.chkBlockAttachments.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBlockAttachments.Location = New System.Drawing.Point(19, 160)
        Me.chkBlockAttachments.Name = "chkBlockAttachments"
        Me.chkBlockAttachments.Size = New System.Drawing.Size(207, 16)
        Me.chkBlockAttachments.TabIndex = 8
        Me.chkBlockAttachments.Text = "禁止打开或保存可能有病毒的附件"
        '
        'btnRTweak
        '
        Me.btnRTweak.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRTweak.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRTweak.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnRTweak.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRTweak.Location = New System.Drawing.Point(389, 150)
        Me.btnRTweak.Name = "btnRTweak"
        Me.btnRTweak.Size = New System.Drawing.Size(100, 23)
        Me.btnRTweak.TabIndex = 6
        Me.btnRTweak.Text = "恢复默认"
        '
        'BtnSaveOETweak
        '
        Me.BtnSaveOETweak.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveOETweak.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveOETweak.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.BtnSaveOETweak.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveOETweak.Location = New System.Drawing.Point(389, 182)
        Me.BtnSaveOETweak.Name = "BtnSaveOETweak"
        Me.BtnSaveOETweak.Size = New System.Drawing.Size(100, 23)
        Me.BtnSaveOETweak.TabIndex = 7
        Me.BtnSaveOETweak.Text = "保存"
        '
        'chkHideMessenger
        '
        Me.chkHideMessenger.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkHideMessenger.Location = New System.Drawing.Point(19, 135)
        Me.chkHideMessenger.Name = "chkHideMessenger"
        Me.chkHideMessenger.Size = New System.Drawing.Size(194, 16)
        Me.chkHideMessenger.TabIndex = 5
        Me.chkHideMessenger.Text = "从OE中移除Windows Messenger"
        '
        'chkNoSplash
        '
        Me.chkNoSplash.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoSplash.Location = New System.Drawing.Point(19, 85)
        Me.chkNoSplash.Name = "chkNoSplash"
        Me.chkNoSplash.Size = New System.Drawing.Size(194, 16)
        Me.chkNoSplash.TabIndex = 3
        Me.chkNoSplash.Text = "关闭OE的初始化界面"
        '
        'chkNoModifyAccts
        '
        Me.chkNoModifyAccts.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoModifyAccts.Location = New System.Drawing.Point(19, 110)
        Me.chkNoModifyAccts.Name = "chkNoModifyAccts"
        Me.chkNoModifyAccts.Size = New System.Drawing.Size(160, 16)
        Me.chkNoModifyAccts.TabIndex = 4
        Me.chkNoModifyAccts.Text = "禁止更改OE的账户信息"
        '
        'chkEncode
        '
        Me.chkEncode.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEncode.Location = New System.Drawing.Point(19, 60)
        Me.chkEncode.Name = "chkEncode"
        Me.chkEncode.Size = New System.Drawing.Size(194, 16)
        Me.chkEncode.TabIndex = 2
        Me.chkEncode.Text = "消除所有简体中文邮件中的乱码"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "OE窗口标题"
        '
        'txtOETip
        '
        Me.txtOETip.Location = New System.Drawing.Point(93, 24)
        Me.txtOETip.Name = "txtOETip"
        Me.txtOETip.Size = New System.Drawing.Size(363, 21)
        Me.txtOETip.TabIndex = 1
        Me.txtOETip.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.rbRestore)
        Me.GroupBox2.Controls.Add(Me.rbBackup)
        Me.GroupBox2.Controls.Add(Me.btnOK)
        Me.GroupBox2.Controls.Add(Me.picOpenBK)
        Me.GroupBox2.Controls.Add(Me.txtBackupPath)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.chkRules)
        Me.GroupBox2.Controls.Add(Me.chkAddressBooks)
        Me.GroupBox2.Controls.Add(Me.chkBackupEmails)
        Me.GroupBox2.Controls.Add(Me.chkBackupAccounts)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(13, 231)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(508, 190)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Outlook Express 数据的备份及恢复"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label1.Location = New System.Drawing.Point(250, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(245, 90)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "    您可以定期备份Outlook Express中的所有数据,一旦OE中的数据丢失或重装系统" & _
            ",但只要备份文件没有丢失,就可以在这里恢复所有邮件及其它所有数据.您也可以将本机OE中的数据" & _
            "移到其它机器上的OE中.如果备份文件夹比较大,则可以将其压缩保存."
        '
        'rbRestore
        '
        Me.rbRestore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbRestore.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.rbRestore.Location = New System.Drawing.Point(16, 160)
        Me.rbRestore.Name = "rbRestore"
        Me.rbRestore.Size = New System.Drawing.Size(72, 18)
        Me.rbRestore.TabIndex = 57
        Me.rbRestore.Text = "恢复数据"
        '
        'rbBackup
        '
        Me.rbBackup.Checked = True
        Me.rbBackup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbBackup.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.rbBackup.Location = New System.Drawing.Point(16, 132)
        Me.rbBackup.Name = "rbBackup"
        Me.rbBackup.Size = New System.Drawing.Size(72, 18)
        Me.rbBackup.TabIndex = 56
        Me.rbBackup.TabStop = True
        Me.rbBackup.Text = "备份数据"
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnOK.Location = New System.Drawing.Point(380, 160)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(109, 23)
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "确定"
        '
        'picOpenBK
        '
        Me.picOpenBK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOpenBK.Location = New System.Drawing.Point(453, 130)
        Me.picOpenBK.Name = "picOpenBK"
        Me.picOpenBK.Size = New System.Drawing.Size(21, 20)
        Me.picOpenBK.TabIndex = 55
        Me.picOpenBK.TabStop = False
        '
        'txtBackupPath
        '
        Me.txtBackupPath.BackColor = System.Drawing.Color.White
        Me.txtBackupPath.Location = New System.Drawing.Point(93, 130)
        Me.txtBackupPath.Name = "txtBackupPath"
        Me.txtBackupPath.ReadOnly = True
        Me.txtBackupPath.Size = New System.Drawing.Size(356, 21)
        Me.txtBackupPath.TabIndex = 13
        Me.txtBackupPath.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label5.Location = New System.Drawing.Point(187, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 51)
        Me.Label5.TabIndex = 9
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chkRules
        '
        Me.chkRules.Checked = True
        Me.chkRules.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRules.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRules.Location = New System.Drawing.Point(16, 104)
        Me.chkRules.Name = "chkRules"
        Me.chkRules.Size = New System.Drawing.Size(227, 14)
        Me.chkRules.TabIndex = 12
        Me.chkRules.Text = "备份 邮件规则、数字签名及其它信息"
        '
        'chkAddressBooks
        '
        Me.chkAddressBooks.Checked = True
        Me.chkAddressBooks.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAddressBooks.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAddressBooks.Location = New System.Drawing.Point(16, 52)
        Me.chkAddressBooks.Name = "chkAddressBooks"
        Me.chkAddressBooks.Size = New System.Drawing.Size(98, 14)
        Me.chkAddressBooks.TabIndex = 10
        Me.chkAddressBooks.Text = "备份 地址簿"
        '
        'chkBackupEmails
        '
        Me.chkBackupEmails.Checked = True
        Me.chkBackupEmails.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBackupEmails.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBackupEmails.Location = New System.Drawing.Point(16, 26)
        Me.chkBackupEmails.Name = "chkBackupEmails"
        Me.chkBackupEmails.Size = New System.Drawing.Size(110, 14)
        Me.chkBackupEmails.TabIndex = 9
        Me.chkBackupEmails.Text = "备份 所有邮件"
        '
        'chkBackupAccounts
        '
        Me.chkBackupAccounts.Checked = True
        Me.chkBackupAccounts.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBackupAccounts.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBackupAccounts.Location = New System.Drawing.Point(16, 78)
        Me.chkBackupAccounts.Name = "chkBackupAccounts"
        Me.chkBackupAccounts.Size = New System.Drawing.Size(109, 14)
        Me.chkBackupAccounts.TabIndex = 11
        Me.chkBackupAccounts.Text = "备份 账户信息"
        '
        'frmOE
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmOE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.grbOEProperty.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
