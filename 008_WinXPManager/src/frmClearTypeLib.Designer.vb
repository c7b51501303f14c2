Partial Class frmClearTypeLib
#Region " Windows 窗体代码 "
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
    Friend WithEvents ILTypeLib As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAnalyze As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents CHSubKeyName As System.Windows.Forms.ColumnHeader
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents CHSatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CHFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents livTypeLib As System.Windows.Forms.ListView
    Friend WithEvents CHVer As System.Windows.Forms.ColumnHeader
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmClearTypeLib))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAnalyze = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.livTypeLib = New System.Windows.Forms.ListView()
        Me.CHName = New System.Windows.Forms.ColumnHeader()
        Me.CHVer = New System.Windows.Forms.ColumnHeader()
        Me.CHSatus = New System.Windows.Forms.ColumnHeader()
        Me.CHFile = New System.Windows.Forms.ColumnHeader()
        Me.CHSubKeyName = New System.Windows.Forms.ColumnHeader()
        Me.ILTypeLib = New System.Windows.Forms.ImageList(Me.components)
        Me.picMyXP1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.btnAnalyze, Me.btnDel, Me.livTypeLib, Me.picMyXP1})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 428)
        Me.Panel1.TabIndex = 0
        '
        'btnAnalyze
        '
        Me.btnAnalyze.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnalyze.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAnalyze.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnAnalyze.Location = New System.Drawing.Point(292, 397)
        Me.btnAnalyze.Name = "btnAnalyze"
        Me.btnAnalyze.Size = New System.Drawing.Size(103, 23)
        Me.btnAnalyze.TabIndex = 1
        Me.btnAnalyze.Text = "Analyze"
        '
        'btnDel
        '
        Me.btnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDel.Enabled = False
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDel.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnDel.Location = New System.Drawing.Point(406, 397)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(103, 23)
        Me.btnDel.TabIndex = 2
        Me.btnDel.Text = "Delete"
        '
        'livTypeLib
        '
        Me.livTypeLib.CheckBoxes = True
        Me.livTypeLib.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHName, Me.CHVer, Me.CHSatus, Me.CHFile, Me.CHSubKeyName})
        Me.livTypeLib.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.livTypeLib.FullRowSelect = True
        Me.livTypeLib.GridLines = True
        Me.livTypeLib.Location = New System.Drawing.Point(15, 54)
        Me.livTypeLib.MultiSelect = False
        Me.livTypeLib.Name = "livTypeLib"
        Me.livTypeLib.Size = New System.Drawing.Size(500, 335)
        Me.livTypeLib.SmallImageList = Me.ILTypeLib
        Me.livTypeLib.TabIndex = 0
        Me.livTypeLib.View = System.Windows.Forms.View.Details
        '
        'CHName
        '
        Me.CHName.Text = "Type-Library and Class Name"
        Me.CHName.Width = 180
        '
        'CHVer
        '
        Me.CHVer.Text = "Version"
        Me.CHVer.Width = 50
        '
        'CHSatus
        '
        Me.CHSatus.Text = "Status"
        Me.CHSatus.Width = 50
        '
        'CHFile
        '
        Me.CHFile.Text = "File"
        Me.CHFile.Width = 195
        '
        'CHSubKeyName
        '
        Me.CHSubKeyName.Text = ""
        Me.CHSubKeyName.Width = 0
        '
        'ILTypeLib
        '
        Me.ILTypeLib.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ILTypeLib.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILTypeLib.ImageStream = CType(resources.GetObject("ILTypeLib.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILTypeLib.TransparentColor = System.Drawing.Color.Transparent
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(18, 394)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 26)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 134
        Me.picMyXP1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Bitmap)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(14, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(502, 38)
        Me.Label1.TabIndex = 135
        Me.Label1.Text = "      Here you can easily find invalid OLE Classes (including type library and Cla" & _
        "ss ID) in your Registry, system performance will be improved after you delete t" & _
        "hese invalid OLE Classes."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmClearTypeLib
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmClearTypeLib"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
