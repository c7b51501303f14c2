' A system-monitor form that shows free physical memory, page file and CPU load, and runs
' FreeMem.exe to reclaim memory on request. The constructor runs InitRegisterPWD, and any failed
' startup check ends the process before the form is shown. Load configures the total-CPU counter,
' takes a first sample through GetData, and then starts the timer that repeats the sample. GetData
' also stores the total physical memory, and btnStart passes that value to FreeMem.exe. The CPU
' figure from the latest sample decides whether a run may start.
Partial Friend Class frmMain

    Private pcProcesser As Diagnostics.PerformanceCounter = New Diagnostics.PerformanceCounter()
    Private intTotalPhyMemByte As Long
    Private CPUUsage As Byte
    Private APMPercent As Byte

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        'Check window version
        Call InitRegisterPWD()
    End Sub

    Private Sub InitRegisterPWD()
        ' The version, single-instance, registration and password checks each call End on failure,
        ' so the window never opens.
        If LORVARA.DetectWindowsVersion.WindowsVersionOK() = False Then End
        Me.Text = My.Application.Info.ProductName & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        'Check whether the application is running
        If LORVARA.InstanceRunning.prevInstance() = True Then
            MessageBox.Show(Me.Text & " is running!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End
        End If
        Dim strRegisterSymbol As String
        Try

            strRegisterSymbol = LORVARA.MyClsDetermineRegister.DetermineRegistered()

            ' "Registered" leaves the title unchanged, "Expired" quits, and any other value is
            ' shown as the number of days left.
            If strRegisterSymbol = "Registered" Then
            ElseIf strRegisterSymbol = "Expired" Then
                End
            Else
                Me.Text = Me.Text & " (Unregistered - " & strRegisterSymbol & " days left)"
            End If

            If LORVARA.DeterminePassword.DeterminePWD() = False Then End
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            End
        End Try
    End Sub

    Private Sub frmMain_Load(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Init variables
        pcProcesser.CategoryName = "Processor"
        pcProcesser.CounterName = "% Processor Time"
        pcProcesser.InstanceName = "_Total"


        ' The structure's own size must be in dwLength before GlobalMemoryStatus fills it.
        lpBuffer.dwLength = Len(lpBuffer)
        Call GetData()
        timerGetData.Enabled = True
        Call SetProcessWorkingSetSize()
    End Sub

    Private Sub btnStart_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ' Returns without doing anything while the busy check is on and the last CPU sample is
        ' above 90.
        If CPUBusy() = True Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        btnStart.Enabled = False
        Try
            If chkAutoClearCB.Checked = True Then Clipboard.SetDataObject("")

            ' The argument is the total physical bytes from the latest GetData; the loop keeps
            ' pumping messages until the child exits, while the disabled button blocks a second
            ' run.
            Using proFM As Process = Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "FreeMem.exe"), CStr(intTotalPhyMemByte))
                While proFM.HasExited = False
                    Application.DoEvents()
                End While
            End Using

            Call SetProcessWorkingSetSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            btnStart.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub GetData()
        Call GlobalMemoryStatus(lpBuffer)
        ' The free-memory percent is free over total times 100, so 2048 MB free of 8192 MB gives
        ' 25, which is used for the drawing, the track bar and the label.
        Try

            ' Set Check the Physical memory usage
            APMPercent = (lpBuffer.dwAvailPhys / lpBuffer.dwTotalPhys) * 100
            lblAPM.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC000)
            lblAPM.Text = FormatNumber(lpBuffer.dwAvailPhys / 1024 / 1024, 0) + "MB"
            Application.DoEvents()
            ' Centres the label over its picture box using the label's width after the new text is
            ' set.
            lblAPM.Left = (picAPM.Left + (picAPM.Width - lblAPM.Width) / 2)
            DrawUsage(APMPercent, picAPM)
            trkAPM.Value = APMPercent

            lblPMTotal.Text = FormatNumber(lpBuffer.dwTotalPhys / 1024, 0) + " KB"
            intTotalPhyMemByte = lpBuffer.dwTotalPhys
            lblAPM1.Text = FormatNumber(lpBuffer.dwAvailPhys / 1024, 0) + " KB  (" + CStr(APMPercent) + "%)"

        Catch
        End Try

        ' Each section has its own Try, so a failure in one still lets the later sections update.
        Try
            '  Set  Page File's values
            lblPFTotal.Text = FormatNumber(lpBuffer.dwTotalPageFile / 1024, 0) + " KB"
            lblAPF.Text = FormatNumber(lpBuffer.dwAvailPageFile / 1024, 0) + " KB  (" + FormatPercent(lpBuffer.dwAvailPageFile / lpBuffer.dwTotalPageFile, 0) + ")"

        Catch
        End Try

        Try


            '  Set  Cpu Usage 
            CPUUsage = pcProcesser.NextValue
            DrawUsage(CPUUsage, Me.picCPU)
            lblCPU.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC000)
            lblCPU.Text = CStr(CPUUsage) + "%"
            Application.DoEvents()
            lblCPU.Left = (picCPU.Left + (picCPU.Width - lblCPU.Width) / 2)
            trkCPU.Value = CPUUsage

        Catch
        End Try


    End Sub

    Private Sub timerGetData_Tick(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles timerGetData.Tick
        ' The timer is stopped while GetData runs, because its DoEvents calls could otherwise let
        ' another Tick start it again.
        timerGetData.Enabled = False
        Call GetData()
        timerGetData.Enabled = True
    End Sub

    Private Function CPUBusy() As Boolean
        If chkCPUBusy.Checked = True Then
            If CPUUsage > 90 Then
                CPUBusy = True
            Else
                CPUBusy = False
            End If
        Else
            CPUBusy = False
        End If
    End Function

    Private Sub btnCanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCanel.Click
        End
    End Sub
End Class
