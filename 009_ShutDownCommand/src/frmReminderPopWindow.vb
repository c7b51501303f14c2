Public Class frmReminderPopWindow
    Inherits DevComponents.DotNetBar.Balloon

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        InitForm()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub InitForm()
        ' Bottom-right of the working area, so the balloon sits clear of the taskbar.
        Dim myRectangle As Rectangle = Screen.GetWorkingArea(Me)
        Me.Location = New Point(myRectangle.Right - Me.Width, myRectangle.Bottom - Me.Height)
        Me.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.BottomToTop
        Me.TopMost = True
        ' Mono draws a LinkLabel's text whole only when it is aligned top left.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then llOK.TextAlign = ContentAlignment.TopLeft
        ' A failure reading Config.ini or playing the sound is swallowed; the balloon still shows,
        ' maybe blank and silent.
        Try
            Dim myIni As New MyClsAccessINI
            txtTip.Text = myIni.INIRead(Application.StartupPath & "\Config.ini", "Remembrancer", "Tip")
            playSound.PlayEmbeddedSound.Play("ShutDownCommand.CLOCK_CH.WAV", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub llOK_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llOK.LinkClicked
        playSound.PlayPathSound.Stop()
        Me.Close()
    End Sub

    Private Sub frmReminderPopWindow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        playSound.PlayPathSound.Stop()
        ' Closing the reminder, by any route, ends the whole application.
        Application.Exit()
    End Sub

End Class
