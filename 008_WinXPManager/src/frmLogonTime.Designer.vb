<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogonTime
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
    Friend WithEvents btnLookAccount As System.Windows.Forms.Button
    Friend WithEvents cboAccounts As System.Windows.Forms.ComboBox
    Friend WithEvents btnCloseTime As System.Windows.Forms.Button
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BtnApply As System.Windows.Forms.Button
    Friend WithEvents btnCleanList As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnAddDiffTime As System.Windows.Forms.Button
    Friend WithEvents btnAddSame As System.Windows.Forms.Button
    Friend WithEvents txtAddedTime As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboDiffTimeEnd As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboDiffTimeBegin As System.Windows.Forms.ComboBox
    Friend WithEvents cboDiffDay As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboSameTimeEnd As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboSameTimeBegin As System.Windows.Forms.ComboBox
    Friend WithEvents cboSameDayEnd As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboSameDayBegin As System.Windows.Forms.ComboBox
    Friend WithEvents lblAccountName As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogonTime))
        Me.btnLookAccount = New System.Windows.Forms.Button
        Me.cboAccounts = New System.Windows.Forms.ComboBox
        Me.btnCloseTime = New System.Windows.Forms.Button
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.BtnApply = New System.Windows.Forms.Button
        Me.btnCleanList = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnAddDiffTime = New System.Windows.Forms.Button
        Me.btnAddSame = New System.Windows.Forms.Button
        Me.txtAddedTime = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cboDiffTimeEnd = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboDiffTimeBegin = New System.Windows.Forms.ComboBox
        Me.cboDiffDay = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboSameTimeEnd = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboSameTimeBegin = New System.Windows.Forms.ComboBox
        Me.cboSameDayEnd = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboSameDayBegin = New System.Windows.Forms.ComboBox
        Me.lblAccountName = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.picMyXP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnLookAccount
        '
        Me.btnLookAccount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLookAccount.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLookAccount.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.btnLookAccount.Location = New System.Drawing.Point(60, 93)
        Me.btnLookAccount.Name = "btnLookAccount"
        Me.btnLookAccount.Size = New System.Drawing.Size(139, 23)
        Me.btnLookAccount.TabIndex = 139
        Me.btnLookAccount.Text = "查看该用户登录限制"
        '
        'cboAccounts
        '
        Me.cboAccounts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAccounts.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.cboAccounts.ForeColor = System.Drawing.Color.Red
        Me.cboAccounts.Location = New System.Drawing.Point(57, 51)
        Me.cboAccounts.Name = "cboAccounts"
        Me.cboAccounts.Size = New System.Drawing.Size(148, 20)
        Me.cboAccounts.Sorted = True
        Me.cboAccounts.TabIndex = 138
        '
        'btnCloseTime
        '
        Me.btnCloseTime.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCloseTime.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCloseTime.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.btnCloseTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCloseTime.Location = New System.Drawing.Point(60, 124)
        Me.btnCloseTime.Name = "btnCloseTime"
        Me.btnCloseTime.Size = New System.Drawing.Size(139, 23)
        Me.btnCloseTime.TabIndex = 140
        Me.btnCloseTime.Text = "撤消该用户登录限制"
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(27, 391)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 27)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 152
        Me.picMyXP1.TabStop = False
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(30, 385)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(486, 3)
        Me.Label13.TabIndex = 151
        '
        'BtnApply
        '
        Me.BtnApply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnApply.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.BtnApply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnApply.Location = New System.Drawing.Point(386, 393)
        Me.BtnApply.Name = "BtnApply"
        Me.BtnApply.Size = New System.Drawing.Size(108, 23)
        Me.BtnApply.TabIndex = 147
        Me.BtnApply.Text = "应用限制"
        '
        'btnCleanList
        '
        Me.btnCleanList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCleanList.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCleanList.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.btnCleanList.Location = New System.Drawing.Point(393, 353)
        Me.btnCleanList.Name = "btnCleanList"
        Me.btnCleanList.Size = New System.Drawing.Size(75, 23)
        Me.btnCleanList.TabIndex = 146
        Me.btnCleanList.Text = "清空列表"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(369, 182)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 12)
        Me.Label5.TabIndex = 150
        Me.Label5.Text = "已指定的登录时间"
        '
        'btnAddDiffTime
        '
        Me.btnAddDiffTime.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddDiffTime.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddDiffTime.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.btnAddDiffTime.Location = New System.Drawing.Point(246, 314)
        Me.btnAddDiffTime.Name = "btnAddDiffTime"
        Me.btnAddDiffTime.Size = New System.Drawing.Size(77, 23)
        Me.btnAddDiffTime.TabIndex = 144
        Me.btnAddDiffTime.Text = "==> 添加"
        '
        'btnAddSame
        '
        Me.btnAddSame.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddSame.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddSame.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.btnAddSame.Location = New System.Drawing.Point(245, 220)
        Me.btnAddSame.Name = "btnAddSame"
        Me.btnAddSame.Size = New System.Drawing.Size(77, 23)
        Me.btnAddSame.TabIndex = 143
        Me.btnAddSame.Text = "==> 添加"
        '
        'txtAddedTime
        '
        Me.txtAddedTime.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddedTime.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.txtAddedTime.Location = New System.Drawing.Point(332, 203)
        Me.txtAddedTime.Multiline = True
        Me.txtAddedTime.Name = "txtAddedTime"
        Me.txtAddedTime.ReadOnly = True
        Me.txtAddedTime.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddedTime.Size = New System.Drawing.Size(186, 144)
        Me.txtAddedTime.TabIndex = 145
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboDiffTimeEnd)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.cboDiffTimeBegin)
        Me.GroupBox2.Controls.Add(Me.cboDiffDay)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(18, 286)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(218, 83)
        Me.GroupBox2.TabIndex = 142
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "分别指定每一天的登录时间段"
        '
        'cboDiffTimeEnd
        '
        Me.cboDiffTimeEnd.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00"})
        Me.cboDiffTimeEnd.Location = New System.Drawing.Point(135, 54)
        Me.cboDiffTimeEnd.Name = "cboDiffTimeEnd"
        Me.cboDiffTimeEnd.Size = New System.Drawing.Size(61, 20)
        Me.cboDiffTimeEnd.TabIndex = 11
        Me.cboDiffTimeEnd.Text = "23:00"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(87, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "----->"
        '
        'cboDiffTimeBegin
        '
        Me.cboDiffTimeBegin.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00"})
        Me.cboDiffTimeBegin.Location = New System.Drawing.Point(19, 54)
        Me.cboDiffTimeBegin.Name = "cboDiffTimeBegin"
        Me.cboDiffTimeBegin.Size = New System.Drawing.Size(61, 20)
        Me.cboDiffTimeBegin.TabIndex = 10
        Me.cboDiffTimeBegin.Text = "00:00"
        '
        'cboDiffDay
        '
        Me.cboDiffDay.Items.AddRange(New Object() {"星期一", "星期二", "星期三", "星期四", "星期五", "星期六", "星期日"})
        Me.cboDiffDay.Location = New System.Drawing.Point(19, 25)
        Me.cboDiffDay.Name = "cboDiffDay"
        Me.cboDiffDay.Size = New System.Drawing.Size(61, 20)
        Me.cboDiffDay.TabIndex = 9
        Me.cboDiffDay.Text = "星期一"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboSameTimeEnd)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cboSameTimeBegin)
        Me.GroupBox1.Controls.Add(Me.cboSameDayEnd)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboSameDayBegin)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(17, 193)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(219, 80)
        Me.GroupBox1.TabIndex = 141
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "指定每天相同的登录时间段"
        '
        'cboSameTimeEnd
        '
        Me.cboSameTimeEnd.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00"})
        Me.cboSameTimeEnd.Location = New System.Drawing.Point(137, 53)
        Me.cboSameTimeEnd.Name = "cboSameTimeEnd"
        Me.cboSameTimeEnd.Size = New System.Drawing.Size(61, 20)
        Me.cboSameTimeEnd.TabIndex = 7
        Me.cboSameTimeEnd.Text = "23:00"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(89, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "----->"
        '
        'cboSameTimeBegin
        '
        Me.cboSameTimeBegin.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00"})
        Me.cboSameTimeBegin.Location = New System.Drawing.Point(21, 53)
        Me.cboSameTimeBegin.Name = "cboSameTimeBegin"
        Me.cboSameTimeBegin.Size = New System.Drawing.Size(61, 20)
        Me.cboSameTimeBegin.TabIndex = 6
        Me.cboSameTimeBegin.Text = "00:00"
        '
        'cboSameDayEnd
        '
        Me.cboSameDayEnd.Items.AddRange(New Object() {"星期一", "星期二", "星期三", "星期四", "星期五", "星期六", "星期日"})
        Me.cboSameDayEnd.Location = New System.Drawing.Point(136, 20)
        Me.cboSameDayEnd.Name = "cboSameDayEnd"
        Me.cboSameDayEnd.Size = New System.Drawing.Size(61, 20)
        Me.cboSameDayEnd.TabIndex = 5
        Me.cboSameDayEnd.Text = "星期日"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(91, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "----->"
        '
        'cboSameDayBegin
        '
        Me.cboSameDayBegin.Items.AddRange(New Object() {"星期一", "星期二", "星期三", "星期四", "星期五", "星期六", "星期日"})
        Me.cboSameDayBegin.Location = New System.Drawing.Point(21, 21)
        Me.cboSameDayBegin.Name = "cboSameDayBegin"
        Me.cboSameDayBegin.Size = New System.Drawing.Size(61, 20)
        Me.cboSameDayBegin.TabIndex = 4
        Me.cboSameDayBegin.Text = "星期一"
        '
        'lblAccountName
        '
        Me.lblAccountName.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.lblAccountName.Image = CType(resources.GetObject("lblAccountName.Image"), System.Drawing.Image)
        Me.lblAccountName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAccountName.Location = New System.Drawing.Point(39, 13)
        Me.lblAccountName.Name = "lblAccountName"
        Me.lblAccountName.Size = New System.Drawing.Size(149, 32)
        Me.lblAccountName.TabIndex = 149
        Me.lblAccountName.Text = "请选择受限的用户名"
        Me.lblAccountName.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label2.Location = New System.Drawing.Point(251, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(265, 162)
        Me.Label2.TabIndex = 148
        Me.Label2.Text = "    不管您的XP系统是单用户还是多用户，在这里可以限定任何用户(无论什么权限，但不包括Adminis" & _
            "trator账户)只能在一天的某个时间段登录其账户(如限制孩子的登录时间)，但需要您有管理员权限。" & _
            "如果在指定的时间之外登录账户时会要求输入密码，不过任何密码都是不正确的！注意：您如果没有为某天指定" & _
            "具体的登录时间，则全天不可登录。另外，请将您的系统时间调准，同时设置BIOS进入密码以防改动时间。"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'frmLogonTime
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.Add(Me.btnLookAccount)
        Me.Controls.Add(Me.cboAccounts)
        Me.Controls.Add(Me.btnCloseTime)
        Me.Controls.Add(Me.picMyXP1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.BtnApply)
        Me.Controls.Add(Me.btnCleanList)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnAddDiffTime)
        Me.Controls.Add(Me.btnAddSame)
        Me.Controls.Add(Me.txtAddedTime)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblAccountName)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmLogonTime"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmLogonTime"
        CType(Me.picMyXP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
