Partial Class frmHistoryViewer
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnSelectAll As System.Windows.Forms.Button   'select all, select nothing
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents groDate As System.Windows.Forms.GroupBox
    Friend WithEvents radAllTime As System.Windows.Forms.RadioButton
    Friend WithEvents radDay As System.Windows.Forms.RadioButton
    Public WithEvents cboDay As System.Windows.Forms.ComboBox
    Public WithEvents optHistoryURL As System.Windows.Forms.RadioButton
    Public WithEvents optTemp As System.Windows.Forms.RadioButton
    Public WithEvents optCookie As System.Windows.Forms.RadioButton
    Friend WithEvents CHURL As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHLastAccessTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHExpireTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHHitRate As System.Windows.Forms.ColumnHeader
    Friend WithEvents tpHistory As System.Windows.Forms.TabPage
    Friend WithEvents tpTypedURLs As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents livTypedURLs As System.Windows.Forms.ListView
    Friend WithEvents CHTypedURLs As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHID As System.Windows.Forms.ColumnHeader
    Friend WithEvents livHistory As System.Windows.Forms.ListView
    Friend WithEvents ilTab As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents MIView As UltimateMenus.KunalMenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmHistoryViewer))
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpHistory = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.groDate = New System.Windows.Forms.GroupBox()
        Me.radAllTime = New System.Windows.Forms.RadioButton()
        Me.radDay = New System.Windows.Forms.RadioButton()
        Me.cboDay = New System.Windows.Forms.ComboBox()
        Me.optHistoryURL = New System.Windows.Forms.RadioButton()
        Me.optTemp = New System.Windows.Forms.RadioButton()
        Me.optCookie = New System.Windows.Forms.RadioButton()
        Me.livHistory = New System.Windows.Forms.ListView()
        Me.CHURL = New System.Windows.Forms.ColumnHeader()
        Me.CHLastAccessTime = New System.Windows.Forms.ColumnHeader()
        Me.CHExpireTime = New System.Windows.Forms.ColumnHeader()
        Me.CHHitRate = New System.Windows.Forms.ColumnHeader()
        Me.tpTypedURLs = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.livTypedURLs = New System.Windows.Forms.ListView()
        Me.CHID = New System.Windows.Forms.ColumnHeader()
        Me.CHTypedURLs = New System.Windows.Forms.ColumnHeader()
        Me.ilTab = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MIView = New UltimateMenus.KunalMenuItem()
        Me.btnView = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.tpHistory.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.groDate.SuspendLayout()
        Me.tpTypedURLs.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnSelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSelectAll.Location = New System.Drawing.Point(408, 376)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(87, 26)
        Me.btnSelectAll.TabIndex = 5
        Me.btnSelectAll.Text = "Select All"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDelete.Location = New System.Drawing.Point(504, 376)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(87, 26)
        Me.btnDelete.TabIndex = 7
        Me.btnDelete.Text = "Delete"
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.lblStatus.AutoSize = True
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(12, 382)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 17)
        Me.lblStatus.TabIndex = 12
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tpHistory)
        Me.TabControl1.Controls.Add(Me.tpTypedURLs)
        Me.TabControl1.ImageList = Me.ilTab
        Me.TabControl1.Location = New System.Drawing.Point(6, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(589, 363)
        Me.TabControl1.TabIndex = 13
        '
        'tpHistory
        '
        Me.tpHistory.Controls.Add(Me.Panel1)
        Me.tpHistory.ImageIndex = 0
        Me.tpHistory.Location = New System.Drawing.Point(4, 31)
        Me.tpHistory.Name = "tpHistory"
        Me.tpHistory.Size = New System.Drawing.Size(581, 328)
        Me.tpHistory.TabIndex = 0
        Me.tpHistory.Text = "History, Temporary and Cookie"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.groDate)
        Me.Panel1.Controls.Add(Me.optHistoryURL)
        Me.Panel1.Controls.Add(Me.optTemp)
        Me.Panel1.Controls.Add(Me.optCookie)
        Me.Panel1.Controls.Add(Me.livHistory)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(581, 328)
        Me.Panel1.TabIndex = 0
        '
        'groDate
        '
        Me.groDate.Controls.Add(Me.radAllTime)
        Me.groDate.Controls.Add(Me.radDay)
        Me.groDate.Controls.Add(Me.cboDay)
        Me.groDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.groDate.Location = New System.Drawing.Point(14, 6)
        Me.groDate.Name = "groDate"
        Me.groDate.Size = New System.Drawing.Size(204, 73)
        Me.groDate.TabIndex = 21
        Me.groDate.TabStop = False
        Me.groDate.Text = "Time"
        '
        'radAllTime
        '
        Me.radAllTime.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radAllTime.Location = New System.Drawing.Point(15, 44)
        Me.radAllTime.Name = "radAllTime"
        Me.radAllTime.Size = New System.Drawing.Size(104, 17)
        Me.radAllTime.TabIndex = 1
        Me.radAllTime.Text = "All the Times"
        '
        'radDay
        '
        Me.radDay.Checked = True
        Me.radDay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radDay.Location = New System.Drawing.Point(15, 16)
        Me.radDay.Name = "radDay"
        Me.radDay.Size = New System.Drawing.Size(63, 24)
        Me.radDay.TabIndex = 0
        Me.radDay.TabStop = True
        Me.radDay.Text = "By Day"
        '
        'cboDay
        '
        Me.cboDay.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.cboDay.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDay.ForeColor = System.Drawing.Color.Red
        Me.cboDay.Location = New System.Drawing.Point(81, 17)
        Me.cboDay.Name = "cboDay"
        Me.cboDay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDay.Size = New System.Drawing.Size(103, 21)
        Me.cboDay.TabIndex = 0
        '
        'optHistoryURL
        '
        Me.optHistoryURL.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.optHistoryURL.Appearance = System.Windows.Forms.Appearance.Button
        Me.optHistoryURL.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.optHistoryURL.Checked = True
        Me.optHistoryURL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optHistoryURL.ForeColor = System.Drawing.Color.White
        Me.optHistoryURL.Image = CType(resources.GetObject("optHistoryURL.Image"), System.Drawing.Image)
        Me.optHistoryURL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optHistoryURL.Location = New System.Drawing.Point(245, 30)
        Me.optHistoryURL.Name = "optHistoryURL"
        Me.optHistoryURL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optHistoryURL.Size = New System.Drawing.Size(102, 31)
        Me.optHistoryURL.TabIndex = 17
        Me.optHistoryURL.TabStop = True
        Me.optHistoryURL.Text = "History"
        Me.optHistoryURL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'optTemp
        '
        Me.optTemp.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.optTemp.Appearance = System.Windows.Forms.Appearance.Button
        Me.optTemp.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.optTemp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optTemp.ForeColor = System.Drawing.Color.White
        Me.optTemp.Image = CType(resources.GetObject("optTemp.Image"), System.Drawing.Image)
        Me.optTemp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optTemp.Location = New System.Drawing.Point(352, 30)
        Me.optTemp.Name = "optTemp"
        Me.optTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optTemp.Size = New System.Drawing.Size(102, 31)
        Me.optTemp.TabIndex = 18
        Me.optTemp.Text = "Temporary"
        Me.optTemp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'optCookie
        '
        Me.optCookie.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.optCookie.Appearance = System.Windows.Forms.Appearance.Button
        Me.optCookie.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.optCookie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optCookie.ForeColor = System.Drawing.Color.White
        Me.optCookie.Image = CType(resources.GetObject("optCookie.Image"), System.Drawing.Image)
        Me.optCookie.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optCookie.Location = New System.Drawing.Point(459, 30)
        Me.optCookie.Name = "optCookie"
        Me.optCookie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optCookie.Size = New System.Drawing.Size(102, 31)
        Me.optCookie.TabIndex = 19
        Me.optCookie.Text = "Cookies"
        Me.optCookie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'livHistory
        '
        Me.livHistory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.livHistory.CheckBoxes = True
        Me.livHistory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHURL, Me.CHLastAccessTime, Me.CHExpireTime, Me.CHHitRate})
        Me.livHistory.ContextMenu = Me.ContextMenu1
        Me.livHistory.FullRowSelect = True
        Me.livHistory.Location = New System.Drawing.Point(12, 85)
        Me.livHistory.MultiSelect = False
        Me.livHistory.Name = "livHistory"
        Me.livHistory.Size = New System.Drawing.Size(557, 231)
        Me.livHistory.TabIndex = 20
        Me.livHistory.View = System.Windows.Forms.View.Details
        '
        'CHURL
        '
        Me.CHURL.Text = "Visited URLs"
        Me.CHURL.Width = 230
        '
        'CHLastAccessTime
        '
        Me.CHLastAccessTime.Text = "Last Access Time"
        Me.CHLastAccessTime.Width = 130
        '
        'CHExpireTime
        '
        Me.CHExpireTime.Text = "Expire Time"
        Me.CHExpireTime.Width = 130
        '
        'CHHitRate
        '
        Me.CHHitRate.Text = "Hits"
        Me.CHHitRate.Width = 40
        '
        'tpTypedURLs
        '
        Me.tpTypedURLs.Controls.Add(Me.Panel2)
        Me.tpTypedURLs.ImageIndex = 1
        Me.tpTypedURLs.Location = New System.Drawing.Point(4, 31)
        Me.tpTypedURLs.Name = "tpTypedURLs"
        Me.tpTypedURLs.Size = New System.Drawing.Size(581, 328)
        Me.tpTypedURLs.TabIndex = 1
        Me.tpTypedURLs.Text = "Typed URLs"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.livTypedURLs)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(581, 328)
        Me.Panel2.TabIndex = 0
        '
        'livTypedURLs
        '
        Me.livTypedURLs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.livTypedURLs.CheckBoxes = True
        Me.livTypedURLs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHID, Me.CHTypedURLs})
        Me.livTypedURLs.ContextMenu = Me.ContextMenu1
        Me.livTypedURLs.FullRowSelect = True
        Me.livTypedURLs.Location = New System.Drawing.Point(12, 15)
        Me.livTypedURLs.MultiSelect = False
        Me.livTypedURLs.Name = "livTypedURLs"
        Me.livTypedURLs.Size = New System.Drawing.Size(557, 301)
        Me.livTypedURLs.TabIndex = 0
        Me.livTypedURLs.View = System.Windows.Forms.View.Details
        '
        'CHID
        '
        Me.CHID.Text = "URLs ID"
        Me.CHID.Width = 100
        '
        'CHTypedURLs
        '
        Me.CHTypedURLs.Text = "Typed URLs"
        Me.CHTypedURLs.Width = 400
        '
        'ilTab
        '
        Me.ilTab.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTab.ImageSize = New System.Drawing.Size(24, 24)
        Me.ilTab.ImageStream = CType(resources.GetObject("ilTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTab.TransparentColor = System.Drawing.Color.Transparent
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MIView})
        '
        'MIView
        '
        Me.MIView.CheckedImageIndex = 0
        Me.MIView.CheckedMenuItemBackColor = System.Drawing.SystemColors.Control
        Me.MIView.CheckedMenuItemBorderColor = System.Drawing.SystemColors.Control
        Me.MIView.CheckedMenuItemDisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.MIView.CheckedMenuItemIconShadowColor = System.Drawing.Color.Gray
        Me.MIView.CheckedMenuItemStyle = UltimateMenus.KunalMenuItem.CheckedMenuStyles.SameAsUncheckedIcon
        Me.MIView.CheckedMenuItemTickMarkColor = System.Drawing.SystemColors.Control
        Me.MIView.FillMenuBarItem = False
        Me.MIView.HighLightForeColor = System.Drawing.SystemColors.MenuText
        Me.MIView.HighLightScheme = UltimateMenus.KunalMenuItem.HighLightColorDrawStyle.Own
        Me.MIView.HiliteGradientColor1 = System.Drawing.Color.WhiteSmoke
        Me.MIView.HiliteGradientColor2 = System.Drawing.Color.CornflowerBlue
        Me.MIView.HiLiteGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.MIView.IconShadowColor = System.Drawing.Color.Gray
        Me.MIView.Image = CType(resources.GetObject("MIView.Image"), System.Drawing.Image)
        Me.MIView.ImageIndex = 0
        Me.MIView.Index = 0
        Me.MIView.MakeCheckedMenuItemIconTransparent = False
        Me.MIView.MakeTransparentIcon = False
        Me.MIView.MenuBarItemBorderColor = System.Drawing.Color.Black
        Me.MIView.MenuBarItemFillColor = System.Drawing.SystemColors.Menu
        Me.MIView.MenuBarItemFillingStyle = UltimateMenus.KunalMenuItem.MenuBarFillStyles.SolidColorFilling
        Me.MIView.MenuBarItemGradientColor1 = System.Drawing.SystemColors.Menu
        Me.MIView.MenuBarItemGradientColor2 = System.Drawing.SystemColors.Menu
        Me.MIView.MenuBarItemGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.MIView.OwnerDraw = True
        Me.MIView.PreDefinedHiLiteColors = UltimateMenus.KunalMenuItem.PreDefinedHighLightColors.FromCutsomHighLightSchemes
        Me.MIView.PreDefinedHiLiteGradientColors = UltimateMenus.KunalMenuItem.PreDefinedGrHighLightColors.Green_White
        Me.MIView.PreDefinedSideBarGradientColour = UltimateMenus.KunalMenuItem.PreDefinedSideBarGradientColors.None
        Me.MIView.ShowBorderAroundMenuBar = False
        Me.MIView.ShowHiliteOverSideBar = False
        Me.MIView.ShowShadowUnderMenuBar = True
        Me.MIView.SideBarGradientStyle = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.MIView.SideBarStyle = UltimateMenus.KunalMenuItem.SideBarDrawStyle.Own
        Me.MIView.Text = "View"
        '
        'btnView
        '
        Me.btnView.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnView.Location = New System.Drawing.Point(310, 376)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(87, 26)
        Me.btnView.TabIndex = 14
        Me.btnView.Text = "View"
        '
        'frmHistoryViewer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(604, 409)
        Me.Controls.Add(Me.btnView)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHistoryViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinXP Manager - History Viewer v2.0"
        Me.TabControl1.ResumeLayout(False)
        Me.tpHistory.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.groDate.ResumeLayout(False)
        Me.tpTypedURLs.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
