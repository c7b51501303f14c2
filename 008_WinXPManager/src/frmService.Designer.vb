<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmService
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
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSaveService As System.Windows.Forms.Button
    Friend WithEvents btnRecover As System.Windows.Forms.Button
    Friend WithEvents ILServices As System.Windows.Forms.ImageList
    Friend WithEvents livCustom As System.Windows.Forms.ListView
    Friend WithEvents CHCustomDec As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHCustomStartup As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHCustomStaus As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHCustomName As System.Windows.Forms.ColumnHeader
    Friend WithEvents livRecommend As System.Windows.Forms.ListView
    Friend WithEvents CHDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHStartup As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHStaus As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TimRecommendTip As System.Windows.Forms.Timer
    Friend WithEvents TimCustomTip As System.Windows.Forms.Timer
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmService))
        Me.ILServices = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.livCustom = New System.Windows.Forms.ListView
        Me.CHCustomDec = New System.Windows.Forms.ColumnHeader
        Me.CHCustomStartup = New System.Windows.Forms.ColumnHeader
        Me.CHCustomStaus = New System.Windows.Forms.ColumnHeader
        Me.CHCustomName = New System.Windows.Forms.ColumnHeader
        Me.livRecommend = New System.Windows.Forms.ListView
        Me.CHDescription = New System.Windows.Forms.ColumnHeader
        Me.CHStartup = New System.Windows.Forms.ColumnHeader
        Me.CHStaus = New System.Windows.Forms.ColumnHeader
        Me.CHName = New System.Windows.Forms.ColumnHeader
        Me.btnRecover = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.BtnSaveService = New System.Windows.Forms.Button
        Me.TimRecommendTip = New System.Windows.Forms.Timer(Me.components)
        Me.TimCustomTip = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ILServices
        '
        Me.ILServices.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILServices.ImageStream = CType(resources.GetObject("ILServices.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILServices.TransparentColor = System.Drawing.Color.Black
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.livCustom)
        Me.Panel1.Controls.Add(Me.livRecommend)
        Me.Panel1.Controls.Add(Me.btnRecover)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.picMyXP1)
        Me.Panel1.Controls.Add(Me.BtnSaveService)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 428)
        Me.Panel1.TabIndex = 0
        '
        'livCustom
        '
        Me.livCustom.CheckBoxes = True
        Me.livCustom.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHCustomDec, Me.CHCustomStartup, Me.CHCustomStaus, Me.CHCustomName})
        Me.livCustom.FullRowSelect = True
        Me.livCustom.GridLines = True
        Me.livCustom.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livCustom.Location = New System.Drawing.Point(15, 148)
        Me.livCustom.Name = "livCustom"
        Me.livCustom.Size = New System.Drawing.Size(503, 243)
        Me.livCustom.TabIndex = 31
        Me.livCustom.View = System.Windows.Forms.View.Details
        '
        'CHCustomDec
        '
        Me.CHCustomDec.Text = "User Preferences"
        Me.CHCustomDec.Width = 260
        '
        'CHCustomStartup
        '
        Me.CHCustomStartup.Text = "Startup Type"
        Me.CHCustomStartup.Width = 75
        '
        'CHCustomStaus
        '
        Me.CHCustomStaus.Text = "Status"
        '
        'CHCustomName
        '
        Me.CHCustomName.Text = "Service Name"
        Me.CHCustomName.Width = 85
        '
        'livRecommend
        '
        Me.livRecommend.CheckBoxes = True
        Me.livRecommend.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHDescription, Me.CHStartup, Me.CHStaus, Me.CHName})
        Me.livRecommend.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.livRecommend.FullRowSelect = True
        Me.livRecommend.GridLines = True
        Me.livRecommend.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livRecommend.Location = New System.Drawing.Point(15, 47)
        Me.livRecommend.Name = "livRecommend"
        Me.livRecommend.Size = New System.Drawing.Size(503, 92)
        Me.livRecommend.TabIndex = 30
        Me.livRecommend.View = System.Windows.Forms.View.Details
        '
        'CHDescription
        '
        Me.CHDescription.Text = "Disable Recommended (unless needed)"
        Me.CHDescription.Width = 260
        '
        'CHStartup
        '
        Me.CHStartup.Text = "Startup Type"
        Me.CHStartup.Width = 75
        '
        'CHStaus
        '
        Me.CHStaus.Text = "Status"
        '
        'CHName
        '
        Me.CHName.Text = "Service Name"
        Me.CHName.Width = 90
        '
        'btnRecover
        '
        Me.btnRecover.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecover.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRecover.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRecover.Location = New System.Drawing.Point(358, 398)
        Me.btnRecover.Name = "btnRecover"
        Me.btnRecover.Size = New System.Drawing.Size(78, 23)
        Me.btnRecover.TabIndex = 3
        Me.btnRecover.Text = "Restore"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(15, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(508, 32)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Easily tune up services that start with Windows to improve system performance and " & _
            "security."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(24, 395)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 26)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 19
        Me.picMyXP1.TabStop = False
        '
        'BtnSaveService
        '
        Me.BtnSaveService.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveService.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveService.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveService.Location = New System.Drawing.Point(441, 398)
        Me.BtnSaveService.Name = "BtnSaveService"
        Me.BtnSaveService.Size = New System.Drawing.Size(78, 23)
        Me.BtnSaveService.TabIndex = 4
        Me.BtnSaveService.Text = "Apply"
        '
        'TimRecommendTip
        '
        '
        'TimCustomTip
        '
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 200
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 40
        '
        'frmService
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmService"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
