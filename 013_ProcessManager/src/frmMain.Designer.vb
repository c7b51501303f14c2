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

    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents tbbRefresh As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbStop As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbExit As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ILToolbar As System.Windows.Forms.ImageList
    Friend WithEvents ILFile As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents livProcess As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents sbpCPU As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpTime As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDetails As System.Windows.Forms.ToolBarButton
    Friend WithEvents menuOpen As UltimateMenus.KunalMenuItem
    Friend WithEvents menuTerminate As UltimateMenus.KunalMenuItem
    Friend WithEvents MenuItem2 As UltimateMenus.KunalMenuItem
    Friend WithEvents menuDetails As UltimateMenus.KunalMenuItem
    Friend WithEvents sbpModule As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MenuItem1 As UltimateMenus.KunalMenuItem
    Friend WithEvents menuRefresh As UltimateMenus.KunalMenuItem
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents picProcess As System.Windows.Forms.PictureBox
    Friend WithEvents ILSystem As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.tbbRefresh = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.tbbDetails = New System.Windows.Forms.ToolBarButton
        Me.tbbOpen = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.tbbStop = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.tbbExit = New System.Windows.Forms.ToolBarButton
        Me.ILToolbar = New System.Windows.Forms.ImageList(Me.components)
        Me.ILFile = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.sbpModule = New System.Windows.Forms.StatusBarPanel
        Me.sbpCPU = New System.Windows.Forms.StatusBarPanel
        Me.sbpTime = New System.Windows.Forms.StatusBarPanel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.livProcess = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.menuDetails = New UltimateMenus.KunalMenuItem
        Me.menuOpen = New UltimateMenus.KunalMenuItem
        Me.MenuItem2 = New UltimateMenus.KunalMenuItem
        Me.menuTerminate = New UltimateMenus.KunalMenuItem
        Me.MenuItem1 = New UltimateMenus.KunalMenuItem
        Me.menuRefresh = New UltimateMenus.KunalMenuItem
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.picProcess = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblTotal = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ILSystem = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.sbpModule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpCPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.tbbRefresh, Me.ToolBarButton2, Me.tbbDetails, Me.tbbOpen, Me.ToolBarButton3, Me.tbbStop, Me.ToolBarButton4, Me.tbbExit})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(100, 50)
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ILToolbar
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(648, 56)
        Me.ToolBar1.TabIndex = 0
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbRefresh
        '
        Me.tbbRefresh.ImageIndex = 0
        Me.tbbRefresh.Text = "Refresh"
        Me.tbbRefresh.ToolTipText = "Re-receive all running processes"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbDetails
        '
        Me.tbbDetails.ImageIndex = 1
        Me.tbbDetails.Text = "Details"
        Me.tbbDetails.ToolTipText = "Show Details"
        '
        'tbbOpen
        '
        Me.tbbOpen.ImageIndex = 2
        Me.tbbOpen.Text = "Open"
        Me.tbbOpen.ToolTipText = "Open the folder contains process file"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbStop
        '
        Me.tbbStop.ImageIndex = 3
        Me.tbbStop.Text = "Terminate"
        Me.tbbStop.ToolTipText = "Terminate the process"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbExit
        '
        Me.tbbExit.ImageIndex = 4
        Me.tbbExit.Text = "Exit"
        Me.tbbExit.ToolTipText = "Quit Process Manager"
        '
        'ILToolbar
        '
        Me.ILToolbar.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILToolbar.ImageSize = New System.Drawing.Size(24, 24)
        Me.ILToolbar.ImageStream = CType(resources.GetObject("ILToolbar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILToolbar.TransparentColor = System.Drawing.Color.Transparent
        '
        'ILFile
        '
        Me.ILFile.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILFile.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILFile.ImageStream = CType(resources.GetObject("ILFile.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILFile.TransparentColor = System.Drawing.Color.Transparent
        '
        'StatusBar1
        '
        Me.StatusBar1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.StatusBar1.Location = New System.Drawing.Point(0, 422)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpModule, Me.sbpCPU, Me.sbpTime})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(648, 22)
        Me.StatusBar1.TabIndex = 6
        Me.StatusBar1.Text = "StatusBar1"
        '
        'sbpModule
        '
        Me.sbpModule.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpModule.Icon = CType(resources.GetObject("sbpModule.Icon"), System.Drawing.Icon)
        Me.sbpModule.Width = 232
        '
        'sbpCPU
        '
        Me.sbpCPU.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.sbpCPU.Icon = CType(resources.GetObject("sbpCPU.Icon"), System.Drawing.Icon)
        Me.sbpCPU.Width = 200
        '
        'sbpTime
        '
        Me.sbpTime.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.sbpTime.Icon = CType(resources.GetObject("sbpTime.Icon"), System.Drawing.Icon)
        Me.sbpTime.Width = 200
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.livProcess)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.DockPadding.Left = 5
        Me.Panel1.DockPadding.Right = 5
        Me.Panel1.Location = New System.Drawing.Point(0, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(648, 366)
        Me.Panel1.TabIndex = 7
        '
        'livProcess
        '
        Me.livProcess.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader11, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader4, Me.ColumnHeader12})
        Me.livProcess.ContextMenu = Me.ContextMenu1
        Me.livProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livProcess.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.livProcess.FullRowSelect = True
        Me.livProcess.HideSelection = False
        Me.livProcess.Location = New System.Drawing.Point(5, 25)
        Me.livProcess.MultiSelect = False
        Me.livProcess.Name = "livProcess"
        Me.livProcess.Size = New System.Drawing.Size(638, 236)
        Me.livProcess.SmallImageList = Me.ILFile
        Me.livProcess.TabIndex = 15
        Me.livProcess.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Path"
        Me.ColumnHeader11.Width = 135
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Priority"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Memory"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "PID"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 50
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "System Process"
        Me.ColumnHeader4.Width = 90
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Start Time"
        Me.ColumnHeader12.Width = 110
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuDetails, Me.menuOpen, Me.MenuItem2, Me.menuTerminate, Me.MenuItem1, Me.menuRefresh})
        '
        'menuDetails
        '
        Me.menuDetails.CheckedImageIndex = 0
        Me.menuDetails.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuDetails.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuDetails.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.menuDetails.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuDetails.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.Style2
        Me.menuDetails.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuDetails.DefaultItem = True
        Me.menuDetails.FillMenuBarItem = False
        Me.menuDetails.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.menuDetails.HighLightFont = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.menuDetails.HighLightForeColor = System.Drawing.SystemColors.ControlText
        Me.menuDetails.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.ColorStyle4
        Me.menuDetails.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuDetails.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuDetails.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuDetails.IconShadowColor = System.Drawing.Color.Gray
        Me.menuDetails.Image = CType(resources.GetObject("menuDetails.Image"), System.Drawing.Image)
        Me.menuDetails.ImageIndex = 0
        Me.menuDetails.Index = 0
        Me.menuDetails.MakeCheckedMenuItemIconTransparent = False
        Me.menuDetails.MakeTransparentIcon = False
        Me.menuDetails.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuDetails.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuDetails.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.SolidColor
        Me.menuDetails.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuDetails.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuDetails.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuDetails.OwnerDraw = True
        Me.menuDetails.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.[call]
        Me.menuDetails.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Algea
        Me.menuDetails.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.slowcrush
        Me.menuDetails.ShowBorderAroundMenuBar = False
        Me.menuDetails.ShowHiliteOverSideBar = False
        Me.menuDetails.ShowShadowUnderMenuBar = True
        Me.menuDetails.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuDetails.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.NothingDef
        Me.menuDetails.Text = "Show Details"
        '
        'menuOpen
        '
        Me.menuOpen.CheckedImageIndex = 0
        Me.menuOpen.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuOpen.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuOpen.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.menuOpen.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuOpen.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.Style3
        Me.menuOpen.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuOpen.FillMenuBarItem = False
        Me.menuOpen.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.menuOpen.HighLightFont = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.menuOpen.HighLightForeColor = System.Drawing.SystemColors.ControlText
        Me.menuOpen.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.ColorStyle4
        Me.menuOpen.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuOpen.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuOpen.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuOpen.IconShadowColor = System.Drawing.SystemColors.ControlText
        Me.menuOpen.Image = CType(resources.GetObject("menuOpen.Image"), System.Drawing.Image)
        Me.menuOpen.ImageIndex = 0
        Me.menuOpen.Index = 1
        Me.menuOpen.MakeCheckedMenuItemIconTransparent = False
        Me.menuOpen.MakeTransparentIcon = False
        Me.menuOpen.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuOpen.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuOpen.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.SolidColor
        Me.menuOpen.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuOpen.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuOpen.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuOpen.OwnerDraw = True
        Me.menuOpen.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.[call]
        Me.menuOpen.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Algea
        Me.menuOpen.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.slowcrush
        Me.menuOpen.ShowBorderAroundMenuBar = False
        Me.menuOpen.ShowHiliteOverSideBar = False
        Me.menuOpen.ShowShadowUnderMenuBar = True
        Me.menuOpen.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuOpen.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.NothingDef
        Me.menuOpen.Text = "Open Folder"
        '
        'MenuItem2
        '
        Me.MenuItem2.CheckedImageIndex = 0
        Me.MenuItem2.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.MenuItem2.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.MenuItem2.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.MenuItem2.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.MenuItem2.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.Style3
        Me.MenuItem2.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.MenuItem2.FillMenuBarItem = False
        Me.MenuItem2.HighLightForeColor = System.Drawing.SystemColors.HighlightText
        Me.MenuItem2.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.ColorStyle4
        Me.MenuItem2.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.MenuItem2.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.MenuItem2.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.MenuItem2.IconShadowColor = System.Drawing.Color.Gray
        Me.MenuItem2.ImageIndex = 0
        Me.MenuItem2.Index = 2
        Me.MenuItem2.MakeCheckedMenuItemIconTransparent = False
        Me.MenuItem2.MakeTransparentIcon = False
        Me.MenuItem2.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.MenuItem2.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.MenuItem2.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.SolidColor
        Me.MenuItem2.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.MenuItem2.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.MenuItem2.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.MenuItem2.OwnerDraw = True
        Me.MenuItem2.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.[call]
        Me.MenuItem2.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Algea
        Me.MenuItem2.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.slowcrush
        Me.MenuItem2.ShowBorderAroundMenuBar = False
        Me.MenuItem2.ShowHiliteOverSideBar = False
        Me.MenuItem2.ShowShadowUnderMenuBar = True
        Me.MenuItem2.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.MenuItem2.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.NothingDef
        Me.MenuItem2.Text = "-"
        '
        'menuTerminate
        '
        Me.menuTerminate.CheckedImageIndex = 0
        Me.menuTerminate.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuTerminate.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuTerminate.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.menuTerminate.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuTerminate.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.Style3
        Me.menuTerminate.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuTerminate.FillMenuBarItem = False
        Me.menuTerminate.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.menuTerminate.HighLightFont = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.menuTerminate.HighLightForeColor = System.Drawing.SystemColors.ControlText
        Me.menuTerminate.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.ColorStyle4
        Me.menuTerminate.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuTerminate.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuTerminate.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuTerminate.IconShadowColor = System.Drawing.Color.Gray
        Me.menuTerminate.Image = CType(resources.GetObject("menuTerminate.Image"), System.Drawing.Image)
        Me.menuTerminate.ImageIndex = 0
        Me.menuTerminate.Index = 3
        Me.menuTerminate.MakeCheckedMenuItemIconTransparent = False
        Me.menuTerminate.MakeTransparentIcon = False
        Me.menuTerminate.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuTerminate.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuTerminate.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.SolidColor
        Me.menuTerminate.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuTerminate.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuTerminate.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuTerminate.OwnerDraw = True
        Me.menuTerminate.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.[call]
        Me.menuTerminate.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Algea
        Me.menuTerminate.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.slowcrush
        Me.menuTerminate.ShowBorderAroundMenuBar = False
        Me.menuTerminate.ShowHiliteOverSideBar = False
        Me.menuTerminate.ShowShadowUnderMenuBar = True
        Me.menuTerminate.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuTerminate.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.NothingDef
        Me.menuTerminate.Text = "Terminate Process"
        '
        'MenuItem1
        '
        Me.MenuItem1.CheckedImageIndex = 0
        Me.MenuItem1.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.MenuItem1.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.MenuItem1.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.MenuItem1.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.MenuItem1.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.Style3
        Me.MenuItem1.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.MenuItem1.FillMenuBarItem = False
        Me.MenuItem1.HighLightForeColor = System.Drawing.SystemColors.HighlightText
        Me.MenuItem1.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.ColorStyle4
        Me.MenuItem1.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.MenuItem1.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.MenuItem1.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.MenuItem1.IconShadowColor = System.Drawing.Color.Gray
        Me.MenuItem1.ImageIndex = 0
        Me.MenuItem1.Index = 4
        Me.MenuItem1.MakeCheckedMenuItemIconTransparent = False
        Me.MenuItem1.MakeTransparentIcon = False
        Me.MenuItem1.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.MenuItem1.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.MenuItem1.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.SolidColor
        Me.MenuItem1.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.MenuItem1.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.MenuItem1.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.MenuItem1.OwnerDraw = True
        Me.MenuItem1.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.[call]
        Me.MenuItem1.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Algea
        Me.MenuItem1.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.slowcrush
        Me.MenuItem1.ShowBorderAroundMenuBar = False
        Me.MenuItem1.ShowHiliteOverSideBar = False
        Me.MenuItem1.ShowShadowUnderMenuBar = True
        Me.MenuItem1.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.MenuItem1.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.NothingDef
        Me.MenuItem1.Text = "-"
        '
        'menuRefresh
        '
        Me.menuRefresh.CheckedImageIndex = 0
        Me.menuRefresh.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.menuRefresh.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.menuRefresh.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.menuRefresh.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.menuRefresh.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.Style3
        Me.menuRefresh.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.menuRefresh.FillMenuBarItem = False
        Me.menuRefresh.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.menuRefresh.HighLightFont = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.menuRefresh.HighLightForeColor = System.Drawing.SystemColors.ControlText
        Me.menuRefresh.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.ColorStyle4
        Me.menuRefresh.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.menuRefresh.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.menuRefresh.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRefresh.IconShadowColor = System.Drawing.Color.Gray
        Me.menuRefresh.Image = CType(resources.GetObject("menuRefresh.Image"), System.Drawing.Image)
        Me.menuRefresh.ImageIndex = 0
        Me.menuRefresh.Index = 5
        Me.menuRefresh.MakeCheckedMenuItemIconTransparent = False
        Me.menuRefresh.MakeTransparentIcon = False
        Me.menuRefresh.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.menuRefresh.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.menuRefresh.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.SolidColor
        Me.menuRefresh.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.menuRefresh.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.menuRefresh.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.menuRefresh.OwnerDraw = True
        Me.menuRefresh.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.[call]
        Me.menuRefresh.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Algea
        Me.menuRefresh.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.slowcrush
        Me.menuRefresh.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.menuRefresh.ShowBorderAroundMenuBar = False
        Me.menuRefresh.ShowHiliteOverSideBar = False
        Me.menuRefresh.ShowShadowUnderMenuBar = True
        Me.menuRefresh.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.menuRefresh.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.NothingDef
        Me.menuRefresh.Text = "Refresh"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.DockPadding.Bottom = 5
        Me.Panel3.DockPadding.Top = 5
        Me.Panel3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Panel3.Location = New System.Drawing.Point(5, 261)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(638, 105)
        Me.Panel3.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(638, 95)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblDescription)
        Me.Panel5.Controls.Add(Me.lblName)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(66, 17)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(569, 75)
        Me.Panel5.TabIndex = 9
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.SystemColors.Control
        Me.lblDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDescription.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblDescription.Location = New System.Drawing.Point(0, 17)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(569, 58)
        Me.lblDescription.TabIndex = 9
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.SystemColors.Control
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblName.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblName.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblName.Location = New System.Drawing.Point(0, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(569, 17)
        Me.lblName.TabIndex = 8
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.picProcess)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(3, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(63, 75)
        Me.Panel4.TabIndex = 8
        '
        'picProcess
        '
        Me.picProcess.BackColor = System.Drawing.SystemColors.Control
        Me.picProcess.Location = New System.Drawing.Point(15, 8)
        Me.picProcess.Name = "picProcess"
        Me.picProcess.Size = New System.Drawing.Size(32, 32)
        Me.picProcess.TabIndex = 6
        Me.picProcess.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblTotal)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(638, 25)
        Me.Panel2.TabIndex = 0
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.SystemColors.Highlight
        Me.lblTotal.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblTotal.ForeColor = System.Drawing.SystemColors.Window
        Me.lblTotal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotal.Location = New System.Drawing.Point(438, 0)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(200, 25)
        Me.lblTotal.TabIndex = 17
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Highlight
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label1.ForeColor = System.Drawing.SystemColors.Window
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(638, 25)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "      All running processes"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ILSystem
        '
        Me.ILSystem.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILSystem.ImageSize = New System.Drawing.Size(32, 32)
        Me.ILSystem.ImageStream = CType(resources.GetObject("ILSystem.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILSystem.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(648, 444)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.ToolBar1)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinXP Manager - Process Manager v2.1"
        CType(Me.sbpModule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpCPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
