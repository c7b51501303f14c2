Namespace WindowsUtilities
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents BIControlPanel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PEFunction As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExplorerBar1 As DevComponents.DotNetBar.ExplorerBar
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExplorerBarGroupItem1 As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents BISystem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIDisk As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIOther As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BINetwork As DevComponents.DotNetBar.ButtonItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.PEFunction = New DevComponents.DotNetBar.PanelEx
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.ExplorerBar1 = New DevComponents.DotNetBar.ExplorerBar
        Me.ExplorerBarGroupItem1 = New DevComponents.DotNetBar.ExplorerBarGroupItem
        Me.BISystem = New DevComponents.DotNetBar.ButtonItem
        Me.BIDisk = New DevComponents.DotNetBar.ButtonItem
        Me.BIFile = New DevComponents.DotNetBar.ButtonItem
        Me.BINetwork = New DevComponents.DotNetBar.ButtonItem
        Me.BIOther = New DevComponents.DotNetBar.ButtonItem
        Me.BIControlPanel = New DevComponents.DotNetBar.ButtonItem
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Panel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PEFunction
        '
        Me.PEFunction.AntiAlias = True
        Me.PEFunction.Dock = System.Windows.Forms.DockStyle.Top
        Me.PEFunction.Location = New System.Drawing.Point(180, 0)
        Me.PEFunction.Name = "PEFunction"
        Me.PEFunction.Size = New System.Drawing.Size(518, 23)
        Me.PEFunction.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PEFunction.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PEFunction.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PEFunction.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PEFunction.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PEFunction.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PEFunction.Style.GradientAngle = 90
        Me.PEFunction.TabIndex = 12
        Me.PEFunction.Text = "System Utilities"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PanelEx2)
        Me.Panel1.Controls.Add(Me.PanelEx1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(180, 443)
        Me.Panel1.TabIndex = 11
        '
        'PanelEx2
        '
        Me.PanelEx2.AntiAlias = True
        Me.PanelEx2.Controls.Add(Me.ExplorerBar1)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.PanelEx2.Location = New System.Drawing.Point(0, 22)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(180, 421)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx2.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 1
        '
        'ExplorerBar1
        '
        Me.ExplorerBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.ExplorerBar1.AntiAlias = True
        Me.ExplorerBar1.BackColor = System.Drawing.Color.Transparent
        Me.ExplorerBar1.BackgroundStyle.BackColor1.Color = System.Drawing.Color.Transparent
        Me.ExplorerBar1.BackgroundStyle.BackColor2.Color = System.Drawing.Color.Transparent
        Me.ExplorerBar1.BackgroundStyle.GradientAngle = 90
        Me.ExplorerBar1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ExplorerBar1.GroupImages = Nothing
        Me.ExplorerBar1.Groups.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ExplorerBarGroupItem1})
        Me.ExplorerBar1.Images = Nothing
        Me.ExplorerBar1.Location = New System.Drawing.Point(7, 24)
        Me.ExplorerBar1.Name = "ExplorerBar1"
        Me.ExplorerBar1.Size = New System.Drawing.Size(166, 258)
        Me.ExplorerBar1.TabIndex = 13
        '
        'ExplorerBarGroupItem1
        '
        Me.ExplorerBarGroupItem1.BackgroundStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExplorerBarGroupItem1.BackgroundStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExplorerBarGroupItem1.BackgroundStyle.BorderColor.Color = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.BackgroundStyle.GradientAngle = 10
        Me.ExplorerBarGroupItem1.BackgroundStyle.MarginBottom = 10
        Me.ExplorerBarGroupItem1.BackgroundStyle.MarginLeft = 10
        Me.ExplorerBarGroupItem1.BackgroundStyle.MarginRight = 10
        Me.ExplorerBarGroupItem1.BackgroundStyle.MarginTop = 10
        Me.ExplorerBarGroupItem1.ExpandBackColor = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.ExpandBorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ExplorerBarGroupItem1.ExpandButtonVisible = False
        Me.ExplorerBarGroupItem1.Expanded = True
        Me.ExplorerBarGroupItem1.ExpandForeColor = System.Drawing.SystemColors.Highlight
        Me.ExplorerBarGroupItem1.ExpandHotBackColor = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.ExpandHotBorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.ExplorerBarGroupItem1.HeaderHotStyle.BackColor1.Color = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.HeaderHotStyle.BackColor2.Color = System.Drawing.SystemColors.InactiveCaption
        Me.ExplorerBarGroupItem1.HeaderHotStyle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.ExplorerBarGroupItem1.HeaderHotStyle.ForeColor.Color = System.Drawing.SystemColors.ActiveCaption
        Me.ExplorerBarGroupItem1.HeaderStyle.BackColor1.Color = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.HeaderStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExplorerBarGroupItem1.HeaderStyle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.ExplorerBarGroupItem1.HeaderStyle.ForeColor.Color = System.Drawing.SystemColors.Highlight
        Me.ExplorerBarGroupItem1.Name = "ExplorerBarGroupItem1"
        Me.ExplorerBarGroupItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BISystem, Me.BIDisk, Me.BIFile, Me.BINetwork, Me.BIOther, Me.BIControlPanel})
        Me.ExplorerBarGroupItem1.Text = "Windows Utilities"
        Me.ExplorerBarGroupItem1.XPSpecialGroup = True
        '
        'BISystem
        '
        Me.BISystem.AutoCollapseOnClick = False
        Me.BISystem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BISystem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BISystem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BISystem.GlobalItem = False
        Me.BISystem.HotFontUnderline = True
        Me.BISystem.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.BISystem.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.BISystem.Image = CType(resources.GetObject("BISystem.Image"), System.Drawing.Image)
        Me.BISystem.Name = "BISystem"
        Me.BISystem.Stretch = True
        Me.BISystem.Text = "System Utilities"
        '
        'BIDisk
        '
        Me.BIDisk.BeginGroup = True
        Me.BIDisk.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIDisk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BIDisk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BIDisk.HotFontUnderline = True
        Me.BIDisk.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.BIDisk.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.BIDisk.Image = CType(resources.GetObject("BIDisk.Image"), System.Drawing.Image)
        Me.BIDisk.Name = "BIDisk"
        Me.BIDisk.Text = "Disk Utilities"
        '
        'BIFile
        '
        Me.BIFile.BeginGroup = True
        Me.BIFile.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BIFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BIFile.HotFontUnderline = True
        Me.BIFile.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.BIFile.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.BIFile.Image = CType(resources.GetObject("BIFile.Image"), System.Drawing.Image)
        Me.BIFile.Name = "BIFile"
        Me.BIFile.Text = "File Utilities"
        '
        'BINetwork
        '
        Me.BINetwork.BeginGroup = True
        Me.BINetwork.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BINetwork.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BINetwork.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BINetwork.HotFontUnderline = True
        Me.BINetwork.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.BINetwork.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.BINetwork.Image = CType(resources.GetObject("BINetwork.Image"), System.Drawing.Image)
        Me.BINetwork.Name = "BINetwork"
        Me.BINetwork.Text = "Network Utilities"
        '
        'BIOther
        '
        Me.BIOther.BeginGroup = True
        Me.BIOther.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIOther.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BIOther.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BIOther.HotFontUnderline = True
        Me.BIOther.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.BIOther.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.BIOther.Image = CType(resources.GetObject("BIOther.Image"), System.Drawing.Image)
        Me.BIOther.Name = "BIOther"
        Me.BIOther.Text = "Other Utilities"
        '
        'BIControlPanel
        '
        Me.BIControlPanel.BeginGroup = True
        Me.BIControlPanel.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BIControlPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BIControlPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BIControlPanel.HotFontUnderline = True
        Me.BIControlPanel.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.BIControlPanel.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.BIControlPanel.Image = CType(resources.GetObject("BIControlPanel.Image"), System.Drawing.Image)
        Me.BIControlPanel.Name = "BIControlPanel"
        Me.BIControlPanel.Text = "Control Panel"
        '
        'PanelEx1
        '
        Me.PanelEx1.AntiAlias = True
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(180, 22)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = "Function List"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(698, 443)
        Me.Controls.Add(Me.PEFunction)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
