Option Explicit On
Partial Public Class frmMsgSender
    Inherits System.Windows.Forms.Form

    '窗体重写 Dispose，以清理组件列表。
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。    
    '不要使用代码编辑器修改它。
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Public WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnRemoveRecent As System.Windows.Forms.Button
    Friend WithEvents picFindLAN As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboWorkgroup As System.Windows.Forms.ComboBox
    Friend WithEvents cboNameOrIP As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddReceiver As System.Windows.Forms.Button
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbWorkGroup As System.Windows.Forms.RadioButton
    Friend WithEvents rbIP As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Public WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents nudTimes As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtSender As System.Windows.Forms.TextBox
    Friend WithEvents gbOther As System.Windows.Forms.GroupBox
    Friend WithEvents txtProxyServe As System.Windows.Forms.TextBox
    Friend WithEvents cboProxySev As System.Windows.Forms.CheckBox
    Friend WithEvents btnEmpty As System.Windows.Forms.Button
    Friend WithEvents gbMessage As System.Windows.Forms.GroupBox
    Friend WithEvents livReceiver As System.Windows.Forms.ListView
    Friend WithEvents CHComputerName As System.Windows.Forms.ColumnHeader
    Friend WithEvents gbOptions As System.Windows.Forms.GroupBox
    Friend WithEvents CHSendResult As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbCloseMessanger As System.Windows.Forms.CheckBox
    Friend WithEvents ILMsgSender As System.Windows.Forms.ImageList
    Friend WithEvents nudThreadNum As System.Windows.Forms.NumericUpDown
    Public WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents ToIP As AxIpOcx.AxIp
    Friend WithEvents btnAddIPRange As System.Windows.Forms.Button
    Friend WithEvents FromIP As AxIpOcx.AxIp

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMsgSender))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnPreview = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnSend = New System.Windows.Forms.Button
        Me.gbOptions = New System.Windows.Forms.GroupBox
        Me.btnAddIPRange = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToIP = New AxIpOcx.AxIp
        Me.FromIP = New AxIpOcx.AxIp
        Me.btnRemoveRecent = New System.Windows.Forms.Button
        Me.picFindLAN = New System.Windows.Forms.PictureBox
        Me.cboWorkgroup = New System.Windows.Forms.ComboBox
        Me.cboNameOrIP = New System.Windows.Forms.ComboBox
        Me.btnAddReceiver = New System.Windows.Forms.Button
        Me.rbAll = New System.Windows.Forms.RadioButton
        Me.rbWorkGroup = New System.Windows.Forms.RadioButton
        Me.rbIP = New System.Windows.Forms.RadioButton
        Me.gbMessage = New System.Windows.Forms.GroupBox
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.gbOther = New System.Windows.Forms.GroupBox
        Me.nudThreadNum = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.nudTimes = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtSender = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtProxyServe = New System.Windows.Forms.TextBox
        Me.cboProxySev = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnEmpty = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.livReceiver = New System.Windows.Forms.ListView
        Me.CHComputerName = New System.Windows.Forms.ColumnHeader
        Me.CHSendResult = New System.Windows.Forms.ColumnHeader
        Me.ILMsgSender = New System.Windows.Forms.ImageList(Me.components)
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.cbCloseMessanger = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.gbOptions.SuspendLayout()
        CType(Me.ToIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromIP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMessage.SuspendLayout()
        Me.gbOther.SuspendLayout()
        CType(Me.nudThreadNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTimes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.btnPreview, Me.Label10, Me.btnSend, Me.gbOptions, Me.gbMessage, Me.gbOther, Me.GroupBox2, Me.picMyXP1, Me.cbCloseMessanger})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 428)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(28, 395)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(473, 3)
        Me.Label2.TabIndex = 62
        '
        'btnPreview
        '
        Me.btnPreview.BackColor = System.Drawing.SystemColors.Control
        Me.btnPreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPreview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPreview.Location = New System.Drawing.Point(283, 367)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnPreview.Size = New System.Drawing.Size(104, 23)
        Me.btnPreview.TabIndex = 49
        Me.btnPreview.Text = "Preview"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Bitmap)
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(12, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(506, 37)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "       Note: For a user to receive messages, they must have the messenger serv" & _
            "ice running on their system. Messenger service is only supported by Windows 2000" & _
            "/XP or greater."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSend
        '
        Me.btnSend.BackColor = System.Drawing.SystemColors.Control
        Me.btnSend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSend.Location = New System.Drawing.Point(157, 367)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSend.Size = New System.Drawing.Size(104, 23)
        Me.btnSend.TabIndex = 46
        Me.btnSend.Text = "Send Message"
        '
        'gbOptions
        '
        Me.gbOptions.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnAddIPRange, Me.Label3, Me.Label1, Me.ToIP, Me.FromIP, Me.btnRemoveRecent, Me.picFindLAN, Me.cboWorkgroup, Me.cboNameOrIP, Me.btnAddReceiver, Me.rbAll, Me.rbWorkGroup, Me.rbIP})
        Me.gbOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbOptions.Location = New System.Drawing.Point(13, 47)
        Me.gbOptions.Name = "gbOptions"
        Me.gbOptions.Size = New System.Drawing.Size(506, 110)
        Me.gbOptions.TabIndex = 45
        Me.gbOptions.TabStop = False
        Me.gbOptions.Text = "The Computer of Receiving messages"
        '
        'btnAddIPRange
        '
        Me.btnAddIPRange.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddIPRange.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddIPRange.Location = New System.Drawing.Point(377, 41)
        Me.btnAddIPRange.Name = "btnAddIPRange"
        Me.btnAddIPRange.Size = New System.Drawing.Size(121, 22)
        Me.btnAddIPRange.TabIndex = 34
        Me.btnAddIPRange.Text = "Add IP-bound to List"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(239, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 14)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "To"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(92, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 14)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "From"
        '
        'ToIP
        '
        Me.ToIP.ContainingControl = Me
        Me.ToIP.Enabled = True
        Me.ToIP.Location = New System.Drawing.Point(261, 41)
        Me.ToIP.Name = "ToIP"
        Me.ToIP.OcxState = CType(resources.GetObject("ToIP.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ToIP.Size = New System.Drawing.Size(107, 20)
        Me.ToIP.TabIndex = 31
        '
        'FromIP
        '
        Me.FromIP.ContainingControl = Me
        Me.FromIP.Enabled = True
        Me.FromIP.Location = New System.Drawing.Point(127, 41)
        Me.FromIP.Name = "FromIP"
        Me.FromIP.OcxState = CType(resources.GetObject("FromIP.OcxState"), System.Windows.Forms.AxHost.State)
        Me.FromIP.Size = New System.Drawing.Size(107, 20)
        Me.FromIP.TabIndex = 30
        '
        'btnRemoveRecent
        '
        Me.btnRemoveRecent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRemoveRecent.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemoveRecent.Location = New System.Drawing.Point(377, 82)
        Me.btnRemoveRecent.Name = "btnRemoveRecent"
        Me.btnRemoveRecent.Size = New System.Drawing.Size(121, 22)
        Me.btnRemoveRecent.TabIndex = 29
        Me.btnRemoveRecent.Text = "Clean All Recentes"
        '
        'picFindLAN
        '
        Me.picFindLAN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picFindLAN.Image = CType(resources.GetObject("picFindLAN.Image"), System.Drawing.Bitmap)
        Me.picFindLAN.Location = New System.Drawing.Point(341, 14)
        Me.picFindLAN.Name = "picFindLAN"
        Me.picFindLAN.Size = New System.Drawing.Size(23, 24)
        Me.picFindLAN.TabIndex = 28
        Me.picFindLAN.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picFindLAN, "Find the Computers in LAN")
        '
        'cboWorkgroup
        '
        Me.cboWorkgroup.Enabled = False
        Me.cboWorkgroup.Location = New System.Drawing.Point(261, 65)
        Me.cboWorkgroup.Name = "cboWorkgroup"
        Me.cboWorkgroup.Size = New System.Drawing.Size(111, 21)
        Me.cboWorkgroup.TabIndex = 25
        '
        'cboNameOrIP
        '
        Me.cboNameOrIP.Location = New System.Drawing.Point(225, 17)
        Me.cboNameOrIP.Name = "cboNameOrIP"
        Me.cboNameOrIP.Size = New System.Drawing.Size(110, 21)
        Me.cboNameOrIP.TabIndex = 24
        '
        'btnAddReceiver
        '
        Me.btnAddReceiver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddReceiver.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddReceiver.Location = New System.Drawing.Point(377, 14)
        Me.btnAddReceiver.Name = "btnAddReceiver"
        Me.btnAddReceiver.Size = New System.Drawing.Size(121, 22)
        Me.btnAddReceiver.TabIndex = 20
        Me.btnAddReceiver.Text = "Add to Receiver List"
        '
        'rbAll
        '
        Me.rbAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbAll.Location = New System.Drawing.Point(9, 87)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(331, 18)
        Me.rbAll.TabIndex = 19
        Me.rbAll.Text = "Send the Messages to all users that connected to this computer"
        '
        'rbWorkGroup
        '
        Me.rbWorkGroup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbWorkGroup.Location = New System.Drawing.Point(9, 65)
        Me.rbWorkGroup.Name = "rbWorkGroup"
        Me.rbWorkGroup.Size = New System.Drawing.Size(247, 18)
        Me.rbWorkGroup.TabIndex = 18
        Me.rbWorkGroup.Text = "Send the messages to all users in a workgroup"
        '
        'rbIP
        '
        Me.rbIP.Checked = True
        Me.rbIP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbIP.Location = New System.Drawing.Point(9, 18)
        Me.rbIP.Name = "rbIP"
        Me.rbIP.Size = New System.Drawing.Size(215, 18)
        Me.rbIP.TabIndex = 17
        Me.rbIP.TabStop = True
        Me.rbIP.Text = "The Name or IP of destination Computer"
        '
        'gbMessage
        '
        Me.gbMessage.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtMessage})
        Me.gbMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbMessage.Location = New System.Drawing.Point(269, 158)
        Me.gbMessage.Name = "gbMessage"
        Me.gbMessage.Size = New System.Drawing.Size(250, 102)
        Me.gbMessage.TabIndex = 44
        Me.gbMessage.TabStop = False
        Me.gbMessage.Text = "Messages (Chars < 512)"
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.SystemColors.Window
        Me.txtMessage.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMessage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMessage.Location = New System.Drawing.Point(5, 15)
        Me.txtMessage.MaxLength = 512
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(239, 80)
        Me.txtMessage.TabIndex = 4
        Me.txtMessage.Text = ""
        '
        'gbOther
        '
        Me.gbOther.Controls.AddRange(New System.Windows.Forms.Control() {Me.nudThreadNum, Me.Label4, Me.nudTimes, Me.Label8, Me.txtSender, Me.Label9, Me.txtProxyServe, Me.cboProxySev})
        Me.gbOther.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbOther.Location = New System.Drawing.Point(12, 158)
        Me.gbOther.Name = "gbOther"
        Me.gbOther.Size = New System.Drawing.Size(253, 102)
        Me.gbOther.TabIndex = 43
        Me.gbOther.TabStop = False
        Me.gbOther.Text = "Other Options"
        '
        'nudThreadNum
        '
        Me.nudThreadNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudThreadNum.Location = New System.Drawing.Point(56, 74)
        Me.nudThreadNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudThreadNum.Name = "nudThreadNum"
        Me.nudThreadNum.Size = New System.Drawing.Size(42, 21)
        Me.nudThreadNum.TabIndex = 7
        Me.nudThreadNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudThreadNum.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Threads"
        '
        'nudTimes
        '
        Me.nudTimes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudTimes.Location = New System.Drawing.Point(152, 74)
        Me.nudTimes.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudTimes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTimes.Name = "nudTimes"
        Me.nudTimes.Size = New System.Drawing.Size(42, 21)
        Me.nudTimes.TabIndex = 5
        Me.nudTimes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTimes.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(118, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 14)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Times"
        '
        'txtSender
        '
        Me.txtSender.Location = New System.Drawing.Point(54, 48)
        Me.txtSender.Name = "txtSender"
        Me.txtSender.Size = New System.Drawing.Size(192, 21)
        Me.txtSender.TabIndex = 3
        Me.txtSender.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 14)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Sender"
        '
        'txtProxyServe
        '
        Me.txtProxyServe.Enabled = False
        Me.txtProxyServe.Location = New System.Drawing.Point(152, 20)
        Me.txtProxyServe.Name = "txtProxyServe"
        Me.txtProxyServe.Size = New System.Drawing.Size(93, 21)
        Me.txtProxyServe.TabIndex = 1
        Me.txtProxyServe.Text = ""
        '
        'cboProxySev
        '
        Me.cboProxySev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboProxySev.Location = New System.Drawing.Point(9, 21)
        Me.cboProxySev.Name = "cboProxySev"
        Me.cboProxySev.Size = New System.Drawing.Size(144, 18)
        Me.cboProxySev.TabIndex = 0
        Me.cboProxySev.Text = "Send using Proxy Server"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnEmpty, Me.btnDel, Me.livReceiver})
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(12, 262)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(507, 100)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Receiver List"
        '
        'btnEmpty
        '
        Me.btnEmpty.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmpty.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEmpty.Location = New System.Drawing.Point(409, 67)
        Me.btnEmpty.Name = "btnEmpty"
        Me.btnEmpty.Size = New System.Drawing.Size(88, 23)
        Me.btnEmpty.TabIndex = 2
        Me.btnEmpty.Text = "Empty Entry"
        '
        'btnDel
        '
        Me.btnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDel.Location = New System.Drawing.Point(409, 21)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(88, 23)
        Me.btnDel.TabIndex = 1
        Me.btnDel.Text = "Delete Entry"
        '
        'livReceiver
        '
        Me.livReceiver.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHComputerName, Me.CHSendResult})
        Me.livReceiver.FullRowSelect = True
        Me.livReceiver.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livReceiver.Location = New System.Drawing.Point(6, 15)
        Me.livReceiver.Name = "livReceiver"
        Me.livReceiver.Size = New System.Drawing.Size(390, 78)
        Me.livReceiver.SmallImageList = Me.ILMsgSender
        Me.livReceiver.TabIndex = 0
        Me.livReceiver.View = System.Windows.Forms.View.Details
        '
        'CHComputerName
        '
        Me.CHComputerName.Text = "Receiver"
        Me.CHComputerName.Width = 100
        '
        'CHSendResult
        '
        Me.CHSendResult.Text = "Sending Result"
        Me.CHSendResult.Width = 265
        '
        'ILMsgSender
        '
        Me.ILMsgSender.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ILMsgSender.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILMsgSender.ImageStream = CType(resources.GetObject("ILMsgSender.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILMsgSender.TransparentColor = System.Drawing.Color.Transparent
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(22, 397)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(116, 27)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 41
        Me.picMyXP1.TabStop = False
        '
        'cbCloseMessanger
        '
        Me.cbCloseMessanger.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbCloseMessanger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbCloseMessanger.Location = New System.Drawing.Point(254, 401)
        Me.cbCloseMessanger.Name = "cbCloseMessanger"
        Me.cbCloseMessanger.Size = New System.Drawing.Size(254, 19)
        Me.cbCloseMessanger.TabIndex = 39
        Me.cbCloseMessanger.Text = "Disable the Messenger Service of local machine"
        Me.ToolTip1.SetToolTip(Me.cbCloseMessanger, "Enable the feature, your computer can refuse to receive messages from other comput" & _
                "ers.")
        '
        'frmMsgSender
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMsgSender"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmMsgSender"
        Me.Panel1.ResumeLayout(False)
        Me.gbOptions.ResumeLayout(False)
        CType(Me.ToIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromIP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMessage.ResumeLayout(False)
        Me.gbOther.ResumeLayout(False)
        CType(Me.nudThreadNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTimes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
