''' <summary>
''' Shows a topmost balloon in the bottom-right corner of the screen's working area that counts down
''' to a system action named by a string. The constructor stores the action name and the starting
''' count before InitForm, which reads both to fill the labels and start the timer. The count is
''' kept only in the label text, and each tick lowers it by one. At zero, the name picks a
''' WindowsController exit option and the application exits. Cancel exits without acting, while OK
''' and the close button only hide the window.
''' </summary>
Public Class frmShutdownPopWindow
    Inherits DevComponents.DotNetBar.Balloon
    Private STType As String
    Private intRemainSec As Int16
    Sub New(ByVal ShutdownType As String, ByVal remainSec As Int16)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        STType = ShutdownType
        intRemainSec = remainSec
        InitForm()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub InitForm()
        Dim myRectangle As Rectangle = Screen.GetWorkingArea(Me)
        Me.Location = New Point(myRectangle.Right - Me.Width, myRectangle.Bottom - Me.Height)
        Me.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.BottomToTop
        Me.TopMost = True
        ' Mono draws a LinkLabel's text whole only when it is aligned top left.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then llCancel.TextAlign = ContentAlignment.TopLeft : llOK.TextAlign = ContentAlignment.TopLeft
        lblTip.Text = "Will " & STType & ", please save your works..."
        lblRemainSec.Text = CStr(intRemainSec)
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ' A start of 5 shows 4 after the first tick, and the action runs on the fifth. A start of
        ' 0 or less goes negative, never equals 0, and so never triggers.
        lblRemainSec.Text = CStr(CInt(lblRemainSec.Text) - 1)
        If CInt(lblRemainSec.Text) = 0 Then
            ' A name that matches no case, including one with different capitalization, runs no
            ' action, but the application still exits.
            Select Case STType
                Case "Power Off"
                    WindowsController.ExitWindows(RestartOptions.PowerOff, True) '关机
                Case "Turn Off"
                    WindowsController.ExitWindows(RestartOptions.ShutDown, True) '关机
                Case "Restart"
                    WindowsController.ExitWindows(RestartOptions.Reboot, True) '重启
                Case "Logoff"
                    WindowsController.ExitWindows(RestartOptions.LogOff, True) '注销
                Case "Hibernate"
                    WindowsController.ExitWindows(RestartOptions.Hibernate, True) '休眠
                Case "Stand By"
                    WindowsController.ExitWindows(RestartOptions.Suspend, True) '待机
            End Select
            Application.Exit()
        End If
        Timer1.Enabled = True
    End Sub

    Private Sub llCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llCancel.LinkClicked
        Application.Exit()
        Exit Sub
    End Sub

    Private Sub llOK_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llOK.LinkClicked
        ' Hiding leaves the timer running, so the action still happens when the count reaches
        ' zero.
        Hide()
    End Sub

    Private Sub frmShutdownPopWindow_CloseButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CloseButtonClick
        Hide()
    End Sub
End Class
