Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            ' frmOverdue 或 frmSplash 关闭后由下一个窗体继续运行
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Global.WinXP_Manager.Startup.StartupCondition()
            Global.WinXP_Manager.Startup.InitPublicVar()
            '未注册时先显示试用窗体
            If Global.WinXP_Manager.publicVarFun.IsRegistered Then
                Me.MainForm = New Global.WinXP_Manager.frmSplash
            Else
                Me.MainForm = New Global.WinXP_Manager.frmOverdue
            End If
        End Sub
    End Class
End Namespace
