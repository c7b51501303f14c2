Partial Class frmCheckFav
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents livCheckFav As System.Windows.Forms.ListView
    Friend WithEvents CHFavItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHURL As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHValidity As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnCheck As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents CHFullPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CHIP As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnIPtoDisk As System.Windows.Forms.Button
    Friend WithEvents btnManual As System.Windows.Forms.Button
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTimeOut As System.Windows.Forms.CheckBox
    Friend WithEvents nudTimeOut As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ILFavIE As System.Windows.Forms.ImageList
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCheckFav))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudTimeOut = New System.Windows.Forms.NumericUpDown()
        Me.chkTimeOut = New System.Windows.Forms.CheckBox()
        Me.picMyXP1 = New System.Windows.Forms.PictureBox()
        Me.btnManual = New System.Windows.Forms.Button()
        Me.btnIPtoDisk = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.btnCheck = New System.Windows.Forms.Button()
        Me.livCheckFav = New System.Windows.Forms.ListView()
        Me.CHFavItem = New System.Windows.Forms.ColumnHeader()
        Me.CHURL = New System.Windows.Forms.ColumnHeader()
        Me.CHIP = New System.Windows.Forms.ColumnHeader()
        Me.CHValidity = New System.Windows.Forms.ColumnHeader()
        Me.CHFullPath = New System.Windows.Forms.ColumnHeader()
        Me.ILFavIE = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudTimeOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.picMyXP1, Me.btnManual, Me.btnIPtoDisk, Me.Label1, Me.BtnDelete, Me.btnCheck, Me.livCheckFav})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 428)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label3, Me.nudTimeOut, Me.chkTimeOut})
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, 67)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(510, 44)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Checking Settings"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(359, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "ms"
        '
        'nudTimeOut
        '
        Me.nudTimeOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudTimeOut.Enabled = False
        Me.nudTimeOut.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudTimeOut.Location = New System.Drawing.Point(275, 15)
        Me.nudTimeOut.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.nudTimeOut.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudTimeOut.Name = "nudTimeOut"
        Me.nudTimeOut.Size = New System.Drawing.Size(78, 21)
        Me.nudTimeOut.TabIndex = 2
        Me.nudTimeOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTimeOut.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'chkTimeOut
        '
        Me.chkTimeOut.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTimeOut.Location = New System.Drawing.Point(103, 14)
        Me.chkTimeOut.Name = "chkTimeOut"
        Me.chkTimeOut.Size = New System.Drawing.Size(176, 24)
        Me.chkTimeOut.TabIndex = 1
        Me.chkTimeOut.Text = "The timeout of checking URL"
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(24, 395)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 26)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 33
        Me.picMyXP1.TabStop = False
        '
        'btnManual
        '
        Me.btnManual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnManual.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnManual.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnManual.Location = New System.Drawing.Point(343, 399)
        Me.btnManual.Name = "btnManual"
        Me.btnManual.Size = New System.Drawing.Size(84, 23)
        Me.btnManual.TabIndex = 6
        Me.btnManual.Text = "Edit Hosts..."
        '
        'btnIPtoDisk
        '
        Me.btnIPtoDisk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIPtoDisk.Enabled = False
        Me.btnIPtoDisk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnIPtoDisk.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnIPtoDisk.Location = New System.Drawing.Point(254, 399)
        Me.btnIPtoDisk.Name = "btnIPtoDisk"
        Me.btnIPtoDisk.Size = New System.Drawing.Size(84, 23)
        Me.btnIPtoDisk.TabIndex = 5
        Me.btnIPtoDisk.Text = "Save IP"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(10, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(509, 61)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "    Some URLs in your favorites list will become invalid over time - here you ca" & _
            "n automatically check for invalid URLs. When you logon to a host server, the sys" & _
            "tem looks for a corresponding IP in the Hosts File. If none are found, the syste" & _
            "m will request the IP from the DNS via the Internet. After this check you can ch" & _
            "oose 'Save IP' to improve internet performance."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnDelete
        '
        Me.BtnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelete.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnDelete.Location = New System.Drawing.Point(432, 399)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(84, 23)
        Me.BtnDelete.TabIndex = 7
        Me.BtnDelete.Text = "Delete"
        '
        'btnCheck
        '
        Me.btnCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCheck.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnCheck.Location = New System.Drawing.Point(165, 399)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(84, 23)
        Me.btnCheck.TabIndex = 4
        Me.btnCheck.Text = "Start Check"
        '
        'livCheckFav
        '
        Me.livCheckFav.CheckBoxes = True
        Me.livCheckFav.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHFavItem, Me.CHURL, Me.CHIP, Me.CHValidity, Me.CHFullPath})
        Me.livCheckFav.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.livCheckFav.FullRowSelect = True
        Me.livCheckFav.GridLines = True
        Me.livCheckFav.Location = New System.Drawing.Point(10, 120)
        Me.livCheckFav.MultiSelect = False
        Me.livCheckFav.Name = "livCheckFav"
        Me.livCheckFav.Size = New System.Drawing.Size(508, 272)
        Me.livCheckFav.TabIndex = 3
        Me.livCheckFav.View = System.Windows.Forms.View.Details
        '
        'CHFavItem
        '
        Me.CHFavItem.Text = "Name"
        Me.CHFavItem.Width = 140
        '
        'CHURL
        '
        Me.CHURL.Text = "URL"
        Me.CHURL.Width = 100
        '
        'CHIP
        '
        Me.CHIP.Text = "IP"
        Me.CHIP.Width = 95
        '
        'CHValidity
        '
        Me.CHValidity.Text = "Server Response"
        Me.CHValidity.Width = 150
        '
        'CHFullPath
        '
        Me.CHFullPath.Width = 0
        '
        'ILFavIE
        '
        Me.ILFavIE.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ILFavIE.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILFavIE.ImageStream = CType(resources.GetObject("ILFavIE.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILFavIE.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmCheckFav
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCheckFav"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.nudTimeOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
