<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoRun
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAutoRun))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtnAdd = New System.Windows.Forms.Button
        Me.livAutoRun = New System.Windows.Forms.ListView
        Me.CHName = New System.Windows.Forms.ColumnHeader
        Me.CHLocation = New System.Windows.Forms.ColumnHeader
        Me.CHPath = New System.Windows.Forms.ColumnHeader
        Me.CHRegValue = New System.Windows.Forms.ColumnHeader
        Me.CHSubKey = New System.Windows.Forms.ColumnHeader
        Me.ILAutoRun = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnDelItem = New System.Windows.Forms.Button
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.BtnAdd, Me.livAutoRun, Me.Label1, Me.BtnSave, Me.BtnDelItem, Me.picMyXP1})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 428)
        Me.Panel1.TabIndex = 0
        '
        'BtnAdd
        '
        Me.BtnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnAdd.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAdd.Location = New System.Drawing.Point(256, 397)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(78, 23)
        Me.BtnAdd.TabIndex = 3
        Me.BtnAdd.Text = "Add..."
        '
        'livAutoRun
        '
        Me.livAutoRun.CheckBoxes = True
        Me.livAutoRun.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHName, Me.CHLocation, Me.CHPath, Me.CHRegValue, Me.CHSubKey})
        Me.livAutoRun.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.livAutoRun.ForeColor = System.Drawing.SystemColors.ControlText
        Me.livAutoRun.FullRowSelect = True
        Me.livAutoRun.GridLines = True
        Me.livAutoRun.HideSelection = False
        Me.livAutoRun.Location = New System.Drawing.Point(12, 42)
        Me.livAutoRun.MultiSelect = False
        Me.livAutoRun.Name = "livAutoRun"
        Me.livAutoRun.Size = New System.Drawing.Size(506, 347)
        Me.livAutoRun.SmallImageList = Me.ILAutoRun
        Me.livAutoRun.TabIndex = 2
        Me.livAutoRun.View = System.Windows.Forms.View.Details
        '
        'CHName
        '
        Me.CHName.Text = "Name"
        Me.CHName.Width = 160
        '
        'CHLocation
        '
        Me.CHLocation.Text = "Startup Location"
        Me.CHLocation.Width = 160
        '
        'CHPath
        '
        Me.CHPath.Text = "Path"
        Me.CHPath.Width = 0
        '
        'CHRegValue
        '
        Me.CHRegValue.Text = "Path"
        Me.CHRegValue.Width = 170
        '
        'CHSubKey
        '
        Me.CHSubKey.Text = "SubKey"
        Me.CHSubKey.Width = 0
        '
        'ILAutoRun
        '
        Me.ILAutoRun.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ILAutoRun.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILAutoRun.ImageStream = CType(resources.GetObject("ILAutoRun.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILAutoRun.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Bitmap)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(355, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "You can choose which programs start with Windows."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnSave
        '
        Me.BtnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSave.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSave.Location = New System.Drawing.Point(430, 397)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(78, 23)
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "Save"
        '
        'BtnDelItem
        '
        Me.BtnDelItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelItem.Enabled = False
        Me.BtnDelItem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelItem.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnDelItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDelItem.Location = New System.Drawing.Point(343, 397)
        Me.BtnDelItem.Name = "BtnDelItem"
        Me.BtnDelItem.Size = New System.Drawing.Size(78, 23)
        Me.BtnDelItem.TabIndex = 4
        Me.BtnDelItem.Text = "Delete"
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(24, 395)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 26)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 32
        Me.picMyXP1.TabStop = False
        '
        'frmAutoRun
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmAutoRun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents ILAutoRun As System.Windows.Forms.ImageList
    Public WithEvents livAutoRun As System.Windows.Forms.ListView
    Friend WithEvents CHName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHSubKey As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHLocation As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHRegValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnDelItem As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
End Class
