Partial Public Class frmMouseRight
    Inherits System.Windows.Forms.Form
#Region " Windows 窗体设计器生成的代码 "

    'Form 重写 dispose，以清理组件列表。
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
    Friend WithEvents TPDrive As System.Windows.Forms.TabPage
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents btnRestoreSys As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnCustomAdd As System.Windows.Forms.Button
    Friend WithEvents picOpen As System.Windows.Forms.PictureBox
    Friend WithEvents txtCustomPath As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomName As System.Windows.Forms.TextBox
    Friend WithEvents BtnNotepad As System.Windows.Forms.Button
    Friend WithEvents livMRFile As System.Windows.Forms.ListView
    Friend WithEvents CHFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHFileExplain As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHFileSubKey As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHFilePath As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnDelMRFile As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRestoreDir As System.Windows.Forms.Button
    Friend WithEvents BtnDelMRDir As System.Windows.Forms.Button
    Friend WithEvents LivMRDir As System.Windows.Forms.ListView
    Friend WithEvents CHDirName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDirExplain As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDirEngName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDirPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents livMRFolder As System.Windows.Forms.ListView
    Friend WithEvents BtnDelMRFolder As System.Windows.Forms.Button
    Friend WithEvents BtnRecFolAdded As System.Windows.Forms.Button
    Friend WithEvents BtnFolderAdd As System.Windows.Forms.Button
    Friend WithEvents livAddedFolderItem As System.Windows.Forms.ListView
    Friend WithEvents CHMRFolderName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHFolderExplain As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHFolderSubkey As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHFolderPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHAddedFolderChnName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHAddedFolderEngName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHAddedFolderPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnDelIE As System.Windows.Forms.Button
    Friend WithEvents livIE As System.Windows.Forms.ListView
    Friend WithEvents CHMRIEName As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRestoreDrive As System.Windows.Forms.Button
    Friend WithEvents BtnRecDrvAdded As System.Windows.Forms.Button
    Friend WithEvents livMRDrive As System.Windows.Forms.ListView
    Friend WithEvents livAddedDriveItem As System.Windows.Forms.ListView
    Friend WithEvents BtnDelDriver As System.Windows.Forms.Button
    Friend WithEvents BtnDriveAdd As System.Windows.Forms.Button
    Friend WithEvents CHDriveName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDriveExplain As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDriveSubKey As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDrivePath As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHAddedDriveName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHAddedDriveEng As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHAddedDrivePath As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnMoveTo As System.Windows.Forms.Button
    Friend WithEvents btnCopyTo As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnRecoverSendTo As System.Windows.Forms.Button
    Friend WithEvents BtnDelSendTo As System.Windows.Forms.Button
    Friend WithEvents livFileSendTo As System.Windows.Forms.ListView
    Friend WithEvents CHFileSendToName As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnDelShellNew As System.Windows.Forms.Button
    Friend WithEvents livShellNew As System.Windows.Forms.ListView
    Friend WithEvents CHName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHFileExpend As System.Windows.Forms.ColumnHeader
    Friend WithEvents ilTab As System.Windows.Forms.ImageList
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMouseRight))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnRestoreSys = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnCustomAdd = New System.Windows.Forms.Button()
        Me.picOpen = New System.Windows.Forms.PictureBox()
        Me.txtCustomPath = New System.Windows.Forms.TextBox()
        Me.txtCustomName = New System.Windows.Forms.TextBox()
        Me.BtnNotepad = New System.Windows.Forms.Button()
        Me.livMRFile = New System.Windows.Forms.ListView()
        Me.CHFileName = New System.Windows.Forms.ColumnHeader()
        Me.CHFileExplain = New System.Windows.Forms.ColumnHeader()
        Me.CHFileSubKey = New System.Windows.Forms.ColumnHeader()
        Me.CHFilePath = New System.Windows.Forms.ColumnHeader()
        Me.BtnDelMRFile = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnRestoreDir = New System.Windows.Forms.Button()
        Me.BtnDelMRDir = New System.Windows.Forms.Button()
        Me.LivMRDir = New System.Windows.Forms.ListView()
        Me.CHDirName = New System.Windows.Forms.ColumnHeader()
        Me.CHDirExplain = New System.Windows.Forms.ColumnHeader()
        Me.CHDirEngName = New System.Windows.Forms.ColumnHeader()
        Me.CHDirPath = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.livMRFolder = New System.Windows.Forms.ListView()
        Me.CHMRFolderName = New System.Windows.Forms.ColumnHeader()
        Me.CHFolderExplain = New System.Windows.Forms.ColumnHeader()
        Me.CHFolderSubkey = New System.Windows.Forms.ColumnHeader()
        Me.CHFolderPath = New System.Windows.Forms.ColumnHeader()
        Me.BtnDelMRFolder = New System.Windows.Forms.Button()
        Me.BtnRecFolAdded = New System.Windows.Forms.Button()
        Me.BtnFolderAdd = New System.Windows.Forms.Button()
        Me.livAddedFolderItem = New System.Windows.Forms.ListView()
        Me.CHAddedFolderChnName = New System.Windows.Forms.ColumnHeader()
        Me.CHAddedFolderEngName = New System.Windows.Forms.ColumnHeader()
        Me.CHAddedFolderPath = New System.Windows.Forms.ColumnHeader()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.BtnDelIE = New System.Windows.Forms.Button()
        Me.livIE = New System.Windows.Forms.ListView()
        Me.CHMRIEName = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnRestoreDrive = New System.Windows.Forms.Button()
        Me.BtnRecDrvAdded = New System.Windows.Forms.Button()
        Me.livMRDrive = New System.Windows.Forms.ListView()
        Me.CHDriveName = New System.Windows.Forms.ColumnHeader()
        Me.CHDriveExplain = New System.Windows.Forms.ColumnHeader()
        Me.CHDriveSubKey = New System.Windows.Forms.ColumnHeader()
        Me.CHDrivePath = New System.Windows.Forms.ColumnHeader()
        Me.livAddedDriveItem = New System.Windows.Forms.ListView()
        Me.CHAddedDriveName = New System.Windows.Forms.ColumnHeader()
        Me.CHAddedDriveEng = New System.Windows.Forms.ColumnHeader()
        Me.CHAddedDrivePath = New System.Windows.Forms.ColumnHeader()
        Me.BtnDelDriver = New System.Windows.Forms.Button()
        Me.BtnDriveAdd = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnMoveTo = New System.Windows.Forms.Button()
        Me.btnCopyTo = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BtnRecoverSendTo = New System.Windows.Forms.Button()
        Me.BtnDelSendTo = New System.Windows.Forms.Button()
        Me.livFileSendTo = New System.Windows.Forms.ListView()
        Me.CHFileSendToName = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BtnDelShellNew = New System.Windows.Forms.Button()
        Me.livShellNew = New System.Windows.Forms.ListView()
        Me.CHName = New System.Windows.Forms.ColumnHeader()
        Me.CHFileExpend = New System.Windows.Forms.ColumnHeader()
        Me.ilTab = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage4})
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
        Me.TabPage1.Text = "File"
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnRestoreSys, Me.GroupBox1, Me.BtnNotepad, Me.livMRFile, Me.BtnDelMRFile})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(522, 397)
        Me.Panel1.TabIndex = 0
        '
        'btnRestoreSys
        '
        Me.btnRestoreSys.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestoreSys.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestoreSys.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRestoreSys.Location = New System.Drawing.Point(406, 359)
        Me.btnRestoreSys.Name = "btnRestoreSys"
        Me.btnRestoreSys.Size = New System.Drawing.Size(105, 23)
        Me.btnRestoreSys.TabIndex = 17
        Me.btnRestoreSys.Text = "Restore Sys-Item"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label8, Me.Label2, Me.BtnCustomAdd, Me.picOpen, Me.txtCustomPath, Me.txtCustomName})
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(12, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(499, 88)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Add User-Defined Context Menu of Right-Clicking ""File"""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(18, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 14)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(22, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 14)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Path"
        '
        'BtnCustomAdd
        '
        Me.BtnCustomAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCustomAdd.Enabled = False
        Me.BtnCustomAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCustomAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnCustomAdd.Location = New System.Drawing.Point(411, 53)
        Me.BtnCustomAdd.Name = "BtnCustomAdd"
        Me.BtnCustomAdd.Size = New System.Drawing.Size(78, 23)
        Me.BtnCustomAdd.TabIndex = 3
        Me.BtnCustomAdd.Text = "Add"
        '
        'picOpen
        '
        Me.picOpen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOpen.Location = New System.Drawing.Point(322, 57)
        Me.picOpen.Name = "picOpen"
        Me.picOpen.Size = New System.Drawing.Size(18, 14)
        Me.picOpen.TabIndex = 15
        Me.picOpen.TabStop = False
        '
        'txtCustomPath
        '
        Me.txtCustomPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCustomPath.Location = New System.Drawing.Point(57, 54)
        Me.txtCustomPath.Name = "txtCustomPath"
        Me.txtCustomPath.ReadOnly = True
        Me.txtCustomPath.Size = New System.Drawing.Size(262, 21)
        Me.txtCustomPath.TabIndex = 2
        Me.txtCustomPath.Text = ""
        '
        'txtCustomName
        '
        Me.txtCustomName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCustomName.Location = New System.Drawing.Point(57, 22)
        Me.txtCustomName.Name = "txtCustomName"
        Me.txtCustomName.Size = New System.Drawing.Size(262, 21)
        Me.txtCustomName.TabIndex = 1
        Me.txtCustomName.Text = "Open With"
        '
        'BtnNotepad
        '
        Me.BtnNotepad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNotepad.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnNotepad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnNotepad.Location = New System.Drawing.Point(406, 252)
        Me.BtnNotepad.Name = "BtnNotepad"
        Me.BtnNotepad.Size = New System.Drawing.Size(105, 40)
        Me.BtnNotepad.TabIndex = 15
        Me.BtnNotepad.Text = "Add ""Open With Notepad"""
        '
        'livMRFile
        '
        Me.livMRFile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHFileName, Me.CHFileExplain, Me.CHFileSubKey, Me.CHFilePath})
        Me.livMRFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.livMRFile.FullRowSelect = True
        Me.livMRFile.GridLines = True
        Me.livMRFile.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livMRFile.Location = New System.Drawing.Point(12, 115)
        Me.livMRFile.MultiSelect = False
        Me.livMRFile.Name = "livMRFile"
        Me.livMRFile.Size = New System.Drawing.Size(380, 273)
        Me.livMRFile.TabIndex = 14
        Me.livMRFile.View = System.Windows.Forms.View.Details
        '
        'CHFileName
        '
        Me.CHFileName.Text = "Context Menus of Mouse Right-Clicking [File]"
        Me.CHFileName.Width = 295
        '
        'CHFileExplain
        '
        Me.CHFileExplain.Text = "Description"
        Me.CHFileExplain.Width = 80
        '
        'CHFileSubKey
        '
        Me.CHFileSubKey.Text = ""
        Me.CHFileSubKey.Width = 0
        '
        'CHFilePath
        '
        Me.CHFilePath.Text = ""
        Me.CHFilePath.Width = 0
        '
        'BtnDelMRFile
        '
        Me.BtnDelMRFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelMRFile.Enabled = False
        Me.BtnDelMRFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelMRFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDelMRFile.Location = New System.Drawing.Point(406, 326)
        Me.BtnDelMRFile.Name = "BtnDelMRFile"
        Me.BtnDelMRFile.Size = New System.Drawing.Size(105, 23)
        Me.BtnDelMRFile.TabIndex = 16
        Me.BtnDelMRFile.Text = "Delete"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel2})
        Me.TabPage2.ImageIndex = 0
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(522, 397)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Folder and Directory"
        '
        'Panel2
        '
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox3, Me.GroupBox2})
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(522, 397)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnRestoreDir, Me.BtnDelMRDir, Me.LivMRDir})
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(9, 210)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(504, 179)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Edit the Context Menu of Right-Clicking ""Directory"""
        '
        'btnRestoreDir
        '
        Me.btnRestoreDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestoreDir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestoreDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRestoreDir.Location = New System.Drawing.Point(395, 104)
        Me.btnRestoreDir.Name = "btnRestoreDir"
        Me.btnRestoreDir.Size = New System.Drawing.Size(101, 23)
        Me.btnRestoreDir.TabIndex = 8
        Me.btnRestoreDir.Text = "Restore Sys-Item"
        '
        'BtnDelMRDir
        '
        Me.BtnDelMRDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelMRDir.Enabled = False
        Me.BtnDelMRDir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelMRDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDelMRDir.Location = New System.Drawing.Point(395, 141)
        Me.BtnDelMRDir.Name = "BtnDelMRDir"
        Me.BtnDelMRDir.Size = New System.Drawing.Size(101, 23)
        Me.BtnDelMRDir.TabIndex = 9
        Me.BtnDelMRDir.Text = "Delete"
        '
        'LivMRDir
        '
        Me.LivMRDir.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHDirName, Me.CHDirExplain, Me.CHDirEngName, Me.CHDirPath})
        Me.LivMRDir.FullRowSelect = True
        Me.LivMRDir.GridLines = True
        Me.LivMRDir.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LivMRDir.Location = New System.Drawing.Point(11, 21)
        Me.LivMRDir.MultiSelect = False
        Me.LivMRDir.Name = "LivMRDir"
        Me.LivMRDir.Size = New System.Drawing.Size(376, 148)
        Me.LivMRDir.TabIndex = 7
        Me.LivMRDir.View = System.Windows.Forms.View.Details
        '
        'CHDirName
        '
        Me.CHDirName.Text = "Context menus of mouse Right-Clicking [Directory]"
        Me.CHDirName.Width = 250
        '
        'CHDirExplain
        '
        Me.CHDirExplain.Text = "Description"
        Me.CHDirExplain.Width = 105
        '
        'CHDirEngName
        '
        Me.CHDirEngName.Text = ""
        Me.CHDirEngName.Width = 0
        '
        'CHDirPath
        '
        Me.CHDirPath.Text = ""
        Me.CHDirPath.Width = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.livMRFolder, Me.BtnDelMRFolder, Me.BtnRecFolAdded, Me.BtnFolderAdd, Me.livAddedFolderItem})
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(9, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(504, 185)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Edit the Context Menu of Right-Clicking ""Folder"""
        '
        'livMRFolder
        '
        Me.livMRFolder.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHMRFolderName, Me.CHFolderExplain, Me.CHFolderSubkey, Me.CHFolderPath})
        Me.livMRFolder.FullRowSelect = True
        Me.livMRFolder.GridLines = True
        Me.livMRFolder.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livMRFolder.Location = New System.Drawing.Point(228, 16)
        Me.livMRFolder.MultiSelect = False
        Me.livMRFolder.Name = "livMRFolder"
        Me.livMRFolder.Size = New System.Drawing.Size(256, 133)
        Me.livMRFolder.TabIndex = 3
        Me.livMRFolder.View = System.Windows.Forms.View.Details
        '
        'CHMRFolderName
        '
        Me.CHMRFolderName.Text = "Context Menus of [Folder]"
        Me.CHMRFolderName.Width = 160
        '
        'CHFolderExplain
        '
        Me.CHFolderExplain.Text = "Description"
        Me.CHFolderExplain.Width = 86
        '
        'CHFolderSubkey
        '
        Me.CHFolderSubkey.Text = ""
        Me.CHFolderSubkey.Width = 0
        '
        'CHFolderPath
        '
        Me.CHFolderPath.Text = ""
        Me.CHFolderPath.Width = 0
        '
        'BtnDelMRFolder
        '
        Me.BtnDelMRFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelMRFolder.Enabled = False
        Me.BtnDelMRFolder.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelMRFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDelMRFolder.Location = New System.Drawing.Point(330, 154)
        Me.BtnDelMRFolder.Name = "BtnDelMRFolder"
        Me.BtnDelMRFolder.Size = New System.Drawing.Size(78, 23)
        Me.BtnDelMRFolder.TabIndex = 5
        Me.BtnDelMRFolder.Text = "Delete"
        '
        'BtnRecFolAdded
        '
        Me.BtnRecFolAdded.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRecFolAdded.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnRecFolAdded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRecFolAdded.Location = New System.Drawing.Point(32, 154)
        Me.BtnRecFolAdded.Name = "BtnRecFolAdded"
        Me.BtnRecFolAdded.Size = New System.Drawing.Size(78, 23)
        Me.BtnRecFolAdded.TabIndex = 4
        Me.BtnRecFolAdded.Text = "Restore"
        '
        'BtnFolderAdd
        '
        Me.BtnFolderAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnFolderAdd.Enabled = False
        Me.BtnFolderAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnFolderAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnFolderAdd.Location = New System.Drawing.Point(145, 69)
        Me.BtnFolderAdd.Name = "BtnFolderAdd"
        Me.BtnFolderAdd.Size = New System.Drawing.Size(78, 23)
        Me.BtnFolderAdd.TabIndex = 2
        Me.BtnFolderAdd.Text = "--Add-->"
        '
        'livAddedFolderItem
        '
        Me.livAddedFolderItem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHAddedFolderChnName, Me.CHAddedFolderEngName, Me.CHAddedFolderPath})
        Me.livAddedFolderItem.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livAddedFolderItem.Location = New System.Drawing.Point(8, 18)
        Me.livAddedFolderItem.MultiSelect = False
        Me.livAddedFolderItem.Name = "livAddedFolderItem"
        Me.livAddedFolderItem.Size = New System.Drawing.Size(132, 131)
        Me.livAddedFolderItem.TabIndex = 1
        Me.livAddedFolderItem.View = System.Windows.Forms.View.Details
        '
        'CHAddedFolderChnName
        '
        Me.CHAddedFolderChnName.Text = "User-Defined Menus"
        Me.CHAddedFolderChnName.Width = 125
        '
        'CHAddedFolderEngName
        '
        Me.CHAddedFolderEngName.Text = ""
        Me.CHAddedFolderEngName.Width = 0
        '
        'CHAddedFolderPath
        '
        Me.CHAddedFolderPath.Text = ""
        Me.CHAddedFolderPath.Width = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel3})
        Me.TabPage3.ImageIndex = 0
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(522, 397)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Drive and Other"
        '
        'Panel3
        '
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox5, Me.GroupBox4})
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(522, 397)
        Me.Panel3.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.BtnDelIE, Me.livIE})
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(10, 194)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(503, 195)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "The Context Menu of Right-Clicking ""Internet Explorer"""
        '
        'BtnDelIE
        '
        Me.BtnDelIE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelIE.Enabled = False
        Me.BtnDelIE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelIE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDelIE.Location = New System.Drawing.Point(401, 156)
        Me.BtnDelIE.Name = "BtnDelIE"
        Me.BtnDelIE.Size = New System.Drawing.Size(93, 23)
        Me.BtnDelIE.TabIndex = 9
        Me.BtnDelIE.Text = "Delete"
        '
        'livIE
        '
        Me.livIE.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHMRIEName})
        Me.livIE.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livIE.Location = New System.Drawing.Point(11, 21)
        Me.livIE.MultiSelect = False
        Me.livIE.Name = "livIE"
        Me.livIE.Size = New System.Drawing.Size(380, 161)
        Me.livIE.TabIndex = 8
        Me.livIE.View = System.Windows.Forms.View.Details
        '
        'CHMRIEName
        '
        Me.CHMRIEName.Text = "Context Menus of Mouse Right-Clicking [Internet Explorer]"
        Me.CHMRIEName.Width = 356
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnRestoreDrive, Me.BtnRecDrvAdded, Me.livMRDrive, Me.livAddedDriveItem, Me.BtnDelDriver, Me.BtnDriveAdd})
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(10, 13)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(503, 174)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Edit the Context Menu of Right-Clicking ""Drive"""
        '
        'btnRestoreDrive
        '
        Me.btnRestoreDrive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestoreDrive.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestoreDrive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRestoreDrive.Location = New System.Drawing.Point(375, 144)
        Me.btnRestoreDrive.Name = "btnRestoreDrive"
        Me.btnRestoreDrive.Size = New System.Drawing.Size(98, 23)
        Me.btnRestoreDrive.TabIndex = 6
        Me.btnRestoreDrive.Text = "Restore Sys-Item"
        '
        'BtnRecDrvAdded
        '
        Me.BtnRecDrvAdded.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRecDrvAdded.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnRecDrvAdded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRecDrvAdded.Location = New System.Drawing.Point(20, 144)
        Me.BtnRecDrvAdded.Name = "BtnRecDrvAdded"
        Me.BtnRecDrvAdded.Size = New System.Drawing.Size(98, 23)
        Me.BtnRecDrvAdded.TabIndex = 4
        Me.BtnRecDrvAdded.Text = "Restore"
        '
        'livMRDrive
        '
        Me.livMRDrive.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHDriveName, Me.CHDriveExplain, Me.CHDriveSubKey, Me.CHDrivePath})
        Me.livMRDrive.FullRowSelect = True
        Me.livMRDrive.GridLines = True
        Me.livMRDrive.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livMRDrive.Location = New System.Drawing.Point(234, 18)
        Me.livMRDrive.MultiSelect = False
        Me.livMRDrive.Name = "livMRDrive"
        Me.livMRDrive.Size = New System.Drawing.Size(257, 119)
        Me.livMRDrive.TabIndex = 3
        Me.livMRDrive.View = System.Windows.Forms.View.Details
        '
        'CHDriveName
        '
        Me.CHDriveName.Text = "Context Menus of [Drive]"
        Me.CHDriveName.Width = 155
        '
        'CHDriveExplain
        '
        Me.CHDriveExplain.Text = "Description"
        Me.CHDriveExplain.Width = 80
        '
        'CHDriveSubKey
        '
        Me.CHDriveSubKey.Text = ""
        Me.CHDriveSubKey.Width = 0
        '
        'CHDrivePath
        '
        Me.CHDrivePath.Text = ""
        Me.CHDrivePath.Width = 0
        '
        'livAddedDriveItem
        '
        Me.livAddedDriveItem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHAddedDriveName, Me.CHAddedDriveEng, Me.CHAddedDrivePath})
        Me.livAddedDriveItem.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livAddedDriveItem.Location = New System.Drawing.Point(7, 19)
        Me.livAddedDriveItem.MultiSelect = False
        Me.livAddedDriveItem.Name = "livAddedDriveItem"
        Me.livAddedDriveItem.Size = New System.Drawing.Size(127, 118)
        Me.livAddedDriveItem.TabIndex = 1
        Me.livAddedDriveItem.View = System.Windows.Forms.View.Details
        '
        'CHAddedDriveName
        '
        Me.CHAddedDriveName.Text = "User-Defined Menus"
        Me.CHAddedDriveName.Width = 122
        '
        'CHAddedDriveEng
        '
        Me.CHAddedDriveEng.Text = ""
        Me.CHAddedDriveEng.Width = 0
        '
        'CHAddedDrivePath
        '
        Me.CHAddedDrivePath.Text = ""
        Me.CHAddedDrivePath.Width = 0
        '
        'BtnDelDriver
        '
        Me.BtnDelDriver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelDriver.Enabled = False
        Me.BtnDelDriver.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelDriver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDelDriver.Location = New System.Drawing.Point(258, 144)
        Me.BtnDelDriver.Name = "BtnDelDriver"
        Me.BtnDelDriver.Size = New System.Drawing.Size(98, 23)
        Me.BtnDelDriver.TabIndex = 5
        Me.BtnDelDriver.Text = "Delete"
        '
        'BtnDriveAdd
        '
        Me.BtnDriveAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDriveAdd.Enabled = False
        Me.BtnDriveAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDriveAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDriveAdd.Location = New System.Drawing.Point(146, 69)
        Me.BtnDriveAdd.Name = "BtnDriveAdd"
        Me.BtnDriveAdd.Size = New System.Drawing.Size(78, 23)
        Me.BtnDriveAdd.TabIndex = 2
        Me.BtnDriveAdd.Text = "--Add-->"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel4})
        Me.TabPage4.ImageIndex = 0
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(522, 397)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "New and Send To"
        '
        'Panel4
        '
        Me.Panel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnMoveTo, Me.btnCopyTo, Me.GroupBox7, Me.GroupBox6})
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(522, 397)
        Me.Panel4.TabIndex = 0
        '
        'btnMoveTo
        '
        Me.btnMoveTo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveTo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnMoveTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnMoveTo.Location = New System.Drawing.Point(295, 369)
        Me.btnMoveTo.Name = "btnMoveTo"
        Me.btnMoveTo.Size = New System.Drawing.Size(149, 23)
        Me.btnMoveTo.TabIndex = 16
        Me.btnMoveTo.Text = "Add  'Move To Folder'"
        '
        'btnCopyTo
        '
        Me.btnCopyTo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopyTo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCopyTo.Location = New System.Drawing.Point(97, 368)
        Me.btnCopyTo.Name = "btnCopyTo"
        Me.btnCopyTo.Size = New System.Drawing.Size(149, 23)
        Me.btnCopyTo.TabIndex = 15
        Me.btnCopyTo.Text = "Add  'Copy To Folder'"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox2, Me.BtnRecoverSendTo, Me.BtnDelSendTo, Me.livFileSendTo})
        Me.GroupBox7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox7.Location = New System.Drawing.Point(11, 182)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(499, 179)
        Me.GroupBox7.TabIndex = 14
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "The Context Menu of  ""Send To"""
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Bitmap)
        Me.PictureBox2.Location = New System.Drawing.Point(273, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(217, 74)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'BtnRecoverSendTo
        '
        Me.BtnRecoverSendTo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRecoverSendTo.Enabled = False
        Me.BtnRecoverSendTo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnRecoverSendTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRecoverSendTo.Location = New System.Drawing.Point(302, 146)
        Me.BtnRecoverSendTo.Name = "BtnRecoverSendTo"
        Me.BtnRecoverSendTo.Size = New System.Drawing.Size(78, 23)
        Me.BtnRecoverSendTo.TabIndex = 5
        Me.BtnRecoverSendTo.Text = "Restore"
        '
        'BtnDelSendTo
        '
        Me.BtnDelSendTo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelSendTo.Enabled = False
        Me.BtnDelSendTo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelSendTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDelSendTo.Location = New System.Drawing.Point(397, 146)
        Me.BtnDelSendTo.Name = "BtnDelSendTo"
        Me.BtnDelSendTo.Size = New System.Drawing.Size(78, 23)
        Me.BtnDelSendTo.TabIndex = 6
        Me.BtnDelSendTo.Text = "Delete"
        '
        'livFileSendTo
        '
        Me.livFileSendTo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHFileSendToName})
        Me.livFileSendTo.FullRowSelect = True
        Me.livFileSendTo.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livFileSendTo.Location = New System.Drawing.Point(10, 19)
        Me.livFileSendTo.MultiSelect = False
        Me.livFileSendTo.Name = "livFileSendTo"
        Me.livFileSendTo.Size = New System.Drawing.Size(257, 152)
        Me.livFileSendTo.TabIndex = 4
        Me.livFileSendTo.View = System.Windows.Forms.View.Details
        '
        'CHFileSendToName
        '
        Me.CHFileSendToName.Text = "context menus of mouse Right-Clicking [Send To]"
        Me.CHFileSendToName.Width = 250
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.BtnDelShellNew, Me.livShellNew})
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox6.Location = New System.Drawing.Point(11, 10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(500, 162)
        Me.GroupBox6.TabIndex = 13
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "The Context Menu of  ""New"""
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Bitmap)
        Me.PictureBox1.Location = New System.Drawing.Point(273, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(217, 80)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'BtnDelShellNew
        '
        Me.BtnDelShellNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelShellNew.Enabled = False
        Me.BtnDelShellNew.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelShellNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDelShellNew.Location = New System.Drawing.Point(350, 129)
        Me.BtnDelShellNew.Name = "BtnDelShellNew"
        Me.BtnDelShellNew.Size = New System.Drawing.Size(78, 23)
        Me.BtnDelShellNew.TabIndex = 2
        Me.BtnDelShellNew.Text = "Delete"
        '
        'livShellNew
        '
        Me.livShellNew.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHName, Me.CHFileExpend})
        Me.livShellNew.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livShellNew.Location = New System.Drawing.Point(11, 18)
        Me.livShellNew.MultiSelect = False
        Me.livShellNew.Name = "livShellNew"
        Me.livShellNew.Size = New System.Drawing.Size(256, 135)
        Me.livShellNew.TabIndex = 1
        Me.livShellNew.View = System.Windows.Forms.View.Details
        '
        'CHName
        '
        Me.CHName.Text = "Context Menus of Mouse Right-Clicking [New]"
        Me.CHName.Width = 235
        '
        'CHFileExpend
        '
        Me.CHFileExpend.Text = ""
        Me.CHFileExpend.Width = 0
        '
        'ilTab
        '
        Me.ilTab.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTab.ImageSize = New System.Drawing.Size(20, 20)
        Me.ilTab.ImageStream = CType(resources.GetObject("ilTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTab.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmMouseRight
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1})
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMouseRight"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
