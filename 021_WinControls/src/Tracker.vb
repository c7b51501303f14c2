Option Strict Off
Imports System.Windows.Forms

''' <summary>
''' Draws a scrolling history of Value (a usage figure such as CPU or memory) as a green line on a
''' grid, newest sample at the right edge. LowerRange is the bottom edge and UpperRange the top; a
''' value outside the range is drawn at the nearer edge.
''' </summary>
Public Class Tracker
    Inherits System.Windows.Forms.Control

#Region "Declarations"

    ''' <summary>
    ''' How often the owner feeds Value, in milliseconds.
    ''' </summary>
    Public Enum eRefresh
        Level1 = 1000
        Level2 = 2000
        Level3 = 4000
    End Enum

    ' Every sample moves the graph this many pixels to the left; grid squares are GRID pixels.
    Private Const STEP_X As Integer = 3
    Private Const GRID As Integer = 12

    Private mLowerRange As Integer = 0
    Private mUpperRange As Integer = 100
    Private mRefreshingTime As eRefresh = eRefresh.Level1
    Private mSamples As New System.Collections.Generic.List(Of Integer)
    Private mScrolled As Integer = 0
#End Region

#Region "Constructor"

    Public Sub New()
        MyBase.New()
        Me.BackColor = Color.Black
        ' The graph is worked out from Width and Height on every paint, so a resize repaints all.
        SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.DoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
    End Sub

#End Region

#Region "Public Properties"
    Public Property LowerRange() As Integer
        Get
            Return mLowerRange
        End Get
        Set(ByVal Value As Integer)
            mLowerRange = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property UpperRange() As Integer
        Get
            Return mUpperRange
        End Get
        Set(ByVal Value As Integer)
            mUpperRange = Value
            Me.Invalidate()
        End Set
    End Property

    Public Property RefreshingTime() As eRefresh
        Get
            Return mRefreshingTime
        End Get
        Set(ByVal Value As eRefresh)
            mRefreshingTime = Value
        End Set
    End Property

    ''' <summary>
    ''' The latest sample. Setting it adds the sample at the right edge and scrolls the older ones
    ''' left; samples that leave the control are dropped.
    ''' </summary>
    Public Property Value() As Integer
        Get
            If mSamples.Count = 0 Then Return mLowerRange
            Return mSamples(mSamples.Count - 1)
        End Get
        Set(ByVal Value As Integer)
            mSamples.Add(Value)
            If mSamples.Count > Me.Width \ STEP_X + 1 Then mSamples.RemoveAt(0)
            mScrolled = (mScrolled + STEP_X) Mod GRID
            Me.Invalidate()
        End Set
    End Property
#End Region

#Region "Override Draw"
    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(pe)
        Dim g As Graphics = pe.Graphics
        DrawGrid(g)
        DrawHistory(g)
    End Sub
#End Region

#Region "Methods"

    Private Sub DrawGrid(ByVal g As Graphics)
        Dim gridPen As Pen = New Pen(Color.FromArgb(0, 128, 64))
        Dim i As Integer
        For i = 0 To Me.Height Step GRID
            g.DrawLine(gridPen, 0, i, Me.Width, i)
        Next
        ' The vertical lines move left with the samples.
        For i = GRID - mScrolled To Me.Width Step GRID
            g.DrawLine(gridPen, i, 0, i, Me.Height)
        Next
    End Sub

    Private Sub DrawHistory(ByVal g As Graphics)
        If mSamples.Count = 0 Then Exit Sub
        Dim linePen As Pen = New Pen(Color.Lime)
        Dim points(mSamples.Count - 1) As Point
        Dim i As Integer
        For i = 0 To mSamples.Count - 1
            points(i) = New Point(Me.Width - 1 - (mSamples.Count - 1 - i) * STEP_X, ValueToY(mSamples(i)))
        Next
        If points.Length = 1 Then
            g.DrawLine(linePen, points(0).X - 1, points(0).Y, points(0).X, points(0).Y)
        Else
            g.DrawLines(linePen, points)
        End If
    End Sub

    ''' <summary>
    ''' LowerRange maps to the bottom row and UpperRange to the top row; a value beyond either is
    ''' held at that edge. For example, with 0 to 80 on a 51-pixel control, 40 gives row 25 and 100
    ''' gives row 0.
    ''' </summary>
    Private Function ValueToY(ByVal v As Integer) As Integer
        Dim span As Integer = Math.Max(1, mUpperRange - mLowerRange)
        v = Math.Min(Math.Max(v, mLowerRange), mLowerRange + span)
        Return (Me.Height - 1) - CInt((v - mLowerRange) * (Me.Height - 1) / span)
    End Function

#End Region

End Class
