Partial Class frmBackupData
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picBackupPath As System.Windows.Forms.PictureBox
    Friend WithEvents RestorePersonalData As System.Windows.Forms.Button
    Friend WithEvents btnBKPersonalData As System.Windows.Forms.Button
    Friend WithEvents txtBackupPath As System.Windows.Forms.TextBox
    Friend WithEvents chkBKCookies As System.Windows.Forms.CheckBox
    Friend WithEvents chkBKHistory As System.Windows.Forms.CheckBox
    Friend WithEvents chkBKFavorite As System.Windows.Forms.CheckBox
    Friend WithEvents lblCurrentUser As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRestoreOffice As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnBackupOffice As System.Windows.Forms.Button
    Friend WithEvents btnBackupXP As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBackupData))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.picBackupPath = New System.Windows.Forms.PictureBox
        Me.RestorePersonalData = New System.Windows.Forms.Button
        Me.btnBKPersonalData = New System.Windows.Forms.Button
        Me.txtBackupPath = New System.Windows.Forms.TextBox
        Me.chkBKCookies = New System.Windows.Forms.CheckBox
        Me.chkBKHistory = New System.Windows.Forms.CheckBox
        Me.chkBKFavorite = New System.Windows.Forms.CheckBox
        Me.lblCurrentUser = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnRestoreOffice = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnBackupOffice = New System.Windows.Forms.Button
        Me.btnBackupXP = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.picBackupPath)
        Me.GroupBox2.Controls.Add(Me.RestorePersonalData)
        Me.GroupBox2.Controls.Add(Me.btnBKPersonalData)
        Me.GroupBox2.Controls.Add(Me.txtBackupPath)
        Me.GroupBox2.Controls.Add(Me.chkBKCookies)
        Me.GroupBox2.Controls.Add(Me.chkBKHistory)
        Me.GroupBox2.Controls.Add(Me.chkBKFavorite)
        Me.GroupBox2.Controls.Add(Me.lblCurrentUser)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(15, 225)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(504, 192)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "备份个人用户数据"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(42, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 17)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "备份路径"
        '
        'picBackupPath
        '
        Me.picBackupPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBackupPath.Location = New System.Drawing.Point(431, 131)
        Me.picBackupPath.Name = "picBackupPath"
        Me.picBackupPath.Size = New System.Drawing.Size(16, 16)
        Me.picBackupPath.TabIndex = 40
        Me.picBackupPath.TabStop = False
        '
        'RestorePersonalData
        '
        Me.RestorePersonalData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RestorePersonalData.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RestorePersonalData.Location = New System.Drawing.Point(320, 160)
        Me.RestorePersonalData.Name = "RestorePersonalData"
        Me.RestorePersonalData.Size = New System.Drawing.Size(90, 23)
        Me.RestorePersonalData.TabIndex = 11
        Me.RestorePersonalData.Text = "恢复"
        '
        'btnBKPersonalData
        '
        Me.btnBKPersonalData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBKPersonalData.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBKPersonalData.Location = New System.Drawing.Point(106, 160)
        Me.btnBKPersonalData.Name = "btnBKPersonalData"
        Me.btnBKPersonalData.Size = New System.Drawing.Size(90, 23)
        Me.btnBKPersonalData.TabIndex = 10
        Me.btnBKPersonalData.Text = "备份"
        '
        'txtBackupPath
        '
        Me.txtBackupPath.BackColor = System.Drawing.Color.White
        Me.txtBackupPath.Location = New System.Drawing.Point(102, 129)
        Me.txtBackupPath.Name = "txtBackupPath"
        Me.txtBackupPath.ReadOnly = True
        Me.txtBackupPath.Size = New System.Drawing.Size(321, 21)
        Me.txtBackupPath.TabIndex = 9
        Me.txtBackupPath.Text = ""
        '
        'chkBKCookies
        '
        Me.chkBKCookies.Checked = True
        Me.chkBKCookies.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBKCookies.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBKCookies.Location = New System.Drawing.Point(25, 96)
        Me.chkBKCookies.Name = "chkBKCookies"
        Me.chkBKCookies.Size = New System.Drawing.Size(218, 24)
        Me.chkBKCookies.TabIndex = 8
        Me.chkBKCookies.Text = "备份/恢复 当前用户上网 Cookies"
        '
        'chkBKHistory
        '
        Me.chkBKHistory.Checked = True
        Me.chkBKHistory.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBKHistory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBKHistory.Location = New System.Drawing.Point(25, 68)
        Me.chkBKHistory.Name = "chkBKHistory"
        Me.chkBKHistory.Size = New System.Drawing.Size(187, 24)
        Me.chkBKHistory.TabIndex = 7
        Me.chkBKHistory.Text = "备份/恢复 当前用户上网记录"
        '
        'chkBKFavorite
        '
        Me.chkBKFavorite.Checked = True
        Me.chkBKFavorite.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBKFavorite.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBKFavorite.Location = New System.Drawing.Point(25, 40)
        Me.chkBKFavorite.Name = "chkBKFavorite"
        Me.chkBKFavorite.Size = New System.Drawing.Size(178, 24)
        Me.chkBKFavorite.TabIndex = 6
        Me.chkBKFavorite.Text = "备份/恢复　当前用户收藏夹"
        '
        'lblCurrentUser
        '
        Me.lblCurrentUser.AutoSize = True
        Me.lblCurrentUser.Location = New System.Drawing.Point(21, 19)
        Me.lblCurrentUser.Name = "lblCurrentUser"
        Me.lblCurrentUser.Size = New System.Drawing.Size(79, 17)
        Me.lblCurrentUser.TabIndex = 0
        Me.lblCurrentUser.Text = "当前用户名称"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnRestoreOffice)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.btnBackupOffice)
        Me.GroupBox1.Controls.Add(Me.btnBackupXP)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 203)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "备份激活文件"
        '
        'btnRestoreOffice
        '
        Me.btnRestoreOffice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestoreOffice.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestoreOffice.Location = New System.Drawing.Point(56, 163)
        Me.btnRestoreOffice.Name = "btnRestoreOffice"
        Me.btnRestoreOffice.Size = New System.Drawing.Size(204, 23)
        Me.btnRestoreOffice.TabIndex = 4
        Me.btnRestoreOffice.Text = "恢复 Office XP或2003 激活文件..."
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(17, 142)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 26
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(17, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'btnBackupOffice
        '
        Me.btnBackupOffice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBackupOffice.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBackupOffice.Location = New System.Drawing.Point(56, 135)
        Me.btnBackupOffice.Name = "btnBackupOffice"
        Me.btnBackupOffice.Size = New System.Drawing.Size(204, 23)
        Me.btnBackupOffice.TabIndex = 3
        Me.btnBackupOffice.Text = "备份 Office XP或2003 激活文件..."
        '
        'btnBackupXP
        '
        Me.btnBackupXP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBackupXP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBackupXP.Location = New System.Drawing.Point(57, 35)
        Me.btnBackupXP.Name = "btnBackupXP"
        Me.btnBackupXP.Size = New System.Drawing.Size(204, 23)
        Me.btnBackupXP.TabIndex = 1
        Me.btnBackupXP.Text = "备份 Windows XP 激活文件..."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label2.Location = New System.Drawing.Point(274, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(217, 165)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "    如果您重新安装Windows XP,还得需要上网激活,只要您的硬件没有更换,重启系统时按F8键进" & _
        "入""带命令行提示的安全模式"",使用命令行语句(Copy wpa.dbl c:\windows\system32)恢复XP的激" & _
        "活文件即可激活XP. 恢复Office XP或2003的激活文件时不能运行Office的任何程序."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frmBackupData
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmBackupData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
