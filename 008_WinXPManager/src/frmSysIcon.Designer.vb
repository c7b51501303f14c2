Partial Class frmSysIcon
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSysIcon))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.livTemp = New System.Windows.Forms.ListView()
        Me.ILDrv = New System.Windows.Forms.ImageList(Me.components)
        Me.livLogicalDrvIcon = New System.Windows.Forms.ListView()
        Me.CHName = New System.Windows.Forms.ColumnHeader()
        Me.btnChangeIcon = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboIconBPP = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboIconSize = New System.Windows.Forms.ComboBox()
        Me.chkShellIconBPP = New System.Windows.Forms.CheckBox()
        Me.chkShellIconSize = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.trkDesktopIconCache = New System.Windows.Forms.TrackBar()
        Me.btnReSysIcon = New System.Windows.Forms.Button()
        Me.btnSaveSysIcon = New System.Windows.Forms.Button()
        Me.picMyXP1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.trkDesktopIconCache, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(337, 556)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 27)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Button1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.livTemp, Me.livLogicalDrvIcon, Me.btnChangeIcon})
        Me.GroupBox1.Location = New System.Drawing.Point(14, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 234)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Change the Icon for a Specific Drive Letter"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Bitmap)
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label2.Location = New System.Drawing.Point(169, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(313, 97)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "    This setting allows you to change the icon shown in Explorer for a specific d" & _
        "rive letter. It is supported by WindowsXP Sp1 or greater."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'livTemp
        '
        Me.livTemp.LargeImageList = Me.ILDrv
        Me.livTemp.Location = New System.Drawing.Point(212, 147)
        Me.livTemp.Name = "livTemp"
        Me.livTemp.Size = New System.Drawing.Size(80, 60)
        Me.livTemp.TabIndex = 6
        '
        'ILDrv
        '
        Me.ILDrv.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILDrv.ImageSize = New System.Drawing.Size(32, 32)
        Me.ILDrv.TransparentColor = System.Drawing.Color.Transparent
        '
        'livLogicalDrvIcon
        '
        Me.livLogicalDrvIcon.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHName})
        Me.livLogicalDrvIcon.FullRowSelect = True
        Me.livLogicalDrvIcon.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livLogicalDrvIcon.Location = New System.Drawing.Point(13, 22)
        Me.livLogicalDrvIcon.MultiSelect = False
        Me.livLogicalDrvIcon.Name = "livLogicalDrvIcon"
        Me.livLogicalDrvIcon.Size = New System.Drawing.Size(123, 202)
        Me.livLogicalDrvIcon.SmallImageList = Me.ILDrv
        Me.livLogicalDrvIcon.TabIndex = 0
        Me.livLogicalDrvIcon.View = System.Windows.Forms.View.Details
        '
        'CHName
        '
        Me.CHName.Text = "Drive Letter"
        Me.CHName.Width = 100
        '
        'btnChangeIcon
        '
        Me.btnChangeIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeIcon.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeIcon.Location = New System.Drawing.Point(349, 164)
        Me.btnChangeIcon.Name = "btnChangeIcon"
        Me.btnChangeIcon.Size = New System.Drawing.Size(101, 25)
        Me.btnChangeIcon.TabIndex = 2
        Me.btnChangeIcon.Text = "Find Icon..."
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label15, Me.cboIconBPP, Me.Label14, Me.cboIconSize, Me.chkShellIconBPP, Me.chkShellIconSize, Me.GroupBox2, Me.btnReSysIcon, Me.btnSaveSysIcon, Me.picMyXP1, Me.Label3, Me.GroupBox1})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 428)
        Me.Panel1.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label15.Location = New System.Drawing.Point(448, 355)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 14)
        Me.Label15.TabIndex = 142
        Me.Label15.Text = "Bits"
        '
        'cboIconBPP
        '
        Me.cboIconBPP.Enabled = False
        Me.cboIconBPP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboIconBPP.Items.AddRange(New Object() {"4", "8", "16", "24"})
        Me.cboIconBPP.Location = New System.Drawing.Point(403, 352)
        Me.cboIconBPP.Name = "cboIconBPP"
        Me.cboIconBPP.Size = New System.Drawing.Size(43, 21)
        Me.cboIconBPP.TabIndex = 141
        Me.cboIconBPP.Text = "16"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(217, 354)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 14)
        Me.Label14.TabIndex = 140
        Me.Label14.Text = "Pixels"
        '
        'cboIconSize
        '
        Me.cboIconSize.Enabled = False
        Me.cboIconSize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboIconSize.Items.AddRange(New Object() {"16", "24", "32", "48"})
        Me.cboIconSize.Location = New System.Drawing.Point(170, 351)
        Me.cboIconSize.Name = "cboIconSize"
        Me.cboIconSize.Size = New System.Drawing.Size(43, 21)
        Me.cboIconSize.TabIndex = 139
        Me.cboIconSize.Text = "32"
        '
        'chkShellIconBPP
        '
        Me.chkShellIconBPP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkShellIconBPP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkShellIconBPP.Location = New System.Drawing.Point(284, 352)
        Me.chkShellIconBPP.Name = "chkShellIconBPP"
        Me.chkShellIconBPP.Size = New System.Drawing.Size(114, 21)
        Me.chkShellIconBPP.TabIndex = 138
        Me.chkShellIconBPP.Text = "Change Icon Colors"
        '
        'chkShellIconSize
        '
        Me.chkShellIconSize.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkShellIconSize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkShellIconSize.Location = New System.Drawing.Point(40, 351)
        Me.chkShellIconSize.Name = "chkShellIconSize"
        Me.chkShellIconSize.Size = New System.Drawing.Size(124, 21)
        Me.chkShellIconSize.TabIndex = 137
        Me.chkShellIconSize.Text = "Size of Desktop Icons "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label8, Me.Label9, Me.trkDesktopIconCache})
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupBox2.Location = New System.Drawing.Point(14, 249)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(504, 90)
        Me.GroupBox2.TabIndex = 136
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Change System Icon Cache"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.ForeColor = System.Drawing.Color.FromARGB(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 59)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "If you desktop icons are redrawing too frequently or are corrupt, it could be bec" & _
        "ause the icon cache is full. Try increasing the size by changing this setting."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(245, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 14)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Small"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(471, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 14)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Big"
        '
        'trkDesktopIconCache
        '
        Me.trkDesktopIconCache.AutoSize = False
        Me.trkDesktopIconCache.LargeChange = 1
        Me.trkDesktopIconCache.Location = New System.Drawing.Point(273, 29)
        Me.trkDesktopIconCache.Maximum = 31
        Me.trkDesktopIconCache.Minimum = 1
        Me.trkDesktopIconCache.Name = "trkDesktopIconCache"
        Me.trkDesktopIconCache.Size = New System.Drawing.Size(194, 45)
        Me.trkDesktopIconCache.TabIndex = 0
        Me.trkDesktopIconCache.Value = 1
        '
        'btnReSysIcon
        '
        Me.btnReSysIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReSysIcon.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReSysIcon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnReSysIcon.Location = New System.Drawing.Point(336, 397)
        Me.btnReSysIcon.Name = "btnReSysIcon"
        Me.btnReSysIcon.Size = New System.Drawing.Size(80, 23)
        Me.btnReSysIcon.TabIndex = 135
        Me.btnReSysIcon.Text = "Restore"
        '
        'btnSaveSysIcon
        '
        Me.btnSaveSysIcon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveSysIcon.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveSysIcon.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.btnSaveSysIcon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveSysIcon.Location = New System.Drawing.Point(427, 397)
        Me.btnSaveSysIcon.Name = "btnSaveSysIcon"
        Me.btnSaveSysIcon.Size = New System.Drawing.Size(79, 23)
        Me.btnSaveSysIcon.TabIndex = 134
        Me.btnSaveSysIcon.Text = "Save"
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(33, 393)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(116, 27)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 52
        Me.picMyXP1.TabStop = False
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(21, 388)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(489, 3)
        Me.Label3.TabIndex = 51
        '
        'frmSysIcon
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1, Me.Button1})
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSysIcon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.trkDesktopIconCache, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
    Friend WithEvents chkShellIconBPP As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkShellIconSize As System.Windows.Forms.CheckBox
    Friend WithEvents cboIconSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboIconBPP As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents trkDesktopIconCache As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ILDrv As System.Windows.Forms.ImageList
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnSaveSysIcon As System.Windows.Forms.Button
    Friend WithEvents CHName As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnReSysIcon As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents livTemp As System.Windows.Forms.ListView
    Friend WithEvents livLogicalDrvIcon As System.Windows.Forms.ListView
    Friend WithEvents btnChangeIcon As System.Windows.Forms.Button
End Class
