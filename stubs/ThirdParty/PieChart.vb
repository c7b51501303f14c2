' Stands in for the freeware 3D pie chart control System.Drawing.PieChart.PieChartControl (not served by any registry).
' Draws the Values it is given as slices in Colors, pulled out by SliceRelativeDisplacements, with a side of
' SliceRelativeHeight, inside the margins, starting at InitialAngle.
Namespace System.Drawing.PieChart

    Public Enum EdgeColorType
        UseSliceColor
        UseBrightnessFromColor
    End Enum

    Public Class PieChartControl
        Inherits Control

        Private m_Values As Decimal()
        Private m_Colors As Color()
        Private m_Displacements As Single()
        Private m_SliceRelativeHeight As Single
        Private m_InitialAngle As Single
        Private m_EdgeColorType As EdgeColorType = EdgeColorType.UseSliceColor
        Private m_Left, m_Right, m_Top, m_Bottom As Integer

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public Property ToolTips As String()

        Public Property Values As Decimal()
            Get
                Return m_Values
            End Get
            Set(ByVal value As Decimal())
                m_Values = value
                Invalidate()
            End Set
        End Property

        Public Property Colors As Color()
            Get
                Return m_Colors
            End Get
            Set(ByVal value As Color())
                m_Colors = value
                Invalidate()
            End Set
        End Property

        Public Property SliceRelativeDisplacements As Single()
            Get
                Return m_Displacements
            End Get
            Set(ByVal value As Single())
                m_Displacements = value
                Invalidate()
            End Set
        End Property

        Public Property SliceRelativeHeight As Single
            Get
                Return m_SliceRelativeHeight
            End Get
            Set(ByVal value As Single)
                m_SliceRelativeHeight = value
                Invalidate()
            End Set
        End Property

        Public Property InitialAngle As Single
            Get
                Return m_InitialAngle
            End Get
            Set(ByVal value As Single)
                m_InitialAngle = value
                Invalidate()
            End Set
        End Property

        Public Property EdgeColorType As EdgeColorType
            Get
                Return m_EdgeColorType
            End Get
            Set(ByVal value As EdgeColorType)
                m_EdgeColorType = value
                Invalidate()
            End Set
        End Property

        Public Property LeftMargin As Integer
            Get
                Return m_Left
            End Get
            Set(ByVal value As Integer)
                m_Left = value
                Invalidate()
            End Set
        End Property

        Public Property RightMargin As Integer
            Get
                Return m_Right
            End Get
            Set(ByVal value As Integer)
                m_Right = value
                Invalidate()
            End Set
        End Property

        Public Property TopMargin As Integer
            Get
                Return m_Top
            End Get
            Set(ByVal value As Integer)
                m_Top = value
                Invalidate()
            End Set
        End Property

        Public Property BottomMargin As Integer
            Get
                Return m_Bottom
            End Get
            Set(ByVal value As Integer)
                m_Bottom = value
                Invalidate()
            End Set
        End Property

        Private Function EdgeColor(ByVal c As Color) As Color
            If m_EdgeColorType = EdgeColorType.UseBrightnessFromColor Then
                Return If(c.GetBrightness() > 0.5F, ControlPaint.Dark(c), ControlPaint.Light(c))
            End If
            Return ControlPaint.Dark(c)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If m_Values Is Nothing OrElse m_Values.Length = 0 Then Return
            Dim total As Decimal = 0
            For Each v As Decimal In m_Values
                If v > 0 Then total += v
            Next
            If total <= 0 Then Return
            Dim maxDisp As Single = 0
            If m_Displacements IsNot Nothing Then
                For Each d As Single In m_Displacements
                    maxDisp = Math.Max(maxDisp, d)
                Next
            End If
            ' The ellipse, shrunk so that pulled-out slices and the side stay inside the margins.
            Dim w As Single = (Width - m_Left - m_Right) / (1 + 2 * maxDisp)
            Dim hAll As Single = (Height - m_Top - m_Bottom) / (1 + 2 * maxDisp)
            If w <= 2 OrElse hAll <= 2 Then Return
            Dim depth As Single = hAll * m_SliceRelativeHeight
            Dim h As Single = hAll - depth
            Dim ellipse As New RectangleF(m_Left + w * maxDisp, m_Top + hAll * maxDisp, w, h)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias

            Dim n As Integer = m_Values.Length
            Dim starts(n - 1), sweeps(n - 1) As Single
            Dim offsets(n - 1) As PointF
            Dim angle As Single = m_InitialAngle
            For i As Integer = 0 To n - 1
                Dim v As Decimal = Math.Max(0D, m_Values(i))
                starts(i) = angle
                sweeps(i) = CSng(360D * v / total)
                Dim disp As Single = If(m_Displacements IsNot Nothing AndAlso i < m_Displacements.Length, m_Displacements(i), 0)
                Dim mid As Double = (angle + sweeps(i) / 2) * Math.PI / 180
                offsets(i) = New PointF(CSng(Math.Cos(mid) * w * disp), CSng(Math.Sin(mid) * h * disp))
                angle += sweeps(i)
            Next
            ' The side of every slice, bottom layer upwards, then the tops.
            For layer As Integer = CInt(depth) To 1 Step -1
                For i As Integer = 0 To n - 1
                    If sweeps(i) <= 0 Then Continue For
                    Using b As New SolidBrush(ControlPaint.Dark(SliceColor(i), 0.1F))
                        g.FillPie(b, ellipse.X + offsets(i).X, ellipse.Y + offsets(i).Y + layer, ellipse.Width, ellipse.Height, starts(i), sweeps(i))
                    End Using
                Next
            Next
            For i As Integer = 0 To n - 1
                If sweeps(i) <= 0 Then Continue For
                Dim r As New RectangleF(ellipse.X + offsets(i).X, ellipse.Y + offsets(i).Y, ellipse.Width, ellipse.Height)
                Using b As New SolidBrush(SliceColor(i)), p As New Pen(EdgeColor(SliceColor(i)))
                    g.FillPie(b, r.X, r.Y, r.Width, r.Height, starts(i), sweeps(i))
                    g.DrawPie(p, r.X, r.Y, r.Width, r.Height, starts(i), sweeps(i))
                End Using
            Next
        End Sub

        Private Function SliceColor(ByVal i As Integer) As Color
            If m_Colors Is Nothing OrElse m_Colors.Length = 0 Then Return SystemColors.ControlDark
            Return m_Colors(i Mod m_Colors.Length)
        End Function
    End Class

End Namespace
