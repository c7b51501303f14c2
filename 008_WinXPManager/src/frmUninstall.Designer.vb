Partial Class frmUninstall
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

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUninstall))
        Me.ilUninstall = New System.Windows.Forms.ImageList(Me.components)
        Me.ilCleanMSI = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.UnMessenger = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnShowAll = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnDelKey = New System.Windows.Forms.Button
        Me.livUninstall = New System.Windows.Forms.ListView
        Me.CHName = New System.Windows.Forms.ColumnHeader
        Me.CHUninstallString = New System.Windows.Forms.ColumnHeader
        Me.CHSubKeyName = New System.Windows.Forms.ColumnHeader
        Me.BtnDelProgram = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.livWICleanUp = New System.Windows.Forms.ListView
        Me.colProductName = New System.Windows.Forms.ColumnHeader
        Me.colVersion = New System.Windows.Forms.ColumnHeader
        Me.colUser = New System.Windows.Forms.ColumnHeader
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.ilTab = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ilUninstall
        '
        Me.ilUninstall.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilUninstall.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilUninstall.ImageStream = CType(resources.GetObject("ilUninstall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilUninstall.TransparentColor = System.Drawing.Color.Transparent
        '
        'ilCleanMSI
        '
        Me.ilCleanMSI.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilCleanMSI.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilCleanMSI.ImageStream = CType(resources.GetObject("ilCleanMSI.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilCleanMSI.TransparentColor = System.Drawing.Color.Transparent
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ilTab
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(530, 428)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(522, 397)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Uninstaller"
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox2, Me.GroupBox1, Me.Label1, Me.BtnDelKey, Me.livUninstall, Me.BtnDelProgram})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(522, 397)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.UnMessenger, Me.Label3})
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 330)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(505, 59)
        Me.GroupBox2.TabIndex = 161
        Me.GroupBox2.TabStop = False
        '
        'UnMessenger
        '
        Me.UnMessenger.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UnMessenger.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.UnMessenger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UnMessenger.Location = New System.Drawing.Point(369, 21)
        Me.UnMessenger.Name = "UnMessenger"
        Me.UnMessenger.Size = New System.Drawing.Size(124, 23)
        Me.UnMessenger.TabIndex = 4
        Me.UnMessenger.Text = "Uninstall Messenger"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Bitmap)
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(11, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(340, 37)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "       If you do not need Microsoft Messenger, here you can uninstall it entir" & _
        "ely."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.btnShowAll, Me.Label2})
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 267)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(505, 59)
        Me.GroupBox1.TabIndex = 160
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(61, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(297, 37)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "By default, <Add/Remove Windows Componetns> hides some deletable components (i.e" & _
        ". Media Player, Automatic Updates...). Here you can force it to list all componen" & _
        "ts."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnShowAll
        '
        Me.btnShowAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnShowAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnShowAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnShowAll.Location = New System.Drawing.Point(369, 21)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(124, 23)
        Me.btnShowAll.TabIndex = 3
        Me.btnShowAll.Text = "Force Showing All"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Bitmap)
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(10, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 37)
        Me.Label2.TabIndex = 0
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Bitmap)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label1.Location = New System.Drawing.Point(397, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 191)
        Me.Label1.TabIndex = 159
        Me.Label1.Text = "Here you can uninstall any software installed on your machine. You can also remov" & _
        "e complete entries that were left behind by applications that were not removed co" & _
        "rrectly from your machine by clicking Log Off button."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BtnDelKey
        '
        Me.BtnDelKey.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelKey.Enabled = False
        Me.BtnDelKey.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelKey.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnDelKey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDelKey.Location = New System.Drawing.Point(411, 242)
        Me.BtnDelKey.Name = "BtnDelKey"
        Me.BtnDelKey.Size = New System.Drawing.Size(90, 23)
        Me.BtnDelKey.TabIndex = 158
        Me.BtnDelKey.Text = "Log Off"
        '
        'livUninstall
        '
        Me.livUninstall.AllowColumnReorder = True
        Me.livUninstall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHName, Me.CHUninstallString, Me.CHSubKeyName})
        Me.livUninstall.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.livUninstall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.livUninstall.FullRowSelect = True
        Me.livUninstall.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livUninstall.Location = New System.Drawing.Point(8, 14)
        Me.livUninstall.MultiSelect = False
        Me.livUninstall.Name = "livUninstall"
        Me.livUninstall.Size = New System.Drawing.Size(383, 252)
        Me.livUninstall.TabIndex = 156
        Me.livUninstall.View = System.Windows.Forms.View.Details
        '
        'CHName
        '
        Me.CHName.Text = "Application Name"
        Me.CHName.Width = 360
        '
        'CHUninstallString
        '
        Me.CHUninstallString.Text = ""
        Me.CHUninstallString.Width = 0
        '
        'CHSubKeyName
        '
        Me.CHSubKeyName.Text = ""
        Me.CHSubKeyName.Width = 0
        '
        'BtnDelProgram
        '
        Me.BtnDelProgram.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelProgram.Enabled = False
        Me.BtnDelProgram.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelProgram.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnDelProgram.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDelProgram.Location = New System.Drawing.Point(411, 215)
        Me.BtnDelProgram.Name = "BtnDelProgram"
        Me.BtnDelProgram.Size = New System.Drawing.Size(90, 23)
        Me.BtnDelProgram.TabIndex = 157
        Me.BtnDelProgram.Text = "Uninstall"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel2})
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(522, 397)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Clean up Windows Installer(MSI)"
        '
        'Panel2
        '
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.picMyXP1, Me.livWICleanUp, Me.Label4, Me.btnRemove, Me.btnRefresh})
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(522, 397)
        Me.Panel2.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label5.Location = New System.Drawing.Point(47, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(472, 46)
        Me.Label5.TabIndex = 147
        Me.Label5.Text = "For products installed using Microsoft Installer technology(MSI), programs that en" & _
        "counter errors during installation or uninstallation cannot later be reinstalled." & _
        " This feature allows you to delete the product information from your computer so" & _
        " that the program can be reinstalled."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(24, 363)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 26)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 146
        Me.picMyXP1.TabStop = False
        '
        'livWICleanUp
        '
        Me.livWICleanUp.CheckBoxes = True
        Me.livWICleanUp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colProductName, Me.colVersion, Me.colUser})
        Me.livWICleanUp.FullRowSelect = True
        Me.livWICleanUp.GridLines = True
        Me.livWICleanUp.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livWICleanUp.Location = New System.Drawing.Point(5, 58)
        Me.livWICleanUp.MultiSelect = False
        Me.livWICleanUp.Name = "livWICleanUp"
        Me.livWICleanUp.Size = New System.Drawing.Size(511, 300)
        Me.livWICleanUp.SmallImageList = Me.ilCleanMSI
        Me.livWICleanUp.TabIndex = 145
        Me.livWICleanUp.View = System.Windows.Forms.View.Details
        '
        'colProductName
        '
        Me.colProductName.Text = "ProductName"
        Me.colProductName.Width = 300
        '
        'colVersion
        '
        Me.colVersion.Text = "Version"
        Me.colVersion.Width = 90
        '
        'colUser
        '
        Me.colUser.Text = "User"
        Me.colUser.Width = 90
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Bitmap)
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label4.Location = New System.Drawing.Point(4, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 38)
        Me.Label4.TabIndex = 144
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnRemove
        '
        Me.btnRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRemove.Enabled = False
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRemove.Location = New System.Drawing.Point(416, 366)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(83, 23)
        Me.btnRemove.TabIndex = 143
        Me.btnRemove.Text = "Remove"
        '
        'btnRefresh
        '
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRefresh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRefresh.Location = New System.Drawing.Point(323, 367)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(83, 23)
        Me.btnRefresh.TabIndex = 142
        Me.btnRefresh.Text = "Refresh"
        '
        'ilTab
        '
        Me.ilTab.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTab.ImageSize = New System.Drawing.Size(20, 20)
        Me.ilTab.ImageStream = CType(resources.GetObject("ilTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTab.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmUninstall
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1})
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmUninstall"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ilUninstall As System.Windows.Forms.ImageList
    Friend WithEvents ilCleanMSI As System.Windows.Forms.ImageList
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents UnMessenger As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnDelKey As System.Windows.Forms.Button
    Friend WithEvents livUninstall As System.Windows.Forms.ListView
    Friend WithEvents CHName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHUninstallString As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHSubKeyName As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnDelProgram As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents livWICleanUp As System.Windows.Forms.ListView
    Friend WithEvents colProductName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents colUser As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents ilTab As System.Windows.Forms.ImageList
    Friend WithEvents Label6 As System.Windows.Forms.Label

#End Region

End Class
