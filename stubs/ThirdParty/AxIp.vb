' Stands in for the IP-address ActiveX control as imported by aximp (AxIpOcx.AxIp, not served by any registry).
' Four number boxes separated by dots; typing in a box raises zoneChange with the box's index and value.
Namespace AxIpOcx

    Public Class __Ip_zoneChangeEvent
        Public zoneIndex As Short
        Public zoneValue As Short

        Public Sub New(ByVal zoneIndex As Short, ByVal zoneValue As Short)
            Me.zoneIndex = zoneIndex
            Me.zoneValue = zoneValue
        End Sub
    End Class

    Public Delegate Sub __Ip_zoneChangeEventHandler(ByVal sender As Object, ByVal e As __Ip_zoneChangeEvent)

    Public Class AxIp
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly m_Zones(3) As TextBox

        Public Event zoneChange As __Ip_zoneChangeEventHandler

        Public Sub New()
            BorderStyle = BorderStyle.Fixed3D
            BackColor = SystemColors.Window
            For i As Integer = 0 To 3
                Dim t As New TextBox With {.BorderStyle = BorderStyle.None, .MaxLength = 3, .TextAlign = HorizontalAlignment.Center, .Text = "0", .Tag = i}
                AddHandler t.TextChanged, AddressOf Zone_TextChanged
                AddHandler t.KeyPress, AddressOf Zone_KeyPress
                m_Zones(i) = t
                Controls.Add(t)
            Next
        End Sub

        ''' <summary>Kept for the designer code of the ActiveX wrapper.</summary>
        Public Property ContainingControl As ContainerControl
        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property zone0Value As Short
            Get
                Return ZoneValue(0)
            End Get
        End Property

        Public ReadOnly Property zone1Value As Short
            Get
                Return ZoneValue(1)
            End Get
        End Property

        Public ReadOnly Property zone2Value As Short
            Get
                Return ZoneValue(2)
            End Get
        End Property

        Public ReadOnly Property zone3Value As Short
            Get
                Return ZoneValue(3)
            End Get
        End Property

        Public Sub setZoneValue(ByVal zoneIndex As Short, ByVal zoneValue As Short)
            m_Zones(zoneIndex).Text = CStr(zoneValue)
        End Sub

        Private Function ZoneValue(ByVal i As Integer) As Short
            Dim v As Short
            Short.TryParse(m_Zones(i).Text, v)
            Return v
        End Function

        Private Sub Zone_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim i As Integer = CInt(DirectCast(sender, TextBox).Tag)
            RaiseEvent zoneChange(Me, New __Ip_zoneChangeEvent(CShort(i), ZoneValue(i)))
        End Sub

        ' Digits only; a dot moves on to the next box.
        Private Sub Zone_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            Dim i As Integer = CInt(DirectCast(sender, TextBox).Tag)
            If e.KeyChar = "."c Then
                If i < 3 Then m_Zones(i + 1).Focus() : m_Zones(i + 1).SelectAll()
                e.Handled = True
            ElseIf Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            BackColor = If(Enabled, SystemColors.Window, SystemColors.Control)
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim w As Integer = ClientSize.Width \ 4
            For i As Integer = 0 To 3
                If m_Zones(i) Is Nothing Then Return
                m_Zones(i).SetBounds(i * w + 1, Math.Max(0, (ClientSize.Height - m_Zones(i).Height) \ 2), w - 6, m_Zones(i).Height)
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim w As Integer = ClientSize.Width \ 4
            Using b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                For i As Integer = 1 To 3
                    e.Graphics.DrawString(".", Font, b, i * w - 5, (ClientSize.Height - Font.Height) \ 2)
                Next
            End Using
        End Sub
    End Class

End Namespace
