''' <summary>
''' Lets the user pick a delay in days, hours, minutes and seconds, or a calendar date, counts it
''' down on clock controls, and then powers off, shuts down, reboots, logs off, suspends or
''' hibernates according to the checked option. The picker handlers and CalTime keep ShutdownTime
''' current, and btnStart_Click splits the remaining span into a day count and an hh:mm:ss clock
''' before enabling Timer1. Each tick rolls the clock over to another day while days remain, and
''' calls CloseComputer once none do. BtnCancel_Click stops everything and resets the inputs, and
''' blnRunShutdown arms the final action.
''' </summary>
Public Class frmShutdown
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        initFrm()
    End Sub
    ''' <summary>
    ''' Target moment for the action, recomputed from the current time whenever an input changes.
    ''' </summary>
    Dim ShutdownTime As DateTime
#End Region
    Private Sub initFrm()
        Me.BackgroundImage = BG
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Panel1.BackColor = Color.Transparent
        picMyXP1.Image = MyXP
        LCRemain.Password = "<LEDCLOCK_PASSWORD>"
        lblSDTime.Text = "Current time: " & Date.Now
    End Sub

    Private Sub NUDDay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDDay.TextChanged
        MCShutdown.SelectionStart = Date.Today
        ' Mirrors the day count on the calendar, e.g. a value of 5 selects today through today
        ' plus five days.
        MCShutdown.SelectionEnd = Date.Today.AddDays(Val(NUDDay.Text))
        CalTime()
    End Sub

    Private Sub NUDHour_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDMinute.TextChanged, NUDHour.TextChanged, NUDSecond.TextChanged
        CalTime()
    End Sub

    Private Sub CalTime()
        ' Each field is added to the current time, so 0 days, 1 hour and 30 minutes gives now plus
        ' 1:30.
        ShutdownTime = Date.Now.AddDays(Val(NUDDay.Text))
        ShutdownTime = ShutdownTime.AddHours(Val(NUDHour.Text))
        ShutdownTime = ShutdownTime.AddMinutes(Val(NUDMinute.Text))
        ShutdownTime = ShutdownTime.AddSeconds(Val(NUDSecond.Text))
        lblSDTime.Text = "Shutdown Time: " & ShutdownTime
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim blnTrue As Boolean = True
        ' The timer is disabled during the check and re-enabled only in the Else branch, so once
        ' the action fires it stays off.
        Timer1.Enabled = False
        ' LCDay2 holds the tens digit and LCDay1 the units, e.g. 1 and 2 concatenate to "12",
        ' giving 12.
        Dim DayCount As Byte = CInt(LCDay2.Number & LCDay1.Number)
        If DayCount = 0 And LCRemain.IsZero = blnTrue And blnRunShutdown = blnTrue Then
            'Time to do the biz :)
            LCRemain.Stop()
            blnRunShutdown = False
            CloseComputer()
            Application.DoEvents()
        Else
            ' The clock reached zero but whole days remain, so one day is consumed and the clock
            ' restarts from 23:59:59.
            If DayCount <> 0 And LCRemain.IsZero = blnTrue Then
                'Have another day to go :(
                DayCount = DayCount - 1
                ' Splits the count back into digits, e.g. 11 gives "1" for units and "1" for tens.
                If DayCount >= 10 Then
                    LCDay1.Number = DayCount.ToString.Substring(1, 1)
                    LCDay2.Number = DayCount.ToString.Substring(0, 1)
                Else
                    LCDay1.Number = DayCount
                    LCDay2.Number = 0
                End If
                LCRemain.Time = "23:59:59"
                Application.DoEvents()
                LCRemain.Start()
            End If
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub CloseComputer()
        Dim blnTrue As Boolean = True
        Dim Wincls As New MyClsOther.WindowsController
        ' The first checked option wins; if none is checked, nothing happens.
        If RBPoweroff.Checked = blnTrue Then
            MyClsOther.WindowsController.ExitWindows(MyClsOther.RestartOptions.PowerOff, True)
        ElseIf RBShutDown.Checked = blnTrue Then
            MyClsOther.WindowsController.ExitWindows(MyClsOther.RestartOptions.ShutDown, True)
        ElseIf RBReboot.Checked = blnTrue Then
            MyClsOther.WindowsController.ExitWindows(MyClsOther.RestartOptions.Reboot, True)
        ElseIf RBLogoff.Checked = blnTrue Then
            MyClsOther.WindowsController.ExitWindows(MyClsOther.RestartOptions.LogOff, True)
        ElseIf RBSuspend.Checked = blnTrue Then
            MyClsOther.WindowsController.ExitWindows(MyClsOther.RestartOptions.Suspend, True)
        ElseIf RBHibernate.Checked = blnTrue Then
            MyClsOther.WindowsController.ExitWindows(MyClsOther.RestartOptions.Hibernate, True)
        End If
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        If IsRegistered = False Then
            MessageBox.Show("Registered Users Only!", "UnRegistered", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        'check for a new time
        If ShutdownTime < Date.Now Then
            ' A target already in the past is rejected and the form is reset through the cancel
            ' handler.
            MessageBox.Show("Specified time is invalid!")
            BtnCancel_Click(sender, e)
            Exit Sub
        End If
        'Begin time
        blnRunShutdown = True
        Timer1.Enabled = True
        ' Example: a target 1 day, 2 hours, 5 minutes and 9 seconds away gives "1", "2", "5" and
        ' "9" before padding.
        Dim DDay As String = ShutdownTime.Subtract(Date.Now).Days
        Dim HHour As String = ShutdownTime.Subtract(Date.Now).Hours
        Dim MMinute As String = ShutdownTime.Subtract(Date.Now).Minutes
        Dim SSecond As String = ShutdownTime.Subtract(Date.Now).Seconds
        ' Pads to two digits so the clock reads "02:05:09".
        If HHour.Length = 1 Then
            HHour = "0" & HHour
        End If
        If MMinute.Length = 1 Then
            MMinute = "0" & MMinute
        End If
        If SSecond.Length = 1 Then
            SSecond = "0" & SSecond
        End If
        If DDay.Length = 1 Then
            LCDay1.Number = DDay
        Else
            ' A two-digit day such as "12" puts "2" in LCDay1 and "1" in LCDay2.
            LCDay1.Number = DDay.Substring(1, 1)
            LCDay2.Number = DDay.Substring(0, 1)
        End If
        LCRemain.Time = HHour & ":" & MMinute & ":" & SSecond
        Application.DoEvents()
        LCRemain.Start()
        ' The inputs are locked so ShutdownTime cannot change while counting down.
        NUDDay.Enabled = False
        NUDHour.Enabled = False
        NUDMinute.Enabled = False
        NUDSecond.Enabled = False
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Try
            blnRunShutdown = False
            Timer1.Enabled = False
            LCRemain.Stop()
            LCDay1.Number = 0
            LCDay2.Number = 0
            LCRemain.Time = "00:00:00"
            NUDDay.Enabled = True
            NUDHour.Enabled = True
            NUDMinute.Enabled = True
            NUDSecond.Enabled = True
            ' Changing these texts raises the TextChanged handlers, which rerun CalTime; the label
            ' is rewritten afterwards.
            NUDDay.Text = 0
            NUDHour.Text = 0
            NUDMinute.Text = 0
            NUDSecond.Text = 0
            lblSDTime.Text = "Current Time: " & Date.Now
        Catch
        End Try

    End Sub

    Private Sub MCShutdown_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MCShutdown.DateSelected
        Dim span As New TimeSpan
        Dim DayDiff As Byte
        span = MCShutdown.SelectionEnd.Subtract(Date.Today)
        ' More than 31 days ahead is refused and the user's selection is left as it is.
        If span.Days > 31 Then
            MessageBox.Show("Specified time is not more than 31 days!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        MCShutdown.SelectionStart = Date.Today
        MCShutdown.SelectionEnd = MCShutdown.SelectionEnd
        span = MCShutdown.SelectionEnd.Subtract(Date.Today)
        DayDiff = span.Days
        ' Setting the day text also runs NUDDay_TextChanged when the value changes, which resets
        ' the selection and recalculates.
        NUDDay.Text = DayDiff
        ShutdownTime = Date.Now.AddDays(DayDiff)
        ShutdownTime = ShutdownTime.AddHours(Val(NUDHour.Text))
        ShutdownTime = ShutdownTime.AddMinutes(Val(NUDMinute.Text))
        ShutdownTime = ShutdownTime.AddSeconds(Val(NUDSecond.Text))
        lblSDTime.Text = "Shutdown Time: " & ShutdownTime
    End Sub
End Class
