' Draws one digit in seven-segment style, or a colon for the value 10, on a WinForms control. The
' strokes are scaled to the control's current Width and Height. The value lives in mNumber, and
' the Number setter is the only code that changes it. The setter checks the range, stores the
' value and calls Invalidate, so the next paint runs OnPaint, which hands the value to DrawNumber.
' Inrease and Reduce step the digit through the setter, so they get the same range check and
' repaint. ResizeRedraw makes a resize repaint the whole digit, and DefaultSize gives a new
' instance 32 by 32 pixels.
Option Strict Off
Imports System.Windows.Forms

Public Class LEDControl
        Inherits System.Windows.Forms.Control

#Region "Declarations"

    ''' <summary>
    ''' Value that DrawNumber renders: 0 to 9 draw digits and 10 draws the two colon dots. It starts
    ''' at 0, so a freshly created control shows a zero.
    ''' </summary>
    Private mNumber As Integer = 0
#End Region

#Region "Constructor"

    Public Sub New()
            MyBase.New()

            'This call is required by the Windows.Forms Form Designer.
            InitializeComponent()

            ' Every stroke is computed from Width and Height. Without ResizeRedraw, a resize would
            ' repaint only the newly exposed area and leave strokes drawn for the old size.
            SetStyle(ControlStyles.ResizeRedraw, True)

        End Sub

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' The getter returns the stored value directly. Writes go through the range check below, which
    ''' also triggers a repaint.
    ''' </summary>
    Public Property Number() As Integer
        Get
            Return mNumber
        End Get
        Set(ByVal Value As Integer)
            ' Out-of-range values are ignored silently, with no exception and no repaint. For
            ' example, setting 11 or -1 leaves the previous value on screen.
            If Value >= 0 And Value < 11 Then
                mNumber = Value
                ' Invalidate only queues a repaint, so several quick assignments in a row may
                ' produce a single OnPaint with the last value.
                Me.Invalidate()
            End If
        End Set
    End Property
#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Counts up with wrap-around: 9 becomes 0, and 3 becomes 4. From 10 the sum 11 is rejected by
    ''' the setter, so the control keeps showing the colon.
    ''' </summary>
    Public Sub Inrease()
            If Me.Number <> 9 Then
                Me.Number = Me.Number + 1
            Else
                Me.Number = 0
            End If
        End Sub

        ''' <summary>
        ''' Counts down with wrap-around: 0 becomes 9. From 10 it goes to 9, because 10 is not 0 and
        ''' 10 - 1 passes the setter's range check.
        ''' </summary>
        Public Sub Reduce()
            If Me.Number <> 0 Then
                Me.Number = Me.Number - 1
            Else
                Me.Number = 9
            End If
        End Sub

#End Region

#Region "Override Draw"
    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)

        ' The base call raises the Paint event first, so anything drawn by Paint handlers ends up
        ' underneath the digit strokes drawn next.
        MyBase.OnPaint(pe)
        Dim g As Graphics = pe.Graphics
        ' Reads the field rather than the property. Both give the same value, since the getter has
        ' no logic of its own.
        DrawNumber(g, Me.mNumber)


    End Sub
#End Region

