' Runs a registration window that either counts down or takes a user name and a four-part code.
' When WantRegister is False, each Timer1 tick lowers a progress bar, and the window refuses to
' close until the bar reaches its minimum. At that point WantRegister becomes True, the main
' form's Timer2 starts, and the window closes.
Option Strict Off
Option Explicit On 
Partial Public Class frmRegister
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both the countdown end and the closing handler start Timer2 through this shared reference,
    ''' so it must be set before either runs.
    ''' </summary>
    Public Shared ObjfrmMain As frmMain

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent because it uses the designer-created controls.
        InitRegistry()
    End Sub
    '初始化注册界面
    Private Sub InitRegistry()

        Me.BackgroundImage = BG
        '支持透明背景色
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        '透明背景
        Panel1.BackColor = Color.Transparent
        '初始化界面
        Me.Text = "Purchase and Register WinXP Manager " & ainfo.Version
        If WantRegister = False Then
            PBRemainTime.Visible = True
            Timer1.Enabled = True
        Else
            PBRemainTime.Visible = False
            Timer1.Enabled = False
        End If


    End Sub
    '运行计时器
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Starting from a value of 10 with a minimum of 0, ten ticks reach the minimum.
        PBRemainTime.Value = PBRemainTime.Value - 1
        If PBRemainTime.Value = PBRemainTime.Minimum Then
            Timer1.Stop()
            ObjfrmMain.Timer2.Start()
            '开启软件
            WantRegister = True
            Me.Close()
        End If

    End Sub
    '关闭注册窗口时，若允许关闭则启动主窗体的定时器，否则取消关闭
    Private Sub frmRegistry_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If WantRegister = True Then
            Try
                ObjfrmMain.Timer2.Start()
                e.Cancel = False
            Catch

            End Try
        Else
            ' This blocks every close, including the user's, while the countdown is running.
            e.Cancel = True
        End If
    End Sub
    '注册按钮
    Private Sub BtnRegistry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegistry.Click
        If txtUserName.Text = "" Then
            MessageBox.Show("Please enter User Name!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If txt1.Text = "" Or txt2.Text = "" Or txt3.Text = "" Or txt4.Text = "" Then
            MessageBox.Show("Please enter the Register Code!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim RegCode As String
        Dim TopYesorNo As System.Windows.Forms.DialogResult

        ' For example, parts "AAAAA", "BBBBB", "CCCCC" and "DDDDD" become
        ' "AAAAA-BBBBB-CCCCC-DDDDD".
        RegCode = txt1.Text & "-" & txt2.Text & "-" & txt3.Text & "-" & txt4.Text

        Call Encrypt.MyClsRegister.WriteRegisterCode(RegCode, txtUserName.Text)

        ' The message appears whenever WriteRegisterCode returns without throwing.
        TopYesorNo = MessageBox.Show("Registration has been completed, do you want to restart this software?", "Finish", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If TopYesorNo = DialogResult.Yes Then
            Application.Exit()

        End If
    End Sub
    '输入文字框

    Private Sub txt1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt1.TextChanged
        ' Typing five characters moves focus to the next box. txt4 has no such handler.
        If txt1.Text.Length >= 5 Then
            txt2.Focus()
        End If
    End Sub

    Private Sub txt2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt2.TextChanged
        If txt2.Text.Length >= 5 Then
            txt3.Focus()
        End If
    End Sub

    Private Sub txt3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt3.TextChanged
        If txt3.Text.Length >= 5 Then
            txt4.Focus()
        End If
    End Sub
    '立即购买

    Private Sub BtnBuyNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuyNow.Click
        Try
            ' Any failure to open the link is silently ignored.
            Process.Start(ainfo.BuyNowLink)
        Catch
        End Try
    End Sub

End Class
