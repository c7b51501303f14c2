Option Strict Off
Option Explicit On
Imports System.Drawing.PieChart
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
#Region "Windows 窗体设计器生成的代码 "

       'Form overrides dispose to clean up the component list.
       Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
           If disposing Then
               If Not (components Is Nothing) Then components.Dispose()
           End If
           MyBase.Dispose(disposing)
       End Sub

	Friend WithEvents ToolBar1 As ToolBar
	Friend WithEvents StatusBar1 As StatusBar
	Friend WithEvents sbpPath As StatusBarPanel
	Friend WithEvents sbpTotal As StatusBarPanel
	Friend WithEvents TBBSeparator1 As ToolBarButton
	Friend WithEvents TBBScan As ToolBarButton
	Friend WithEvents TBBSeparator2 As ToolBarButton
	Friend WithEvents TBBStop As ToolBarButton
	Friend WithEvents TBBSelectAll As ToolBarButton
	Friend WithEvents TBBUnSelectAll As ToolBarButton
       Friend WithEvents CHDriveType As System.Windows.Forms.ColumnHeader
       Friend WithEvents TBBSeparator3 As ToolBarButton
       Friend WithEvents Panel1 As System.Windows.Forms.Panel
       Friend WithEvents TBBCancel As System.Windows.Forms.ToolBarButton
       Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
       Friend WithEvents ilToolBar As System.Windows.Forms.ImageList
       Friend WithEvents TBBDelete As System.Windows.Forms.ToolBarButton
       Friend WithEvents Panel2 As System.Windows.Forms.Panel
       'Required by the Windows Form Designer
       Private components As System.ComponentModel.IContainer

       '注意: 以下过程是 Windows 窗体设计器所必需的
       '可以使用 Windows 窗体设计器修改它。  不要使用代码编辑器修改它。
       <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
           Me.components = New System.ComponentModel.Container
           Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
           Me.ToolBar1 = New System.Windows.Forms.ToolBar
           Me.TBBSeparator1 = New System.Windows.Forms.ToolBarButton
           Me.TBBScan = New System.Windows.Forms.ToolBarButton
           Me.TBBStop = New System.Windows.Forms.ToolBarButton
           Me.TBBSeparator2 = New System.Windows.Forms.ToolBarButton
           Me.TBBSelectAll = New System.Windows.Forms.ToolBarButton
           Me.TBBUnSelectAll = New System.Windows.Forms.ToolBarButton
           Me.TBBDelete = New System.Windows.Forms.ToolBarButton
           Me.TBBSeparator3 = New System.Windows.Forms.ToolBarButton
           Me.TBBOptions = New System.Windows.Forms.ToolBarButton
           Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
           Me.TBBCancel = New System.Windows.Forms.ToolBarButton
           Me.ilToolBar = New System.Windows.Forms.ImageList(Me.components)
           Me.StatusBar1 = New System.Windows.Forms.StatusBar
           Me.sbpPath = New System.Windows.Forms.StatusBarPanel
           Me.sbpTotal = New System.Windows.Forms.StatusBarPanel
           Me.ilListView = New System.Windows.Forms.ImageList(Me.components)
           Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
           Me.Panel2 = New System.Windows.Forms.Panel
           Me.livDrive = New System.Windows.Forms.ListView
           Me.CHDirveName = New System.Windows.Forms.ColumnHeader
           Me.CHDriveType = New System.Windows.Forms.ColumnHeader
           Me.CHCapacity = New System.Windows.Forms.ColumnHeader
           Me.CHFree = New System.Windows.Forms.ColumnHeader
           Me.CHFreePer = New System.Windows.Forms.ColumnHeader
           Me.ilDrive = New System.Windows.Forms.ImageList(Me.components)
           Me.Label1 = New System.Windows.Forms.Label
           Me.Splitter2 = New System.Windows.Forms.Splitter
           Me.Panel3 = New System.Windows.Forms.Panel
           Me.lblSaved = New System.Windows.Forms.Label
           Me.Label9 = New System.Windows.Forms.Label
           Me.lblFree = New System.Windows.Forms.Label
           Me.Label7 = New System.Windows.Forms.Label
           Me.lblUsed = New System.Windows.Forms.Label
           Me.Label5 = New System.Windows.Forms.Label
           Me.PieChartControl1 = New System.Drawing.PieChart.PieChartControl
           Me.Label2 = New System.Windows.Forms.Label
           Me.Panel1 = New System.Windows.Forms.Panel
           Me.Panel4 = New System.Windows.Forms.Panel
           Me.livScanFile = New System.Windows.Forms.ListView
           Me.CHScanFile = New System.Windows.Forms.ColumnHeader
           Me.CHFileSize = New System.Windows.Forms.ColumnHeader
           Me.CHScanType = New System.Windows.Forms.ColumnHeader
           Me.CHLastAccessTime = New System.Windows.Forms.ColumnHeader
           Me.CHLastWriteTime = New System.Windows.Forms.ColumnHeader
           Me.Label3 = New System.Windows.Forms.Label
           Me.Splitter1 = New System.Windows.Forms.Splitter
           CType(Me.sbpPath, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.sbpTotal, System.ComponentModel.ISupportInitialize).BeginInit()
           Me.Panel2.SuspendLayout()
           Me.Panel3.SuspendLayout()
           Me.Panel1.SuspendLayout()
           Me.Panel4.SuspendLayout()
           Me.SuspendLayout()
           '
           'ToolBar1
           '
           Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
           Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.TBBSeparator1, Me.TBBScan, Me.TBBStop, Me.TBBSeparator2, Me.TBBSelectAll, Me.TBBUnSelectAll, Me.TBBDelete, Me.TBBSeparator3, Me.TBBOptions, Me.ToolBarButton2, Me.TBBCancel})
           Me.ToolBar1.ButtonSize = New System.Drawing.Size(80, 50)
           Me.ToolBar1.DropDownArrows = True
           Me.ToolBar1.ImageList = Me.ilToolBar
           Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
           Me.ToolBar1.Name = "ToolBar1"
           Me.ToolBar1.ShowToolTips = True
           Me.ToolBar1.Size = New System.Drawing.Size(712, 56)
           Me.ToolBar1.TabIndex = 4
           '
           'TBBSeparator1
           '
           Me.TBBSeparator1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
           '
           'TBBScan
           '
           Me.TBBScan.ImageIndex = 0
           Me.TBBScan.Text = "Start Scan"
           Me.TBBScan.ToolTipText = "Scan the junk files on your hard disk."
           '
           'TBBStop
           '
           Me.TBBStop.Enabled = False
           Me.TBBStop.ImageIndex = 1
           Me.TBBStop.Text = "Stop Scan"
           Me.TBBStop.ToolTipText = "Abort the scan process."
           '
           'TBBSeparator2
           '
           Me.TBBSeparator2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
           '
           'TBBSelectAll
           '
           Me.TBBSelectAll.Enabled = False
           Me.TBBSelectAll.ImageIndex = 2
           Me.TBBSelectAll.Text = "Select All"
           Me.TBBSelectAll.ToolTipText = "Check all the junk file entries."
           '
           'TBBUnSelectAll
           '
           Me.TBBUnSelectAll.Enabled = False
           Me.TBBUnSelectAll.ImageIndex = 3
           Me.TBBUnSelectAll.Text = "UnSelect All"
           Me.TBBUnSelectAll.ToolTipText = "UnCheck all the junk file entries."
           '
           'TBBDelete
           '
           Me.TBBDelete.Enabled = False
           Me.TBBDelete.ImageIndex = 4
           Me.TBBDelete.Text = "Delete"
           Me.TBBDelete.ToolTipText = "Delete all the checked junk file entries."
           '
           'TBBSeparator3
           '
           Me.TBBSeparator3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
           '
           'TBBOptions
           '
           Me.TBBOptions.ImageIndex = 5
           Me.TBBOptions.Text = "Options"
           Me.TBBOptions.ToolTipText = "Change the scan options"
           '
           'ToolBarButton2
           '
           Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
           '
           'TBBCancel
           '
           Me.TBBCancel.ImageIndex = 6
           Me.TBBCancel.Text = "Exit"
           Me.TBBCancel.ToolTipText = "Exit this program."
           '
           'ilToolBar
           '
           Me.ilToolBar.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
           Me.ilToolBar.ImageSize = New System.Drawing.Size(24, 24)
           Me.ilToolBar.ImageStream = CType(resources.GetObject("ilToolBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
           Me.ilToolBar.TransparentColor = System.Drawing.Color.Transparent
           '
           'StatusBar1
           '
           Me.StatusBar1.Location = New System.Drawing.Point(0, 440)
           Me.StatusBar1.Name = "StatusBar1"
           Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpPath, Me.sbpTotal})
           Me.StatusBar1.Size = New System.Drawing.Size(712, 22)
           Me.StatusBar1.TabIndex = 7
           Me.StatusBar1.Text = "Welcome to WinXP Manager - Junk Cleaner!"
           '
           'sbpPath
           '
           Me.sbpPath.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
           Me.sbpPath.Width = 526
           '
           'sbpTotal
           '
           Me.sbpTotal.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
           Me.sbpTotal.Width = 150
           '
           'ilListView
           '
           Me.ilListView.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
           Me.ilListView.ImageSize = New System.Drawing.Size(16, 16)
           Me.ilListView.ImageStream = CType(resources.GetObject("ilListView.ImageStream"), System.Windows.Forms.ImageListStreamer)
           Me.ilListView.TransparentColor = System.Drawing.Color.Transparent
           '
           'ColumnHeader1
           '
           Me.ColumnHeader1.Text = "Options"
           Me.ColumnHeader1.Width = 230
           '
           'Panel2
           '
           Me.Panel2.Controls.Add(Me.livDrive)
           Me.Panel2.Controls.Add(Me.Label1)
           Me.Panel2.Controls.Add(Me.Splitter2)
           Me.Panel2.Controls.Add(Me.Panel3)
           Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
           Me.Panel2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
           Me.Panel2.ForeColor = System.Drawing.SystemColors.HighlightText
           Me.Panel2.Location = New System.Drawing.Point(5, 0)
           Me.Panel2.Name = "Panel2"
           Me.Panel2.Size = New System.Drawing.Size(702, 144)
           Me.Panel2.TabIndex = 0
           '
           'livDrive
           '
           Me.livDrive.CheckBoxes = True
           Me.livDrive.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHDirveName, Me.CHDriveType, Me.CHCapacity, Me.CHFree, Me.CHFreePer})
           Me.livDrive.Dock = System.Windows.Forms.DockStyle.Fill
           Me.livDrive.FullRowSelect = True
           Me.livDrive.Location = New System.Drawing.Point(0, 23)
           Me.livDrive.Name = "livDrive"
           Me.livDrive.Size = New System.Drawing.Size(411, 121)
           Me.livDrive.SmallImageList = Me.ilDrive
           Me.livDrive.TabIndex = 3
           Me.livDrive.View = System.Windows.Forms.View.Details
           '
           'CHDirveName
           '
           Me.CHDirveName.Text = "Name"
           Me.CHDirveName.Width = 80
           '
           'CHDriveType
           '
           Me.CHDriveType.Text = "Type"
           Me.CHDriveType.Width = 80
           '
           'CHCapacity
           '
           Me.CHCapacity.Text = "Capacity"
           Me.CHCapacity.Width = 85
           '
           'CHFree
           '
           Me.CHFree.Text = "Free"
           Me.CHFree.Width = 85
           '
           'CHFreePer
           '
           Me.CHFreePer.Text = "% Free"
           '
           'ilDrive
           '
           Me.ilDrive.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
           Me.ilDrive.ImageSize = New System.Drawing.Size(16, 16)
           Me.ilDrive.TransparentColor = System.Drawing.Color.Transparent
           '
           'Label1
           '
           Me.Label1.BackColor = System.Drawing.SystemColors.Highlight
           Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
           Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
           Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
           Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
           Me.Label1.Location = New System.Drawing.Point(0, 0)
           Me.Label1.Name = "Label1"
           Me.Label1.Size = New System.Drawing.Size(411, 23)
           Me.Label1.TabIndex = 2
           Me.Label1.Text = "      Drive Choice"
           Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
           '
           'Splitter2
           '
           Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Right
           Me.Splitter2.Location = New System.Drawing.Point(411, 0)
           Me.Splitter2.Name = "Splitter2"
           Me.Splitter2.Size = New System.Drawing.Size(3, 144)
           Me.Splitter2.TabIndex = 1
           Me.Splitter2.TabStop = False
           '
           'Panel3
           '
           Me.Panel3.BackColor = System.Drawing.Color.White
           Me.Panel3.Controls.Add(Me.lblSaved)
           Me.Panel3.Controls.Add(Me.Label9)
           Me.Panel3.Controls.Add(Me.lblFree)
           Me.Panel3.Controls.Add(Me.Label7)
           Me.Panel3.Controls.Add(Me.lblUsed)
           Me.Panel3.Controls.Add(Me.Label5)
           Me.Panel3.Controls.Add(Me.PieChartControl1)
           Me.Panel3.Controls.Add(Me.Label2)
           Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
           Me.Panel3.Location = New System.Drawing.Point(414, 0)
           Me.Panel3.Name = "Panel3"
           Me.Panel3.Size = New System.Drawing.Size(288, 144)
           Me.Panel3.TabIndex = 0
           '
           'lblSaved
           '
           Me.lblSaved.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.lblSaved.AutoSize = True
           Me.lblSaved.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
           Me.lblSaved.ForeColor = System.Drawing.SystemColors.ControlText
           Me.lblSaved.Location = New System.Drawing.Point(152, 117)
           Me.lblSaved.Name = "lblSaved"
           Me.lblSaved.Size = New System.Drawing.Size(36, 16)
           Me.lblSaved.TabIndex = 14
           Me.lblSaved.Text = "Saved"
           '
           'Label9
           '
           Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.Label9.BackColor = System.Drawing.Color.Green
           Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
           Me.Label9.Location = New System.Drawing.Point(136, 117)
           Me.Label9.Name = "Label9"
           Me.Label9.Size = New System.Drawing.Size(16, 16)
           Me.Label9.TabIndex = 13
           '
           'lblFree
           '
           Me.lblFree.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.lblFree.AutoSize = True
           Me.lblFree.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
           Me.lblFree.ForeColor = System.Drawing.SystemColors.ControlText
           Me.lblFree.Location = New System.Drawing.Point(152, 77)
           Me.lblFree.Name = "lblFree"
           Me.lblFree.Size = New System.Drawing.Size(27, 16)
           Me.lblFree.TabIndex = 12
           Me.lblFree.Text = "Free"
           '
           'Label7
           '
           Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.Label7.BackColor = System.Drawing.Color.Blue
           Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
           Me.Label7.Location = New System.Drawing.Point(136, 77)
           Me.Label7.Name = "Label7"
           Me.Label7.Size = New System.Drawing.Size(16, 16)
           Me.Label7.TabIndex = 11
           '
           'lblUsed
           '
           Me.lblUsed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.lblUsed.AutoSize = True
           Me.lblUsed.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
           Me.lblUsed.ForeColor = System.Drawing.SystemColors.ControlText
           Me.lblUsed.Location = New System.Drawing.Point(152, 37)
           Me.lblUsed.Name = "lblUsed"
           Me.lblUsed.Size = New System.Drawing.Size(31, 16)
           Me.lblUsed.TabIndex = 10
           Me.lblUsed.Text = "Used"
           '
           'Label5
           '
           Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
           Me.Label5.BackColor = System.Drawing.Color.Red
           Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
           Me.Label5.Location = New System.Drawing.Point(136, 37)
           Me.Label5.Name = "Label5"
           Me.Label5.Size = New System.Drawing.Size(16, 16)
           Me.Label5.TabIndex = 9
           '
           'PieChartControl1
           '
           Me.PieChartControl1.Location = New System.Drawing.Point(8, 32)
           Me.PieChartControl1.Name = "PieChartControl1"
           Me.PieChartControl1.Size = New System.Drawing.Size(120, 104)
           Me.PieChartControl1.TabIndex = 4
           Me.PieChartControl1.ToolTips = Nothing
           '
           'Label2
           '
           Me.Label2.BackColor = System.Drawing.SystemColors.Highlight
           Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
           Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
           Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
           Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
           Me.Label2.Location = New System.Drawing.Point(0, 0)
           Me.Label2.Name = "Label2"
           Me.Label2.Size = New System.Drawing.Size(288, 23)
           Me.Label2.TabIndex = 3
           Me.Label2.Text = "      The sketch map of hard disk space"
           Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
           '
           'Panel1
           '
           Me.Panel1.Controls.Add(Me.Panel4)
           Me.Panel1.Controls.Add(Me.Splitter1)
           Me.Panel1.Controls.Add(Me.Panel2)
           Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
           Me.Panel1.DockPadding.Bottom = 5
           Me.Panel1.DockPadding.Left = 5
           Me.Panel1.DockPadding.Right = 5
           Me.Panel1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
           Me.Panel1.Location = New System.Drawing.Point(0, 56)
           Me.Panel1.Name = "Panel1"
           Me.Panel1.Size = New System.Drawing.Size(712, 384)
           Me.Panel1.TabIndex = 8
           '
           'Panel4
           '
           Me.Panel4.Controls.Add(Me.livScanFile)
           Me.Panel4.Controls.Add(Me.Label3)
           Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
           Me.Panel4.Location = New System.Drawing.Point(5, 147)
           Me.Panel4.Name = "Panel4"
           Me.Panel4.Size = New System.Drawing.Size(702, 232)
           Me.Panel4.TabIndex = 4
           '
           'livScanFile
           '
           Me.livScanFile.CheckBoxes = True
           Me.livScanFile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHScanFile, Me.CHFileSize, Me.CHScanType, Me.CHLastAccessTime, Me.CHLastWriteTime})
           Me.livScanFile.Dock = System.Windows.Forms.DockStyle.Fill
           Me.livScanFile.FullRowSelect = True
           Me.livScanFile.Location = New System.Drawing.Point(0, 23)
           Me.livScanFile.Name = "livScanFile"
           Me.livScanFile.Size = New System.Drawing.Size(702, 209)
           Me.livScanFile.SmallImageList = Me.ilListView
           Me.livScanFile.TabIndex = 4
           Me.livScanFile.View = System.Windows.Forms.View.Details
           '
           'CHScanFile
           '
           Me.CHScanFile.Text = "File"
           Me.CHScanFile.Width = 250
           '
           'CHFileSize
           '
           Me.CHFileSize.Text = "Size(KB)"
           Me.CHFileSize.Width = 80
           '
           'CHScanType
           '
           Me.CHScanType.Text = "Type"
           Me.CHScanType.Width = 100
           '
           'CHLastAccessTime
           '
           Me.CHLastAccessTime.Text = "LastAccessTime"
           Me.CHLastAccessTime.Width = 120
           '
           'CHLastWriteTime
           '
           Me.CHLastWriteTime.Text = "LastWriteTime"
           Me.CHLastWriteTime.Width = 120
           '
           'Label3
           '
           Me.Label3.BackColor = System.Drawing.SystemColors.Highlight
           Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
           Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
           Me.Label3.ForeColor = System.Drawing.SystemColors.HighlightText
           Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
           Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
           Me.Label3.Location = New System.Drawing.Point(0, 0)
           Me.Label3.Name = "Label3"
           Me.Label3.Size = New System.Drawing.Size(702, 23)
           Me.Label3.TabIndex = 3
           Me.Label3.Text = "      Scan Result"
           Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
           '
           'Splitter1
           '
           Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
           Me.Splitter1.Location = New System.Drawing.Point(5, 144)
           Me.Splitter1.Name = "Splitter1"
           Me.Splitter1.Size = New System.Drawing.Size(702, 3)
           Me.Splitter1.TabIndex = 1
           Me.Splitter1.TabStop = False
           '
           'frmMain
           '
           Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
           Me.ClientSize = New System.Drawing.Size(712, 462)
           Me.Controls.Add(Me.Panel1)
           Me.Controls.Add(Me.StatusBar1)
           Me.Controls.Add(Me.ToolBar1)
           Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
           Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
           Me.Name = "frmMain"
           Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
           Me.Text = "WinXP Manager - Junk File Cleaner v1.0"
           CType(Me.sbpPath, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.sbpTotal, System.ComponentModel.ISupportInitialize).EndInit()
           Me.Panel2.ResumeLayout(False)
           Me.Panel3.ResumeLayout(False)
           Me.Panel1.ResumeLayout(False)
           Me.Panel4.ResumeLayout(False)
           Me.ResumeLayout(False)

       End Sub
       Friend WithEvents CHScanFile As ColumnHeader
	Friend WithEvents CHFileSize As ColumnHeader
	Friend WithEvents CHScanType As ColumnHeader
	Friend WithEvents ilDrive As ImageList
	Friend WithEvents CHDirveName As ColumnHeader
	Friend WithEvents CHCapacity As ColumnHeader
	Friend WithEvents CHFree As ColumnHeader
	Friend WithEvents CHFreePer As ColumnHeader
	Friend WithEvents Label1 As Label
	Friend WithEvents Label2 As Label
	Friend WithEvents Label3 As Label
	Friend WithEvents livDrive As ListView
	Friend WithEvents PieChartControl1 As PieChartControl
	Friend WithEvents Splitter2 As Splitter
	Friend WithEvents Label5 As Label
	Friend WithEvents Label7 As Label
	Friend WithEvents Panel3 As Panel
	Friend WithEvents Label9 As Label
	Friend WithEvents lblSaved As Label
	Friend WithEvents Panel4 As Panel
	Friend WithEvents lblFree As Label
	Friend WithEvents lblUsed As Label
	Friend WithEvents livScanFile As ListView
	Friend WithEvents TBBOptions As ToolBarButton
	Friend WithEvents ToolBarButton2 As ToolBarButton
	Friend WithEvents CHLastAccessTime As ColumnHeader
	Friend WithEvents CHLastWriteTime As ColumnHeader
	Friend WithEvents Splitter1 As Splitter
	Friend WithEvents ilListView As ImageList
#End Region
End Class
