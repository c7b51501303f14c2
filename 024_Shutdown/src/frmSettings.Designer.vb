<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpPWD As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tpSecurity As System.Windows.Forms.TabPage
    Friend WithEvents tpOtherOptions As System.Windows.Forms.TabPage
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtAgain As System.Windows.Forms.TextBox
    Friend WithEvents txtNewPWD As System.Windows.Forms.TextBox
    Friend WithEvents txtOldPWD As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkAutoDisable As System.Windows.Forms.CheckBox
    Friend WithEvents chkRelease As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableRE As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableTM As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents chkLoop As System.Windows.Forms.CheckBox
    Friend WithEvents btnFindWav As System.Windows.Forms.Button
    Friend WithEvents txtWavFile As System.Windows.Forms.TextBox
    Friend WithEvents chkPlaySound As System.Windows.Forms.CheckBox
    Friend WithEvents chkEveryDay As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpPWD = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtAgain = New System.Windows.Forms.TextBox()
        Me.txtNewPWD = New System.Windows.Forms.TextBox()
        Me.txtOldPWD = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tpSecurity = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chkAutoDisable = New System.Windows.Forms.CheckBox()
        Me.chkRelease = New System.Windows.Forms.CheckBox()
        Me.chkDisableRE = New System.Windows.Forms.CheckBox()
        Me.chkDisableTM = New System.Windows.Forms.CheckBox()
        Me.tpOtherOptions = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.chkLoop = New System.Windows.Forms.CheckBox()
        Me.btnFindWav = New System.Windows.Forms.Button()
        Me.txtWavFile = New System.Windows.Forms.TextBox()
        Me.chkPlaySound = New System.Windows.Forms.CheckBox()
        Me.chkEveryDay = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.tpPWD.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tpSecurity.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tpOtherOptions.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(56, 163)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(172, 163)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpPWD)
        Me.TabControl1.Controls.Add(Me.tpSecurity)
        Me.TabControl1.Controls.Add(Me.tpOtherOptions)
        Me.TabControl1.Location = New System.Drawing.Point(8, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(302, 151)
        Me.TabControl1.TabIndex = 8
        '
        'tpPWD
        '
        Me.tpPWD.Controls.Add(Me.Panel1)
        Me.tpPWD.Location = New System.Drawing.Point(4, 22)
        Me.tpPWD.Name = "tpPWD"
        Me.tpPWD.Size = New System.Drawing.Size(294, 125)
        Me.tpPWD.TabIndex = 0
        Me.tpPWD.Text = "Startup Password"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(294, 125)
        Me.Panel1.TabIndex = 9
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Window
        Me.Panel3.Controls.Add(Me.txtAgain)
        Me.Panel3.Controls.Add(Me.txtNewPWD)
        Me.Panel3.Controls.Add(Me.txtOldPWD)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(294, 125)
        Me.Panel3.TabIndex = 0
        '
        'txtAgain
        '
        Me.txtAgain.Location = New System.Drawing.Point(118, 90)
        Me.txtAgain.Name = "txtAgain"
        Me.txtAgain.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAgain.Size = New System.Drawing.Size(162, 21)
        Me.txtAgain.TabIndex = 11
        Me.txtAgain.Text = ""
        '
        'txtNewPWD
        '
        Me.txtNewPWD.Location = New System.Drawing.Point(118, 52)
        Me.txtNewPWD.Name = "txtNewPWD"
        Me.txtNewPWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPWD.Size = New System.Drawing.Size(162, 21)
        Me.txtNewPWD.TabIndex = 10
        Me.txtNewPWD.Text = ""
        '
        'txtOldPWD
        '
        Me.txtOldPWD.Location = New System.Drawing.Point(118, 14)
        Me.txtOldPWD.Name = "txtOldPWD"
        Me.txtOldPWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldPWD.Size = New System.Drawing.Size(162, 21)
        Me.txtOldPWD.TabIndex = 9
        Me.txtOldPWD.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 17)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "New Password"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 17)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Confirm Password"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 17)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Original Password"
        '
        'tpSecurity
        '
        Me.tpSecurity.Controls.Add(Me.Panel2)
        Me.tpSecurity.Location = New System.Drawing.Point(4, 22)
        Me.tpSecurity.Name = "tpSecurity"
        Me.tpSecurity.Size = New System.Drawing.Size(294, 125)
        Me.tpSecurity.TabIndex = 1
        Me.tpSecurity.Text = "Security"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(294, 125)
        Me.Panel2.TabIndex = 10
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Window
        Me.Panel4.Controls.Add(Me.chkAutoDisable)
        Me.Panel4.Controls.Add(Me.chkRelease)
        Me.Panel4.Controls.Add(Me.chkDisableRE)
        Me.Panel4.Controls.Add(Me.chkDisableTM)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(294, 125)
        Me.Panel4.TabIndex = 0
        '
        'chkAutoDisable
        '
        Me.chkAutoDisable.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoDisable.Location = New System.Drawing.Point(9, 94)
        Me.chkAutoDisable.Name = "chkAutoDisable"
        Me.chkAutoDisable.Size = New System.Drawing.Size(276, 24)
        Me.chkAutoDisable.TabIndex = 14
        Me.chkAutoDisable.Text = "Disable Task Manager and Registry Editor when Start"
        '
        'chkRelease
        '
        Me.chkRelease.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRelease.Location = New System.Drawing.Point(9, 65)
        Me.chkRelease.Name = "chkRelease"
        Me.chkRelease.Size = New System.Drawing.Size(274, 24)
        Me.chkRelease.TabIndex = 13
        Me.chkRelease.Text = "Enable Task Manager and Registry Editor when exit"
        '
        'chkDisableRE
        '
        Me.chkDisableRE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableRE.Location = New System.Drawing.Point(9, 36)
        Me.chkDisableRE.Name = "chkDisableRE"
        Me.chkDisableRE.Size = New System.Drawing.Size(128, 24)
        Me.chkDisableRE.TabIndex = 12
        Me.chkDisableRE.Text = "Disable Registry Editor"
        '
        'chkDisableTM
        '
        Me.chkDisableTM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableTM.Location = New System.Drawing.Point(9, 7)
        Me.chkDisableTM.Name = "chkDisableTM"
        Me.chkDisableTM.Size = New System.Drawing.Size(129, 24)
        Me.chkDisableTM.TabIndex = 11
        Me.chkDisableTM.Text = "Disable Task Manager"
        '
        'tpOtherOptions
        '
        Me.tpOtherOptions.Controls.Add(Me.Panel5)
        Me.tpOtherOptions.Location = New System.Drawing.Point(4, 22)
        Me.tpOtherOptions.Name = "tpOtherOptions"
        Me.tpOtherOptions.Size = New System.Drawing.Size(294, 125)
        Me.tpOtherOptions.TabIndex = 2
        Me.tpOtherOptions.Text = "Other"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Window
        Me.Panel5.Controls.Add(Me.chkLoop)
        Me.Panel5.Controls.Add(Me.btnFindWav)
        Me.Panel5.Controls.Add(Me.txtWavFile)
        Me.Panel5.Controls.Add(Me.chkPlaySound)
        Me.Panel5.Controls.Add(Me.chkEveryDay)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(294, 125)
        Me.Panel5.TabIndex = 0
        '
        'chkLoop
        '
        Me.chkLoop.Enabled = False
        Me.chkLoop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkLoop.Location = New System.Drawing.Point(33, 95)
        Me.chkLoop.Name = "chkLoop"
        Me.chkLoop.Size = New System.Drawing.Size(78, 17)
        Me.chkLoop.TabIndex = 73
        Me.chkLoop.Text = "Play Loop"
        '
        'btnFindWav
        '
        Me.btnFindWav.Enabled = False
        Me.btnFindWav.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFindWav.Location = New System.Drawing.Point(247, 65)
        Me.btnFindWav.Name = "btnFindWav"
        Me.btnFindWav.Size = New System.Drawing.Size(32, 21)
        Me.btnFindWav.TabIndex = 72
        Me.btnFindWav.Text = "..."
        '
        'txtWavFile
        '
        Me.txtWavFile.BackColor = System.Drawing.SystemColors.Window
        Me.txtWavFile.Enabled = False
        Me.txtWavFile.Location = New System.Drawing.Point(31, 65)
        Me.txtWavFile.Name = "txtWavFile"
        Me.txtWavFile.Size = New System.Drawing.Size(211, 21)
        Me.txtWavFile.TabIndex = 71
        Me.txtWavFile.Text = ""
        '
        'chkPlaySound
        '
        Me.chkPlaySound.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPlaySound.Location = New System.Drawing.Point(17, 41)
        Me.chkPlaySound.Name = "chkPlaySound"
        Me.chkPlaySound.Size = New System.Drawing.Size(158, 17)
        Me.chkPlaySound.TabIndex = 70
        Me.chkPlaySound.Text = "Play Alarm Sound"
        '
        'chkEveryDay
        '
        Me.chkEveryDay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEveryDay.Location = New System.Drawing.Point(16, 12)
        Me.chkEveryDay.Name = "chkEveryDay"
        Me.chkEveryDay.Size = New System.Drawing.Size(170, 17)
        Me.chkEveryDay.TabIndex = 69
        Me.chkEveryDay.Text = "Start every day automatically"
        '
        'frmSettings
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(320, 193)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.TabControl1.ResumeLayout(False)
        Me.tpPWD.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.tpSecurity.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.tpOtherOptions.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
