' Lists the machine's running processes in a ListView and shows details for whichever row is
' selected, with commands to refresh the list, open a details dialog, open the executable's
' folder, or terminate a process. Loading is deferred: the Load handler starts Timer1, whose
' single tick fills the list through GetAllProcesses, sorts it and selects the top row. Selecting
' a row drives livProcess_SelectedIndexChanged, which fills the side panel and sets the toolbar
' buttons' Enabled state. The context menu then copies that state. Toolbar clicks are routed to
' the same handlers the menu items use. A second timer refreshes the CPU and clock panels of the
' status bar.
Option Strict Off
Option Explicit On 

Imports UltimateMenus
Imports System.IO

Public Class frmMain

    Dim objMyClsIcon As New MyClsIcon
    ''' <summary>
    ''' Its category, counter and instance are set on every Timer2 tick before the value is read.
    ''' </summary>
    Dim oPC As New PerformanceCounter

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Entry point; WinForms needs the STA threading model on the UI thread.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmMain)
    End Sub

    'Window Load Event，load all running processes
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When IsExpired is true, the warning is shown and Timer1 is never enabled, so the list
        ' stays empty.
        If IsExpired Then
            MessageBox.Show("Trial escaped, please execute WinXP Manager to purchase software!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Gives frmDetails a reference to this form through its objFrmMain member before any
        ' details dialog can be opened.
        frmDetails.objFrmMain = Me
        'Window initialize
        Timer1.Enabled = True
    End Sub

    'Window Initialize，load all running processes
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the load runs only once, on the first tick after the form has been
        ' shown.
        Timer1.Enabled = False
        Dim objFrmInit As New frmInit()
        objFrmInit.Show()
        ' Lets the splash form paint before the process enumeration blocks the UI thread.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        GetAllProcesses()
        Application.DoEvents()
        sortListView(livProcess, 0, True)
        If livProcess.Items.Count <> 0 Then
            livProcess.TopItem.Selected = True
        End If
        Me.Cursor = Cursors.Default
        objFrmInit.Close()
    End Sub

    'Get all running processes and draw on the ListView control
    Private Sub GetAllProcesses()
        ' One slot per column, indexes 0 to 6: name, path, priority, memory, PID, system flag,
        ' start time.
        Dim aryItem(6) As String
        Dim oP As System.Diagnostics.Process
        Dim oLVItem As ListViewItem

        livProcess.Items.Clear()
        ' Image 0 is kept as the generic icon for rows without a readable path. Per-process icons
        ' added after it by the last listing are dropped, so new indexes start at 1 again.
        Do While ILFile.Images.Count > 1
            ' Errors while removing an image are ignored so the refresh keeps going.
            Try
                ILFile.Images.RemoveAt(ILFile.Images.Count - 1)
            Catch ex As Exception

            End Try
        Loop
        ' Each process is read inside its own Try, so a process that fails is skipped and the rest
        ' are still listed.
        For Each oP In System.Diagnostics.Process.GetProcesses()
            'Each single process
            Try
                'Name，require administrator privilege
                Try
                    'Administrator access through MainModule
                    aryItem(0) = oP.MainModule.ModuleName
                Catch x As Exception
                    ' Used when MainModule cannot be read, e.g. for the Idle and System processes;
                    ' the name then has no ".exe", which is why BlnSystemProcess also matches
                    ' "idle" and "system".
                    aryItem(0) = oP.ProcessName
                End Try
                'File path，require administrator privilege
                Try
                    aryItem(1) = oP.MainModule.FileName
                Catch x As Exception
                    aryItem(1) = ""
                End Try
                'Priority
                Try
                    ' With Option Strict Off the Integer priority narrows to the Short parameter;
                    ' priority 8 gives "Normal(8)".
                    aryItem(2) = BasePriority((oP.BasePriority)) & "(" & oP.BasePriority & ")"
                Catch x As Exception
                End Try
                'Memory
                Try
                    ' The division is floating-point, so 1,500,000 bytes shows as "1464.84375 KB",
                    ' not as a rounded number.
                    aryItem(3) = (oP.WorkingSet / 1024) & " KB"
                Catch x As Exception
                End Try
                'PID
                Try
                    aryItem(4) = oP.Id
                Catch x As Exception
                End Try
                'Is system process
                If BlnSystemProcess(aryItem(0)) Then
                    aryItem(5) = "Yes"
                Else
                    aryItem(5) = "No"
                End If
                'Start time，require administrator privilege
                Try
                    ' The DateTime becomes a string in the current culture's format; an empty
                    ' string means it could not be read.
                    aryItem(6) = oP.StartTime
                Catch x As Exception
                    aryItem(6) = ""
                End Try
                ' The first array element becomes the item text and the rest become SubItems 1 to
                ' 6, so other handlers read the path from SubItems(1) and the PID from
                ' SubItems(4).
                oLVItem = New ListViewItem(aryItem)
                'Show icon
                If Not aryItem(1) = "" Then
                    ' The icon is appended, so its index is the last one in the list; rows with no
                    ' path share image 0.
                    ILFile.Images.Add(MyClsIcon.GetDefaultIcon(GetFilePath(aryItem(1)), MyClsIcon.IconSize.SmallIcon, ""))
                    oLVItem.ImageIndex = ILFile.Images.Count - 1
                Else
                    oLVItem.ImageIndex = 0
                End If
                'Mark red for system process
                If aryItem(5) = "Yes" Then
                    oLVItem.ForeColor = Color.Red
                End If
                'Draw the process on the ListView control
                livProcess.Items.Add(oLVItem)
            Catch ex As Exception
                'Do nothing and to read next process
            End Try
            ' Updated on every pass, so during a refresh the label counts the rows added so far.
            lblTotal.Text = livProcess.Items.Count & " Processes"
        Next
    End Sub

    'Check whether the process is system process
    Private Function BlnSystemProcess(ByVal ProcessName As String) As Boolean
        ' Lowercased so the match ignores case, whether the name came from MainModule or from
        ' ProcessName.
        ProcessName = ProcessName.ToLower()
        If ProcessName = "winlogon.exe" OrElse ProcessName = "svchost.exe" Then
            Return True
        ElseIf ProcessName = "spoolsv.exe" Then
            Return True
        ElseIf ProcessName = "smss.exe" Then
            Return True
        ElseIf ProcessName = "services.exe" Then
            Return True
        ElseIf ProcessName = "lsass.exe" Then
            Return True
        ElseIf ProcessName = "inetinfo.exe" Then
            Return True
        ElseIf ProcessName = "csrss.exe" Then
            Return True
        ElseIf ProcessName = "idle" Then
            Return True
        ElseIf ProcessName = "system" Then
            Return True
        Else
            Return False
        End If
    End Function

    'ToolBar control event
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Dispatch uses the button caption, so renaming a toolbar button stops it working. The
        ' toolbar's sender and args go to handlers that ignore them.
        Select Case e.Button.Text
            Case "Refresh"
                'refresh
                menuRefresh_Click(sender, e)
            Case "Details"
                'Show details
                menuDetails_Click(sender, e)
            Case "Open"
                '打开文件夹
                menuOpen_Click(sender, e)
            Case "Terminate"
                'Stop
                menuTerminate_Click(sender, e)
            Case "Exit"
                Application.Exit()
        End Select
    End Sub

    'Sorting
    Private Sub livProcess_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livProcess.ColumnClick
        ' False here, while the initial load passes True, changes how sortListView treats the
        ' column.
        sortListView(livProcess, e.Column, False)
    End Sub

    ''' <summary>
    ''' Fires on deselection too, hence the SelectedItems check; the whole update sits in one Try,
    ''' so any failure stops the remaining panel and button updates.
    ''' </summary>
    Private Sub livProcess_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livProcess.SelectedIndexChanged
        Dim oSelectedP As System.Diagnostics.Process
        Dim strProcessName As String
        Dim ProcessID As Integer
        Dim strFilePath As String
        Dim i As Integer

        If livProcess.SelectedItems.Count > 0 Then
            Try
                strProcessName = livProcess.SelectedItems.Item(0).Text
                ' Option Strict Off lets the PID text convert implicitly to Integer.
                ProcessID = livProcess.SelectedItems.Item(0).SubItems(4).Text
                strFilePath = livProcess.SelectedItems.Item(0).SubItems(1).Text
                ' Throws if the process has exited since the list was built, leaving the panel as
                ' it was.
                oSelectedP = System.Diagnostics.Process.GetProcessById(ProcessID)
                'Show process icon
                If Not strFilePath = "" Then
                    strFilePath = GetFilePath(strFilePath)
                    SetPicImage(picProcess, strFilePath)
                Else
                    ' Rows without a path fall back to image 0 of ILSystem.
                    picProcess.Image = ILSystem.Images(0)
                End If
                'Process name and description
                If BlnSystemProcess(strProcessName) Then
                    lblName.Text = strProcessName & " (System Process)"
                    ' Same names as BlnSystemProcess, so a listed system process always gets a
                    ' description case; "system" gets an empty text.
                    Select Case strProcessName.ToLower
                        Case "winlogon.exe"
                            lblDescription.Text = "WinLogon.exe is the Windows NT login manager. It handles the login and logout procedures on your system. This process is an essential part of your OS and should be left alone."
                        Case "svchost.exe"
                            lblDescription.Text = "svchost.exe is a system process belonging to the Microsoft Windows Operating System which handles processes executed from DLLs. This program is important for the stable and secure running of your computer and should not be terminated."
                        Case "spoolsv.exe"
                            lblDescription.Text = "spoolsv.exe is a Microsoft Windows system executable which handles the printing process to your local printers."
                        Case "smss.exe"
                            lblDescription.Text = "smss.exe is a process which is a part of the Microsoft Windows Operating System. It is called the Session Manager SubSystem and is responsible for handling sessions on your system. This program is important for the stable and secure running of your computer and should not be terminated."
                        Case "services.exe"
                            lblDescription.Text = "services.exe is a part of the Microsoft Windows Operating System and manages the operation of starting and stopping services. This process also deals with the automatic starting of services during the comptuers boot-up and the stopping of servicse during shut-down. This program is important for the stable and secure running of your computer and should not be terminated. "
                        Case "lsass.exe"
                            lblDescription.Text = "lsass.exe is a system process of the Microsoft Windows security mechanisms. It specifically deals with local security and login policies."
                        Case "inetinfo.exe"
                            lblDescription.Text = "inetinfo.exe is used primarily for debugging Microsoft Windows Server Internet Information Services. This program is important for the stable and secure running of your computer and should not be terminated."
                        Case "csrss.exe"
                            lblDescription.Text = "csrss.exe is the main executable for the Microsoft Client/Server Runtime Server Subsystem. This process manages most graphical commands in Windows. This program is important for the stable and secure running of your computer and should not be terminated."
                        Case "idle"
                            lblDescription.Text = "The System Idle Process is not a process, more a counter used for measuring how much idle time the CPU is having at any particular time. This counter will display how much CPU Resources, as a percentage are 'idle' and available for use. Cannot be killed."
                        Case "system"
                            lblDescription.Text = ""
                    End Select
                    ' Terminate is disabled for the listed system processes.
                    Me.tbbStop.Enabled = False
                Else
                    ' MainWindowTitle is empty for processes without a main window, leaving "name
                    ' -- ".
                    lblName.Text = strProcessName & " -- " & oSelectedP.MainWindowTitle
                    ' Description from the executable's version resource.
                    lblDescription.Text = FileVersionInfo.GetVersionInfo(strFilePath).FileDescription
                    Me.tbbStop.Enabled = True
                End If
                Application.DoEvents()
                'Show selected process memory
                Try
                    Dim bytNum As Integer = 0
                    ' Sums ModuleMemorySize from module index 1 upward; any module that fails to
                    ' read is skipped, and reading Modules itself can throw, caught below.
                    For i = 1 To oSelectedP.Modules.Count - 1
                        Try
                            bytNum = bytNum + (oSelectedP.Modules.Item(i).ModuleMemorySize)
                        Catch
                        End Try
                    Next
                    ' E.g. 2,097,152 bytes gives "ModuleSize: 2,048 KB".
                    sbpModule.Text = "ModuleSize: " & Format(bytNum / 1024, "#,##0") & " KB"
                Catch ex As Exception
                    sbpModule.Text = "ModuleSize: "
                End Try
                Application.DoEvents()
                Me.tbbDetails.Enabled = True
                If Not strFilePath = "" Then
                    ' Open needs a path, so it follows whether the path column was filled.
                    Me.tbbOpen.Enabled = True
                Else
                    Me.tbbOpen.Enabled = False
                End If
                ' Returns focus to the list so keyboard navigation keeps working after the panel
                ' updates.
                livProcess.Focus()
            Catch ex As Exception
                'Do Nothing
            End Try
        End If
    End Sub


    Private Sub livProcess_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles livProcess.MouseUp
        ' Clicking empty space clears the selection, but the selection handler only fills the
        ' panel, so the panel and buttons are reset here.
        If livProcess.SelectedItems.Count = 0 Then
            Me.tbbDetails.Enabled = False
            Me.tbbOpen.Enabled = False
            Me.tbbStop.Enabled = False
            picProcess.Image = Nothing
            lblName.Text = ""
            lblDescription.Text = ""
            sbpModule.Text = "ModuleSize: "
        End If
    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Maximized Then
            Dim i As Byte
            ' Width -2 sizes each column to fit its content and header; a Byte counter is enough
            ' for up to 255 columns.
            For i = 0 To Me.livProcess.Columns.Count - 1
                Me.livProcess.Columns(i).Width = -2
            Next
        End If
    End Sub

    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        Try
            ' Same reset as on MouseUp, in case the menu opens with nothing selected.
            If livProcess.SelectedItems.Count = 0 Then
                picProcess.Image = Nothing
                lblName.Text = ""
                lblDescription.Text = ""
                sbpModule.Text = "ModuleSize: "
            End If
            'Details
            Me.menuDetails.Enabled = Me.tbbDetails.Enabled
            'Show folder
            Me.menuOpen.Enabled = Me.tbbOpen.Enabled
            'Terminate
            Me.menuTerminate.Enabled = Me.tbbStop.Enabled
        Catch ex As Exception
            ' On any error all selection-based commands are disabled.
            Me.menuDetails.Enabled = False
            Me.menuOpen.Enabled = False
            Me.menuTerminate.Enabled = False
        End Try
    End Sub

    'show folder
    Private Sub menuOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuOpen.Click
        Try
            ' The parent of the file path is the folder, which Explorer opens.
            Process.Start("explorer", Directory.GetParent(GetFilePath(livProcess.SelectedItems.Item(0).SubItems(1).Text)).ToString)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    'Terminate
    Private Sub menuTerminate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuTerminate.Click
        TerminateProcess()
    End Sub

    'show details
    Private Sub menuDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuDetails.Click
        ' Modal; frmDetails reaches this form through objFrmMain, set in the Load handler.
        Dim objFDetails As New frmDetails
        objFDetails.ShowDialog()
    End Sub

    'Refresh
    Private Sub menuRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuRefresh.Click
        'refresh
        GetAllProcesses()
        ' Refresh relists and selects the top row.
        If livProcess.Items.Count <> 0 Then
            livProcess.TopItem.Selected = True
        End If
    End Sub

    'Get priority level
    Private Function BasePriority(ByVal intBP As Short) As String
        ' Bands: 0 to 7 Idle, 8 to 12 Normal, 13 to 23 High, 24 and up RealTime. A negative value
        ' matches no branch, so the result is Nothing and the column shows only "(-1)".
        If intBP >= 0 And intBP < 8 Then
            BasePriority = "Idle"
        ElseIf intBP >= 8 And intBP < 13 Then
            BasePriority = "Normal"
        ElseIf intBP >= 13 And intBP < 24 Then
            BasePriority = "High"
        ElseIf intBP >= 24 Then
            BasePriority = "RealTime"
        End If
    End Function

    'StatusBar
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Set on every tick. The first NextValue of this rate counter returns 0, so the first
        ' reading is 0%.
        oPC.CategoryName = ("Processor")
        oPC.CounterName = ("% User Time")
        oPC.InstanceName = ("_Total")
        ' CInt rounds half to even, so 12.5 shows as 12%.
        sbpCPU.Text = "CPU: " & CInt(oPC.NextValue) & "%"
        sbpTime.Text = "Time: " & Now()
    End Sub

    'terminate the process
    Private Sub TerminateProcess()
        ' Answering No leaves before the cursor changes.
        If MessageBox.Show("Do you really want to terminate process """ & _
                         livProcess.SelectedItems.Item(0).Text & """ ?", "Confirm", _
                         MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Kill is asynchronous; if it throws (access denied, process gone), the message is
            ' shown and the list is not refreshed.
            Process.GetProcessById(CInt(livProcess.SelectedItems.Item(0).SubItems(4).Text)).Kill()
            Application.DoEvents()
            ' Gives the process time to exit before the list is rebuilt, so it no longer appears.
            Threading.Thread.Sleep(1000)
            GetAllProcesses()
            Try
                ' TopItem is Nothing when the list is empty; that error is reported without
                ' undoing the refresh.
                livProcess.TopItem.Selected = True
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
End Class
