Partial Class frmMain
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

    Friend WithEvents AdvancedWizard1 As ScbSoftware.Windows.Forms.AdvancedWizard
    Friend WithEvents WizardMonitor As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents radCRT As System.Windows.Forms.RadioButton
    Friend WithEvents radLCD As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents WizardTweak As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkCloseIndexingService As System.Windows.Forms.CheckBox
    Friend WithEvents chkCloseZip As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableIDE As System.Windows.Forms.CheckBox
    Friend WithEvents chkClearPrefetch As System.Windows.Forms.CheckBox
    Friend WithEvents WizardUninstaller As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WizardJunkCleaner As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents WizardRegistryCleaner As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents WizardDfrg As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents WizardFinish As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents WizardStartupManager As ScbSoftware.Windows.Forms.WizardPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblUninstallerTip As System.Windows.Forms.Label
    Friend WithEvents lblJunkCleaner As System.Windows.Forms.Label
    Friend WithEvents lblRegistryCleaner As System.Windows.Forms.Label
    Friend WithEvents lblDfrag As System.Windows.Forms.Label
    Friend WithEvents lblStartupManager As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.AdvancedWizard1 = New ScbSoftware.Windows.Forms.AdvancedWizard
        Me.WizardUninstaller = New ScbSoftware.Windows.Forms.WizardPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblUninstallerTip = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.WizardTweak = New ScbSoftware.Windows.Forms.WizardPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkClearPrefetch = New System.Windows.Forms.CheckBox
        Me.chkDisableIDE = New System.Windows.Forms.CheckBox
        Me.chkCloseZip = New System.Windows.Forms.CheckBox
        Me.chkCloseIndexingService = New System.Windows.Forms.CheckBox
        Me.WizardMonitor = New ScbSoftware.Windows.Forms.WizardPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.radLCD = New System.Windows.Forms.RadioButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.radCRT = New System.Windows.Forms.RadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.WizardDfrg = New ScbSoftware.Windows.Forms.WizardPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.WizardRegistryCleaner = New ScbSoftware.Windows.Forms.WizardPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.WizardStartupManager = New ScbSoftware.Windows.Forms.WizardPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.WizardJunkCleaner = New ScbSoftware.Windows.Forms.WizardPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.WizardFinish = New ScbSoftware.Windows.Forms.WizardPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblJunkCleaner = New System.Windows.Forms.Label
        Me.lblStartupManager = New System.Windows.Forms.Label
        Me.lblRegistryCleaner = New System.Windows.Forms.Label
        Me.lblDfrag = New System.Windows.Forms.Label
        Me.AdvancedWizard1.SuspendLayout()
        Me.WizardUninstaller.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.WizardTweak.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.WizardMonitor.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.WizardDfrg.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.WizardRegistryCleaner.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.WizardStartupManager.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.WizardJunkCleaner.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.WizardFinish.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'AdvancedWizard1
        '
        Me.AdvancedWizard1.BackButtonEnabled = True
        Me.AdvancedWizard1.BackButtonText = "< &Back"
        Me.AdvancedWizard1.ButtonLayout = ScbSoftware.Windows.Forms.ButtonLayoutKind.Horizontal
        Me.AdvancedWizard1.CancelButtonText = "&Cancel"
        Me.AdvancedWizard1.Controls.Add(Me.WizardStartupManager)
        Me.AdvancedWizard1.Controls.Add(Me.WizardRegistryCleaner)
        Me.AdvancedWizard1.Controls.Add(Me.WizardDfrg)
        Me.AdvancedWizard1.Controls.Add(Me.WizardJunkCleaner)
        Me.AdvancedWizard1.Controls.Add(Me.WizardUninstaller)
        Me.AdvancedWizard1.Controls.Add(Me.WizardTweak)
        Me.AdvancedWizard1.Controls.Add(Me.WizardMonitor)
        Me.AdvancedWizard1.Controls.Add(Me.WizardFinish)
        Me.AdvancedWizard1.CurrentPageIsFinishPage = False
        Me.AdvancedWizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvancedWizard1.FinishButton = True
        Me.AdvancedWizard1.FinishButtonEnabled = True
        Me.AdvancedWizard1.FinishButtonText = "&Skip"
        Me.AdvancedWizard1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AdvancedWizard1.HelpButton = False
        Me.AdvancedWizard1.HelpButtonText = "&Help"
        Me.AdvancedWizard1.Location = New System.Drawing.Point(0, 0)
        Me.AdvancedWizard1.Name = "AdvancedWizard1"
        Me.AdvancedWizard1.NextButtonEnabled = True
        Me.AdvancedWizard1.NextButtonText = "Next >"
        Me.AdvancedWizard1.ProcessKeys = True
        Me.AdvancedWizard1.Size = New System.Drawing.Size(518, 331)
        Me.AdvancedWizard1.TabIndex = 0
        Me.AdvancedWizard1.WizardPages.Add(Me.WizardMonitor)
        Me.AdvancedWizard1.WizardPages.Add(Me.WizardTweak)
        Me.AdvancedWizard1.WizardPages.Add(Me.WizardUninstaller)
        Me.AdvancedWizard1.WizardPages.Add(Me.WizardJunkCleaner)
        Me.AdvancedWizard1.WizardPages.Add(Me.WizardStartupManager)
        Me.AdvancedWizard1.WizardPages.Add(Me.WizardRegistryCleaner)
        Me.AdvancedWizard1.WizardPages.Add(Me.WizardDfrg)
        Me.AdvancedWizard1.WizardPages.Add(Me.WizardFinish)
        '
        'WizardUninstaller
        '
        Me.WizardUninstaller.Controls.Add(Me.GroupBox3)
        Me.WizardUninstaller.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardUninstaller.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.WizardUninstaller.Header = True
        Me.WizardUninstaller.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.WizardUninstaller.HeaderFont = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.WizardUninstaller.HeaderImage = CType(resources.GetObject("WizardUninstaller.HeaderImage"), System.Drawing.Image)
        Me.WizardUninstaller.HeaderImageVisible = True
        Me.WizardUninstaller.HeaderTitle = "Step (3/7): Smart Uninstall"
        Me.WizardUninstaller.Location = New System.Drawing.Point(0, 0)
        Me.WizardUninstaller.Name = "WizardUninstaller"
        Me.WizardUninstaller.PreviousPage = 0
        Me.WizardUninstaller.Size = New System.Drawing.Size(518, 291)
        Me.WizardUninstaller.SubTitle = "Increases disk space and enhances system efficiency."
        Me.WizardUninstaller.SubTitleFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.WizardUninstaller.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblUninstallerTip)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(13, 83)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(492, 207)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Uninstall Programs"
        '
        'lblUninstallerTip
        '
        Me.lblUninstallerTip.AutoSize = True
        Me.lblUninstallerTip.ForeColor = System.Drawing.Color.Red
        Me.lblUninstallerTip.Location = New System.Drawing.Point(120, 182)
        Me.lblUninstallerTip.Name = "lblUninstallerTip"
        Me.lblUninstallerTip.Size = New System.Drawing.Size(248, 17)
        Me.lblUninstallerTip.TabIndex = 6
        Me.lblUninstallerTip.Text = "Smart Uninstaller is running, close it to continue."
        Me.lblUninstallerTip.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(125, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(288, 58)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "When click the Next, this guide will launch the Smart Uninstaller in WinXP Manage" & _
        "r. Using this program, you can uninstall unused programs easily and perfectly, t" & _
        "his will incrase disk space and enhance system efficiency."
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(40, 40)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'WizardTweak
        '
        Me.WizardTweak.Controls.Add(Me.GroupBox2)
        Me.WizardTweak.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardTweak.Font = New System.Drawing.Font("Tahoma", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.WizardTweak.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.WizardTweak.Header = True
        Me.WizardTweak.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.WizardTweak.HeaderFont = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.WizardTweak.HeaderImage = CType(resources.GetObject("WizardTweak.HeaderImage"), System.Drawing.Image)
        Me.WizardTweak.HeaderImageVisible = True
        Me.WizardTweak.HeaderTitle = "Step (2/7): Optimizse System Performance"
        Me.WizardTweak.Location = New System.Drawing.Point(0, 0)
        Me.WizardTweak.Name = "WizardTweak"
        Me.WizardTweak.PreviousPage = 0
        Me.WizardTweak.Size = New System.Drawing.Size(518, 291)
        Me.WizardTweak.SubTitle = "Enhance system performance by setting parameter."
        Me.WizardTweak.SubTitleFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.WizardTweak.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkClearPrefetch)
        Me.GroupBox2.Controls.Add(Me.chkDisableIDE)
        Me.GroupBox2.Controls.Add(Me.chkCloseZip)
        Me.GroupBox2.Controls.Add(Me.chkCloseIndexingService)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(13, 83)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(492, 207)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Recommendatory tweaks"
        '
        'chkClearPrefetch
        '
        Me.chkClearPrefetch.Checked = True
        Me.chkClearPrefetch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkClearPrefetch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkClearPrefetch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkClearPrefetch.Location = New System.Drawing.Point(28, 106)
        Me.chkClearPrefetch.Name = "chkClearPrefetch"
        Me.chkClearPrefetch.Size = New System.Drawing.Size(161, 16)
        Me.chkClearPrefetch.TabIndex = 71
        Me.chkClearPrefetch.Text = "Clear Prefetch Files"
        Me.ToolTip1.SetToolTip(Me.chkClearPrefetch, "Files will accumulate in the Prefetch folder over time, and some will become" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "invalid. If you will " & _
                "not close it, we suggest you clear Prefetch folder at intervals.")
        '
        'chkDisableIDE
        '
        Me.chkDisableIDE.Checked = True
        Me.chkDisableIDE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDisableIDE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableIDE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableIDE.Location = New System.Drawing.Point(28, 77)
        Me.chkDisableIDE.Name = "chkDisableIDE"
        Me.chkDisableIDE.Size = New System.Drawing.Size(289, 16)
        Me.chkDisableIDE.TabIndex = 70
        Me.chkDisableIDE.Text = "Disable auto-detect all IDE drives during startup"
        Me.ToolTip1.SetToolTip(Me.chkDisableIDE, "XP auto detects all master and slave drives of a computer's primary and secondary" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IDE channels during star" & _
                "tup, even for drives that don't exits. This tweak can" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "disable system auto detect function" & _
                " for IDE drives that do not exist which speeds" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "up the system startup procedure. Note:" & _
                " If you install new IDE drives or change" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your drive interface, you will need to" & _
                " first restore the default setting for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "this option.")
        '
        'chkCloseZip
        '
        Me.chkCloseZip.Checked = True
        Me.chkCloseZip.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCloseZip.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCloseZip.ForeColor = System.Drawing.Color.Black
        Me.chkCloseZip.Location = New System.Drawing.Point(28, 48)
        Me.chkCloseZip.Name = "chkCloseZip"
        Me.chkCloseZip.Size = New System.Drawing.Size(203, 16)
        Me.chkCloseZip.TabIndex = 69
        Me.chkCloseZip.Text = "Disable Zip Compressed Folders"
        Me.ToolTip1.SetToolTip(Me.chkCloseZip, "WindowsXP includes a built-in feature to manage compressed ZIP files and folders." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This tweak allows you to dis" & _
                "able it and speed up browsing ZIP files.")
        '
        'chkCloseIndexingService
        '
        Me.chkCloseIndexingService.Checked = True
        Me.chkCloseIndexingService.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCloseIndexingService.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCloseIndexingService.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkCloseIndexingService.Location = New System.Drawing.Point(28, 19)
        Me.chkCloseIndexingService.Name = "chkCloseIndexingService"
        Me.chkCloseIndexingService.Size = New System.Drawing.Size(254, 16)
        Me.chkCloseIndexingService.TabIndex = 68
        Me.chkCloseIndexingService.Text = "Turn off Indexing Service to speed up XP"
        Me.ToolTip1.SetToolTip(Me.chkCloseIndexingService, "Windows XP keeps a record of all files on the hard disk so when you do a search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on the hard driv" & _
                "e it is faster. There is a downside to this and because the computer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has to index all files, i" & _
                "t will slow down normal file commands like open, close, etc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If you do not do a whole lot of s" & _
                "earches on your hard drive then suggest turnning" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "this feature off.")
        '
        'WizardMonitor
        '
        Me.WizardMonitor.Controls.Add(Me.GroupBox1)
        Me.WizardMonitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardMonitor.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.WizardMonitor.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.WizardMonitor.Header = True
        Me.WizardMonitor.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.WizardMonitor.HeaderFont = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.WizardMonitor.HeaderImage = CType(resources.GetObject("WizardMonitor.HeaderImage"), System.Drawing.Image)
        Me.WizardMonitor.HeaderImageVisible = True
        Me.WizardMonitor.HeaderTitle = "Step (1/7): Adjust the Refresh Rate of CRT Monitor"
        Me.WizardMonitor.Location = New System.Drawing.Point(0, 0)
        Me.WizardMonitor.Name = "WizardMonitor"
        Me.WizardMonitor.PreviousPage = 0
        Me.WizardMonitor.Size = New System.Drawing.Size(518, 291)
        Me.WizardMonitor.SubTitle = "CRT monitor may harm your eyesight with lower refresh rate."
        Me.WizardMonitor.SubTitleFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.WizardMonitor.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radLCD)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.radCRT)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(13, 83)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(492, 207)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Please choose your monitor type"
        '
        'radLCD
        '
        Me.radLCD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radLCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radLCD.Location = New System.Drawing.Point(304, 78)
        Me.radLCD.Name = "radLCD"
        Me.radLCD.Size = New System.Drawing.Size(99, 24)
        Me.radLCD.TabIndex = 4
        Me.radLCD.Text = "LCD Monitor"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(248, 68)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'radCRT
        '
        Me.radCRT.Checked = True
        Me.radCRT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radCRT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radCRT.Location = New System.Drawing.Point(117, 78)
        Me.radCRT.Name = "radCRT"
        Me.radCRT.Size = New System.Drawing.Size(99, 24)
        Me.radCRT.TabIndex = 2
        Me.radCRT.TabStop = True
        Me.radCRT.Text = "CRT Monitor"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(61, 68)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'WizardDfrg
        '
        Me.WizardDfrg.Controls.Add(Me.GroupBox6)
        Me.WizardDfrg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardDfrg.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.WizardDfrg.Header = True
        Me.WizardDfrg.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.WizardDfrg.HeaderFont = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.WizardDfrg.HeaderImage = CType(resources.GetObject("WizardDfrg.HeaderImage"), System.Drawing.Image)
        Me.WizardDfrg.HeaderImageVisible = True
        Me.WizardDfrg.HeaderTitle = "Step (7/7): Disk Defragmenter"
        Me.WizardDfrg.Location = New System.Drawing.Point(0, 0)
        Me.WizardDfrg.Name = "WizardDfrg"
        Me.WizardDfrg.PreviousPage = 0
        Me.WizardDfrg.Size = New System.Drawing.Size(518, 291)
        Me.WizardDfrg.SubTitle = "Cleans up fragmented files to imporve system efficiency"
        Me.WizardDfrg.SubTitleFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.WizardDfrg.TabIndex = 7
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lblDfrag)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.PictureBox6)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox6.Location = New System.Drawing.Point(13, 83)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(492, 207)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Disk Defragmenter"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(125, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(330, 115)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "When click the Next, this guide will launch the Windows Disk Defragmenter. Disk D" & _
        "efragmenter analyzes local volumes and consolidates fragmented files and folders" & _
        " so that each occupies a single, contiguous space on the volume. As a result, yo" & _
        "ur system can access files and folders and save new ones more efficiently. By co" & _
        "nsolidating your files and folders, Disk Defragmenter also consolidates a volume" & _
        "'s free space, making it less likely that new files will be fragmented."
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(40, 40)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 0
        Me.PictureBox6.TabStop = False
        '
        'WizardRegistryCleaner
        '
        Me.WizardRegistryCleaner.Controls.Add(Me.GroupBox5)
        Me.WizardRegistryCleaner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardRegistryCleaner.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.WizardRegistryCleaner.Header = True
        Me.WizardRegistryCleaner.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.WizardRegistryCleaner.HeaderFont = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.WizardRegistryCleaner.HeaderImage = CType(resources.GetObject("WizardRegistryCleaner.HeaderImage"), System.Drawing.Image)
        Me.WizardRegistryCleaner.HeaderImageVisible = True
        Me.WizardRegistryCleaner.HeaderTitle = "Step (6/7): Registry Cleaner"
        Me.WizardRegistryCleaner.Location = New System.Drawing.Point(0, 0)
        Me.WizardRegistryCleaner.Name = "WizardRegistryCleaner"
        Me.WizardRegistryCleaner.PreviousPage = 0
        Me.WizardRegistryCleaner.Size = New System.Drawing.Size(518, 291)
        Me.WizardRegistryCleaner.SubTitle = "Searchs and removes the invalid information in Registry."
        Me.WizardRegistryCleaner.SubTitleFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.WizardRegistryCleaner.TabIndex = 6
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblRegistryCleaner)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.PictureBox5)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(13, 83)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(492, 207)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Registry Cleaner"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(125, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(288, 58)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "When click the Next, this guide will launch the Registry Cleaner in WinXP Manager" & _
        ". Using this program, you can remove the invalid entries in Registry easily and s" & _
        "afely, this will improve system performance."
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(40, 40)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        '
        'WizardStartupManager
        '
        Me.WizardStartupManager.Controls.Add(Me.GroupBox8)
        Me.WizardStartupManager.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardStartupManager.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.WizardStartupManager.Header = True
        Me.WizardStartupManager.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.WizardStartupManager.HeaderFont = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.WizardStartupManager.HeaderImage = CType(resources.GetObject("WizardStartupManager.HeaderImage"), System.Drawing.Image)
        Me.WizardStartupManager.HeaderImageVisible = True
        Me.WizardStartupManager.HeaderTitle = "Step (5/7): Startup Manager"
        Me.WizardStartupManager.Location = New System.Drawing.Point(0, 0)
        Me.WizardStartupManager.Name = "WizardStartupManager"
        Me.WizardStartupManager.PreviousPage = 0
        Me.WizardStartupManager.Size = New System.Drawing.Size(518, 291)
        Me.WizardStartupManager.SubTitle = "Disables the unnecessary programs that startup with Windows."
        Me.WizardStartupManager.SubTitleFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.WizardStartupManager.TabIndex = 5
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblStartupManager)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.PictureBox8)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox8.Location = New System.Drawing.Point(13, 83)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(492, 207)
        Me.GroupBox8.TabIndex = 6
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Adjust the startup entries"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(125, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(318, 72)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "When click the Next, this guide will launch the Startup Manager in WinXP Manager." & _
        " Using this program, you can disable or remove the auto-starup programs with Wind" & _
        "ows easily and safely, this will speed system startup and enhance system performa" & _
        "nce."
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(40, 40)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 0
        Me.PictureBox8.TabStop = False
        '
        'WizardJunkCleaner
        '
        Me.WizardJunkCleaner.Controls.Add(Me.GroupBox4)
        Me.WizardJunkCleaner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardJunkCleaner.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.WizardJunkCleaner.Header = True
        Me.WizardJunkCleaner.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.WizardJunkCleaner.HeaderFont = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.WizardJunkCleaner.HeaderImage = CType(resources.GetObject("WizardJunkCleaner.HeaderImage"), System.Drawing.Image)
        Me.WizardJunkCleaner.HeaderImageVisible = True
        Me.WizardJunkCleaner.HeaderTitle = "Step (4/7): Junk File Cleaner"
        Me.WizardJunkCleaner.Location = New System.Drawing.Point(0, 0)
        Me.WizardJunkCleaner.Name = "WizardJunkCleaner"
        Me.WizardJunkCleaner.PreviousPage = 0
        Me.WizardJunkCleaner.Size = New System.Drawing.Size(518, 291)
        Me.WizardJunkCleaner.SubTitle = "Searchs and deletes junk files in hard disk."
        Me.WizardJunkCleaner.SubTitleFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.WizardJunkCleaner.TabIndex = 4
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblJunkCleaner)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.PictureBox4)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(13, 83)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(492, 207)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Junk File Cleaner"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(125, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(288, 58)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "When click the Next, this guide will launch the Junk File Cleaner in WinXP Manager" & _
        ". Using this program, you can remove various junk files easily, this will incrase" & _
        " disk space and enhance system efficiency."
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(40, 40)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'WizardFinish
        '
        Me.WizardFinish.Controls.Add(Me.GroupBox7)
        Me.WizardFinish.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardFinish.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.WizardFinish.Header = True
        Me.WizardFinish.HeaderBackgroundColor = System.Drawing.SystemColors.Highlight
        Me.WizardFinish.HeaderFont = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.WizardFinish.HeaderImage = CType(resources.GetObject("WizardFinish.HeaderImage"), System.Drawing.Image)
        Me.WizardFinish.HeaderImageVisible = True
        Me.WizardFinish.HeaderTitle = "Optimization Wizard Finished"
        Me.WizardFinish.Location = New System.Drawing.Point(0, 0)
        Me.WizardFinish.Name = "WizardFinish"
        Me.WizardFinish.PreviousPage = 0
        Me.WizardFinish.Size = New System.Drawing.Size(518, 291)
        Me.WizardFinish.SubTitle = "You have done the optimization."
        Me.WizardFinish.SubTitleFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.WizardFinish.TabIndex = 8
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.PictureBox7)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox7.Location = New System.Drawing.Point(13, 83)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(492, 207)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Finish"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(125, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(318, 35)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Congratulation! You have finished the Optimization Wizard of WinXP Manager."
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(40, 40)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 0
        Me.PictureBox7.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'lblJunkCleaner
        '
        Me.lblJunkCleaner.AutoSize = True
        Me.lblJunkCleaner.ForeColor = System.Drawing.Color.Red
        Me.lblJunkCleaner.Location = New System.Drawing.Point(123, 182)
        Me.lblJunkCleaner.Name = "lblJunkCleaner"
        Me.lblJunkCleaner.Size = New System.Drawing.Size(247, 17)
        Me.lblJunkCleaner.TabIndex = 7
        Me.lblJunkCleaner.Text = "Junk File Cleaner is running, close it to continue."
        Me.lblJunkCleaner.Visible = False
        '
        'lblStartupManager
        '
        Me.lblStartupManager.AutoSize = True
        Me.lblStartupManager.ForeColor = System.Drawing.Color.Red
        Me.lblStartupManager.Location = New System.Drawing.Point(122, 182)
        Me.lblStartupManager.Name = "lblStartupManager"
        Me.lblStartupManager.Size = New System.Drawing.Size(245, 17)
        Me.lblStartupManager.TabIndex = 8
        Me.lblStartupManager.Text = "Startup Manager is running, close it to continue."
        Me.lblStartupManager.Visible = False
        '
        'lblRegistryCleaner
        '
        Me.lblRegistryCleaner.AutoSize = True
        Me.lblRegistryCleaner.ForeColor = System.Drawing.Color.Red
        Me.lblRegistryCleaner.Location = New System.Drawing.Point(120, 182)
        Me.lblRegistryCleaner.Name = "lblRegistryCleaner"
        Me.lblRegistryCleaner.Size = New System.Drawing.Size(244, 17)
        Me.lblRegistryCleaner.TabIndex = 9
        Me.lblRegistryCleaner.Text = "Registry Cleaner is running, close it to continue."
        Me.lblRegistryCleaner.Visible = False
        '
        'lblDfrag
        '
        Me.lblDfrag.AutoSize = True
        Me.lblDfrag.ForeColor = System.Drawing.Color.Red
        Me.lblDfrag.Location = New System.Drawing.Point(112, 182)
        Me.lblDfrag.Name = "lblDfrag"
        Me.lblDfrag.Size = New System.Drawing.Size(256, 17)
        Me.lblDfrag.TabIndex = 10
        Me.lblDfrag.Text = "Disk Defragmenter is running, close it to continue."
        Me.lblDfrag.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(518, 331)
        Me.Controls.Add(Me.AdvancedWizard1)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinXP Manager - Optimization Wizard v1.0"
        Me.AdvancedWizard1.ResumeLayout(False)
        Me.WizardUninstaller.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.WizardTweak.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.WizardMonitor.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.WizardDfrg.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.WizardRegistryCleaner.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.WizardStartupManager.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.WizardJunkCleaner.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.WizardFinish.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
