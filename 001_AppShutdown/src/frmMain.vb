' Lists running processes whose names are not on a fixed system list, lets the user pick one, and
' samples that process's CPU percentage once a second through a performance counter. Selecting a
' row stores the process in objProcess and starts Timer1, so the CPU label updates even before
' monitoring. Pressing the button sets blnStart and hides the form to the tray. While blnStart is
' set, each zero reading adds one to TotalStopTime and any non-zero reading clears it. At the
' chosen minutes times sixty, a shutdown helper beside the executable is launched, and Reset
' clears this state and rebuilds the list.
Imports LORVARA
Public Class frmMain

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    '声明系统环境
    Private objProcess As Process
    ''' <summary>
    ''' Category and counter are fixed at load; the instance is set on every tick because the chosen
    ''' process can change.
    ''' </summary>
    Private objPC As New PerformanceCounter()
    Private perCount As Single
    ''' <summary>
    ''' Counts consecutive one-second ticks with a zero reading while monitoring.
    ''' </summary>
    Private TotalStopTime As Short
    ''' <summary>
    ''' True only between ProStart and Reset; ticks outside that window show CPU but never count
    ''' idle time.
    ''' </summary>
    Private blnStart As Boolean
    '加载窗体
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objPC.CategoryName = "Process"
        objPC.CounterName = "% Processor Time"
        ' One-second ticks make TotalStopTime a count of seconds, which is why Timer1_Tick
        ' compares it with minutes times 60.
        Timer1.Interval = 1000
        '获取程序
        GetAllApplication()
    End Sub

    '判断是不是正在成为监视状态
    Private Sub frmMain_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' Minimizing hides the window behind the tray icon whether or not monitoring is running.
        If Me.WindowState = FormWindowState.Minimized Then
            NotifyIcon1.Icon = Icon
            NotifyIcon1.Text = Text
            NotifyIcon1.Visible = True
            Me.Hide()
        End If
    End Sub

    '开始监视,再次按钮则重置
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The button caption doubles as the state flag, switched by ProStart and Reset.
        If btnOK.Text = "监视" Then
            ProStart()
        Else
            Reset()
        End If
    End Sub

    '开始监视进程
    Private Sub ProStart()
        blnStart = True
        btnOK.Text = "停止"
        Text = "WinXP总管 - 程序关机（正在监视...）"
        ' Locking the settings group and refresh keeps the minutes value and the chosen process
        ' fixed while counting.
        GroupBox1.Enabled = False
        btnRefresh.Enabled = False
        NotifyIcon1.Icon = Icon
        NotifyIcon1.Text = Text
        NotifyIcon1.Visible = True
        Me.Hide()
    End Sub

    '重置程序
    Private Sub Reset()
        blnStart = False
        btnOK.Text = "监视"
        TotalStopTime = 0
        lblCpuTip.Text = "CPU使用率：0%"
        lblProcessName.Text = "监视的程序："
        btnOK.Text = "监视"
        ' Stays disabled until a row is selected again, since the rebuild below clears the list.
        btnOK.Enabled = False
        Text = "WinXP总管 - 程序关机（未监视...）"
        GroupBox1.Enabled = True
        btnRefresh.Enabled = True
        btnRefresh_Click(Nothing, Nothing)
        NotifyIcon1.Visible = False
        Me.Show()
    End Sub

    '重新整理程序
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        livPrograms.Items.Clear()
        GetAllApplication()
    End Sub

    '显示所有非Windows正在运行的程序
    Private Sub GetAllApplication()
        '定义临时变量
        Dim strProgramName(1) As String
        Dim pro As System.Windows.Forms.ListViewItem
        Dim strPath As String
        Dim app1 As Process
        Dim ErrorMsg As Exception, ErrorMsg2 As Exception
        Dim ProIcon As Icon
        Dim i As Integer
        '获取所有进程
        For Each app1 In Process.GetProcesses()
            Try
                ' The module name carries ".exe"; the ProcessName fallback has no extension, which
                ' is why "idle" and "system" appear bare in BlnSystemProcess.
                strProgramName(0) = app1.MainModule.ModuleName
            Catch ErrorMsg
                Try
                    strProgramName(0) = app1.ProcessName
                Catch
                    ' Mono reads the name live and throws for a process gone since GetProcesses (.NET keeps
                    ' the snapshot's name): skip it.
                    Continue For
                End Try
            End Try
            If BlnSystemProcess(strProgramName(0)) = False Then
                ' The second column holds the id, which the selection handler parses back to find
                ' the process.
                strProgramName(1) = app1.Id
                pro = New ListViewItem(strProgramName)
                Try
                    strPath = app1.MainModule.FileName
                Catch ErrorMsg2
                    strPath = ""
                End Try

                If strPath <> "" Then
                    ' Each found icon is appended, so its index is the last slot; image 0 serves
                    ' rows with no readable path or icon.
                    ProIcon = MyClsIcon.GetDefaultIcon(GetFilePath(strPath), MyClsIcon.IconSize.SmallIcon, "")
                    If Not ProIcon Is Nothing Then
                        ILFile.Images.Add(ProIcon)
                        pro.ImageIndex = ILFile.Images.Count - 1
                    Else
                        pro.ImageIndex = 0
                    End If
                Else
                    pro.ImageIndex = 0
                End If
                livPrograms.Items.Add(pro)
            End If
        Next app1
    End Sub

    '判断是否是系统级进程
    Private Function BlnSystemProcess(ByVal ProcessName As String) As Boolean
        ' Matching is case-insensitive only through this lowering; names must match the list
        ' exactly, extension included.
        ProcessName = ProcessName.ToLower

        If ProcessName = "winlogon.exe" OrElse ProcessName = "svchost.exe" OrElse ProcessName = "spoolsv.exe" OrElse ProcessName = "smss.exe" OrElse ProcessName = "services.exe" OrElse ProcessName = "lsass.exe" OrElse ProcessName = "inetinfo.exe" OrElse ProcessName = "csrss.exe" OrElse ProcessName = "idle" OrElse ProcessName = "system" OrElse ProcessName = "alg.exe" OrElse ProcessName = "mdm.exe" OrElse ProcessName = "explorer.exe" Then
            Return True
        End If
        Return False
    End Function

    '发送关机命令
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '重置Timer1
        Timer1.Enabled = False
        ' Timer1 stays stopped during this work and is restarted only at the end, so a failing
        ' tick that shows the message and resets never rearms it.
        Try
            '设置计数器属性
            ' Mono names Process instances by process id, Windows by process name. Mono's counter reads 0
            ' for a process gone where Windows' throws; GetProcessById throws for it instead.
            objPC.InstanceName = If(Type.GetType("Mono.Runtime") Is Nothing, objProcess.ProcessName, CStr(Process.GetProcessById(objProcess.Id).Id))
            '获取进程当前CPU使用率
            perCount = objPC.NextValue()
            lblCpuTip.Text = "当前进程的CPU使用率： " & perCount & "%"
            If blnStart = True AndAlso perCount = 0 Then
                TotalStopTime += 1
                ' Equality rather than at-least launches the helper once, on the exact tick; with
                ' 5 minutes that is the 300th consecutive idle second.
                If TotalStopTime = nudTimeSpan.Value * 60 Then
                    Process.Start(IO.Path.Combine(Application.StartupPath, "ShutDownCommand.exe"), """Power Off""")
                    Exit Try
                End If
            Else
                TotalStopTime = 0
            End If
        Catch ex As Exception
            ' Any failure here, such as the process having exited, ends monitoring and returns the
            ' form to its unmonitored state.
            MessageBox.Show("监视的程序已经退出或产生问题！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Reset()
            Exit Sub
        End Try
        '开始倒记时
        Timer1.Enabled = True
    End Sub

    '设置监视的进程
    Private Sub livPrograms_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livPrograms.SelectedIndexChanged
        Try
            If livPrograms.SelectedItems.Count > 0 Then
                lblProcessName.Text = "监视的程序：" & livPrograms.SelectedItems(0).Text
                ' The id text is converted implicitly; a bad value or an exited process throws and
                ' falls into Reset.
                Dim intId As Integer = livPrograms.SelectedItems(0).SubItems(1).Text
                objProcess = Process.GetProcessById(intId)
                btnOK.Enabled = True
                '开始进行倒计时
                Timer1.Enabled = True
            Else
                btnOK.Enabled = False
            End If
        Catch ex As Exception
            Reset()
        End Try
    End Sub

    '托盘部分
    Private Sub NotifyIcon1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        ' Double-click also hides the tray icon, while the menu's Show leaves it visible.
        NotifyIcon1.Visible = False
        Me.Show()
    End Sub
    Private Sub MIShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIShow.Click
        Me.Show()
    End Sub

    Private Sub MIQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIQuit.Click
        Me.Close()
    End Sub
End Class
