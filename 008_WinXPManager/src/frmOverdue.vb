' Shows a trial-status screen that either says the trial is over or shows the days left on a
' progress bar. Three timers either pop up tooltips or count down the try button's label. Initfrm
' sets the starting values and enables the timers. Closing this window ends the whole application.
Imports System.Windows.Forms
Public Class frmOverdue

    '过期后初始化窗体
    Private Sub Initfrm()
        Me.Text = LORVARA.SoftwareInfo.ProductName & " " & LORVARA.SoftwareInfo.ProductVersion
        '当已过试用期时
        If publicVarFun.RemainDays = "已过期" Then
            Me.lblRemainDay.Text = "本软件已过试用期，" & System.Environment.NewLine & "您必须购买这个产品才能继续使用！"
            Me.ProgressBar1.Value = 0
            Me.Timer2.Enabled = True
        Else
            '显示试用时间
            Me.ProgressBar1.Value = CByte(publicVarFun.RemainDays)
            Me.lblRemainDay.Text = "剩余 " & Me.ProgressBar1.Value & " 天的试用期！"
            ' Fewer than 4 days left also triggers the reminder tooltip.
            If Me.ProgressBar1.Value < 4 Then
                Me.Timer1.Enabled = True
            End If
            ' Countdown start: with 10 days left the button shows 5, and Timer3 lowers it by one
            ' per tick.
            Me.BtnTryIt.Text = CStr(15 - Me.ProgressBar1.Value)
            Me.Timer3.Enabled = True
        End If
    End Sub
    Private Sub BtnTryIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTryIt.Click
        Me.ToolTip1.Active = False
        Dim Splash As New frmSplash
        Splash.Show()
        Me.Dispose()
    End Sub

    Private Sub BtnBuyNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuyNow.Click
        Me.ToolTip1.Active = False
        ' ShowDialog blocks, so the shared flag stays raised only while the registration dialog is
        ' open.
        publicVarFun.WantRegister = True
        Dim frmRegister As New frmRegister
        frmRegister.ShowDialog()
        publicVarFun.WantRegister = False
    End Sub

    Private Sub frmOverdue_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Exits the application whenever this form is closed.
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub ll163com_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll163com.LinkClicked
        Me.ToolTip1.Active = False
        '定义要发送EMAIL的地址
        Dim ToEmail As String = "mailto:" + LORVARA.SoftwareInfo.ContactMail + "?subject=我是" + LORVARA.SoftwareInfo.ProductName + " " + LORVARA.SoftwareInfo.ProductVersion + " 用户"
        Try
            'Process.Start方法将执行MAILTO指令，打开默认的MAIL收发程序。
            Process.Start(ToEmail)
        Catch
            MessageBox.Show("不能打开系统默认的邮件发送软件!")
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first makes the reminder fire once.
        Me.Timer1.Enabled = False
        Me.ToolTip1.ToolTipTitle = "试用提示"
        ' SetToolTip attaches the label before Show displays a 5-second balloon on it.
        Me.ToolTip1.SetToolTip(Me.lblRemainDay, "任意文本")
        Me.ToolTip1.Show("剩余 " & Me.ProgressBar1.Value & " 天。点击购买及注册按钮订购该软件，谢谢！", Me.lblRemainDay, 5000)
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Me.Timer2.Enabled = False
        Me.ToolTip1.ToolTipTitle = "提示"
        Me.ToolTip1.SetToolTip(Me.BtnBuyNow, "任意文本")
        Me.ToolTip1.Show("点击这个按钮订购本软件，谢谢！", Me.BtnBuyNow, 5000)
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Me.Timer3.Enabled = False
        ' At "0" the button is enabled and the timer stays off; otherwise it counts down one and
        ' re-arms.
        If Me.BtnTryIt.Text = "0" Then
            Me.BtnTryIt.Text = "我想试用"
            Me.BtnTryIt.Enabled = True
        Else
            Me.BtnTryIt.Text = CStr(CDbl(Me.BtnTryIt.Text) - 1)
            Me.Timer3.Enabled = True
        End If
    End Sub
End Class
