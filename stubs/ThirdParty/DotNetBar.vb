' Stands in for DevComponents DotNetBar (commercial WinForms control library, not served by any registry).
' Only the members the parts call: PanelEx, ExplorerBar, SideBar, Bar, Bars, DotNetBarManager, Balloon and their
' items (BaseItem, ButtonItem, ExplorerBarGroupItem, SideBarPanelItem, LabelItem, ProgressBarItem), drawn here.
Namespace DevComponents.DotNetBar

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
        BarBackground
        BarBackground2
        BarDockedBorder
        ItemText
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Enum eBackgroundImagePosition
        Stretch
        Center
        Tile
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum

    Public Enum eHotTrackingStyle
        [Default]
        Color
        None
    End Enum

    Public Enum eImagePosition
        Left
        Right
        Top
        Bottom
    End Enum

    <Flags()> Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
    End Enum

    Public Enum eSideBarAppearance
        Traditional
        Flat
    End Enum

    Public Enum eSideBarColorScheme
        SystemColors
        Blue
        Orange
        Silver
        Green
    End Enum

    Public Enum eDotNetBarStyle
        OfficeXP
        Office2003
    End Enum

    Public Enum eMenuVisibility
        VisibleAlways
        VisibleIfRecentlyUsed
    End Enum

    Public Enum eBallonStyle
        Balloon
        Alert
    End Enum

    Public Enum eAlertAnimation
        None
        BottomToTop
        TopToBottom
    End Enum

    ''' <summary>A colour given directly or as a part of the colour scheme.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))> Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart = eColorSchemePart.None

        Friend Function GetColor(ByVal fallback As Color) As Color
            If Not Me.Color.IsEmpty Then Return Me.Color
            Select Case ColorSchemePart
                Case eColorSchemePart.PanelBackground : Return Color.FromArgb(89, 135, 214)
                Case eColorSchemePart.PanelBackground2 : Return Color.FromArgb(4, 57, 148)
                Case eColorSchemePart.PanelBorder : Return Color.FromArgb(0, 45, 150)
                Case eColorSchemePart.PanelText : Return Color.White
                Case eColorSchemePart.BarBackground : Return Color.FromArgb(221, 236, 254)
                Case eColorSchemePart.BarBackground2 : Return Color.FromArgb(129, 169, 226)
                Case eColorSchemePart.BarDockedBorder : Return Color.FromArgb(59, 97, 156)
                Case eColorSchemePart.ItemText : Return Color.Black
            End Select
            Return fallback
        End Function
    End Class

    ''' <summary>Background, border, text colours and font of a panel, group or header.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))> Public Class ItemStyle
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property Border As eBorderType = eBorderType.None
        Public Property BorderSide As eBorderSide = eBorderSide.Left Or eBorderSide.Right Or eBorderSide.Top Or eBorderSide.Bottom
        Public Property GradientAngle As Integer = 90
        Public Property BackgroundImagePosition As eBackgroundImagePosition = eBackgroundImagePosition.Stretch
        Public Property Font As Font
        Public Property MarginLeft As Integer
        Public Property MarginRight As Integer
        Public Property MarginTop As Integer
        Public Property MarginBottom As Integer

        ''' <summary>Fills the background (one colour or a gradient) and draws the border.</summary>
        Friend Sub PaintBack(ByVal g As Graphics, ByVal r As Rectangle, ByVal back1 As Color, ByVal back2 As Color)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim c1 As Color = BackColor1.GetColor(back1)
            Dim c2 As Color = BackColor2.GetColor(If(BackColor1.Color.IsEmpty AndAlso BackColor1.ColorSchemePart = eColorSchemePart.None, back2, c1))
            If Not c1.IsEmpty AndAlso c1.A > 0 OrElse Not c2.IsEmpty AndAlso c2.A > 0 Then
                If c1.IsEmpty Then c1 = c2
                If c2.IsEmpty Then c2 = c1
                Using b As New LinearGradientBrush(r, c1, c2, GradientAngle, False)
                    g.FillRectangle(b, r)
                End Using
            End If
            If Border = eBorderType.SingleLine Then
                Using p As New Pen(BorderColor.GetColor(SystemColors.ControlDark))
                    If (BorderSide And eBorderSide.Left) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom - 1)
                    If (BorderSide And eBorderSide.Right) <> 0 Then g.DrawLine(p, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
                    If (BorderSide And eBorderSide.Top) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Right - 1, r.Top)
                    If (BorderSide And eBorderSide.Bottom) <> 0 Then g.DrawLine(p, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                End Using
            End If
        End Sub

        Friend Sub PaintText(ByVal g As Graphics, ByVal r As Rectangle, ByVal text As String, ByVal defFont As Font, ByVal defColor As Color)
            If String.IsNullOrEmpty(text) Then Return
            Using b As New SolidBrush(ForeColor.GetColor(defColor)), sf As New StringFormat
                sf.Alignment = Alignment
                sf.LineAlignment = StringAlignment.Center
                sf.Trimming = StringTrimming.EllipsisCharacter
                g.DrawString(text, If(Font, defFont), b, r, sf)
            End Using
        End Sub
    End Class

    ''' <summary>Colours of the side bar's items.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))> Public Class ColorScheme
        Public Property ItemCheckedBackground As Color = Color.Empty
        Public Property ItemCheckedBorder As Color = Color.FromArgb(0, 0, 128)
        Public Property ItemExpandedBackground As Color = Color.Empty
        Public Property ItemExpandedBackground2 As Color = Color.Empty
        Public Property ItemExpandedShadow As Color = Color.Empty
        Public Property ItemExpandedText As Color = SystemColors.ControlText
        Public Property ItemHotBackground As Color = Color.FromArgb(255, 244, 204)
        Public Property ItemHotBackground2 As Color = Color.FromArgb(255, 208, 145)
        Public Property ItemHotBorder As Color = Color.FromArgb(0, 0, 128)
        Public Property ItemPressedBackground As Color = Color.FromArgb(254, 142, 75)
        Public Property ItemPressedBackground2 As Color = Color.FromArgb(255, 207, 139)
        Public Property ItemPressedBorder As Color = Color.FromArgb(0, 0, 128)
        Public Property ItemPressedText As Color = SystemColors.ControlText
        Public Property MenuBackground As Color = SystemColors.Window
        Public Property MenuBorder As Color = SystemColors.ControlDark
        Public Property MenuSide As Color = SystemColors.Control
        Public Property MenuSide2 As Color = SystemColors.ControlDark
    End Class

    ''' <summary>An item shown by a bar, side bar or explorer bar; raises Click when clicked there.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)> Public Class BaseItem
        Inherits Component

        Private m_Text As String = ""
        Private m_Visible As Boolean = True
        Private m_Width As Integer
        Private m_Stretch As Boolean
        Friend Parent As BaseItem
        Friend Host As Control
        Friend Bounds As Rectangle
        Friend BodyBounds As Rectangle

        Public Event Click As EventHandler

        Public Sub New()
            SubItems = New SubItemsCollection(Me, Nothing)
        End Sub

        Public Property Name As String = ""
        Public Property Tooltip As String = ""
        Public Property GlobalItem As Boolean = True
        Public Property BeginGroup As Boolean
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.OfficeXP
        Public ReadOnly Property SubItems As SubItemsCollection

        Public Overridable Property Text As String
            Get
                Return m_Text
            End Get
            Set(ByVal value As String)
                m_Text = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal value As Boolean)
                m_Visible = value
                Changed()
            End Set
        End Property

        Public Property Displayed As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal value As Boolean)
                Visible = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return m_Width
            End Get
            Set(ByVal value As Integer)
                m_Width = value
                Changed()
            End Set
        End Property

        Public Property Stretch As Boolean
            Get
                Return m_Stretch
            End Get
            Set(ByVal value As Boolean)
                m_Stretch = value
                Changed()
            End Set
        End Property

        ''' <summary>The control that shows this item (walks up the parents).</summary>
        Friend ReadOnly Property ContainerControl As Control
            Get
                Dim item As BaseItem = Me
                While item IsNot Nothing AndAlso item.Host Is Nothing
                    item = item.Parent
                End While
                Return If(item Is Nothing, Nothing, item.Host)
            End Get
        End Property

        ''' <summary>Repaints the control showing the item (also safe from a worker thread).</summary>
        Protected Sub Changed()
            Dim c As Control = ContainerControl
            If c IsNot Nothing Then c.Invalidate()
        End Sub

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Items of a container: AddRange, by index or by name.</summary>
    Public Class SubItemsCollection
        Inherits ObjectModel.Collection(Of BaseItem)

        Private ReadOnly m_Parent As BaseItem
        Private ReadOnly m_Host As Control

        Friend Sub New(ByVal parent As BaseItem, ByVal host As Control)
            m_Parent = parent
            m_Host = host
        End Sub

        Public Sub AddRange(ByVal items As BaseItem())
            For Each item As BaseItem In items
                Add(item)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As BaseItem
            Get
                Return MyBase.Item(index)
            End Get
        End Property

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As BaseItem
            Get
                For Each i As BaseItem In Me
                    If i.Name = name Then Return i
                Next
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseItem)
            item.Parent = m_Parent
            If m_Host IsNot Nothing Then item.Host = m_Host
            MyBase.InsertItem(index, item)
            If m_Host IsNot Nothing Then m_Host.Invalidate()
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem

        Private m_Checked As Boolean
        Private m_Image As Image

        Public Property ButtonStyle As eButtonStyle = eButtonStyle.Default
        Public Property ImagePosition As eImagePosition = eImagePosition.Left
        Public Property HotTrackingStyle As eHotTrackingStyle = eHotTrackingStyle.Default
        Public Property HotForeColor As Color = Color.Empty
        Public Property HotFontUnderline As Boolean
        Public Property ForeColor As Color = Color.Empty
        Public Property AutoCollapseOnClick As Boolean = True
        Public Property Cursor As Cursor = Cursors.Default

        Public Property Checked As Boolean
            Get
                Return m_Checked
            End Get
            Set(ByVal value As Boolean)
                m_Checked = value
                Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Image)
                m_Image = value
                Changed()
            End Set
        End Property
    End Class

    Public Class LabelItem
        Inherits BaseItem

        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = SystemColors.ControlText
        Public Property Font As Font
        Public Property BorderType As eBorderType = eBorderType.None
        Public Property SingleLineColor As Color = SystemColors.ControlDark
        Public Property DividerStyle As Boolean
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
        Public Property TextAlignment As StringAlignment = StringAlignment.Near
        Public Property TextLineAlignment As StringAlignment = StringAlignment.Center
    End Class

    Public Class ProgressBarItem
        Inherits BaseItem

        Private m_Value As Integer
        Private m_Maximum As Integer = 100

        Public Property ChunkColor As Color = Color.FromArgb(254, 142, 75)
        Public Property ChunkColor2 As Color = Color.FromArgb(255, 207, 139)
        Public Property ChunkGradientAngle As Single = 90
        Public Property MenuVisibility As eMenuVisibility = eMenuVisibility.VisibleAlways
        Public Property RecentlyUsed As Boolean
        Public Property Minimum As Integer

        Public Property Maximum As Integer
            Get
                Return m_Maximum
            End Get
            Set(ByVal value As Integer)
                m_Maximum = value
                Changed()
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return m_Value
            End Get
            Set(ByVal value As Integer)
                m_Value = Math.Max(Minimum, Math.Min(m_Maximum, value))
                Changed()
            End Set
        End Property
    End Class

    ''' <summary>A group of an ExplorerBar: a header and its items.</summary>
    Public Class ExplorerBarGroupItem
        Inherits BaseItem

        Private m_Expanded As Boolean = True

        Public ReadOnly Property BackgroundStyle As New ItemStyle
        Public ReadOnly Property HeaderStyle As New ItemStyle
        Public ReadOnly Property HeaderHotStyle As New ItemStyle
        Public Property ExpandBackColor As Color = SystemColors.Window
        Public Property ExpandBorderColor As Color = SystemColors.ControlDark
        Public Property ExpandForeColor As Color = SystemColors.Highlight
        Public Property ExpandHotBackColor As Color = SystemColors.Window
        Public Property ExpandHotBorderColor As Color = SystemColors.ControlDark
        Public Property ExpandButtonVisible As Boolean = True
        Public Property XPSpecialGroup As Boolean

        Public Property Expanded As Boolean
            Get
                Return m_Expanded
            End Get
            Set(ByVal value As Boolean)
                m_Expanded = value
                Changed()
            End Set
        End Property
    End Class

    ''' <summary>A panel of a SideBar: a header and, while expanded, its items.</summary>
    Public Class SideBarPanelItem
        Inherits BaseItem

        Public ReadOnly Property BackgroundStyle As New ItemStyle
        Public ReadOnly Property HeaderStyle As New ItemStyle
        Public ReadOnly Property HeaderHotStyle As New ItemStyle
        Public ReadOnly Property HeaderMouseDownStyle As New ItemStyle
        Public ReadOnly Property HeaderSideStyle As New ItemStyle
        Public ReadOnly Property HeaderSideHotStyle As New ItemStyle
        Public ReadOnly Property HeaderSideMouseDownStyle As New ItemStyle
    End Class

    ''' <summary>A panel that paints its background style and its Text.</summary>
    Public Class PanelEx
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public Property AntiAlias As Boolean
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Style As New ItemStyle

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If AntiAlias Then e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            Style.PaintBack(e.Graphics, ClientRectangle, Color.Empty, Color.Empty)
            Style.PaintText(e.Graphics, Rectangle.Inflate(ClientRectangle, -4, 0), Text, Font, ForeColor)
            MyBase.OnPaint(e)
        End Sub
    End Class

    ''' <summary>Groups of link buttons, as in the Windows XP task pane; a click raises the ButtonItem's Click.</summary>
    Public Class ExplorerBar
        Inherits Control
        Implements ISupportInitialize

        Private m_Hot As BaseItem

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            Groups = New SubItemsCollection(Nothing, Me)
        End Sub

        Public Property AntiAlias As Boolean
        Public Property GroupImages As ImageList
        Public Property Images As ImageList
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ItemStyle
        Public ReadOnly Property Groups As SubItemsCollection

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>Places the group headers and items; returns nothing, sets each item's Bounds.</summary>
        Private Sub LayoutItems()
            Dim y As Integer = 8
            For Each grp As BaseItem In Groups
                Dim eg As ExplorerBarGroupItem = TryCast(grp, ExplorerBarGroupItem)
                Dim hf As Font = If(eg IsNot Nothing AndAlso eg.HeaderStyle.Font IsNot Nothing, eg.HeaderStyle.Font, Font)
                grp.Bounds = New Rectangle(8, y, Width - 16, hf.Height + 10)
                y = grp.Bounds.Bottom
                Dim expanded As Boolean = eg Is Nothing OrElse eg.Expanded
                Dim top As Integer = y
                If expanded Then
                    Dim st As ItemStyle = If(eg Is Nothing, New ItemStyle, eg.BackgroundStyle)
                    y += Math.Max(st.MarginTop, 4)
                    For Each item As BaseItem In grp.SubItems
                        If Not item.Visible Then Continue For
                        Dim h As Integer = Font.Height + 6
                        Dim bi As ButtonItem = TryCast(item, ButtonItem)
                        If bi IsNot Nothing AndAlso bi.Image IsNot Nothing Then h = Math.Max(h, bi.Image.Height + 4)
                        item.Bounds = New Rectangle(8 + Math.Max(st.MarginLeft, 4), y, Width - 16 - Math.Max(st.MarginLeft, 4) - Math.Max(st.MarginRight, 4), h)
                        y += h
                    Next
                    y += Math.Max(st.MarginBottom, 4)
                End If
                grp.BodyBounds = New Rectangle(8, top, Width - 16, y - top)
                y += 8
            Next
        End Sub

        Private Function HitTest(ByVal pt As Point) As BaseItem
            LayoutItems()
            For Each grp As BaseItem In Groups
                If grp.Bounds.Contains(pt) Then Return grp
                Dim eg As ExplorerBarGroupItem = TryCast(grp, ExplorerBarGroupItem)
                If eg Is Nothing OrElse eg.Expanded Then
                    For Each item As BaseItem In grp.SubItems
                        If item.Visible AndAlso item.Bounds.Contains(pt) Then Return item
                    Next
                End If
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            If AntiAlias Then g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            BackgroundStyle.PaintBack(g, ClientRectangle, Color.Empty, Color.Empty)
            LayoutItems()
            For Each grp As BaseItem In Groups
                Dim eg As ExplorerBarGroupItem = TryCast(grp, ExplorerBarGroupItem)
                Dim hs As ItemStyle = If(eg Is Nothing, New ItemStyle, If(grp Is m_Hot, eg.HeaderHotStyle, eg.HeaderStyle))
                hs.PaintBack(g, grp.Bounds, SystemColors.Window, SystemColors.InactiveCaption)
                hs.PaintText(g, Rectangle.Inflate(grp.Bounds, -6, 0), grp.Text, New Font(Font, FontStyle.Bold), SystemColors.Highlight)
                If eg IsNot Nothing AndAlso eg.ExpandButtonVisible Then
                    Dim r As New Rectangle(grp.Bounds.Right - 20, grp.Bounds.Top + (grp.Bounds.Height - 14) \ 2, 14, 14)
                    Using b As New SolidBrush(eg.ExpandBackColor), p As New Pen(eg.ExpandBorderColor), f As New Pen(eg.ExpandForeColor, 2)
                        g.FillEllipse(b, r) : g.DrawEllipse(p, r)
                        Dim dy As Integer = If(eg.Expanded, -2, 2)
                        g.DrawLines(f, New Point() {New Point(r.Left + 4, r.Top + 7 - dy), New Point(r.Left + 7, r.Top + 7 + dy), New Point(r.Left + 10, r.Top + 7 - dy)})
                    End Using
                End If
                If eg IsNot Nothing AndAlso Not eg.Expanded Then Continue For
                Dim body As Rectangle = grp.BodyBounds
                If eg IsNot Nothing Then eg.BackgroundStyle.PaintBack(g, body, SystemColors.Window, SystemColors.Window)
                For Each item As BaseItem In grp.SubItems
                    If item.Visible Then PaintItem(g, item)
                Next
            Next
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintItem(ByVal g As Graphics, ByVal item As BaseItem)
            Dim r As Rectangle = item.Bounds
            Dim bi As ButtonItem = TryCast(item, ButtonItem)
            Dim fore As Color = SystemColors.ControlText
            Dim f As Font = Font
            If bi IsNot Nothing Then
                If Not bi.ForeColor.IsEmpty Then fore = bi.ForeColor
                If item Is m_Hot AndAlso bi.HotTrackingStyle <> eHotTrackingStyle.None Then
                    If Not bi.HotForeColor.IsEmpty Then fore = bi.HotForeColor
                    If bi.HotFontUnderline Then f = New Font(Font, FontStyle.Underline)
                End If
                If bi.Image IsNot Nothing Then
                    g.DrawImage(bi.Image, r.Left, r.Top + (r.Height - bi.Image.Height) \ 2, bi.Image.Width, bi.Image.Height)
                    r = New Rectangle(r.Left + bi.Image.Width + 4, r.Top, r.Width - bi.Image.Width - 4, r.Height)
                End If
            End If
            Using b As New SolidBrush(fore), sf As New StringFormat
                sf.LineAlignment = StringAlignment.Center
                sf.Trimming = StringTrimming.EllipsisCharacter
                g.DrawString(item.Text, f, b, r, sf)
            End Using
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim hot As BaseItem = HitTest(e.Location)
            If hot IsNot m_Hot Then
                m_Hot = hot
                Dim bi As ButtonItem = TryCast(hot, ButtonItem)
                Cursor = If(bi IsNot Nothing, bi.Cursor, Cursors.Default)
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)
            m_Hot = Nothing
            Cursor = Cursors.Default
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim item As BaseItem = HitTest(e.Location)
            If item Is Nothing Then Return
            Dim eg As ExplorerBarGroupItem = TryCast(item, ExplorerBarGroupItem)
            If eg IsNot Nothing Then
                If eg.ExpandButtonVisible Then eg.Expanded = Not eg.Expanded
            Else
                item.RaiseClick()
            End If
        End Sub
    End Class

    ''' <summary>An Outlook-style bar: panel headers, the expanded panel's buttons in between; raises ItemClick.</summary>
    Public Class SideBar
        Inherits Control

        Private m_Expanded As SideBarPanelItem
        Private m_Scheme As eSideBarColorScheme = eSideBarColorScheme.SystemColors
        Private m_Hot As BaseItem
        Private m_Scroll As Integer
        Private m_Up, m_Down As Rectangle

        ''' <summary>Raised with the clicked ButtonItem as sender.</summary>
        Public Event ItemClick As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            Panels = New SubItemsCollection(Nothing, Me)
        End Sub

        Public Property Appearance As eSideBarAppearance = eSideBarAppearance.Traditional
        Public Property BorderStyle As eBorderType = eBorderType.None
        Public Property UsingSystemColors As Boolean
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ColorScheme As New ColorScheme
        Public ReadOnly Property Panels As SubItemsCollection

        Public Property ExpandedPanel As SideBarPanelItem
            Get
                If m_Expanded Is Nothing AndAlso Panels.Count > 0 Then Return TryCast(Panels(0), SideBarPanelItem)
                Return m_Expanded
            End Get
            Set(ByVal value As SideBarPanelItem)
                m_Expanded = value
                m_Scroll = 0
                Invalidate()
            End Set
        End Property

        ''' <summary>Recolours the panel headers, panel backgrounds and item highlights.</summary>
        Public Property PredefinedColorScheme As eSideBarColorScheme
            Get
                Return m_Scheme
            End Get
            Set(ByVal value As eSideBarColorScheme)
                m_Scheme = value
                Dim light, dark, back, border As Color
                Select Case value
                    Case eSideBarColorScheme.Blue
                        light = Color.FromArgb(227, 239, 255) : dark = Color.FromArgb(135, 173, 228) : back = Color.FromArgb(246, 246, 246) : border = Color.FromArgb(0, 45, 150)
                    Case eSideBarColorScheme.Orange
                        light = Color.FromArgb(255, 239, 214) : dark = Color.FromArgb(247, 182, 99) : back = Color.FromArgb(255, 250, 242) : border = Color.FromArgb(190, 100, 0)
                    Case eSideBarColorScheme.Silver
                        light = Color.FromArgb(243, 243, 247) : dark = Color.FromArgb(177, 176, 195) : back = Color.FromArgb(248, 248, 250) : border = Color.FromArgb(124, 124, 148)
                    Case eSideBarColorScheme.Green
                        light = Color.FromArgb(239, 247, 222) : dark = Color.FromArgb(181, 196, 143) : back = Color.FromArgb(247, 250, 240) : border = Color.FromArgb(96, 128, 88)
                    Case Else
                        light = SystemColors.ControlLightLight : dark = SystemColors.Control : back = SystemColors.Window : border = SystemColors.ControlDark
                End Select
                For Each p As BaseItem In Panels
                    Dim sp As SideBarPanelItem = TryCast(p, SideBarPanelItem)
                    If sp Is Nothing Then Continue For
                    sp.HeaderStyle.BackColor1.Color = light : sp.HeaderStyle.BackColor2.Color = dark
                    sp.HeaderHotStyle.BackColor1.Color = dark : sp.HeaderHotStyle.BackColor2.Color = light
                    sp.HeaderStyle.BorderColor.Color = border
                    sp.BackgroundStyle.BackColor1.Color = back : sp.BackgroundStyle.BackColor2.Color = back
                    sp.BackgroundStyle.BorderColor.Color = border
                Next
                ColorScheme.MenuBackground = back : ColorScheme.MenuBorder = border
                ColorScheme.MenuSide = light : ColorScheme.MenuSide2 = dark
                Invalidate()
            End Set
        End Property

        Private Function HeaderHeight(ByVal p As SideBarPanelItem) As Integer
            Dim f As Font = If(p IsNot Nothing AndAlso p.HeaderStyle.Font IsNot Nothing, p.HeaderStyle.Font, Font)
            Return f.Height + 10
        End Function

        ''' <summary>Sets the Bounds of headers and of the expanded panel's items; returns the items' area.</summary>
        Private Function LayoutItems() As Rectangle
            Dim exp As SideBarPanelItem = ExpandedPanel
            Dim y As Integer = 0
            Dim idx As Integer = Panels.IndexOf(exp)
            For i As Integer = 0 To Panels.Count - 1
                If i > idx Then Exit For
                Dim h As Integer = HeaderHeight(TryCast(Panels(i), SideBarPanelItem))
                Panels(i).Bounds = New Rectangle(0, y, Width, h)
                y += h
            Next
            Dim yb As Integer = Height
            For i As Integer = Panels.Count - 1 To idx + 1 Step -1
                Dim h As Integer = HeaderHeight(TryCast(Panels(i), SideBarPanelItem))
                yb -= h
                Panels(i).Bounds = New Rectangle(0, yb, Width, h)
            Next
            Dim area As New Rectangle(0, y, Width, Math.Max(0, yb - y))
            If exp Is Nothing Then Return area
            Dim iy As Integer = area.Top + 6 - m_Scroll
            For Each item As BaseItem In exp.SubItems
                If Not item.Visible Then Continue For
                Dim bi As ButtonItem = TryCast(item, ButtonItem)
                Dim imgH As Integer = If(bi IsNot Nothing AndAlso bi.Image IsNot Nothing, bi.Image.Height, 32)
                Dim h As Integer = imgH + Font.Height * 2 + 8
                item.Bounds = New Rectangle(area.Left + 6, iy, area.Width - 12, h)
                iy += h + 4
            Next
            Dim overflow As Boolean = iy + m_Scroll > area.Bottom OrElse m_Scroll > 0
            m_Up = If(overflow AndAlso m_Scroll > 0, New Rectangle(area.Right - 18, area.Top + 2, 16, 16), Rectangle.Empty)
            m_Down = If(overflow AndAlso iy > area.Bottom, New Rectangle(area.Right - 18, area.Bottom - 18, 16, 16), Rectangle.Empty)
            Return area
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            g.Clear(BackColor)
            Dim area As Rectangle = LayoutItems()
            Dim exp As SideBarPanelItem = ExpandedPanel
            If exp IsNot Nothing Then
                exp.BackgroundStyle.PaintBack(g, area, ColorScheme.MenuBackground, ColorScheme.MenuBackground)
                g.SetClip(area)
                For Each item As BaseItem In exp.SubItems
                    If item.Visible AndAlso item.Bounds.IntersectsWith(area) Then PaintItem(g, item)
                Next
                For Each r As Rectangle In New Rectangle() {m_Up, m_Down}
                    If r.IsEmpty Then Continue For
                    ControlPaint.DrawScrollButton(g, r, If(r = m_Up, ScrollButton.Up, ScrollButton.Down), ButtonState.Flat)
                Next
                g.ResetClip()
            End If
            For Each p As BaseItem In Panels
                Dim sp As SideBarPanelItem = TryCast(p, SideBarPanelItem)
                Dim hs As ItemStyle = If(sp Is Nothing, New ItemStyle, If(p Is m_Hot, sp.HeaderHotStyle, sp.HeaderStyle))
                hs.PaintBack(g, p.Bounds, ColorScheme.MenuSide, ColorScheme.MenuSide2)
                Dim headerTextStyle As New ItemStyle With {.Alignment = StringAlignment.Center}
                headerTextStyle.ForeColor.Color = hs.ForeColor.GetColor(SystemColors.ControlText)
                headerTextStyle.PaintText(g, p.Bounds, p.Text, If(hs.Font, New Font(Font, FontStyle.Bold)), ForeColor)
            Next
            If BorderStyle = eBorderType.SingleLine Then ControlPaint.DrawBorder(g, ClientRectangle, ColorScheme.MenuBorder, ButtonBorderStyle.Solid)
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintItem(ByVal g As Graphics, ByVal item As BaseItem)
            Dim r As Rectangle = item.Bounds
            Dim bi As ButtonItem = TryCast(item, ButtonItem)
            If bi IsNot Nothing AndAlso (bi.Checked OrElse item Is m_Hot) Then
                Dim c1 As Color = If(bi.Checked AndAlso Not ColorScheme.ItemCheckedBackground.IsEmpty, ColorScheme.ItemCheckedBackground, ColorScheme.ItemHotBackground)
                Dim c2 As Color = If(bi.Checked AndAlso Not ColorScheme.ItemCheckedBackground.IsEmpty, ColorScheme.ItemCheckedBackground, ColorScheme.ItemHotBackground2)
                If bi.Checked AndAlso item Is m_Hot Then c1 = ColorScheme.ItemPressedBackground : c2 = ColorScheme.ItemPressedBackground2
                Using b As New LinearGradientBrush(r, c1, c2, 90.0F), p As New Pen(If(bi.Checked, ColorScheme.ItemCheckedBorder, ColorScheme.ItemHotBorder))
                    g.FillRectangle(b, r)
                    g.DrawRectangle(p, r.Left, r.Top, r.Width - 1, r.Height - 1)
                End Using
            End If
            Dim textTop As Integer = r.Top + 4
            If bi IsNot Nothing AndAlso bi.Image IsNot Nothing Then
                g.DrawImage(bi.Image, r.Left + (r.Width - bi.Image.Width) \ 2, r.Top + 4, bi.Image.Width, bi.Image.Height)
                textTop += bi.Image.Height + 2
            ElseIf bi IsNot Nothing Then
                textTop += 32 + 2
            End If
            Using b As New SolidBrush(ForeColor), sf As New StringFormat
                sf.Alignment = StringAlignment.Center
                sf.Trimming = StringTrimming.EllipsisCharacter
                g.DrawString(item.Text, Font, b, New RectangleF(r.Left, textTop, r.Width, r.Bottom - textTop), sf)
            End Using
        End Sub

        Private Function HitTest(ByVal pt As Point) As BaseItem
            Dim area As Rectangle = LayoutItems()
            For Each p As BaseItem In Panels
                If p.Bounds.Contains(pt) Then Return p
            Next
            Dim exp As SideBarPanelItem = ExpandedPanel
            If exp Is Nothing OrElse Not area.Contains(pt) OrElse m_Up.Contains(pt) OrElse m_Down.Contains(pt) Then Return Nothing
            For Each item As BaseItem In exp.SubItems
                If item.Visible AndAlso item.Bounds.Contains(pt) Then Return item
            Next
            Return Nothing
        End Function

        Private Sub ScrollBy(ByVal delta As Integer)
            LayoutItems()
            If delta > 0 AndAlso m_Down.IsEmpty Then Return
            m_Scroll = Math.Max(0, m_Scroll + delta)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            ScrollBy(If(e.Delta > 0, -40, 40))
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim hot As BaseItem = HitTest(e.Location)
            If hot IsNot m_Hot Then
                m_Hot = hot
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)
            m_Hot = Nothing
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            LayoutItems()
            If m_Up.Contains(e.Location) Then ScrollBy(-40) : Return
            If m_Down.Contains(e.Location) Then ScrollBy(40) : Return
            Dim item As BaseItem = HitTest(e.Location)
            If item Is Nothing Then Return
            If TypeOf item Is SideBarPanelItem Then
                ExpandedPanel = DirectCast(item, SideBarPanelItem)
            Else
                item.RaiseClick()
                RaiseEvent ItemClick(item, EventArgs.Empty)
            End If
        End Sub
    End Class

    ''' <summary>A status bar: shows its label and progress items side by side.</summary>
    Public Class Bar
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            Items = New SubItemsCollection(Nothing, Me)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        Public Property BackgroundImageAlpha As Byte = 255
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.OfficeXP

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Using b As New LinearGradientBrush(ClientRectangle, Color.FromArgb(221, 236, 254), Color.FromArgb(129, 169, 226), 90.0F)
                g.FillRectangle(b, ClientRectangle)
            End Using
            ' Fixed widths first; stretched items share what is left.
            Dim shown As New List(Of BaseItem)
            Dim fixedW As Integer = 0, nStretch As Integer = 0
            For Each item As BaseItem In Items
                If Not item.Visible Then Continue For
                shown.Add(item)
                If item.Stretch Then nStretch += 1 Else fixedW += item.Width
            Next
            Dim x As Integer = 2
            Dim rest As Integer = Math.Max(0, Width - 4 - fixedW - 2 * shown.Count)
            For Each item As BaseItem In shown
                Dim w As Integer = If(item.Stretch, rest \ nStretch, item.Width)
                Dim r As New Rectangle(x, 2, Math.Max(0, w), Height - 4)
                item.Bounds = r
                PaintItem(g, item, r)
                x += w + 2
            Next
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintItem(ByVal g As Graphics, ByVal item As BaseItem, ByVal r As Rectangle)
            Dim pb As ProgressBarItem = TryCast(item, ProgressBarItem)
            If pb IsNot Nothing Then
                g.FillRectangle(SystemBrushes.Window, r)
                Dim span As Integer = pb.Maximum - pb.Minimum
                If span > 0 AndAlso r.Width > 2 Then
                    Dim cr As New Rectangle(r.Left + 1, r.Top + 1, CInt((r.Width - 2) * CLng(pb.Value - pb.Minimum) \ span), r.Height - 2)
                    If cr.Width > 0 Then
                        Using b As New LinearGradientBrush(cr, pb.ChunkColor, pb.ChunkColor2, pb.ChunkGradientAngle)
                            g.FillRectangle(b, cr)
                        End Using
                    End If
                End If
                g.DrawRectangle(SystemPens.ControlDark, r.Left, r.Top, r.Width - 1, r.Height - 1)
                Return
            End If
            Dim li As LabelItem = TryCast(item, LabelItem)
            Dim fore As Color = SystemColors.ControlText
            Dim f As Font = Font
            Dim sf As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .LineAlignment = StringAlignment.Center}
            If li IsNot Nothing Then
                If Not li.BackColor.IsEmpty Then
                    Using b As New SolidBrush(li.BackColor)
                        g.FillRectangle(b, r)
                    End Using
                End If
                If li.BorderType = eBorderType.SingleLine Then
                    Using p As New Pen(li.SingleLineColor)
                        g.DrawRectangle(p, r.Left, r.Top, r.Width - 1, r.Height - 1)
                    End Using
                End If
                fore = li.ForeColor
                If li.Font IsNot Nothing Then f = li.Font
                sf.Alignment = li.TextAlignment
                sf.LineAlignment = li.TextLineAlignment
                r = New Rectangle(r.Left + li.PaddingLeft + 2, r.Top + li.PaddingTop, r.Width - li.PaddingLeft - li.PaddingRight - 4, r.Height - li.PaddingTop - li.PaddingBottom)
            End If
            Using b As New SolidBrush(fore)
                g.DrawString(item.Text, f, b, r, sf)
            End Using
            sf.Dispose()
        End Sub
    End Class

    ''' <summary>The bars of a DotNetBarManager, by index or by name.</summary>
    Public Class Bars
        Inherits ObjectModel.Collection(Of Bar)

        Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As Bar
            Get
                Return MyBase.Item(index)
            End Get
        End Property

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Bar
            Get
                For Each b As Bar In Me
                    If b.Name = name Then Return b
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>Holds the bars of a form.</summary>
    Public Class DotNetBarManager
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As New Bars
    End Class

    ''' <summary>A borderless pop-up window with a caption, a close button and a gradient background.</summary>
    Public Class Balloon
        Inherits Form

        Private Const CaptionHeight As Integer = 24
        Private m_Close As Rectangle
        Private WithEvents m_Timer As Timer
        Private m_FinalTop As Integer

        Public Event CloseButtonClick As EventHandler

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Public Property BackColor2 As Color = Color.Empty
        Public Property CaptionFont As Font
        Public Property CaptionImage As Image
        Public Property CaptionText As String = ""
        Public Property Style As eBallonStyle = eBallonStyle.Balloon
        Public Property AlertAnimation As eAlertAnimation = eAlertAnimation.None

        ' The caller places the window by its designed size; Mono then rescales it for its own fonts
        ' (DejaVu for Tahoma) between handle creation and Load: keep the right and bottom edges.
        Private m_PlacedSize As Size

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            m_PlacedSize = Size
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            Location = New Point(Left + m_PlacedSize.Width - Width, Top + m_PlacedSize.Height - Height)
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim c2 As Color = If(BackColor2.IsEmpty, BackColor, BackColor2)
            If ClientRectangle.Width <= 0 OrElse ClientRectangle.Height <= 0 Then Return
            Using b As New LinearGradientBrush(ClientRectangle, c2, BackColor, 90.0F)
                g.FillRectangle(b, ClientRectangle)
            End Using
            g.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            Dim x As Integer = 6
            If CaptionImage IsNot Nothing Then
                g.DrawImage(CaptionImage, x, (CaptionHeight - CaptionImage.Height) \ 2, CaptionImage.Width, CaptionImage.Height)
                x += CaptionImage.Width + 4
            End If
            Using b As New SolidBrush(ForeColor), sf As New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
                g.DrawString(CaptionText, If(CaptionFont, Font), b, New RectangleF(x, 0, Width - x - 24, CaptionHeight), sf)
            End Using
            m_Close = New Rectangle(Width - 20, 5, 14, 14)
            Using p As New Pen(ForeColor, 2)
                g.DrawLine(p, m_Close.Left + 3, m_Close.Top + 3, m_Close.Right - 3, m_Close.Bottom - 3)
                g.DrawLine(p, m_Close.Right - 3, m_Close.Top + 3, m_Close.Left + 3, m_Close.Bottom - 3)
            End Using
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If Not m_Close.Contains(e.Location) Then Return
            ' Without a handler the close button closes the balloon.
            If CloseButtonClickEvent Is Nothing Then
                Close()
            Else
                RaiseEvent CloseButtonClick(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            If AlertAnimation = eAlertAnimation.None Then Return
            m_FinalTop = Top
            Top = If(AlertAnimation = eAlertAnimation.BottomToTop, Top + Height, Top - Height)
            m_Timer = New Timer With {.Interval = 15}
            m_Timer.Start()
        End Sub

        Private Sub m_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_Timer.Tick
            Dim stepY As Integer = Math.Sign(m_FinalTop - Top) * Math.Min(12, Math.Abs(m_FinalTop - Top))
            Top += stepY
            If Top = m_FinalTop Then m_Timer.Stop()
        End Sub
    End Class

End Namespace
