Partial Class frmEncrypt
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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
    Friend WithEvents btnDecryptData As System.Windows.Forms.Button
    Friend WithEvents btnEncryptData As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CHFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHResult As System.Windows.Forms.ColumnHeader
    Friend WithEvents livSelFile As System.Windows.Forms.ListView
    Friend WithEvents sbEncrypt As System.Windows.Forms.StatusBar
    Friend WithEvents sbpDec As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpProgressbar As System.Windows.Forms.StatusBarPanel
    Friend WithEvents pbEncrypt As System.Windows.Forms.ProgressBar
    Friend WithEvents ILEncrypt As System.Windows.Forms.ImageList
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkAutoClose As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEncrypt))
        Me.livSelFile = New System.Windows.Forms.ListView()
        Me.CHFile = New System.Windows.Forms.ColumnHeader()
        Me.CHResult = New System.Windows.Forms.ColumnHeader()
        Me.ILEncrypt = New System.Windows.Forms.ImageList(Me.components)
        Me.sbEncrypt = New System.Windows.Forms.StatusBar()
        Me.sbpDec = New System.Windows.Forms.StatusBarPanel()
        Me.sbpProgressbar = New System.Windows.Forms.StatusBarPanel()
        Me.btnDecryptData = New System.Windows.Forms.Button()
        Me.btnEncryptData = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pbEncrypt = New System.Windows.Forms.ProgressBar()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.chkAutoClose = New System.Windows.Forms.CheckBox()
        CType(Me.sbpDec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpProgressbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'livSelFile
        '
        Me.livSelFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.livSelFile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHFile, Me.CHResult})
        Me.livSelFile.FullRowSelect = True
        Me.livSelFile.Location = New System.Drawing.Point(5, 30)
        Me.livSelFile.Name = "livSelFile"
        Me.livSelFile.Size = New System.Drawing.Size(424, 189)
        Me.livSelFile.SmallImageList = Me.ILEncrypt
        Me.livSelFile.TabIndex = 0
        Me.livSelFile.View = System.Windows.Forms.View.Details
        '
        'CHFile
        '
        Me.CHFile.Text = "File"
        Me.CHFile.Width = 310
        '
        'CHResult
        '
        Me.CHResult.Text = "Result"
        Me.CHResult.Width = 90
        '
        'ILEncrypt
        '
        Me.ILEncrypt.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILEncrypt.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILEncrypt.ImageStream = CType(resources.GetObject("ILEncrypt.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILEncrypt.TransparentColor = System.Drawing.Color.Transparent
        '
        'sbEncrypt
        '
        Me.sbEncrypt.Location = New System.Drawing.Point(0, 253)
        Me.sbEncrypt.Name = "sbEncrypt"
        Me.sbEncrypt.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpDec, Me.sbpProgressbar})
        Me.sbEncrypt.ShowPanels = True
        Me.sbEncrypt.Size = New System.Drawing.Size(434, 20)
        Me.sbEncrypt.TabIndex = 1
        '
        'sbpDec
        '
        Me.sbpDec.Width = 320
        '
        'sbpProgressbar
        '
        Me.sbpProgressbar.Width = 125
        '
        'btnDecryptData
        '
        Me.btnDecryptData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDecryptData.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDecryptData.Location = New System.Drawing.Point(344, 225)
        Me.btnDecryptData.Name = "btnDecryptData"
        Me.btnDecryptData.Size = New System.Drawing.Size(80, 23)
        Me.btnDecryptData.TabIndex = 7
        Me.btnDecryptData.Text = "Decrypt"
        '
        'btnEncryptData
        '
        Me.btnEncryptData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEncryptData.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEncryptData.Location = New System.Drawing.Point(258, 225)
        Me.btnEncryptData.Name = "btnEncryptData"
        Me.btnEncryptData.Size = New System.Drawing.Size(80, 23)
        Me.btnEncryptData.TabIndex = 6
        Me.btnEncryptData.Text = "Encrypt"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "The Selected Files"
        '
        'pbEncrypt
        '
        Me.pbEncrypt.Location = New System.Drawing.Point(324, 258)
        Me.pbEncrypt.Name = "pbEncrypt"
        Me.pbEncrypt.Size = New System.Drawing.Size(108, 13)
        Me.pbEncrypt.TabIndex = 9
        Me.pbEncrypt.Visible = False
        '
        'btnBack
        '
        Me.btnBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBack.Location = New System.Drawing.Point(156, 225)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(80, 23)
        Me.btnBack.TabIndex = 10
        Me.btnBack.Text = "< Back"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(5, 221)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(135, 31)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'chkAutoClose
        '
        Me.chkAutoClose.Checked = True
        Me.chkAutoClose.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoClose.Location = New System.Drawing.Point(272, 9)
        Me.chkAutoClose.Name = "chkAutoClose"
        Me.chkAutoClose.Size = New System.Drawing.Size(152, 14)
        Me.chkAutoClose.TabIndex = 12
        Me.chkAutoClose.Text = "Close program when done"
        '
        'frmEncrypt
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(434, 273)
        Me.Controls.Add(Me.chkAutoClose)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.pbEncrypt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDecryptData)
        Me.Controls.Add(Me.btnEncryptData)
        Me.Controls.Add(Me.sbEncrypt)
        Me.Controls.Add(Me.livSelFile)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmEncrypt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Encrypt / Decrypt File v1.2"
        CType(Me.sbpDec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpProgressbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
