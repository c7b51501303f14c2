' Stands in for the Crownwood "Magic" TabControl and TabPage (Crownwood.Magic.Controls, not served by any registry).
' A strip of tabs (title and image) above or below the pages; a click on a tab shows its page.
Namespace Crownwood.Magic.Controls

    Public Class TabPage
        Inherits Panel

        Private m_Title As String = ""

        Public Property ImageIndex As Integer = -1
        Public Property ImageList As ImageList

        Public Property Title As String
            Get
                Return m_Title
            End Get
            Set(ByVal value As String)
                m_Title = value
                If Parent IsNot Nothing Then Parent.Invalidate()
            End Set
        End Property

        ''' <summary>True while the page is the one shown by its TabControl.</summary>
        Public Property Selected As Boolean
            Get
                Dim tc As TabControl = TryCast(Parent, TabControl)
                Return tc IsNot Nothing AndAlso tc.SelectedTab Is Me
            End Get
            Set(ByVal value As Boolean)
                Dim tc As TabControl = TryCast(Parent, TabControl)
                If value AndAlso tc IsNot Nothing AndAlso tc.TabPages.Contains(Me) Then tc.SelectedTab = Me
            End Set
        End Property
    End Class

    Public Class TabPageCollection
        Inherits ObjectModel.Collection(Of TabPage)

        Private ReadOnly m_Owner As TabControl

        Friend Sub New(ByVal owner As TabControl)
            m_Owner = owner
        End Sub

        Public Sub AddRange(ByVal pages As TabPage())
            For Each p As TabPage In pages
                Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As TabPage)
            MyBase.InsertItem(index, item)
            If Not m_Owner.Controls.Contains(item) Then m_Owner.Controls.Add(item)
            m_Owner.PerformLayout()
            m_Owner.Invalidate()
        End Sub
    End Class

    Public Class TabControl
        Inherits Control

        Private m_Index As Integer
        Private ReadOnly m_Tabs As New List(Of Rectangle)

        Public Event SelectionChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            TabPages = New TabPageCollection(Me)
        End Sub

        Public ReadOnly Property TabPages As TabPageCollection
        Public Property ImageList As ImageList
        Public Property PositionTop As Boolean
        Public Property ButtonActiveColor As Color = Color.Black
        Public Property ButtonInactiveColor As Color = Color.Gray
        Public Property TextColor As Color = SystemColors.ControlText
        Public Property TextInactiveColor As Color = SystemColors.GrayText

        Private ReadOnly Property StripHeight As Integer
            Get
                Return Math.Max(Font.Height, If(ImageList Is Nothing, 0, ImageList.ImageSize.Height)) + 9
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return m_Index
            End Get
            Set(ByVal value As Integer)
                If value = m_Index Then Return
                m_Index = value
                PerformLayout()
                Invalidate()
                RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SelectedTab As TabPage
            Get
                If m_Index < 0 OrElse m_Index >= TabPages.Count Then Return Nothing
                Return TabPages(m_Index)
            End Get
            Set(ByVal value As TabPage)
                Dim i As Integer = TabPages.IndexOf(value)
                If i >= 0 Then SelectedIndex = i
            End Set
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim h As Integer = StripHeight
            Dim area As New Rectangle(0, If(PositionTop, h, 0), Width, Math.Max(0, Height - h))
            For Each c As Control In Controls
                Dim p As TabPage = TryCast(c, TabPage)
                If p Is Nothing Then Continue For
                p.Bounds = area
                p.Visible = TabPages.IndexOf(p) = m_Index
            Next
        End Sub

        Private Sub LayoutTabs(ByVal g As Graphics)
            m_Tabs.Clear()
            Dim h As Integer = StripHeight
            Dim x As Integer = 2
            Dim y As Integer = If(PositionTop, 2, Height - h)
            For Each p As TabPage In TabPages
                Dim w As Integer = CInt(g.MeasureString(p.Title, Font).Width) + 12
                If ImageList IsNot Nothing AndAlso p.ImageIndex >= 0 Then w += ImageList.ImageSize.Width + 4
                m_Tabs.Add(New Rectangle(x, y, w, h - 2))
                x += w
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            LayoutTabs(g)
            For i As Integer = 0 To TabPages.Count - 1
                Dim p As TabPage = TabPages(i)
                Dim r As Rectangle = m_Tabs(i)
                Dim active As Boolean = i = m_Index
                If active Then
                    g.FillRectangle(SystemBrushes.ControlLightLight, r)
                    g.DrawRectangle(SystemPens.ControlDark, r.Left, r.Top, r.Width - 1, r.Height)
                Else
                    g.DrawLine(SystemPens.ControlDark, r.Right - 1, r.Top + 3, r.Right - 1, r.Bottom - 3)
                End If
                Dim x As Integer = r.Left + 6
                If ImageList IsNot Nothing AndAlso p.ImageIndex >= 0 AndAlso p.ImageIndex < ImageList.Images.Count Then
                    ImageList.Draw(g, x, r.Top + (r.Height - ImageList.ImageSize.Height) \ 2, p.ImageIndex)
                End If
                If ImageList IsNot Nothing AndAlso p.ImageIndex >= 0 Then x += ImageList.ImageSize.Width + 4
                Using b As New SolidBrush(If(active, TextColor, TextInactiveColor)), sf As New StringFormat With {.LineAlignment = StringAlignment.Center}
                    g.DrawString(p.Title, Font, b, New RectangleF(x, r.Top, r.Right - x, r.Height), sf)
                End Using
            Next
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For i As Integer = 0 To m_Tabs.Count - 1
                If m_Tabs(i).Contains(e.Location) Then SelectedIndex = i
            Next
        End Sub
    End Class

End Namespace