#Region "Methods"

    ''' <summary>
    ''' Each segment is three parallel one-pixel lines, and the centre line is one pixel longer at
    ''' each end, which gives the segment pointed tips. Horizontal segments sit at y 2..4 (top),
    ''' Height\2-1..Height\2+1 (middle) and Height-4..Height-2 (bottom). Vertical segments sit at x
    ''' 2..4 (left) and Width-4..Width-2 (right), split at Height\2. For 32x32 the top segment spans
    ''' x 5..27 on its outer lines and x 4..28 on its centre line, the middle segment uses y 15, 16
    ''' and 17, and the upper right vertical runs from y 5 to 14.
    ''' </summary>
    Private Sub DrawNumber(ByVal g As Graphics, ByVal num As Integer)
            ' A one-pixel pen in the current ForeColor is created on each paint, so a colour
            ' change shows on the next repaint.
            Dim bPen As Pen = New Pen(Me.ForeColor)
            ' Each value from 0 to 10 has its own Case, and the setter admits nothing else. Any
            ' other value would fall through the Select and leave only the background.
            Select Case num
                ' Six segments, with the middle horizontal left out.
                Case 0
                    'Horizontal Lines
                    g.DrawLine(bPen, 5, 2, Me.Width - 5, 2)
                    g.DrawLine(bPen, 4, 3, Me.Width - 4, 3)
                    g.DrawLine(bPen, 5, 4, Me.Width - 5, 4)
                    g.DrawLine(bPen, 5, Me.Height - 4, Me.Width - 5, Me.Height - 4)
                    g.DrawLine(bPen, 4, Me.Height - 3, Me.Width - 4, Me.Height - 3)
                    g.DrawLine(bPen, 5, Me.Height - 2, Me.Width - 5, Me.Height - 2)
                    'Vertical Lines
                    g.DrawLine(bPen, 2, 5, 2, Me.Height \ 2 - 2)
                    ' The centre line of a vertical segment runs one pixel further at both ends
                    ' than its neighbours. With Height 32 it spans y 4..15, while the outer lines
                    ' span y 5..14.
                    g.DrawLine(bPen, 3, 4, 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, 4, 5, 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 4, 5, Me.Width - 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 3, 4, Me.Width - 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, Me.Width - 2, 5, Me.Width - 2, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 2, Me.Height \ 2 + 2, Me.Width - 2, Me.Height - 5)
                    g.DrawLine(bPen, Me.Width - 3, Me.Height \ 2 + 1, Me.Width - 3, Me.Height - 4)
                    g.DrawLine(bPen, Me.Width - 4, Me.Height \ 2 + 2, Me.Width - 4, Me.Height - 5)
                    g.DrawLine(bPen, 2, Me.Height \ 2 + 2, 2, Me.Height - 5)
                    g.DrawLine(bPen, 3, Me.Height \ 2 + 1, 3, Me.Height - 4)
                    g.DrawLine(bPen, 4, Me.Height \ 2 + 2, 4, Me.Height - 5)

                ' Only the upper and lower right verticals.
                Case 1
                    g.DrawLine(bPen, Me.Width - 4, 5, Me.Width - 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 3, 4, Me.Width - 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, Me.Width - 2, 5, Me.Width - 2, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 2, Me.Height \ 2 + 2, Me.Width - 2, Me.Height - 5)
                    g.DrawLine(bPen, Me.Width - 3, Me.Height \ 2 + 1, Me.Width - 3, Me.Height - 4)
                    g.DrawLine(bPen, Me.Width - 4, Me.Height \ 2 + 2, Me.Width - 4, Me.Height - 5)
                ' Top, middle and bottom horizontals, plus the upper right and lower left
                ' verticals.
                Case 2
                    'Horizontal Lines
                    g.DrawLine(bPen, 5, 2, Me.Width - 5, 2)
                    g.DrawLine(bPen, 4, 3, Me.Width - 4, 3)
                    g.DrawLine(bPen, 5, 4, Me.Width - 5, 4)
                    g.DrawLine(bPen, 5, Me.Height \ 2 - 1, Me.Width - 5, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, 4, Me.Height \ 2, Me.Width - 4, Me.Height \ 2)
                    g.DrawLine(bPen, 5, Me.Height \ 2 + 1, Me.Width - 5, Me.Height \ 2 + 1)
                    g.DrawLine(bPen, 5, Me.Height - 4, Me.Width - 5, Me.Height - 4)
                    g.DrawLine(bPen, 4, Me.Height - 3, Me.Width - 4, Me.Height - 3)
                    g.DrawLine(bPen, 5, Me.Height - 2, Me.Width - 5, Me.Height - 2)
                    'Vertical Lines
                    g.DrawLine(bPen, Me.Width - 4, 5, Me.Width - 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 3, 4, Me.Width - 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, Me.Width - 2, 5, Me.Width - 2, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, 2, Me.Height \ 2 + 2, 2, Me.Height - 5)
                    g.DrawLine(bPen, 3, Me.Height \ 2 + 1, 3, Me.Height - 4)
                    g.DrawLine(bPen, 4, Me.Height \ 2 + 2, 4, Me.Height - 5)
                ' All three horizontals and both right verticals.
                Case 3
                    'Horizontal Lines
                    g.DrawLine(bPen, 5, 2, Me.Width - 5, 2)
                    g.DrawLine(bPen, 4, 3, Me.Width - 4, 3)
                    g.DrawLine(bPen, 5, 4, Me.Width - 5, 4)
                    g.DrawLine(bPen, 5, Me.Height \ 2 - 1, Me.Width - 5, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, 4, Me.Height \ 2, Me.Width - 4, Me.Height \ 2)
                    g.DrawLine(bPen, 5, Me.Height \ 2 + 1, Me.Width - 5, Me.Height \ 2 + 1)
                    g.DrawLine(bPen, 5, Me.Height - 4, Me.Width - 5, Me.Height - 4)
                    g.DrawLine(bPen, 4, Me.Height - 3, Me.Width - 4, Me.Height - 3)
                    g.DrawLine(bPen, 5, Me.Height - 2, Me.Width - 5, Me.Height - 2)
                    'Vertical Lines
                    g.DrawLine(bPen, Me.Width - 4, 5, Me.Width - 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 3, 4, Me.Width - 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, Me.Width - 2, 5, Me.Width - 2, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 2, Me.Height \ 2 + 2, Me.Width - 2, Me.Height - 5)
                    g.DrawLine(bPen, Me.Width - 3, Me.Height \ 2 + 1, Me.Width - 3, Me.Height - 4)
                    g.DrawLine(bPen, Me.Width - 4, Me.Height \ 2 + 2, Me.Width - 4, Me.Height - 5)
                ' Middle horizontal, upper left vertical and both right verticals, with no top or
                ' bottom bar.
                Case 4
                    'Horizontal Lines
                    g.DrawLine(bPen, 5, Me.Height \ 2 - 1, Me.Width - 5, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, 4, Me.Height \ 2, Me.Width - 4, Me.Height \ 2)
                    g.DrawLine(bPen, 5, Me.Height \ 2 + 1, Me.Width - 5, Me.Height \ 2 + 1)
                    'Vertical Lines
                    g.DrawLine(bPen, 2, 5, 2, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, 3, 4, 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, 4, 5, 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 4, 5, Me.Width - 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 3, 4, Me.Width - 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, Me.Width - 2, 5, Me.Width - 2, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 2, Me.Height \ 2 + 2, Me.Width - 2, Me.Height - 5)
                    g.DrawLine(bPen, Me.Width - 3, Me.Height \ 2 + 1, Me.Width - 3, Me.Height - 4)
                    g.DrawLine(bPen, Me.Width - 4, Me.Height \ 2 + 2, Me.Width - 4, Me.Height - 5)
                ' All three horizontals, plus the upper left and lower right verticals.
                Case 5
                    'Horizontal Lines
                    g.DrawLine(bPen, 5, 2, Me.Width - 5, 2)
                    g.DrawLine(bPen, 4, 3, Me.Width - 4, 3)
                    g.DrawLine(bPen, 5, 4, Me.Width - 5, 4)
                    g.DrawLine(bPen, 5, Me.Height \ 2 - 1, Me.Width - 5, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, 4, Me.Height \ 2, Me.Width - 4, Me.Height \ 2)
                    g.DrawLine(bPen, 5, Me.Height \ 2 + 1, Me.Width - 5, Me.Height \ 2 + 1)
                    g.DrawLine(bPen, 5, Me.Height - 4, Me.Width - 5, Me.Height - 4)
                    g.DrawLine(bPen, 4, Me.Height - 3, Me.Width - 4, Me.Height - 3)
                    g.DrawLine(bPen, 5, Me.Height - 2, Me.Width - 5, Me.Height - 2)
                    'Vertical Lines
                    g.DrawLine(bPen, 2, 5, 2, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, 3, 4, 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, 4, 5, 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 2, Me.Height \ 2 + 2, Me.Width - 2, Me.Height - 5)
                    g.DrawLine(bPen, Me.Width - 3, Me.Height \ 2 + 1, Me.Width - 3, Me.Height - 4)
                    g.DrawLine(bPen, Me.Width - 4, Me.Height \ 2 + 2, Me.Width - 4, Me.Height - 5)
                ' Same strokes as 5, with the lower left vertical added.
                Case 6
                    'Horizontal Lines
                    g.DrawLine(bPen, 5, 2, Me.Width - 5, 2)
                    g.DrawLine(bPen, 4, 3, Me.Width - 4, 3)
                    g.DrawLine(bPen, 5, 4, Me.Width - 5, 4)
                    g.DrawLine(bPen, 5, Me.Height \ 2 - 1, Me.Width - 5, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, 4, Me.Height \ 2, Me.Width - 4, Me.Height \ 2)
                    g.DrawLine(bPen, 5, Me.Height \ 2 + 1, Me.Width - 5, Me.Height \ 2 + 1)
                    g.DrawLine(bPen, 5, Me.Height - 4, Me.Width - 5, Me.Height - 4)
                    g.DrawLine(bPen, 4, Me.Height - 3, Me.Width - 4, Me.Height - 3)
                    g.DrawLine(bPen, 5, Me.Height - 2, Me.Width - 5, Me.Height - 2)
                    'Vertical Lines
                    g.DrawLine(bPen, 2, 5, 2, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, 3, 4, 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, 4, 5, 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 2, Me.Height \ 2 + 2, Me.Width - 2, Me.Height - 5)
                    g.DrawLine(bPen, Me.Width - 3, Me.Height \ 2 + 1, Me.Width - 3, Me.Height - 4)
                    g.DrawLine(bPen, Me.Width - 4, Me.Height \ 2 + 2, Me.Width - 4, Me.Height - 5)
                    g.DrawLine(bPen, 2, Me.Height \ 2 + 2, 2, Me.Height - 5)
                    g.DrawLine(bPen, 3, Me.Height \ 2 + 1, 3, Me.Height - 4)
                    g.DrawLine(bPen, 4, Me.Height \ 2 + 2, 4, Me.Height - 5)
                ' Top horizontal and both right verticals.
                Case 7
                    'Horizontal Lines
                    g.DrawLine(bPen, 5, 2, Me.Width - 5, 2)
                    g.DrawLine(bPen, 4, 3, Me.Width - 4, 3)
                    g.DrawLine(bPen, 5, 4, Me.Width - 5, 4)
                    'Vertical Lines
                    g.DrawLine(bPen, Me.Width - 4, 5, Me.Width - 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 3, 4, Me.Width - 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, Me.Width - 2, 5, Me.Width - 2, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 2, Me.Height \ 2 + 2, Me.Width - 2, Me.Height - 5)
                    g.DrawLine(bPen, Me.Width - 3, Me.Height \ 2 + 1, Me.Width - 3, Me.Height - 4)
                    g.DrawLine(bPen, Me.Width - 4, Me.Height \ 2 + 2, Me.Width - 4, Me.Height - 5)
                ' All seven segments.
                Case 8
                    'Horizontal Lines
                    g.DrawLine(bPen, 5, 2, Me.Width - 5, 2)
                    g.DrawLine(bPen, 4, 3, Me.Width - 4, 3)
                    g.DrawLine(bPen, 5, 4, Me.Width - 5, 4)
                    g.DrawLine(bPen, 5, Me.Height \ 2 - 1, Me.Width - 5, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, 4, Me.Height \ 2, Me.Width - 4, Me.Height \ 2)
                    g.DrawLine(bPen, 5, Me.Height \ 2 + 1, Me.Width - 5, Me.Height \ 2 + 1)
                    g.DrawLine(bPen, 5, Me.Height - 4, Me.Width - 5, Me.Height - 4)
                    g.DrawLine(bPen, 4, Me.Height - 3, Me.Width - 4, Me.Height - 3)
                    g.DrawLine(bPen, 5, Me.Height - 2, Me.Width - 5, Me.Height - 2)
                    'Vertical Lines
                    g.DrawLine(bPen, 2, 5, 2, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, 3, 4, 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, 4, 5, 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 4, 5, Me.Width - 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 3, 4, Me.Width - 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, Me.Width - 2, 5, Me.Width - 2, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 2, Me.Height \ 2 + 2, Me.Width - 2, Me.Height - 5)
                    g.DrawLine(bPen, Me.Width - 3, Me.Height \ 2 + 1, Me.Width - 3, Me.Height - 4)
                    g.DrawLine(bPen, Me.Width - 4, Me.Height \ 2 + 2, Me.Width - 4, Me.Height - 5)
                    g.DrawLine(bPen, 2, Me.Height \ 2 + 2, 2, Me.Height - 5)
                    g.DrawLine(bPen, 3, Me.Height \ 2 + 1, 3, Me.Height - 4)
                    g.DrawLine(bPen, 4, Me.Height \ 2 + 2, 4, Me.Height - 5)
                ' Every segment except the lower left vertical.
                Case 9
                    'Horizontal Lines
                    g.DrawLine(bPen, 5, 2, Me.Width - 5, 2)
                    g.DrawLine(bPen, 4, 3, Me.Width - 4, 3)
                    g.DrawLine(bPen, 5, 4, Me.Width - 5, 4)
                    g.DrawLine(bPen, 5, Me.Height \ 2 - 1, Me.Width - 5, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, 4, Me.Height \ 2, Me.Width - 4, Me.Height \ 2)
                    g.DrawLine(bPen, 5, Me.Height \ 2 + 1, Me.Width - 5, Me.Height \ 2 + 1)
                    g.DrawLine(bPen, 5, Me.Height - 4, Me.Width - 5, Me.Height - 4)
                    g.DrawLine(bPen, 4, Me.Height - 3, Me.Width - 4, Me.Height - 3)
                    g.DrawLine(bPen, 5, Me.Height - 2, Me.Width - 5, Me.Height - 2)
                    'Vertical Lines
                    g.DrawLine(bPen, 2, 5, 2, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, 3, 4, 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, 4, 5, 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 4, 5, Me.Width - 4, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 3, 4, Me.Width - 3, Me.Height \ 2 - 1)
                    g.DrawLine(bPen, Me.Width - 2, 5, Me.Width - 2, Me.Height \ 2 - 2)
                    g.DrawLine(bPen, Me.Width - 2, Me.Height \ 2 + 2, Me.Width - 2, Me.Height - 5)
                    g.DrawLine(bPen, Me.Width - 3, Me.Height \ 2 + 1, Me.Width - 3, Me.Height - 4)
                    g.DrawLine(bPen, Me.Width - 4, Me.Height \ 2 + 2, Me.Width - 4, Me.Height - 5)
                ' Value 10 draws two small squares stacked vertically, like a clock colon, instead
                ' of segments.
                Case 10
                    ' A two-pixel pen makes each small rectangle read as a solid dot rather than a
                    ' thin outline.
                    Dim lbPen As Pen = New Pen(Me.ForeColor, 2)
                    ' Both squares are centred horizontally at quarter and three-quarter height.
                    ' Integer division binds looser than multiplication, so 3 * Height is divided
                    ' by 4. For 32x32 the squares start at x 15, y 6 and at x 15, y 22.
                    g.DrawRectangle(lbPen, Me.Width \ 2 - 1, Me.Height \ 4 - 2, 2, 2)
                    g.DrawRectangle(lbPen, Me.Width \ 2 - 1, 3 * Me.Height \ 4 - 2, 2, 2)
                    ' This pen exists only for this Case, so it is disposed here. The shared
                    ' one-pixel pen is disposed after the Select.
                    lbPen.Dispose()
                    lbPen = Nothing
            End Select
            ' Pen wraps a GDI+ handle and a new one is made on every paint. Disposing it here
            ' frees the handle straight away instead of leaving it for finalization.
            bPen.Dispose()
            bPen = Nothing
        End Sub
#End Region

#Region "Overriddes"
        ''' <summary>
        ''' Size used when the designer or calling code does not set one. The fixed pixel offsets of
        ''' 2 to 5 leave visible segments at 32 pixels, but they crowd together as the control gets
        ''' much smaller.
        ''' </summary>
        Protected Overrides ReadOnly Property DefaultSize() As System.Drawing.Size
            Get
                Return New Size(32, 32)
            End Get
        End Property
#End Region
    End Class
