Partial Public Class frmOEM
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnFindOEMPic As System.Windows.Forms.Button
    Friend WithEvents picOEM As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents lblManufacturer As System.Windows.Forms.Label
    Friend WithEvents txtManufacturer As System.Windows.Forms.TextBox
    Friend WithEvents txtSupportInfo As System.Windows.Forms.TextBox
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents OFDOEM As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnSaveOEM As System.Windows.Forms.Button
    Friend WithEvents btnRecOEM As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOEM))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnView = New System.Windows.Forms.Button()
        Me.btnRecOEM = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSaveOEM = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtModel = New System.Windows.Forms.TextBox()
        Me.lblModel = New System.Windows.Forms.Label()
        Me.lblManufacturer = New System.Windows.Forms.Label()
        Me.txtManufacturer = New System.Windows.Forms.TextBox()
        Me.txtSupportInfo = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnFindOEMPic = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.picOEM = New System.Windows.Forms.PictureBox()
        Me.OFDOEM = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnView, Me.btnRecOEM, Me.Label4, Me.btnSaveOEM, Me.GroupBox1, Me.GroupBox2})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 428)
        Me.Panel1.TabIndex = 0
        '
        'btnView
        '
        Me.btnView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnView.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnView.Location = New System.Drawing.Point(395, 254)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(103, 23)
        Me.btnView.TabIndex = 6
        Me.btnView.Text = "Preview..."
        '
        'btnRecOEM
        '
        Me.btnRecOEM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecOEM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRecOEM.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnRecOEM.Location = New System.Drawing.Point(395, 337)
        Me.btnRecOEM.Name = "btnRecOEM"
        Me.btnRecOEM.Size = New System.Drawing.Size(103, 23)
        Me.btnRecOEM.TabIndex = 7
        Me.btnRecOEM.Text = "Restore"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Bitmap)
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label4.Location = New System.Drawing.Point(367, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 193)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Would you like to customize the OEM(Original Equipment Manufacturer) informatio" & _
        "n of this computer? OK, just select a picture, fill in some information and cli" & _
        "ck save button. You can view it on [Control Panel]/[System]."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnSaveOEM
        '
        Me.btnSaveOEM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveOEM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveOEM.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnSaveOEM.Location = New System.Drawing.Point(395, 381)
        Me.btnSaveOEM.Name = "btnSaveOEM"
        Me.btnSaveOEM.Size = New System.Drawing.Size(103, 23)
        Me.btnSaveOEM.TabIndex = 8
        Me.btnSaveOEM.Text = "Save"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtModel, Me.lblModel, Me.lblManufacturer, Me.txtManufacturer, Me.txtSupportInfo})
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(17, 174)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(333, 238)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "OEM Info Settings"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 14)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Support Information"
        '
        'txtModel
        '
        Me.txtModel.Location = New System.Drawing.Point(103, 47)
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(206, 21)
        Me.txtModel.TabIndex = 4
        Me.txtModel.Text = ""
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.Location = New System.Drawing.Point(52, 52)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(34, 14)
        Me.lblModel.TabIndex = 3
        Me.lblModel.Text = "Model"
        '
        'lblManufacturer
        '
        Me.lblManufacturer.AutoSize = True
        Me.lblManufacturer.Location = New System.Drawing.Point(16, 24)
        Me.lblManufacturer.Name = "lblManufacturer"
        Me.lblManufacturer.Size = New System.Drawing.Size(70, 14)
        Me.lblManufacturer.TabIndex = 2
        Me.lblManufacturer.Text = "Manufacturer"
        '
        'txtManufacturer
        '
        Me.txtManufacturer.Location = New System.Drawing.Point(103, 20)
        Me.txtManufacturer.Name = "txtManufacturer"
        Me.txtManufacturer.Size = New System.Drawing.Size(206, 21)
        Me.txtManufacturer.TabIndex = 3
        Me.txtManufacturer.Text = ""
        '
        'txtSupportInfo
        '
        Me.txtSupportInfo.Location = New System.Drawing.Point(19, 98)
        Me.txtSupportInfo.Multiline = True
        Me.txtSupportInfo.Name = "txtSupportInfo"
        Me.txtSupportInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSupportInfo.Size = New System.Drawing.Size(290, 129)
        Me.txtSupportInfo.TabIndex = 5
        Me.txtSupportInfo.Text = ""
        Me.txtSupportInfo.WordWrap = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label3, Me.btnFindOEMPic, Me.Label2, Me.picOEM})
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(17, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(333, 153)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "OEM Logo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(185, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 14)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Picture Type: BMP"
        '
        'btnFindOEMPic
        '
        Me.btnFindOEMPic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFindOEMPic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFindOEMPic.Location = New System.Drawing.Point(203, 115)
        Me.btnFindOEMPic.Name = "btnFindOEMPic"
        Me.btnFindOEMPic.Size = New System.Drawing.Size(93, 23)
        Me.btnFindOEMPic.TabIndex = 1
        Me.btnFindOEMPic.Text = "Find Picture..."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(185, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Picture Size: 172*120 piexs"
        '
        'picOEM
        '
        Me.picOEM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picOEM.Location = New System.Drawing.Point(13, 22)
        Me.picOEM.Name = "picOEM"
        Me.picOEM.Size = New System.Drawing.Size(157, 120)
        Me.picOEM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picOEM.TabIndex = 0
        Me.picOEM.TabStop = False
        '
        'frmOEM
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmOEM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmOEM"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
