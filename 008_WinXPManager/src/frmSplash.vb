' Splash form that shows the product version, registers itself as frmMain.ObjfrmSplash and, on its
' first timer tick, runs the password check; success opens a new frmMain and disposes the splash,
' while failure exits the application.
Imports LORVARA

Public Class frmSplash

#Region "窗体加载及关闭"
    ''' <summary>
    ''' 窗体加载事件
    ''' </summary>
    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVer.Text = SoftwareInfo.ProductVersion '获取产品版本号
        frmMain.ObjfrmSplash = Me
    End Sub
    ''' <summary>
    ''' 定时器事件
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disposing the timer first stops further ticks, so the check and window creation happen
        ' only once.
        Timer1.Dispose()
        If DeterminePassword.DeterminePWD() = True Then
            Dim f = New frmMain
            Threading.Thread.Sleep(200)
            f.Show()
            Me.Dispose()
        Else
            Application.Exit()
        End If

    End Sub
    ''' <summary>
    ''' 窗体关闭
    ''' </summary>
    ''' <remarks>在窗口消失的时候，应用淡出效果</remarks>
    Private Sub frmSplash_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim i As Single = 1 '亮度值
        ' From opacity 1 down by 0.05 per pass takes about 20 passes of 80 ms, roughly 1.6
        ' seconds, during which the closing call blocks.
        Do
            Me.Opacity = i
            Me.Refresh()
            System.Threading.Thread.Sleep(80)
            i = i - 0.05F
        Loop Until i < 0
        Me.Opacity = 0
    End Sub
#End Region

End Class
