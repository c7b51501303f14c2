Partial Public Class frmRegister
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnBuyNow As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PBRemainTime As System.Windows.Forms.ProgressBar
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BtnRegistry As System.Windows.Forms.Button
    Friend WithEvents txt1 As System.Windows.Forms.TextBox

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
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PBRemainTime = New System.Windows.Forms.ProgressBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt4 = New System.Windows.Forms.TextBox
        Me.txt3 = New System.Windows.Forms.TextBox
        Me.txt2 = New System.Windows.Forms.TextBox
        Me.txt1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnRegistry = New System.Windows.Forms.Button
        Me.BtnBuyNow = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(123, 25)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(259, 21)
        Me.txtUserName.TabIndex = 0
        Me.txtUserName.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.Label6, Me.Label3, Me.PBRemainTime, Me.GroupBox1})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(461, 296)
        Me.Panel1.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(31, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(260, 14)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Upgrades will be FREE forever for registered users!"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(20, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(420, 42)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "    If you paid the WinXP Manager registration fee and received a registration co" & _
        "de the author or an authorized reseller, please enter your name and registratio" & _
        "n code here EXACTLY as they appear in the instructions."
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(19, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(424, 57)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "    If you have not yet paid the winXP Manager registration fee, you have 10-Day" & _
        " or 15-Use trial, and some important features are disabled. The registration fee" & _
        " is only $29.95. You can click BUY NOW button to make an online secure purchase," & _
        " you will receive Registration Code right away!"
        '
        'PBRemainTime
        '
        Me.PBRemainTime.Location = New System.Drawing.Point(17, 281)
        Me.PBRemainTime.Maximum = 20
        Me.PBRemainTime.Name = "PBRemainTime"
        Me.PBRemainTime.Size = New System.Drawing.Size(432, 12)
        Me.PBRemainTime.Step = 1
        Me.PBRemainTime.TabIndex = 20
        Me.PBRemainTime.Value = 20
        Me.PBRemainTime.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label8, Me.Label7, Me.Label1, Me.txt4, Me.txt3, Me.txt2, Me.txt1, Me.txtUserName, Me.Label4, Me.Label2, Me.BtnRegistry, Me.BtnBuyNow})
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(17, 142)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(429, 137)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Registration infomation"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(320, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(8, 14)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "-"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(249, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(8, 14)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "-"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(181, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 14)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "-"
        '
        'txt4
        '
        Me.txt4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt4.Location = New System.Drawing.Point(330, 70)
        Me.txt4.MaxLength = 5
        Me.txt4.Name = "txt4"
        Me.txt4.Size = New System.Drawing.Size(52, 21)
        Me.txt4.TabIndex = 25
        Me.txt4.Text = ""
        '
        'txt3
        '
        Me.txt3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt3.Location = New System.Drawing.Point(261, 70)
        Me.txt3.MaxLength = 5
        Me.txt3.Name = "txt3"
        Me.txt3.Size = New System.Drawing.Size(52, 21)
        Me.txt3.TabIndex = 24
        Me.txt3.Text = ""
        '
        'txt2
        '
        Me.txt2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt2.Location = New System.Drawing.Point(192, 70)
        Me.txt2.MaxLength = 5
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(52, 21)
        Me.txt2.TabIndex = 23
        Me.txt2.Text = ""
        '
        'txt1
        '
        Me.txt1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt1.Location = New System.Drawing.Point(123, 70)
        Me.txt1.MaxLength = 5
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(52, 21)
        Me.txt1.TabIndex = 22
        Me.txt1.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(55, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 14)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Your Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 14)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Registration Code"
        '
        'BtnRegistry
        '
        Me.BtnRegistry.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRegistry.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnRegistry.Location = New System.Drawing.Point(242, 106)
        Me.BtnRegistry.Name = "BtnRegistry"
        Me.BtnRegistry.Size = New System.Drawing.Size(89, 23)
        Me.BtnRegistry.TabIndex = 20
        Me.BtnRegistry.Text = "Activate"
        '
        'BtnBuyNow
        '
        Me.BtnBuyNow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBuyNow.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnBuyNow.Location = New System.Drawing.Point(106, 106)
        Me.BtnBuyNow.Name = "BtnBuyNow"
        Me.BtnBuyNow.Size = New System.Drawing.Size(83, 23)
        Me.BtnBuyNow.TabIndex = 21
        Me.BtnBuyNow.Text = "Buy Now"
        '
        'frmRegistry
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(461, 296)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmRegistry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
