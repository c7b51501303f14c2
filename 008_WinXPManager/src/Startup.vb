' Runs startup checks and loads shared state before the main window opens. StartupCondition ends
' the process if another instance is running or the Windows version check fails. It then removes a
' registry value that disables performance counters and switches the winmgmt service back on if it
' is disabled; errors in those steps are ignored. InitPublicVar fills module-level variables with
' the colour scheme, images and registration or trial status.
Imports Microsoft.Win32


Module Startup

    Dim objMutex As System.Threading.Mutex

    Public Sub StartupCondition()

        ' 检测程序是否已经运行
        If LORVARA.InstanceRunning.prevInstance() Then
            MessageBox.Show(LORVARA.SoftwareInfo.ProductName & "已经运行,如不能发现主窗口,请在下面的任务栏或通知区域查找！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End
        End If

        '检测操作系统版本,不符合则退出
        If LORVARA.DetectWindowsVersion.WindowsVersionOK = False Then End

        '检测注册表中的Disable Performance Counters项目是否存在，若存在则移除该项目
        Try
            ' If the key is missing, regc is Nothing and the resulting exception is swallowed;
            ' passing False makes DeleteValue tolerate an absent value.
            Using regc As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\PerfProc\Performance", True)
                regc.DeleteValue("Disable Performance Counters", False)
            End Using

        Catch
        End Try

        Try
            '检测winmgmt服务状态
            Using regc As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\winmgmt")
                ' A Start value of 4 marks a disabled service; it is set to automatic and then
                ' started.
                If regc.GetValue("Start") = 4 Then
                    Shell("cmd /c sc.exe config winmgmt start= auto", AppWinStyle.Hide)
                    Shell("cmd /c sc.exe start winmgmt", AppWinStyle.Hide)

                    ' Shell does not wait for sc.exe, so this pause gives the service time to
                    ' start.
                    System.Threading.Thread.Sleep(3000)
                End If
            End Using
        Catch ex As Exception

            '服务不存在，不处理
        End Try

    End Sub

    ''' <summary>
    ''' 读取侧栏颜色、界面图片及注册、试用信息
    ''' </summary>
    Public Sub InitPublicVar()
        MySideBarColor = MyClsOther.MyClsRegConfig.ReadRegConfig("ColorScheme")
        ' An empty stored value means no scheme was saved, so the default is used.
        If MySideBarColor = "" Then MySideBarColor = DefaultColorScheme

        BG = My.Resources.BG
        [OF] = My.Resources.OF
        OK = My.Resources.OK
        NoOK = My.Resources.NoOK
        reg = My.Resources.reg
        MyXP = My.Resources.MyXP
        Line = My.Resources.Line

        Try
            Encrypt.MyClsRegister.Registered()
        Catch
        End Try
        '未注册时计算剩余试用天数
        If IsRegistered = False Then
            ' The same 15 goes to both calls, so the expiry test and the day count agree.
            If Encrypt.MyClsExpired.IsExpired(15) Then
                RemainDays = "已过期"
            Else
                RemainDays = CStr(Encrypt.MyClsExpired.RemainDays(15))
            End If
        End If
    End Sub
End Module
