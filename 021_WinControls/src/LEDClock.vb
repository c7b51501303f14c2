' Shows a time as eight LED digit controls laid out HH:MM:SS, and can count it down or up once a
' second on a background thread. The Time setter checks an eight-character string with IsValid and
' pushes the characters at positions 0, 1, 3, 4, 6 and 7 into the digit controls. The thread
' procedures then change those controls directly, using digit-by-digit carry or borrow logic.
' Start runs only after Password has been set to the expected value, and Time should be set first
' because counting begins from whatever digits are showing. The countdown sets IsZero on reaching
' 00:00:00 and keeps writing the shown text into currentShow.
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Threading

Public Class LEDClock

#Region " Member Variables "

    Private mTime As String

    Private CountThread As Thread
    Private flag As Boolean = False
    ''' <summary>
    ''' Set by the countdown thread once every digit reads zero and cleared again by Start; read
    ''' through IsZero.
    ''' </summary>
    Private IsNull As Boolean   '提示時間到了
    Private CanUse As Boolean = False '能不能用
    Public currentShow As String   '目前显示的时间

#End Region 'Member Variables

#Region " Constructor "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        MyInitializeComponent()
    End Sub

    Private Sub MyInitializeComponent()
        ' The invariant "T" pattern is HH:mm:ss, for example "14:05:09", so the initial value
        ' passes IsValid.
        Me.Time = Date.Now.ToString("T", System.Globalization.DateTimeFormatInfo.InvariantInfo)
    End Sub

#End Region

