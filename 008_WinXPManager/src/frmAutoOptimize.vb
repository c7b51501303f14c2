Option Strict On
Imports System.Management
Public Class frmAutoOptimize
    ''' <summary>
    ''' Must be set before Optimize is clicked. The progress bar and status text are used outside
    ''' any Try from the first step on.
    ''' </summary>
    Public Shared ObjfrmMain As frmMain
    Dim search As ManagementObjectSearcher
    Dim oitem As ManagementObject
    Dim ObjDR As DialogResult
    Private TotalHDSize, FreeHDSize As Integer
    Private TotalPhysicalMem, FreePhysicalMem As Integer
    Private TotalVRMem, FreeVRMem As Integer
    Private CPUType As String
    Public CurrentRefreshRate As Short

    Sub New()
        MyBase.New()

        '此呼叫是 Windows 窗體設計工具所需要的。
        InitializeComponent()

        '在 InitializeComponent() 呼叫之後加入任何初始設定
        initFrm()
    End Sub
    Private Sub initFrm()
        Me.BackgroundImage = BG
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Panel1.BackColor = Color.Transparent
        picMyXP1.Image = MyXP
        '記憶體
        search = New ManagementObjectSearcher("SELECT * From Win32_OperatingSystem")
        For Each oitem In search.Get()
            ' Each value has its own Try, so a missing property leaves only that total at zero.
            Try
                TotalVRMem += MyClsOther.MyClsConvertMathUnit.KBToMB(CLng(oitem("TotalVirtualMemorySize").ToString()))
            Catch
            End Try
            Try
                FreeVRMem += MyClsOther.MyClsConvertMathUnit.KBToMB(CLng(oitem("FreeVirtualMemory").ToString()))
            Catch
            End Try
            Try
                TotalPhysicalMem += MyClsOther.MyClsConvertMathUnit.KBToMB(CLng(oitem("TotalVisibleMemorySize").ToString()))
            Catch
            End Try
            Try
                FreePhysicalMem += MyClsOther.MyClsConvertMathUnit.KBToMB(CLng(oitem("FreePhysicalMemory").ToString()))
            Catch
            End Try
        Next
        Me.lblPyMem.Text = CStr(TotalPhysicalMem) & "MB " & "(Remaining " & CStr(FreePhysicalMem) & "MB)"
        Me.lblVRMem.Text = CStr(TotalVRMem) & "MB " & "(Remaining " & CStr(FreeVRMem) & "MB)"
        '硬碟
        search = New ManagementObjectSearcher("SELECT * From Win32_LogicalDisk WHERE DriveType ='3'")
        For Each oitem In search.Get()
            Try
                TotalHDSize += MyClsOther.MyClsConvertMathUnit.ByteToGB(CLng(oitem("Size").ToString()))
                FreeHDSize += MyClsOther.MyClsConvertMathUnit.KBToGB(CLng(oitem("FreeSpace").ToString()))         '改單位
            Catch
            End Try
        Next
        Me.lblHDSize.Text = CStr(TotalHDSize) & "GB " & "(Remaining " & CStr(FreeHDSize) & "MB)"
        'CPU
        search = New ManagementObjectSearcher("SELECT * From Win32_processor")
        For Each oitem In search.Get()
            Try
                ' On several processors the last name read is kept.
                CPUType = CStr(oitem("Name"))
            Catch
            End Try
        Next
        Me.lblCPUType.Text = CPUType
        Dim NetType As String = CStr(MyClsOther.MyClsRegConfig.ReadRegConfig("NetworkType"))
        For Each ctrl As Control In grbSelectNetType.Controls
            If TypeOf ctrl Is RadioButton Then
                Dim rd As RadioButton = CType(ctrl, RadioButton)
                ' The saved value is matched against the button's Text, so renaming a button's
                ' Text stops the saved choice from being restored. If nothing matches, no button
                ' is checked and the click applies no network values but still logs success.
                If rd.Text = NetType Then
                    rd.Checked = True
                    Exit For
                End If
            End If
        Next
    End Sub
    Private Sub NetSet(ByVal MTU As Short, ByVal TCPWindowSize As Integer)
        Dim NetOptimize As New MyCls.MyClsNet
        With NetOptimize
            .MTU = MTU
            .TCPWindowSize = TCPWindowSize
            .DefaultTTL = 64
            .EnablePMTUDiscovery = True
            .Tcp1323Opts = True
            .SackOpts = True
        End With
        NetOptimize = Nothing
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptimize.Click
        ' Unregistered copies stop here before any setting is changed.
        If IsRegistered = False Then
            MessageBox.Show("Registered Users Only!", "UnRegistered", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Try
            ObjfrmMain.ProgressBarItem1.Maximum = 100
            ObjfrmMain.ProgressBarItem1.Visible = True
            With ObjfrmMain
                .BIStatus.Text = "Optimizing Network..."
                ' DoEvents lets the status text paint before Sleep blocks the UI thread.
                Application.DoEvents()
                System.Threading.Thread.Sleep(1000)
            End With
            Dim NetOptimize As MyCls.MyClsNet
            Me.Cursor = Cursors.WaitCursor
            '优化网络
            If rad36K.Checked = True Then
                ' 576 is the smallest IPv4 datagram every host must accept; 3752 is 7 segments of
                ' 536 bytes (576 less 40 header bytes).
                NetSet(576, 3752)
                MyClsOther.MyClsRegConfig.WriteRegConfig("NetworkType", rad36K.Text)
            ElseIf rad56K.Checked = True Then
                NetSet(576, 8760)
                MyClsOther.MyClsRegConfig.WriteRegConfig("NetworkType", rad56K.Text)
            ElseIf radISDN.Checked = True Then
                NetSet(576, 16000)
                MyClsOther.MyClsRegConfig.WriteRegConfig("NetworkType", radISDN.Text)
            ElseIf radDSL.Checked = True Then
                ' 64240 is 44 full segments of 1460 bytes, which is the 1500-byte MTU less 40
                ' bytes of IP and TCP headers.
                NetSet(1500, 64240)
                MyClsOther.MyClsRegConfig.WriteRegConfig("NetworkType", radDSL.Text)
            ElseIf radCableModem.Checked = True Then
                NetSet(1500, 64240)
                MyClsOther.MyClsRegConfig.WriteRegConfig("NetworkType", radCableModem.Text)
            ElseIf radT1.Checked = True Then
                ' 256960 is four times 64240 and so above 65535; a window that large only takes
                ' effect with TCP window scaling, which NetSet turns on through Tcp1323Opts.
                NetSet(1500, 256960)
                MyClsOther.MyClsRegConfig.WriteRegConfig("NetworkType", radT1.Text)
            End If
            ' NonBestEffortLimit is set on a separate object after the per-type values, whichever
            ' type is chosen.
            NetOptimize = New MyCls.MyClsNet()
            NetOptimize.NonBestEffortLimit = 0
            AutoOptimizeLog &= "1.Optimize Network  success" & Environment.NewLine
        Catch
            AutoOptimizeLog &= "1.Optimize Network  failure" & Environment.NewLine
        End Try
        AutoOptimizeLog &= "~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~" & Environment.NewLine
        AutoOptimizeLog &= Environment.NewLine
        ' Progress values are fixed per step. A skipped step still moves the bar to its mark.
        ObjfrmMain.ProgressBarItem1.Value = 20
        Application.DoEvents()

        ObjfrmMain.BIStatus.Text = "Accelerating system..."
        Application.DoEvents()
        System.Threading.Thread.Sleep(1000)
        Dim speed As MyCls.MyClsSysSpeed
        speed = New MyCls.MyClsSysSpeed()
        With speed
            Try
                .AlwaysUnloadDll = True
                .AutoEndTask = True
                .AutoReboot = True
                .AutoRestartShell = True
                .DrWatsonNoAuto = True
                .EnableBootoptimizefunction = True
                ' 256 to 511 MB sets LargeSystemCache, 512 MB or more sets DisablePagingExecutive,
                ' and below 256 MB neither is set. These two are not listed in the log.
                If TotalPhysicalMem >= 256 And TotalPhysicalMem < 512 Then
                    .LargeSystemCache = True
                End If
                If TotalPhysicalMem >= 512 Then
                    .DisablePagingExecutive = True
                End If
                AutoOptimizeLog &= "2.Accelerate system  success" & Environment.NewLine
                AutoOptimizeLog &= "~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~" & Environment.NewLine
                AutoOptimizeLog &= "Enabled - Force Windows to Unload DLLs from Memory" & Environment.NewLine
                AutoOptimizeLog &= "Enabled - Automatically Close Non-Responding Applications" & Environment.NewLine
                AutoOptimizeLog &= "Enabled - Automatically Reboot on the 'Blue Screen of Death'" & Environment.NewLine
                AutoOptimizeLog &= "Enabled - Restart the Shell Automatically" & Environment.NewLine
                AutoOptimizeLog &= "Enabled - Disable the Behavior of the Dr Watson Utility" & Environment.NewLine
                AutoOptimizeLog &= "Enabled - Automatic Boot Disk Optimization" & Environment.NewLine
                AutoOptimizeLog &= Environment.NewLine
            Catch
                AutoOptimizeLog &= "2.Accelerate system  failure" & Environment.NewLine
                AutoOptimizeLog &= "~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~" & Environment.NewLine
                AutoOptimizeLog &= Environment.NewLine
            End Try
            ObjfrmMain.ProgressBarItem1.Value = 40
            Application.DoEvents()
            'disk cache
            ObjfrmMain.BIStatus.Text = "Optimizing Disk Cache..."
            Application.DoEvents()
            System.Threading.Thread.Sleep(1000)
            Try
                ' Bands by MB of RAM: below 100 gives 1000, 100 to 149 gives 4000, 150 to 299
                ' gives 10000, 300 to 512 gives 40000, above 512 gives 60000. Exactly 512 falls in
                ' the 40000 band. If the memory query failed, the total is 0 and gets 1000.
                If TotalPhysicalMem < 100 Then
                    .IoPageLockLimit = 1000
                ElseIf TotalPhysicalMem < 150 And TotalPhysicalMem >= 100 Then
                    .IoPageLockLimit = 4000
                ElseIf TotalPhysicalMem < 300 And TotalPhysicalMem >= 150 Then
                    .IoPageLockLimit = 10000
                ElseIf TotalPhysicalMem <= 512 And TotalPhysicalMem >= 300 Then
                    .IoPageLockLimit = 40000
                ElseIf TotalPhysicalMem > 512 Then
                    .IoPageLockLimit = 60000
                End If
                AutoOptimizeLog &= "3.Optimize Disk Cache  success" & Environment.NewLine
            Catch
                AutoOptimizeLog &= "3.Optimize Disk Cache  failure" & Environment.NewLine
            End Try
            AutoOptimizeLog &= "~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~" & Environment.NewLine
            AutoOptimizeLog &= Environment.NewLine
            'cpu l2 cache
            ObjfrmMain.ProgressBarItem1.Value = 60
            Application.DoEvents()
            ObjfrmMain.BIStatus.Text = "Optimizing CPU Level2 Cache..."
            Application.DoEvents()
            System.Threading.Thread.Sleep(1000)
            Try
                ' The first substring match wins, so this order decides the value. The match is
                ' case-sensitive. When no name matches, or the CPU name was never read, nothing is
                ' set but success is still logged.
                If InStr(CPUType, "Duron") <> 0 Then
                    .SecondLevelDataCache = 64
                ElseIf InStr(CPUType, "Celeron") <> 0 Then
                    .SecondLevelDataCache = 128
                ElseIf InStr(CPUType, "P4") <> 0 Then
                    .SecondLevelDataCache = 256
                ElseIf InStr(CPUType, "Athlon") <> 0 Then
                    .SecondLevelDataCache = 512
                ElseIf InStr(CPUType, "Xeon") <> 0 Then
                    .SecondLevelDataCache = 1024
                End If
                AutoOptimizeLog &= "4.Optimize CPU Level2 Cache  success" & Environment.NewLine
            Catch
                AutoOptimizeLog &= "4.Optimize CPU Level2 Cache  failure" & Environment.NewLine
            End Try

            AutoOptimizeLog &= "~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~" & Environment.NewLine
            AutoOptimizeLog &= Environment.NewLine
        End With

        '光驱cache
        ObjfrmMain.ProgressBarItem1.Value = 80
        Application.DoEvents()
        ' The CD-ROM cache step runs only when the box is ticked.
        If chkVRCD.Checked = True Then
            ObjfrmMain.BIStatus.Text = "Optimizing CD-ROM Cache..."
            Application.DoEvents()
            System.Threading.Thread.Sleep(1000)
            Dim CDOptimize As MyCls.MyClsCDRom
            Try
                CDOptimize = New MyCls.MyClsCDRom()
                CDOptimize.CDRomCache = 2
                AutoOptimizeLog &= "5.Optimize CD-ROM Cache  success" & Environment.NewLine
            Catch
                AutoOptimizeLog &= "5.Optimize CD-ROM Cache  failure" & Environment.NewLine
            End Try
            AutoOptimizeLog &= "~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~" & Environment.NewLine
            AutoOptimizeLog &= Environment.NewLine
        End If
        ObjfrmMain.ProgressBarItem1.Value = 90
        Application.DoEvents()
        If rbCRT.Checked = True Then
            'CRT refresh rate
            search = New ManagementObjectSearcher("SELECT * From Win32_VideoController")
            ' When there are several controllers, the last one read wins. The field keeps its
            ' value between clicks, so a failed read reuses the rate from an earlier run.
            For Each oitem In search.Get()
                Try
                    CurrentRefreshRate = CShort(oitem("CurrentRefreshRate").ToString())
                Catch
                End Try
            Next
            ' A rate of 0 means no usable reading, so the prompt is skipped.
            If CurrentRefreshRate <> 0 And CurrentRefreshRate <= 60 Then
                ObjDR = MessageBox.Show("Current Display RefreshRate is " & CurrentRefreshRate & " Hz only, that will harm your eyes. Do you want to set RefreshRate to 85Hz?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If ObjDR = DialogResult.Yes Then
                    Dim ret As Integer
                    Dim DevM As MyClsOther.DEVMODE
                    Dim n As String
                    With ObjfrmMain
                        .BIStatus.Text = "Optimizing Display RefreshRate..."
                        Application.DoEvents()
                        System.Threading.Thread.Sleep(1000)
                    End With
                    ' dmSize must hold the structure size before the call. -1 asks for the current
                    ' settings, and a Nothing device name means the current display.
                    DevM.dmSize = CShort(Len(DevM))
                    n = Nothing
                    ret = MyClsOther.EnumDisplaySettings(n, -1, DevM)
                    DevM.dmDisplayFrequency = 85
                    ' Flag 2 only tests the mode, so an unsupported rate is caught before anything
                    ' is applied. Flag 1 then applies it and saves it to the registry.
                    ret = MyClsOther.ChangeDisplaySettings(DevM, 2)
                    If ret <> 0 Then
                        MessageBox.Show("failure in changing display refreshRate!")
                        AutoOptimizeLog &= "6.Change Display RefreshRate  failure" & Environment.NewLine
                        AutoOptimizeLog &= "~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~" & Environment.NewLine
                        AutoOptimizeLog &= Environment.NewLine
                    Else
                        ret = MyClsOther.ChangeDisplaySettings(DevM, 1)
                        ' 0 means the change took effect now. 1 means it needs a restart. Any
                        ' other value is a failure.
                        Select Case ret
                            Case 0
                                MessageBox.Show("Chang display refreshRate successfully!")
                                AutoOptimizeLog &= "6.Chang display refreshRate  success" & Environment.NewLine
                            Case 1
                                MessageBox.Show("Restart to take effect.")
                                AutoOptimizeLog &= "6.Change display refreshRate(Restart to take effect)  Success" & Environment.NewLine
                            Case Else
                                MessageBox.Show("failure in changing display refreshRate!")
                                AutoOptimizeLog &= "6.Chang display refreshRate  failure" & Environment.NewLine
                        End Select
                        AutoOptimizeLog &= "~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~" & Environment.NewLine
                        AutoOptimizeLog &= Environment.NewLine
                    End If
                End If
            End If
        End If
        Dim findNVIDIA As String
        Dim NVDGPU As New MyCls.MyClsSysSpeed
        ' A non-empty result from the lookup means the service was found. Assigning it to
        ' speed.findNVIDIA is what disables it.
        findNVIDIA = NVDGPU.findNVIDIA
        If findNVIDIA <> "" Then
            Dim Result As DialogResult
            Result = MessageBox.Show("NVIDIA Driver Helper Service found, this service maybe decelerate the shutdown, Disable it?", "Accelerate Shutdown", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Result = DialogResult.Yes Then
                speed.findNVIDIA = findNVIDIA
                MessageBox.Show("NVIDIA Driver Helper Service disabled!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
                AutoOptimizeLog &= "5.Disable NVIDIA Driver Helper Service  success" & Environment.NewLine
                AutoOptimizeLog &= "~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~" & Environment.NewLine
            End If
        End If
        ObjfrmMain.ProgressBarItem1.Value = 100
        Application.DoEvents()
        ObjfrmMain.BIStatus.Text = "Optimiztion Completed."
        ObjfrmMain.ProgressBarItem1.Visible = False
        ObjfrmMain.ProgressBarItem1.Value = 0
        Me.Cursor = Cursors.Default
        ObjDR = MessageBox.Show("Optimization Completed. Do you want to view optimization log?", "Finish", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' The log is cleared only when the user declines to view it. Otherwise it is kept, and a
        ' later run appends to it.
        If ObjDR = DialogResult.Yes Then
            Dim optimizelog As New frmAutoOptimizelog
            optimizelog.ShowDialog()
        Else
            AutoOptimizeLog = ""
        End If
    End Sub
End Class
