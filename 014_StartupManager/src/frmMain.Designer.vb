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

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
	Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
	Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
	Friend WithEvents sbpPath As System.Windows.Forms.StatusBarPanel
	Friend WithEvents ILTool As System.Windows.Forms.ImageList
	Friend WithEvents ILListView As System.Windows.Forms.ImageList
	Friend WithEvents ILTreeView As System.Windows.Forms.ImageList
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents sbpTotal As System.Windows.Forms.StatusBarPanel
	Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
	Friend WithEvents MenuItem2 As UltimateMenus.KunalMenuItem
	Friend WithEvents MenuItem6 As UltimateMenus.KunalMenuItem
	Friend WithEvents MenuItem8 As UltimateMenus.KunalMenuItem
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
	Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
	Friend WithEvents Panel3 As System.Windows.Forms.Panel
	Friend WithEvents txtFileVerInfo As System.Windows.Forms.TextBox
	Friend WithEvents picTxtFileInfo As System.Windows.Forms.PictureBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
	Friend WithEvents Panel4 As System.Windows.Forms.Panel
	Friend WithEvents menuDis As UltimateMenus.KunalMenuItem
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents menuAdd As UltimateMenus.KunalMenuItem
	Friend WithEvents menuDel As UltimateMenus.KunalMenuItem
	Friend WithEvents menuMove As UltimateMenus.KunalMenuItem
	Friend WithEvents menuRun As UltimateMenus.KunalMenuItem
	Friend WithEvents menuProperties As UltimateMenus.KunalMenuItem
	Friend WithEvents menuRegAllRun As UltimateMenus.KunalMenuItem
	Friend WithEvents menuRegAllRunOnce As UltimateMenus.KunalMenuItem
	Friend WithEvents menuRegCurRun As UltimateMenus.KunalMenuItem
	Friend WithEvents menuRegCurRunOnce As UltimateMenus.KunalMenuItem
	Friend WithEvents menuFolederAll As UltimateMenus.KunalMenuItem
	Friend WithEvents menuFolderCur As UltimateMenus.KunalMenuItem
	Friend WithEvents Panel5 As System.Windows.Forms.Panel
	Friend WithEvents lblProgram As System.Windows.Forms.Label
	Friend WithEvents lblDescription As System.Windows.Forms.Label
	Friend WithEvents livStartup As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
	Friend WithEvents menuAbort As UltimateMenus.KunalMenuItem
    Friend WithEvents menuRefresh As UltimateMenus.KunalMenuItem

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
        Me.ILTool = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.sbpPath = New System.Windows.Forms.StatusBarPanel
        Me.sbpTotal = New System.Windows.Forms.StatusBarPanel
        Me.ILListView = New System.Windows.Forms.ImageList(Me.components)
        Me.ILTreeView = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.livStartup = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.menuDis = New UltimateMenus.KunalMenuItem
        Me.MenuItem2 = New UltimateMenus.KunalMenuItem
        Me.menuAdd = New UltimateMenus.KunalMenuItem
        Me.menuDel = New UltimateMenus.KunalMenuItem
        Me.menuMove = New UltimateMenus.KunalMenuItem
        Me.menuRegAllRun = New UltimateMenus.KunalMenuItem
        Me.menuRegAllRunOnce = New UltimateMenus.KunalMenuItem
        Me.menuRegCurRun = New UltimateMenus.KunalMenuItem
        Me.menuRegCurRunOnce = New UltimateMenus.KunalMenuItem
        Me.menuFolederAll = New UltimateMenus.KunalMenuItem
        Me.menuFolderCur = New UltimateMenus.KunalMenuItem
        Me.MenuItem6 = New UltimateMenus.KunalMenuItem
        Me.menuRun = New UltimateMenus.KunalMenuItem
        Me.menuAbort = New UltimateMenus.KunalMenuItem
        Me.MenuItem8 = New UltimateMenus.KunalMenuItem
        Me.menuProperties = New UltimateMenus.KunalMenuItem
        Me.menuRefresh = New UltimateMenus.KunalMenuItem
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblProgram = New System.Windows.Forms.Label
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.picTxtFileInfo = New System.Windows.Forms.PictureBox
        Me.txtFileVerInfo = New System.Windows.Forms.TextBox
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.Label1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.sbpPath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton7, Me.ToolBarButton8})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(100, 50)
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ILTool
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(692, 56)
        Me.ToolBar1.TabIndex = 4
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.ImageIndex = 0
        Me.ToolBarButton2.Text = "Refresh"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 1
        Me.ToolBarButton4.Text = "Add"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.ImageIndex = 2
        Me.ToolBarButton5.Text = "Delete"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.ImageIndex = 3
        Me.ToolBarButton6.Text = "Properties"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.ImageIndex = 4
        Me.ToolBarButton8.Text = "Exit"
        '
        'ILTool
        '
        Me.ILTool.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILTool.ImageSize = New System.Drawing.Size(24, 24)
        Me.ILTool.ImageStream = CType(resources.GetObject("ILTool.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILTool.TransparentColor = System.Drawing.Color.Transparent
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 404)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpPath, Me.sbpTotal})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(692, 22)
        Me.StatusBar1.TabIndex = 7
        Me.StatusBar1.Text = "StatusBar1"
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
        'ILTreeView
        '
        Me.ILTreeView.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILTreeView.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILTreeView.ImageStream = CType(resources.GetObject("ILTreeView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILTreeView.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Splitter2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.DockPadding.Bottom = 5
        Me.Panel1.DockPadding.Left = 5
        Me.Panel1.DockPadding.Right = 5
        Me.Panel1.Location = New System.Drawing.Point(0, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(692, 348)
        Me.Panel1.TabIndex = 8
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.livStartup)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(203, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(484, 260)
        Me.Panel4.TabIndex = 4
        '
        'livStartup
        '
        Me.livStartup.CheckBoxes = True
        Me.livStartup.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.livStartup.ContextMenu = Me.ContextMenu1
        Me.livStartup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livStartup.FullRowSelect = True
        Me.livStartup.HideSelection = False
        Me.livStartup.Location = New System.Drawing.Point(0, 25)
        Me.livStartup.MultiSelect = False
        Me.livStartup.Name = "livStartup"
        Me.livStartup.Size = New System.Drawing.Size(484, 235)
        Me.livStartup.SmallImageList = Me.ILListView
        Me.livStartup.TabIndex = 20
        Me.livStartup.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Path"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Exists"
        Me.ColumnHeader3.Width = 45
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Section"
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Running"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuDis, Me.MenuItem2, Me.menuAdd, Me.menuDel, Me.menuMove, Me.MenuItem6, Me.menuRun, Me.menuAbort, Me.MenuItem8, Me.menuProperties, Me.menuRefresh})
        '
        'menuDis
        '
        Me.menuDis.CheckedImageIndex = 0
        Me.menuDis.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuDis.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuDis.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuDis.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuDis.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuDis.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuDis.FillMenuBarItem = False
        Me.menuDis.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuDis.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuDis.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuDis.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuDis.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuDis.IconShadowColor = System.Drawing.Color.Gray
        Me.menuDis.ImageIndex = 0
        Me.menuDis.Index = 0
        Me.menuDis.MakeCheckedMenuItemIconTransparent = False
        Me.menuDis.MakeTransparentIcon = False
        Me.menuDis.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuDis.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuDis.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuDis.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuDis.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuDis.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuDis.OwnerDraw = True
        Me.menuDis.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuDis.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuDis.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuDis.ShowBorderAroundMenuBar = False
        Me.menuDis.ShowHiliteOverSideBar = False
        Me.menuDis.ShowShadowUnderMenuBar = True
        Me.menuDis.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuDis.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuDis.Text = "Enable"
        '
        'MenuItem2
        '
        Me.MenuItem2.CheckedImageIndex = 0
        Me.MenuItem2.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.MenuItem2.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.MenuItem2.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.MenuItem2.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.MenuItem2.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.MenuItem2.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.MenuItem2.FillMenuBarItem = False
        Me.MenuItem2.HighLightForeColor = System.Drawing.SystemColors.HighlightText
        Me.MenuItem2.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.MenuItem2.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.MenuItem2.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.MenuItem2.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.MenuItem2.IconShadowColor = System.Drawing.Color.Gray
        Me.MenuItem2.ImageIndex = 0
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MakeCheckedMenuItemIconTransparent = False
        Me.MenuItem2.MakeTransparentIcon = False
        Me.MenuItem2.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.MenuItem2.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.MenuItem2.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.MenuItem2.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.MenuItem2.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.MenuItem2.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.MenuItem2.OwnerDraw = True
        Me.MenuItem2.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.MenuItem2.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.MenuItem2.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.MenuItem2.ShowBorderAroundMenuBar = False
        Me.MenuItem2.ShowHiliteOverSideBar = False
        Me.MenuItem2.ShowShadowUnderMenuBar = True
        Me.MenuItem2.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.MenuItem2.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.MenuItem2.Text = "-"
        '
        'menuAdd
        '
        Me.menuAdd.CheckedImageIndex = 0
        Me.menuAdd.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuAdd.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuAdd.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuAdd.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuAdd.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuAdd.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuAdd.FillMenuBarItem = False
        Me.menuAdd.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuAdd.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuAdd.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuAdd.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuAdd.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuAdd.IconShadowColor = System.Drawing.Color.Gray
        Me.menuAdd.Image = CType(resources.GetObject("menuAdd.Image"), System.Drawing.Image)
        Me.menuAdd.ImageIndex = 0
        Me.menuAdd.Index = 2
        Me.menuAdd.MakeCheckedMenuItemIconTransparent = False
        Me.menuAdd.MakeTransparentIcon = False
        Me.menuAdd.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuAdd.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuAdd.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuAdd.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuAdd.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuAdd.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuAdd.OwnerDraw = True
        Me.menuAdd.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuAdd.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuAdd.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuAdd.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.menuAdd.ShowBorderAroundMenuBar = False
        Me.menuAdd.ShowHiliteOverSideBar = False
        Me.menuAdd.ShowShadowUnderMenuBar = True
        Me.menuAdd.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuAdd.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuAdd.Text = "Add Program..."
        '
        'menuDel
        '
        Me.menuDel.CheckedImageIndex = 0
        Me.menuDel.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuDel.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuDel.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuDel.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuDel.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuDel.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuDel.FillMenuBarItem = False
        Me.menuDel.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuDel.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuDel.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuDel.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuDel.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuDel.IconShadowColor = System.Drawing.Color.Gray
        Me.menuDel.Image = CType(resources.GetObject("menuDel.Image"), System.Drawing.Image)
        Me.menuDel.ImageIndex = 0
        Me.menuDel.Index = 3
        Me.menuDel.MakeCheckedMenuItemIconTransparent = False
        Me.menuDel.MakeTransparentIcon = False
        Me.menuDel.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuDel.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuDel.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuDel.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuDel.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuDel.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuDel.OwnerDraw = True
        Me.menuDel.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuDel.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuDel.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuDel.Shortcut = System.Windows.Forms.Shortcut.Del
        Me.menuDel.ShowBorderAroundMenuBar = False
        Me.menuDel.ShowHiliteOverSideBar = False
        Me.menuDel.ShowShadowUnderMenuBar = True
        Me.menuDel.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuDel.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuDel.Text = "Delete"
        '
        'menuMove
        '
        Me.menuMove.CheckedImageIndex = 0
        Me.menuMove.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuMove.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuMove.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuMove.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuMove.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuMove.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuMove.FillMenuBarItem = False
        Me.menuMove.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuMove.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuMove.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuMove.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuMove.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuMove.IconShadowColor = System.Drawing.Color.Gray
        Me.menuMove.Image = CType(resources.GetObject("menuMove.Image"), System.Drawing.Image)
        Me.menuMove.ImageIndex = 0
        Me.menuMove.Index = 4
        Me.menuMove.MakeCheckedMenuItemIconTransparent = False
        Me.menuMove.MakeTransparentIcon = False
        Me.menuMove.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuMove.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuMove.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuMove.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuMove.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuMove.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuMove.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuRegAllRun, Me.menuRegAllRunOnce, Me.menuRegCurRun, Me.menuRegCurRunOnce, Me.menuFolederAll, Me.menuFolderCur})
        Me.menuMove.OwnerDraw = True
        Me.menuMove.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuMove.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuMove.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuMove.ShowBorderAroundMenuBar = False
        Me.menuMove.ShowHiliteOverSideBar = False
        Me.menuMove.ShowShadowUnderMenuBar = True
        Me.menuMove.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuMove.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuMove.Text = "Move To"
        '
        'menuRegAllRun
        '
        Me.menuRegAllRun.CheckedImageIndex = 0
        Me.menuRegAllRun.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuRegAllRun.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuRegAllRun.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuRegAllRun.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuRegAllRun.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuRegAllRun.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuRegAllRun.FillMenuBarItem = False
        Me.menuRegAllRun.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuRegAllRun.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuRegAllRun.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuRegAllRun.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuRegAllRun.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRegAllRun.IconShadowColor = System.Drawing.Color.Gray
        Me.menuRegAllRun.ImageIndex = 0
        Me.menuRegAllRun.Index = 0
        Me.menuRegAllRun.MakeCheckedMenuItemIconTransparent = False
        Me.menuRegAllRun.MakeTransparentIcon = False
        Me.menuRegAllRun.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuRegAllRun.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuRegAllRun.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuRegAllRun.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuRegAllRun.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuRegAllRun.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuRegAllRun.OwnerDraw = True
        Me.menuRegAllRun.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuRegAllRun.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuRegAllRun.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuRegAllRun.RadioCheck = True
        Me.menuRegAllRun.ShowBorderAroundMenuBar = False
        Me.menuRegAllRun.ShowHiliteOverSideBar = False
        Me.menuRegAllRun.ShowShadowUnderMenuBar = True
        Me.menuRegAllRun.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRegAllRun.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuRegAllRun.Text = "Registry\All Users\Run"
        '
        'menuRegAllRunOnce
        '
        Me.menuRegAllRunOnce.CheckedImageIndex = 0
        Me.menuRegAllRunOnce.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuRegAllRunOnce.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuRegAllRunOnce.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuRegAllRunOnce.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuRegAllRunOnce.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuRegAllRunOnce.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuRegAllRunOnce.FillMenuBarItem = False
        Me.menuRegAllRunOnce.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuRegAllRunOnce.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuRegAllRunOnce.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuRegAllRunOnce.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuRegAllRunOnce.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRegAllRunOnce.IconShadowColor = System.Drawing.Color.Gray
        Me.menuRegAllRunOnce.ImageIndex = 0
        Me.menuRegAllRunOnce.Index = 1
        Me.menuRegAllRunOnce.MakeCheckedMenuItemIconTransparent = False
        Me.menuRegAllRunOnce.MakeTransparentIcon = False
        Me.menuRegAllRunOnce.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuRegAllRunOnce.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuRegAllRunOnce.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuRegAllRunOnce.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuRegAllRunOnce.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuRegAllRunOnce.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuRegAllRunOnce.OwnerDraw = True
        Me.menuRegAllRunOnce.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuRegAllRunOnce.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuRegAllRunOnce.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuRegAllRunOnce.RadioCheck = True
        Me.menuRegAllRunOnce.ShowBorderAroundMenuBar = False
        Me.menuRegAllRunOnce.ShowHiliteOverSideBar = False
        Me.menuRegAllRunOnce.ShowShadowUnderMenuBar = True
        Me.menuRegAllRunOnce.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRegAllRunOnce.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuRegAllRunOnce.Text = "Registry\All Users\RunOnce"
        '
        'menuRegCurRun
        '
        Me.menuRegCurRun.CheckedImageIndex = 0
        Me.menuRegCurRun.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuRegCurRun.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuRegCurRun.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuRegCurRun.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuRegCurRun.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuRegCurRun.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuRegCurRun.FillMenuBarItem = False
        Me.menuRegCurRun.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuRegCurRun.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuRegCurRun.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuRegCurRun.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuRegCurRun.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRegCurRun.IconShadowColor = System.Drawing.Color.Gray
        Me.menuRegCurRun.ImageIndex = 0
        Me.menuRegCurRun.Index = 2
        Me.menuRegCurRun.MakeCheckedMenuItemIconTransparent = False
        Me.menuRegCurRun.MakeTransparentIcon = False
        Me.menuRegCurRun.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuRegCurRun.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuRegCurRun.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuRegCurRun.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuRegCurRun.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuRegCurRun.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuRegCurRun.OwnerDraw = True
        Me.menuRegCurRun.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuRegCurRun.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuRegCurRun.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuRegCurRun.RadioCheck = True
        Me.menuRegCurRun.ShowBorderAroundMenuBar = False
        Me.menuRegCurRun.ShowHiliteOverSideBar = False
        Me.menuRegCurRun.ShowShadowUnderMenuBar = True
        Me.menuRegCurRun.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRegCurRun.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuRegCurRun.Text = "Registry\Current User\Run"
        '
        'menuRegCurRunOnce
        '
        Me.menuRegCurRunOnce.CheckedImageIndex = 0
        Me.menuRegCurRunOnce.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuRegCurRunOnce.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuRegCurRunOnce.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuRegCurRunOnce.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuRegCurRunOnce.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuRegCurRunOnce.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuRegCurRunOnce.FillMenuBarItem = False
        Me.menuRegCurRunOnce.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuRegCurRunOnce.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuRegCurRunOnce.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuRegCurRunOnce.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuRegCurRunOnce.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRegCurRunOnce.IconShadowColor = System.Drawing.Color.Gray
        Me.menuRegCurRunOnce.ImageIndex = 0
        Me.menuRegCurRunOnce.Index = 3
        Me.menuRegCurRunOnce.MakeCheckedMenuItemIconTransparent = False
        Me.menuRegCurRunOnce.MakeTransparentIcon = False
        Me.menuRegCurRunOnce.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuRegCurRunOnce.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuRegCurRunOnce.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuRegCurRunOnce.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuRegCurRunOnce.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuRegCurRunOnce.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuRegCurRunOnce.OwnerDraw = True
        Me.menuRegCurRunOnce.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuRegCurRunOnce.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuRegCurRunOnce.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuRegCurRunOnce.RadioCheck = True
        Me.menuRegCurRunOnce.ShowBorderAroundMenuBar = False
        Me.menuRegCurRunOnce.ShowHiliteOverSideBar = False
        Me.menuRegCurRunOnce.ShowShadowUnderMenuBar = True
        Me.menuRegCurRunOnce.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRegCurRunOnce.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuRegCurRunOnce.Text = "Registry\Current User\RunOnce"
        '
        'menuFolederAll
        '
        Me.menuFolederAll.CheckedImageIndex = 0
        Me.menuFolederAll.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuFolederAll.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuFolederAll.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuFolederAll.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuFolederAll.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuFolederAll.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuFolederAll.FillMenuBarItem = False
        Me.menuFolederAll.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuFolederAll.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuFolederAll.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuFolederAll.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuFolederAll.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuFolederAll.IconShadowColor = System.Drawing.Color.Gray
        Me.menuFolederAll.ImageIndex = 0
        Me.menuFolederAll.Index = 4
        Me.menuFolederAll.MakeCheckedMenuItemIconTransparent = False
        Me.menuFolederAll.MakeTransparentIcon = False
        Me.menuFolederAll.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuFolederAll.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuFolederAll.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuFolederAll.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuFolederAll.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuFolederAll.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuFolederAll.OwnerDraw = True
        Me.menuFolederAll.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuFolederAll.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuFolederAll.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuFolederAll.RadioCheck = True
        Me.menuFolederAll.ShowBorderAroundMenuBar = False
        Me.menuFolederAll.ShowHiliteOverSideBar = False
        Me.menuFolederAll.ShowShadowUnderMenuBar = True
        Me.menuFolederAll.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuFolederAll.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuFolederAll.Text = "Startup folder\All Users"
        '
        'menuFolderCur
        '
        Me.menuFolderCur.CheckedImageIndex = 0
        Me.menuFolderCur.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuFolderCur.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuFolderCur.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuFolderCur.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuFolderCur.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuFolderCur.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuFolderCur.FillMenuBarItem = False
        Me.menuFolderCur.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuFolderCur.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuFolderCur.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuFolderCur.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuFolderCur.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuFolderCur.IconShadowColor = System.Drawing.Color.Gray
        Me.menuFolderCur.ImageIndex = 0
        Me.menuFolderCur.Index = 5
        Me.menuFolderCur.MakeCheckedMenuItemIconTransparent = False
        Me.menuFolderCur.MakeTransparentIcon = False
        Me.menuFolderCur.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuFolderCur.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuFolderCur.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuFolderCur.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuFolderCur.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuFolderCur.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuFolderCur.OwnerDraw = True
        Me.menuFolderCur.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuFolderCur.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuFolderCur.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuFolderCur.RadioCheck = True
        Me.menuFolderCur.ShowBorderAroundMenuBar = False
        Me.menuFolderCur.ShowHiliteOverSideBar = False
        Me.menuFolderCur.ShowShadowUnderMenuBar = True
        Me.menuFolderCur.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuFolderCur.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuFolderCur.Text = "Startup folder\Current User"
        '
        'MenuItem6
        '
        Me.MenuItem6.CheckedImageIndex = 0
        Me.MenuItem6.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.MenuItem6.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.MenuItem6.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.MenuItem6.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.MenuItem6.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.MenuItem6.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.MenuItem6.FillMenuBarItem = False
        Me.MenuItem6.HighLightForeColor = System.Drawing.SystemColors.HighlightText
        Me.MenuItem6.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.MenuItem6.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.MenuItem6.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.MenuItem6.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.MenuItem6.IconShadowColor = System.Drawing.Color.Gray
        Me.MenuItem6.ImageIndex = 0
        Me.MenuItem6.Index = 5
        Me.MenuItem6.MakeCheckedMenuItemIconTransparent = False
        Me.MenuItem6.MakeTransparentIcon = False
        Me.MenuItem6.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.MenuItem6.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.MenuItem6.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.MenuItem6.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.MenuItem6.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.MenuItem6.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.MenuItem6.OwnerDraw = True
        Me.MenuItem6.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.MenuItem6.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.MenuItem6.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.MenuItem6.ShowBorderAroundMenuBar = False
        Me.MenuItem6.ShowHiliteOverSideBar = False
        Me.MenuItem6.ShowShadowUnderMenuBar = True
        Me.MenuItem6.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.MenuItem6.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.MenuItem6.Text = "-"
        '
        'menuRun
        '
        Me.menuRun.CheckedImageIndex = 0
        Me.menuRun.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuRun.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuRun.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuRun.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuRun.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuRun.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuRun.FillMenuBarItem = False
        Me.menuRun.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuRun.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuRun.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuRun.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuRun.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRun.IconShadowColor = System.Drawing.Color.Gray
        Me.menuRun.Image = CType(resources.GetObject("menuRun.Image"), System.Drawing.Image)
        Me.menuRun.ImageIndex = 0
        Me.menuRun.Index = 6
        Me.menuRun.MakeCheckedMenuItemIconTransparent = False
        Me.menuRun.MakeTransparentIcon = False
        Me.menuRun.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuRun.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuRun.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuRun.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuRun.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuRun.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuRun.OwnerDraw = True
        Me.menuRun.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuRun.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuRun.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuRun.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.menuRun.ShowBorderAroundMenuBar = False
        Me.menuRun.ShowHiliteOverSideBar = False
        Me.menuRun.ShowShadowUnderMenuBar = True
        Me.menuRun.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRun.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuRun.Text = "Run"
        '
        'menuAbort
        '
        Me.menuAbort.CheckedImageIndex = 0
        Me.menuAbort.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuAbort.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuAbort.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuAbort.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuAbort.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuAbort.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuAbort.FillMenuBarItem = False
        Me.menuAbort.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuAbort.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuAbort.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuAbort.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuAbort.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuAbort.IconShadowColor = System.Drawing.Color.Gray
        Me.menuAbort.Image = CType(resources.GetObject("menuAbort.Image"), System.Drawing.Image)
        Me.menuAbort.ImageIndex = 0
        Me.menuAbort.Index = 7
        Me.menuAbort.MakeCheckedMenuItemIconTransparent = False
        Me.menuAbort.MakeTransparentIcon = False
        Me.menuAbort.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuAbort.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuAbort.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuAbort.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuAbort.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuAbort.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuAbort.OwnerDraw = True
        Me.menuAbort.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuAbort.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuAbort.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuAbort.Shortcut = System.Windows.Forms.Shortcut.CtrlT
        Me.menuAbort.ShowBorderAroundMenuBar = False
        Me.menuAbort.ShowHiliteOverSideBar = False
        Me.menuAbort.ShowShadowUnderMenuBar = True
        Me.menuAbort.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuAbort.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuAbort.Text = "Terminate"
        '
        'MenuItem8
        '
        Me.MenuItem8.CheckedImageIndex = 0
        Me.MenuItem8.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.MenuItem8.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.MenuItem8.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.MenuItem8.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.MenuItem8.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.MenuItem8.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.MenuItem8.FillMenuBarItem = False
        Me.MenuItem8.HighLightForeColor = System.Drawing.SystemColors.HighlightText
        Me.MenuItem8.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.MenuItem8.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.MenuItem8.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.MenuItem8.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.MenuItem8.IconShadowColor = System.Drawing.Color.Gray
        Me.MenuItem8.ImageIndex = 0
        Me.MenuItem8.Index = 8
        Me.MenuItem8.MakeCheckedMenuItemIconTransparent = False
        Me.MenuItem8.MakeTransparentIcon = False
        Me.MenuItem8.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.MenuItem8.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.MenuItem8.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.MenuItem8.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.MenuItem8.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.MenuItem8.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.MenuItem8.OwnerDraw = True
        Me.MenuItem8.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.MenuItem8.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.MenuItem8.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.MenuItem8.ShowBorderAroundMenuBar = False
        Me.MenuItem8.ShowHiliteOverSideBar = False
        Me.MenuItem8.ShowShadowUnderMenuBar = True
        Me.MenuItem8.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.MenuItem8.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.MenuItem8.Text = "-"
        '
        'menuProperties
        '
        Me.menuProperties.CheckedImageIndex = 0
        Me.menuProperties.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuProperties.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuProperties.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuProperties.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuProperties.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuProperties.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuProperties.FillMenuBarItem = False
        Me.menuProperties.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuProperties.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuProperties.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuProperties.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuProperties.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuProperties.IconShadowColor = System.Drawing.Color.Gray
        Me.menuProperties.Image = CType(resources.GetObject("menuProperties.Image"), System.Drawing.Image)
        Me.menuProperties.ImageIndex = 0
        Me.menuProperties.Index = 9
        Me.menuProperties.MakeCheckedMenuItemIconTransparent = False
        Me.menuProperties.MakeTransparentIcon = False
        Me.menuProperties.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuProperties.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuProperties.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuProperties.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuProperties.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuProperties.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuProperties.OwnerDraw = True
        Me.menuProperties.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuProperties.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuProperties.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuProperties.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.menuProperties.ShowBorderAroundMenuBar = False
        Me.menuProperties.ShowHiliteOverSideBar = False
        Me.menuProperties.ShowShadowUnderMenuBar = True
        Me.menuProperties.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuProperties.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuProperties.Text = "Properties"
        '
        'menuRefresh
        '
        Me.menuRefresh.CheckedImageIndex = 0
        Me.menuRefresh.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuRefresh.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuRefresh.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(194, Byte), CType(184, Byte))
        Me.menuRefresh.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuRefresh.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.RoundedCorner_FlatBorder
        Me.menuRefresh.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuRefresh.FillMenuBarItem = False
        Me.menuRefresh.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.menuRefresh.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Default
        Me.menuRefresh.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuRefresh.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuRefresh.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRefresh.IconShadowColor = System.Drawing.Color.Gray
        Me.menuRefresh.Image = CType(resources.GetObject("menuRefresh.Image"), System.Drawing.Image)
        Me.menuRefresh.ImageIndex = 0
        Me.menuRefresh.Index = 10
        Me.menuRefresh.MakeCheckedMenuItemIconTransparent = False
        Me.menuRefresh.MakeTransparentIcon = False
        Me.menuRefresh.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuRefresh.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuRefresh.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.Standard
        Me.menuRefresh.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuRefresh.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuRefresh.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuRefresh.OwnerDraw = True
        Me.menuRefresh.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.Office_XP_Style
        Me.menuRefresh.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Set1
        Me.menuRefresh.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.Purple_Linen
        Me.menuRefresh.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.menuRefresh.ShowBorderAroundMenuBar = False
        Me.menuRefresh.ShowHiliteOverSideBar = False
        Me.menuRefresh.ShowShadowUnderMenuBar = True
        Me.menuRefresh.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRefresh.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Default
        Me.menuRefresh.Text = "Refresh"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblDescription)
        Me.Panel5.Controls.Add(Me.lblProgram)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(484, 25)
        Me.Panel5.TabIndex = 0
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.SystemColors.Highlight
        Me.lblDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDescription.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDescription.ForeColor = System.Drawing.SystemColors.Window
        Me.lblDescription.Location = New System.Drawing.Point(184, 0)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(300, 25)
        Me.lblDescription.TabIndex = 22
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProgram
        '
        Me.lblProgram.BackColor = System.Drawing.SystemColors.Highlight
        Me.lblProgram.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblProgram.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblProgram.ForeColor = System.Drawing.SystemColors.Window
        Me.lblProgram.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProgram.ImageList = Me.ILTreeView
        Me.lblProgram.Location = New System.Drawing.Point(0, 0)
        Me.lblProgram.Name = "lblProgram"
        Me.lblProgram.Size = New System.Drawing.Size(184, 25)
        Me.lblProgram.TabIndex = 21
        Me.lblProgram.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter2.Location = New System.Drawing.Point(203, 260)
        Me.Splitter2.MinSize = 80
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(484, 3)
        Me.Splitter2.TabIndex = 3
        Me.Splitter2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.picTxtFileInfo)
        Me.Panel3.Controls.Add(Me.txtFileVerInfo)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(203, 263)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(484, 80)
        Me.Panel3.TabIndex = 2
        '
        'picTxtFileInfo
        '
        Me.picTxtFileInfo.BackColor = System.Drawing.SystemColors.Window
        Me.picTxtFileInfo.Location = New System.Drawing.Point(16, 8)
        Me.picTxtFileInfo.Name = "picTxtFileInfo"
        Me.picTxtFileInfo.Size = New System.Drawing.Size(32, 32)
        Me.picTxtFileInfo.TabIndex = 3
        Me.picTxtFileInfo.TabStop = False
        '
        'txtFileVerInfo
        '
        Me.txtFileVerInfo.BackColor = System.Drawing.SystemColors.Window
        Me.txtFileVerInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtFileVerInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFileVerInfo.Location = New System.Drawing.Point(0, 0)
        Me.txtFileVerInfo.Multiline = True
        Me.txtFileVerInfo.Name = "txtFileVerInfo"
        Me.txtFileVerInfo.ReadOnly = True
        Me.txtFileVerInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtFileVerInfo.Size = New System.Drawing.Size(484, 80)
        Me.txtFileVerInfo.TabIndex = 2
        Me.txtFileVerInfo.Text = ""
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(200, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 343)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TreeView1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Panel2.Location = New System.Drawing.Point(5, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(195, 343)
        Me.Panel2.TabIndex = 0
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.HideSelection = False
        Me.TreeView1.ImageList = Me.ILTreeView
        Me.TreeView1.ItemHeight = 16
        Me.TreeView1.Location = New System.Drawing.Point(0, 25)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("All", 0, 1, New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Startup folder", 4, 4, New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("All users", 2, 2), New System.Windows.Forms.TreeNode("Current user", 3, 3)}), New System.Windows.Forms.TreeNode("Registry", 5, 5, New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("All users", 2, 2, New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Run", 0, 1), New System.Windows.Forms.TreeNode("Run Once", 0, 1)}), New System.Windows.Forms.TreeNode("Current user", 3, 3, New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Run", 0, 1), New System.Windows.Forms.TreeNode("Run Once", 0, 1)})})})})
        Me.TreeView1.Scrollable = False
        Me.TreeView1.ShowRootLines = False
        Me.TreeView1.Size = New System.Drawing.Size(195, 318)
        Me.TreeView1.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Highlight
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Window
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(195, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "      Folder"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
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
        Me.Text = "WinXP Manager - Startup Manager v1.2"
        CType(Me.sbpPath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