#Region " Properties "
    <Editor(GetType(LEDTypeEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property Time() As String
        Get
            Return mTime
        End Get
        Set(ByVal value As String)
            ' A string that fails IsValid is ignored without error, so the previous time and
            ' digits stay as they were.
            If Not IsValid(value) Then : Exit Property : End If
            mTime = value
            ' Positions 2 and 5 hold the colons, so only the six digit characters reach the
            ' controls, and LedControl3 and LedControl6 are not touched here.
            LedControl1.Number = mTime.Substring(0, 1)
            LedControl2.Number = mTime.Substring(1, 1)
            Me.LedControl4.Number = mTime.Substring(3, 1)
            Me.LedControl5.Number = mTime.Substring(4, 1)
            Me.LedControl7.Number = mTime.Substring(6, 1)
            Me.LedControl8.Number = mTime.Substring(7, 1)
            Me.Invalidate()
        End Set
    End Property

    '是不是NULL
    Public ReadOnly Property IsZero() As Boolean
        Get
            Return IsNull
        End Get
    End Property

    Public WriteOnly Property Password() As String
        Set(ByVal Value As String)
            ' Only an exact match enables Start, and any other value leaves CanUse unchanged, so
            ' it cannot be switched off again.
            If Value = "YOUR_PASSWORD_HERE" Then CanUse = True
        End Set
    End Property

#End Region 'Properties

#Region " IsValid Function "

    ''' <summary>
    ''' Accepts only "HH:MM:SS" with hours 00–23 and minutes and seconds 00–59. For example,
    ''' "12:34:56" passes, "24:00:00" fails the hour check and "1:23:456" fails the colon check. The
    ''' Like "##" test runs before each CType, so the conversion only ever sees two digits.
    ''' </summary>
    Private Function IsValid(ByVal s As String) As Boolean
        If s.Length <> 8 Then : Return False : End If

        If s.Substring(2, 1) <> ":" Or s.Substring(5, 1) <> ":" Then : Return False : End If
        Dim sUnit As String
        sUnit = s.Substring(0, 2)
        If Not (sUnit Like "##") Then : Return False : End If
        If CType(sUnit, Integer) > 23 Then : Return False : End If
        sUnit = s.Substring(3, 2)
        If Not (sUnit Like "##") Then : Return False : End If
        If CType(sUnit, Integer) > 59 Then : Return False : End If
        sUnit = s.Substring(6, 2)
        If Not (sUnit Like "##") Then : Return False : End If
        If CType(sUnit, Integer) > 59 Then : Return False : End If

        Return True
    End Function

#End Region 'IsValid Function

#Region " Public Functions "

    Public Sub [Stop]()
        '停止计时
        If CountThread IsNot Nothing Then
            ' Ends any running count thread by aborting it, because both loops keep running while
            ' flag is False.
            CountThread.Abort()
        End If
    End Sub

    Public Sub [Start]()
        '开始倒计时(时间到了不会自动停止)
        '开始之前,必须先初始化(newObj.time="00:00:00")
        If CanUse = True Then
            ' Cleared before the new thread starts, so IsZero reads False until the countdown
            ' reaches zero again.
            IsNull = False
            ' Stopping first means only one countdown thread changes the digits at a time.
            Me.Stop()
            CountThread = New Thread(AddressOf MyCountDownThreadProc)
            CountThread.Start()
        End If
    End Sub

    Public Sub Reset()
        Me.Time = "00:00:00"
    End Sub

    ''' <summary>
    ''' Counts up one second per loop. If the seconds ones digit reads 0 after Inrease, that counts
    ''' as a carry into the tens, the tens roll over past 5, and minutes and hours carry the same
    ''' way.
    ''' </summary>
    Public Sub MyThreadProc()
        '正数方向的时间指示
        If Me.DesignMode Then : Exit Sub : End If
        Do While flag = False
            Me.LedControl8.Inrease()
            If Me.LedControl8.Number = 0 Then
                If Me.LedControl7.Number < 5 Then
                    Me.LedControl7.Inrease()
                Else
                    Me.LedControl7.Number = 0
                    Me.LedControl5.Inrease()
                    If Me.LedControl5.Number = 0 Then
                        If Me.LedControl4.Number < 5 Then
                            Me.LedControl4.Inrease()
                        Else
                            Me.LedControl4.Number = 0
                            Me.LedControl2.Inrease()
                            If Me.LedControl2.Number = 0 Then
                                If Me.LedControl1.Number < 2 Then
                                    Me.LedControl1.Inrease()
                                Else
                                    Me.LedControl1.Number = 0
                                End If
                            End If
                            ' Raising hour 23 gives 24, and this turns it into 00. For example,
                            ' 23:59:59 carries through seconds and minutes, the hour ones goes 3→4
                            ' with tens 2, and both are set to 0.
                            If Me.LedControl2.Number = 4 And Me.LedControl1.Number = 2 Then
                                Me.LedControl2.Number = 0
                                Me.LedControl1.Number = 0
                            End If
                        End If
                    End If
                End If

            End If
            System.Threading.Thread.Sleep(1000)
        Loop

    End Sub

    ''' <summary>
    ''' Counts down one second per loop; a ones digit reading 9 right after Reduce counts as a
    ''' borrow from the tens. For example, from 00:01:00 the seconds ones shows 9, the seconds tens
    ''' is 0 so it becomes 5, and the minutes ones goes 1→0 with no further borrow, giving 00:00:59.
    ''' </summary>
    Public Sub MyCountDownThreadProc()
        '倒数计时
        If Me.DesignMode Then : Exit Sub : End If
        Do While flag = False
            Me.LedControl8.Reduce()
            If Me.LedControl8.Number = 9 Then
                If Me.LedControl7.Number <> 0 Then
                    Me.LedControl7.Reduce()
                Else
                    Me.LedControl7.Number = 5
                    Me.LedControl5.Reduce()
                    If Me.LedControl5.Number = 9 Then
                        If Me.LedControl4.Number <> 0 Then
                            Me.LedControl4.Reduce()
                        Else
                            Me.LedControl4.Number = 5
                            Me.LedControl2.Reduce()
                            ' The hour tens is lowered only when it is not already 0, so the hours
                            ' never borrow below 00.
                            If Me.LedControl2.Number = 9 AndAlso Not Me.LedControl1.Number = 0 Then
                                Me.LedControl1.Reduce()
                            End If

                        End If
                    End If
                End If
            End If

            ' Once all six digits read zero, IsNull stays True until Start clears it, even though
            ' the loop keeps counting.
            If Me.LedControl8.Number = 0 And Me.LedControl7.Number = 0 And Me.LedControl5.Number = 0 And Me.LedControl4.Number = 0 And Me.LedControl2.Number = 0 And Me.LedControl1.Number = 0 Then
                IsNull = True
            End If
            ' Built from the digit controls rather than mTime, so Time still returns the start
            ' value while currentShow follows the count.
            Me.currentShow = Me.LedControl1.Number & Me.LedControl2.Number & ":" & Me.LedControl4.Number & Me.LedControl5.Number & ":" & Me.LedControl7.Number & Me.LedControl8.Number
            System.Threading.Thread.Sleep(1000)
        Loop
    End Sub

#End Region 'Public Functions

#Region " Event Raising Procedures "
    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
        ' Each digit is made square at the control's height, and the control is made eight heights
        ' wide to fit the eight digits side by side; a height of 30 gives a width of 240.
        LedControl1.Height = Me.Height
        LedControl2.Height = Me.Height
        LedControl3.Height = Me.Height
        LedControl4.Height = Me.Height
        LedControl5.Height = Me.Height
        LedControl6.Height = Me.Height
        LedControl7.Height = Me.Height
        LedControl8.Height = Me.Height

        LedControl1.Width = LedControl1.Height
        LedControl2.Width = LedControl2.Height
        LedControl3.Width = LedControl3.Height
        LedControl4.Width = LedControl4.Height
        LedControl5.Width = LedControl5.Height
        LedControl6.Width = LedControl6.Height
        LedControl7.Width = LedControl7.Height
        LedControl8.Width = LedControl8.Height

        Me.Width = 8 * Me.Height

    End Sub

    Protected Overrides Sub OnForeColorChanged(ByVal e As System.EventArgs)
        MyBase.OnForeColorChanged(e)
        Dim c As Control
        ' Passes the new colour to every child, so the digits and the colon controls all follow
        ' ForeColor.
        For Each c In Controls
            c.ForeColor = Me.ForeColor
        Next
    End Sub
#End Region 'Event Raising Procedures
End Class
