Partial Class frmSysRepair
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSysRepair))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkFixMSI = New System.Windows.Forms.CheckBox
        Me.chkPowerdownAfterShoutdown = New System.Windows.Forms.CheckBox
        Me.chkRestoreQuickLaunchDesktop = New System.Windows.Forms.CheckBox
        Me.chkFixIE = New System.Windows.Forms.CheckBox
        Me.chkFixSearch = New System.Windows.Forms.CheckBox
        Me.chkFixAddRemove = New System.Windows.Forms.CheckBox
        Me.chkFixMyComputer = New System.Windows.Forms.CheckBox
        Me.btnFixAMDAGP = New System.Windows.Forms.Button
        Me.btnRestoreCDROM = New System.Windows.Forms.Button
        Me.btnServices = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpHardware = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.tpOS = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.grpFixSystemComponent = New System.Windows.Forms.GroupBox
        Me.btnFixSystemComponent = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnScanSysFiles = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnRepairSysCom = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tpFileAssociation = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.btnFix = New System.Windows.Forms.Button
        Me.livFileAssociation = New System.Windows.Forms.ListView
        Me.CHFileType = New System.Windows.Forms.ColumnHeader
        Me.CHDescription = New System.Windows.Forms.ColumnHeader
        Me.CHStatus = New System.Windows.Forms.ColumnHeader
        Me.CHTypeFile = New System.Windows.Forms.ColumnHeader
        Me.CHDefaultCommandLine = New System.Windows.Forms.ColumnHeader
        Me.CHDefaultIcon = New System.Windows.Forms.ColumnHeader
        Me.ILFileAssociation = New System.Windows.Forms.ImageList(Me.components)
        Me.Label7 = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.tpHardware.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyXP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpOS.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.grpFixSystemComponent.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpFileAssociation.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'chkFixMSI
        '
        Me.chkFixMSI.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFixMSI.Location = New System.Drawing.Point(22, 107)
        Me.chkFixMSI.Name = "chkFixMSI"
        Me.chkFixMSI.Size = New System.Drawing.Size(319, 17)
        Me.chkFixMSI.TabIndex = 7
        Me.chkFixMSI.Text = "Fixes the problem when executing the setup of MSI packages"
        Me.ToolTip1.SetToolTip(Me.chkFixMSI, "The error occours while you install a program that packeted with the MSI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Microsoft Windows Installer).")
        '
        'chkPowerdownAfterShoutdown
        '
        Me.chkPowerdownAfterShoutdown.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPowerdownAfterShoutdown.Location = New System.Drawing.Point(22, 85)
        Me.chkPowerdownAfterShoutdown.Name = "chkPowerdownAfterShoutdown"
        Me.chkPowerdownAfterShoutdown.Size = New System.Drawing.Size(212, 17)
        Me.chkPowerdownAfterShoutdown.TabIndex = 6
        Me.chkPowerdownAfterShoutdown.Text = "Fixes the problem during PC shutdown"
        Me.ToolTip1.SetToolTip(Me.chkPowerdownAfterShoutdown, "Windows may not powerdown automatically after you shutdown PC, try this repair.")
        '
        'chkRestoreQuickLaunchDesktop
        '
        Me.chkRestoreQuickLaunchDesktop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRestoreQuickLaunchDesktop.Location = New System.Drawing.Point(22, 129)
        Me.chkRestoreQuickLaunchDesktop.Name = "chkRestoreQuickLaunchDesktop"
        Me.chkRestoreQuickLaunchDesktop.Size = New System.Drawing.Size(151, 17)
        Me.chkRestoreQuickLaunchDesktop.TabIndex = 5
        Me.chkRestoreQuickLaunchDesktop.Text = "Restore Desktop Icon"
        Me.ToolTip1.SetToolTip(Me.chkRestoreQuickLaunchDesktop, "By default, a Show Desktop link is placed in the Quick Launch toolbar. If it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "gets deleted or ceases to work, you can recre" & _
                "ate it.")
        '
        'chkFixIE
        '
        Me.chkFixIE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFixIE.Location = New System.Drawing.Point(22, 151)
        Me.chkFixIE.Name = "chkFixIE"
        Me.chkFixIE.Size = New System.Drawing.Size(265, 17)
        Me.chkFixIE.TabIndex = 4
        Me.chkFixIE.Text = "Fixes some typical Internet Explorer (IE) problems"
        Me.ToolTip1.SetToolTip(Me.chkFixIE, "Fixs some Internet Explorer fault, such as IE can not open search page," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "new window and sub-link.")
        '
        'chkFixSearch
        '
        Me.chkFixSearch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFixSearch.Location = New System.Drawing.Point(22, 63)
        Me.chkFixSearch.Name = "chkFixSearch"
        Me.chkFixSearch.Size = New System.Drawing.Size(233, 17)
        Me.chkFixSearch.TabIndex = 3
        Me.chkFixSearch.Text = "Fixes the problem when opening ""Search"""
        Me.ToolTip1.SetToolTip(Me.chkFixSearch, "Can not open ""Search""")
        '
        'chkFixAddRemove
        '
        Me.chkFixAddRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFixAddRemove.Location = New System.Drawing.Point(22, 41)
        Me.chkFixAddRemove.Name = "chkFixAddRemove"
        Me.chkFixAddRemove.Size = New System.Drawing.Size(310, 17)
        Me.chkFixAddRemove.TabIndex = 2
        Me.chkFixAddRemove.Text = "Fixes the problem when opening ""Add/Remove Programs"""
        Me.ToolTip1.SetToolTip(Me.chkFixAddRemove, "Can not open ""My Computer"" or ""Add/Remove Programs"".")
        '
        'chkFixMyComputer
        '
        Me.chkFixMyComputer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFixMyComputer.Location = New System.Drawing.Point(22, 19)
        Me.chkFixMyComputer.Name = "chkFixMyComputer"
        Me.chkFixMyComputer.Size = New System.Drawing.Size(356, 17)
        Me.chkFixMyComputer.TabIndex = 0
        Me.chkFixMyComputer.Text = "Fixes the problem when opening ""My Computer"" or ""My Document"""
        Me.ToolTip1.SetToolTip(Me.chkFixMyComputer, "Can not open ""My Computer"" or ""My Document"".")
        '
        'btnFixAMDAGP
        '
        Me.btnFixAMDAGP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFixAMDAGP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFixAMDAGP.Location = New System.Drawing.Point(151, 44)
        Me.btnFixAMDAGP.Name = "btnFixAMDAGP"
        Me.btnFixAMDAGP.Size = New System.Drawing.Size(194, 26)
        Me.btnFixAMDAGP.TabIndex = 10
        Me.btnFixAMDAGP.Text = "Click here to Fix it"
        '
        'btnRestoreCDROM
        '
        Me.btnRestoreCDROM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestoreCDROM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestoreCDROM.Location = New System.Drawing.Point(151, 60)
        Me.btnRestoreCDROM.Name = "btnRestoreCDROM"
        Me.btnRestoreCDROM.Size = New System.Drawing.Size(194, 26)
        Me.btnRestoreCDROM.TabIndex = 10
        Me.btnRestoreCDROM.Text = "Click here to Fix it"
        '
        'btnServices
        '
        Me.btnServices.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnServices.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnServices.Location = New System.Drawing.Point(151, 44)
        Me.btnServices.Name = "btnServices"
        Me.btnServices.Size = New System.Drawing.Size(194, 26)
        Me.btnServices.TabIndex = 10
        Me.btnServices.Text = "Click here to Fix it"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpHardware)
        Me.TabControl1.Controls.Add(Me.tpOS)
        Me.TabControl1.Controls.Add(Me.tpFileAssociation)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(530, 428)
        Me.TabControl1.TabIndex = 0
        '
        'tpHardware
        '
        Me.tpHardware.Controls.Add(Me.Panel1)
        Me.tpHardware.ImageIndex = 0
        Me.tpHardware.Location = New System.Drawing.Point(4, 31)
        Me.tpHardware.Name = "tpHardware"
        Me.tpHardware.Size = New System.Drawing.Size(522, 393)
        Me.tpHardware.TabIndex = 0
        Me.tpHardware.Text = "Hardware Repair"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.picMyXP1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(522, 393)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.btnServices)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(9, 197)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(505, 78)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Missing Volume Icon"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(68, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(315, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Sometimes the volume icon located in the system tray is missing."
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(24, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 12
        Me.PictureBox2.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.btnRestoreCDROM)
        Me.GroupBox4.Controls.Add(Me.PictureBox11)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Location = New System.Drawing.Point(9, 94)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(505, 95)
        Me.GroupBox4.TabIndex = 52
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Missing CD-ROM"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(68, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(415, 30)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "After you removed some CD Burning software, maybe you can no longer access your CD" & _
            " ROM."
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(24, 39)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox11.TabIndex = 12
        Me.PictureBox11.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.btnFixAMDAGP)
        Me.GroupBox3.Controls.Add(Me.PictureBox8)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(505, 78)
        Me.GroupBox3.TabIndex = 51
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "AMD Athlon Hanging AGP Programs"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(110, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(309, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "AMD Athlon CPUs are not compatible with some AGP programs."
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(24, 27)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 12
        Me.PictureBox8.TabStop = False
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(9, 358)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(145, 27)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 50
        Me.picMyXP1.TabStop = False
        '
        'tpOS
        '
        Me.tpOS.Controls.Add(Me.Panel2)
        Me.tpOS.ImageIndex = 1
        Me.tpOS.Location = New System.Drawing.Point(4, 31)
        Me.tpOS.Name = "tpOS"
        Me.tpOS.Size = New System.Drawing.Size(522, 393)
        Me.tpOS.TabIndex = 1
        Me.tpOS.Text = "System Repair"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.grpFixSystemComponent)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(522, 393)
        Me.Panel2.TabIndex = 0
        '
        'grpFixSystemComponent
        '
        Me.grpFixSystemComponent.Controls.Add(Me.chkFixMSI)
        Me.grpFixSystemComponent.Controls.Add(Me.chkPowerdownAfterShoutdown)
        Me.grpFixSystemComponent.Controls.Add(Me.chkRestoreQuickLaunchDesktop)
        Me.grpFixSystemComponent.Controls.Add(Me.chkFixIE)
        Me.grpFixSystemComponent.Controls.Add(Me.chkFixSearch)
        Me.grpFixSystemComponent.Controls.Add(Me.chkFixAddRemove)
        Me.grpFixSystemComponent.Controls.Add(Me.btnFixSystemComponent)
        Me.grpFixSystemComponent.Controls.Add(Me.chkFixMyComputer)
        Me.grpFixSystemComponent.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpFixSystemComponent.Location = New System.Drawing.Point(9, 78)
        Me.grpFixSystemComponent.Name = "grpFixSystemComponent"
        Me.grpFixSystemComponent.Size = New System.Drawing.Size(506, 178)
        Me.grpFixSystemComponent.TabIndex = 57
        Me.grpFixSystemComponent.TabStop = False
        Me.grpFixSystemComponent.Text = "Repair some familiar system faults"
        '
        'btnFixSystemComponent
        '
        Me.btnFixSystemComponent.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFixSystemComponent.Location = New System.Drawing.Point(400, 144)
        Me.btnFixSystemComponent.Name = "btnFixSystemComponent"
        Me.btnFixSystemComponent.Size = New System.Drawing.Size(97, 25)
        Me.btnFixSystemComponent.TabIndex = 1
        Me.btnFixSystemComponent.Text = "Repair fault"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PictureBox12)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.btnScanSysFiles)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(506, 60)
        Me.GroupBox5.TabIndex = 52
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Windows Files Protection"
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(12, 20)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox12.TabIndex = 7
        Me.PictureBox12.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(62, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(333, 30)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "If your system files are lost or were replaced, Windows can verify that all prote" & _
            "cted system files are intact and in their original versions. "
        '
        'btnScanSysFiles
        '
        Me.btnScanSysFiles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnScanSysFiles.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnScanSysFiles.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnScanSysFiles.Location = New System.Drawing.Point(400, 20)
        Me.btnScanSysFiles.Name = "btnScanSysFiles"
        Me.btnScanSysFiles.Size = New System.Drawing.Size(97, 33)
        Me.btnScanSysFiles.TabIndex = 51
        Me.btnScanSysFiles.Text = "Scan System files"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnRepairSysCom)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(9, 267)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(506, 99)
        Me.GroupBox2.TabIndex = 50
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Repair all System Components (Use carefully)"
        '
        'btnRepairSysCom
        '
        Me.btnRepairSysCom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRepairSysCom.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRepairSysCom.Location = New System.Drawing.Point(400, 50)
        Me.btnRepairSysCom.Name = "btnRepairSysCom"
        Me.btnRepairSysCom.Size = New System.Drawing.Size(97, 37)
        Me.btnRepairSysCom.TabIndex = 55
        Me.btnRepairSysCom.Text = "Repair System Components"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 38)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 54
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(62, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(329, 70)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'tpFileAssociation
        '
        Me.tpFileAssociation.Controls.Add(Me.Panel3)
        Me.tpFileAssociation.ImageIndex = 2
        Me.tpFileAssociation.Location = New System.Drawing.Point(4, 31)
        Me.tpFileAssociation.Name = "tpFileAssociation"
        Me.tpFileAssociation.Size = New System.Drawing.Size(522, 393)
        Me.tpFileAssociation.TabIndex = 2
        Me.tpFileAssociation.Text = "File Associations"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkSelectAll)
        Me.Panel3.Controls.Add(Me.btnFix)
        Me.Panel3.Controls.Add(Me.livFileAssociation)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(522, 393)
        Me.Panel3.TabIndex = 0
        '
        'chkSelectAll
        '
        Me.chkSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSelectAll.Location = New System.Drawing.Point(21, 364)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(65, 20)
        Me.chkSelectAll.TabIndex = 6
        Me.chkSelectAll.Text = "Select All"
        '
        'btnFix
        '
        Me.btnFix.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFix.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFix.Location = New System.Drawing.Point(410, 362)
        Me.btnFix.Name = "btnFix"
        Me.btnFix.Size = New System.Drawing.Size(95, 24)
        Me.btnFix.TabIndex = 5
        Me.btnFix.Text = "Fix"
        '
        'livFileAssociation
        '
        Me.livFileAssociation.CheckBoxes = True
        Me.livFileAssociation.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHFileType, Me.CHDescription, Me.CHStatus, Me.CHTypeFile, Me.CHDefaultCommandLine, Me.CHDefaultIcon})
        Me.livFileAssociation.FullRowSelect = True
        Me.livFileAssociation.Location = New System.Drawing.Point(14, 74)
        Me.livFileAssociation.MultiSelect = False
        Me.livFileAssociation.Name = "livFileAssociation"
        Me.livFileAssociation.Size = New System.Drawing.Size(493, 284)
        Me.livFileAssociation.SmallImageList = Me.ILFileAssociation
        Me.livFileAssociation.TabIndex = 4
        Me.livFileAssociation.UseCompatibleStateImageBehavior = False
        Me.livFileAssociation.View = System.Windows.Forms.View.Details
        '
        'CHFileType
        '
        Me.CHFileType.Text = "File Type"
        Me.CHFileType.Width = 77
        '
        'CHDescription
        '
        Me.CHDescription.Text = "Description"
        Me.CHDescription.Width = 280
        '
        'CHStatus
        '
        Me.CHStatus.Text = "Status"
        Me.CHStatus.Width = 80
        '
        'CHTypeFile
        '
        Me.CHTypeFile.Text = ""
        Me.CHTypeFile.Width = 0
        '
        'CHDefaultCommandLine
        '
        Me.CHDefaultCommandLine.Text = ""
        Me.CHDefaultCommandLine.Width = 0
        '
        'CHDefaultIcon
        '
        Me.CHDefaultIcon.Text = ""
        Me.CHDefaultIcon.Width = 0
        '
        'ILFileAssociation
        '
        Me.ILFileAssociation.ImageStream = CType(resources.GetObject("ILFileAssociation.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILFileAssociation.TransparentColor = System.Drawing.Color.Transparent
        Me.ILFileAssociation.Images.SetKeyName(0, "")
        Me.ILFileAssociation.Images.SetKeyName(1, "")
        Me.ILFileAssociation.Images.SetKeyName(2, "")
        Me.ILFileAssociation.Images.SetKeyName(3, "Shortcut16.png")
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(15, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(493, 56)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        '
        'frmSysRepair
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSysRepair"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TabControl1.ResumeLayout(False)
        Me.tpHardware.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyXP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpOS.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.grpFixSystemComponent.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpFileAssociation.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpHardware As System.Windows.Forms.TabPage
    Friend WithEvents tpOS As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents btnFixAMDAGP As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnScanSysFiles As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRestoreCDROM As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnRepairSysCom As System.Windows.Forms.Button
    Friend WithEvents tpFileAssociation As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnFix As System.Windows.Forms.Button
    Friend WithEvents livFileAssociation As System.Windows.Forms.ListView
    Friend WithEvents CHFileType As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpFixSystemComponent As System.Windows.Forms.GroupBox
    Friend WithEvents chkFixMSI As System.Windows.Forms.CheckBox
    Friend WithEvents chkPowerdownAfterShoutdown As System.Windows.Forms.CheckBox
    Friend WithEvents chkRestoreQuickLaunchDesktop As System.Windows.Forms.CheckBox
    Friend WithEvents chkFixIE As System.Windows.Forms.CheckBox
    Friend WithEvents chkFixSearch As System.Windows.Forms.CheckBox
    Friend WithEvents chkFixAddRemove As System.Windows.Forms.CheckBox
    Friend WithEvents btnFixSystemComponent As System.Windows.Forms.Button
    Friend WithEvents chkFixMyComputer As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents CHTypeFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDefaultCommandLine As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDefaultIcon As System.Windows.Forms.ColumnHeader
    Friend WithEvents ILFileAssociation As System.Windows.Forms.ImageList
    Friend WithEvents btnServices As System.Windows.Forms.Button
End Class
