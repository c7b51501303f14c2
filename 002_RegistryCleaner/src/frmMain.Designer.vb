Partial Class frmMain
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    'Form 重写 Dispose，以清理组件列表。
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
    '可以使用 Windows 窗体设计器修改它。  不要使用代码编辑器修改它。
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents sbpPath As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ILListView As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents sbpTotal As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents TBBSeparator1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TBBScan As System.Windows.Forms.ToolBarButton
    Friend WithEvents TBBSeparator2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TBBSelectAll As System.Windows.Forms.ToolBarButton
    Friend WithEvents TBBUnSelectAll As System.Windows.Forms.ToolBarButton
    Friend WithEvents TBBSeparator3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TBBBackupRegistry As System.Windows.Forms.ToolBarButton
    Friend WithEvents TBBRestoreRegistry As System.Windows.Forms.ToolBarButton
    Friend WithEvents TBBSeparator4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TBBCancel As System.Windows.Forms.ToolBarButton
    Friend WithEvents CHMainKeyName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHSubKeyName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHValueName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHExplain As System.Windows.Forms.ColumnHeader
    Friend WithEvents livScanReg As System.Windows.Forms.ListView
    Friend WithEvents TreeListView1 As System.Windows.Forms.TreeListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents sfdBackupReg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ofdResRegistry As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TBBDelete As System.Windows.Forms.ToolBarButton
    Friend WithEvents ilTreeListView As System.Windows.Forms.ImageList
    Friend WithEvents ilToolBar As System.Windows.Forms.ImageList

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.TBBSeparator1 = New System.Windows.Forms.ToolBarButton
        Me.TBBScan = New System.Windows.Forms.ToolBarButton
        Me.TBBSeparator2 = New System.Windows.Forms.ToolBarButton
        Me.TBBSelectAll = New System.Windows.Forms.ToolBarButton
        Me.TBBUnSelectAll = New System.Windows.Forms.ToolBarButton
        Me.TBBDelete = New System.Windows.Forms.ToolBarButton
        Me.TBBSeparator3 = New System.Windows.Forms.ToolBarButton
        Me.TBBBackupRegistry = New System.Windows.Forms.ToolBarButton
        Me.TBBRestoreRegistry = New System.Windows.Forms.ToolBarButton
        Me.TBBSeparator4 = New System.Windows.Forms.ToolBarButton
        Me.TBBCancel = New System.Windows.Forms.ToolBarButton
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.sbpPath = New System.Windows.Forms.StatusBarPanel
        Me.sbpTotal = New System.Windows.Forms.StatusBarPanel
        Me.ILListView = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.livScanReg = New System.Windows.Forms.ListView
        Me.CHMainKeyName = New System.Windows.Forms.ColumnHeader
        Me.CHSubKeyName = New System.Windows.Forms.ColumnHeader
        Me.CHValueName = New System.Windows.Forms.ColumnHeader
        Me.CHValue = New System.Windows.Forms.ColumnHeader
        Me.CHExplain = New System.Windows.Forms.ColumnHeader
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblDescription = New System.Windows.Forms.Label
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TreeListView1 = New System.Windows.Forms.TreeListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ilTreeListView = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.sfdBackupReg = New System.Windows.Forms.SaveFileDialog
        Me.ofdResRegistry = New System.Windows.Forms.OpenFileDialog
        Me.ilToolBar = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.sbpPath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.TBBSeparator1, Me.TBBScan, Me.TBBSeparator2, Me.TBBSelectAll, Me.TBBUnSelectAll, Me.TBBDelete, Me.TBBSeparator3, Me.TBBBackupRegistry, Me.TBBRestoreRegistry, Me.TBBSeparator4, Me.TBBCancel})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(80, 50)
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ilToolBar
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(692, 50)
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
        Me.TBBScan.ToolTipText = "Start to scan Registry."
        '
        'TBBSeparator2
        '
        Me.TBBSeparator2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'TBBSelectAll
        '
        Me.TBBSelectAll.Enabled = False
        Me.TBBSelectAll.ImageIndex = 1
        Me.TBBSelectAll.Text = "Select All"
        Me.TBBSelectAll.ToolTipText = "Select all the invalid entries."
        '
        'TBBUnSelectAll
        '
        Me.TBBUnSelectAll.Enabled = False
        Me.TBBUnSelectAll.ImageIndex = 2
        Me.TBBUnSelectAll.Text = "UnSelect All"
        Me.TBBUnSelectAll.ToolTipText = "Unselect all the invalid entries. "
        '
        'TBBDelete
        '
        Me.TBBDelete.Enabled = False
        Me.TBBDelete.ImageIndex = 3
        Me.TBBDelete.Text = "Delete"
        Me.TBBDelete.ToolTipText = "Delete the checked entries in Registry."
        '
        'TBBSeparator3
        '
        Me.TBBSeparator3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'TBBBackupRegistry
        '
        Me.TBBBackupRegistry.ImageIndex = 4
        Me.TBBBackupRegistry.Text = "Backup Reg"
        Me.TBBBackupRegistry.ToolTipText = "Backup Registry completely."
        '
        'TBBRestoreRegistry
        '
        Me.TBBRestoreRegistry.ImageIndex = 5
        Me.TBBRestoreRegistry.Text = "Restore Reg"
        Me.TBBRestoreRegistry.ToolTipText = "Restore the Registry backup file."
        '
        'TBBSeparator4
        '
        Me.TBBSeparator4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'TBBCancel
        '
        Me.TBBCancel.ImageIndex = 6
        Me.TBBCancel.Text = "Exit"
        Me.TBBCancel.ToolTipText = "Exit Registry Cleaner."
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 404)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpPath, Me.sbpTotal})
        Me.StatusBar1.Size = New System.Drawing.Size(692, 22)
        Me.StatusBar1.TabIndex = 7
        Me.StatusBar1.Text = "Welcome to WinXP Manager - Registry Cleaner!"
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
        'ILListView
        '
        Me.ILListView.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILListView.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILListView.ImageStream = CType(resources.GetObject("ILListView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILListView.TransparentColor = System.Drawing.Color.Transparent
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
        Me.Panel1.Location = New System.Drawing.Point(0, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(692, 354)
        Me.Panel1.TabIndex = 8
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.livScanReg)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(243, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(444, 349)
        Me.Panel4.TabIndex = 4
        '
        'livScanReg
        '
        Me.livScanReg.CheckBoxes = True
        Me.livScanReg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHMainKeyName, Me.CHSubKeyName, Me.CHValueName, Me.CHValue, Me.CHExplain})
        Me.livScanReg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livScanReg.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.livScanReg.FullRowSelect = True
        Me.livScanReg.GridLines = True
        Me.livScanReg.Location = New System.Drawing.Point(0, 25)
        Me.livScanReg.MultiSelect = False
        Me.livScanReg.Name = "livScanReg"
        Me.livScanReg.Size = New System.Drawing.Size(444, 324)
        Me.livScanReg.SmallImageList = Me.ILListView
        Me.livScanReg.TabIndex = 2
        Me.livScanReg.View = System.Windows.Forms.View.Details
        '
        'CHMainKeyName
        '
        Me.CHMainKeyName.Text = "MainKey"
        Me.CHMainKeyName.Width = 38
        '
        'CHSubKeyName
        '
        Me.CHSubKeyName.Text = "SubKey"
        Me.CHSubKeyName.Width = 127
        '
        'CHValueName
        '
        Me.CHValueName.Text = "ValueName"
        Me.CHValueName.Width = 100
        '
        'CHValue
        '
        Me.CHValue.Text = "Value"
        Me.CHValue.Width = 115
        '
        'CHExplain
        '
        Me.CHExplain.Text = "Description"
        Me.CHExplain.Width = 100
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblDescription)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(444, 25)
        Me.Panel5.TabIndex = 0
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.SystemColors.Highlight
        Me.lblDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDescription.Font = New System.Drawing.Font("Arial", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblDescription.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblDescription.Image = CType(resources.GetObject("lblDescription.Image"), System.Drawing.Image)
        Me.lblDescription.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDescription.Location = New System.Drawing.Point(0, 0)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(444, 25)
        Me.lblDescription.TabIndex = 22
        Me.lblDescription.Text = "      Scan Result"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(240, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 349)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TreeListView1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Panel2.Location = New System.Drawing.Point(5, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(235, 349)
        Me.Panel2.TabIndex = 0
        '
        'TreeListView1
        '
        Me.TreeListView1.CheckBoxes = System.Windows.Forms.CheckBoxesTypes.Recursive
        Me.TreeListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.TreeListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeListView1.Location = New System.Drawing.Point(0, 25)
        Me.TreeListView1.Name = "TreeListView1"
        Me.TreeListView1.Size = New System.Drawing.Size(235, 324)
        Me.TreeListView1.SmallImageList = Me.ilTreeListView
        Me.TreeListView1.Sorting = System.Windows.Forms.SortOrder.None
        Me.TreeListView1.TabIndex = 1
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Options"
        Me.ColumnHeader1.Width = 230
        '
        'ilTreeListView
        '
        Me.ilTreeListView.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTreeListView.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilTreeListView.ImageStream = CType(resources.GetObject("ilTreeListView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTreeListView.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Highlight
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(235, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "      Scan Options"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ilToolBar
        '
        Me.ilToolBar.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilToolBar.ImageSize = New System.Drawing.Size(24, 24)
        Me.ilToolBar.ImageStream = CType(resources.GetObject("ilToolBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilToolBar.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(692, 426)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.ToolBar1)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinXP Manager - Registry Cleaner v2.0"
        CType(Me.sbpPath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
