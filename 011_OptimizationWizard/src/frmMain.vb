''' <summary>
''' A wizard form that runs one maintenance step each time the user presses Next, chosen by the
''' index of the page being left. Load closes the form at once when IsExpired is true. The Next
''' handler locks the wizard buttons, then adjusts the CRT refresh rate, applies checkbox tweaks, or
''' launches an external tool through runPrograms. runPrograms waits for the tool to exit while
''' Timer1 blinks the page's label, which it passes through flashLabel.
''' </summary>
Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region " Start Puts in Main "
    ''' <summary>
    ''' Entry point: runs the message loop on a new form until that form closes.
    ''' </summary>
    Shared Sub Main()
        Application.Run(New frmMain())
    End Sub
#End Region
#Region " Check Expire "

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IsExpired Then
            MessageBox.Show("Trial escaped, please execute WinXP Manager to purchase software!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
        End If
    End Sub

#End Region
#Region "Change Monitor"

    Private Sub changeMonitor()
        Dim byteRefreshRate As Byte
        Dim dm As DEVMODE
        Dim lng1, lng2 As Integer
        Dim msg As String
        Dim Result As DialogResult
        If radCRT.Checked = True Then
            byteRefreshRate = getRefreshRate()
            ' Only rates above 40 and up to 60 prompt; 60 Hz asks to switch, while 75 Hz or a rate
            ' of 0 is left alone.
            If byteRefreshRate > 40 AndAlso byteRefreshRate <= 60 Then
                msg = "Current CRT Display RefreshRate is " + CStr(byteRefreshRate) + "Hz only, that will harm your eyesight, do you want to adjust to 85Hz?"
                Result = MessageBox.Show(msg, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If Result = Windows.Forms.DialogResult.Yes Then
                    Me.Cursor = Cursors.WaitCursor
                    ' dmSize must hold the structure size before EnumDisplaySettings fills it; -1
                    ' reads the current mode, so only the frequency is changed.
                    dm.dmSize = CShort(Len(dm))
                    lng1 = EnumDisplaySettings(Nothing, -1, dm)
                    dm.dmDisplayFrequency = 85
                    ' Flag 2 tests the mode and flag 1 applies it and saves it to the registry;
                    ' only the second result is kept, where 0 means applied now and 1 means a
                    ' restart is needed.
                    lng2 = ChangeDisplaySettings(dm, 2)
                    lng2 = ChangeDisplaySettings(dm, 1)
                    Me.Cursor = Cursors.Default
                    Select Case lng2
                        Case 0
                            MessageBox.Show("RefreshRate adjusted successfully!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case 1
                            MessageBox.Show("New refreshRate will take effect after restarting!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case Else
                            MessageBox.Show("Failure in changing display refreshRate", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Select
                End If
            End If
        End If
    End Sub

#End Region
#Region "System Tweak"

    Private Sub systemTweak()
        ' Each checkbox state is handed to a property, so the property's setter decides what is
        ' actually done.
        CloseIndexingService = chkCloseIndexingService.Checked
        CloseZipFloder = chkCloseZip.Checked
        IDE = chkDisableIDE.Checked
        If chkClearPrefetch.Checked Then
            ClearPrefetch()
        End If
    End Sub
#End Region
#Region "Start Program"

    Private Sub runPrograms(ByVal ProgramName As String, ByVal labelName As Label)
        Try
            Dim p As New Process
            ' Mono: the "\" joined to StartupPath is no separator there; Windows gets the path unchanged.
            p.StartInfo.FileName = ProgramName.Replace("\"c, IO.Path.DirectorySeparatorChar)
            p.Start()
            ' flashLabel must be set before the timer starts, because Tick dereferences it.
            flashLabel = labelName
            Me.Timer1.Enabled = True
            ' Pumping messages here keeps the form painting and lets Timer1 tick, but the Next
            ' handler does not return until the launched program exits.
            Do Until (p.HasExited = True)
                Application.DoEvents()
            Loop
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Runs after success or failure, so blinking always stops and the label ends hidden.
        Me.Timer1.Enabled = False
        labelName.Visible = False
    End Sub

    Private Sub AdvancedWizard1_Next(ByVal sender As Object, ByVal e As ScbSoftware.Windows.Forms.WizardEventArgs) Handles AdvancedWizard1.Next
        Me.Cursor = Cursors.WaitCursor
        ' Locking the buttons stops a second Next or Back from re-entering while DoEvents runs in
        ' runPrograms.
        AdvancedWizard1.NextButtonEnabled = False
        AdvancedWizard1.FinishButtonEnabled = False
        AdvancedWizard1.BackButtonEnabled = False
        ' Pages 0 and 1 act in-process and pages 2 to 6 launch tools; any other index just
        ' re-enables the buttons.
        Select Case e.CurrentTabIndex
            Case 0
                changeMonitor()
            Case 1
                systemTweak()
            Case 2
                runPrograms(Application.StartupPath + "\Uninstaller.exe", lblUninstallerTip)
            Case 3
                runPrograms(Application.StartupPath + "\JunkFileCleaner.exe", lblJunkCleaner)
            Case 4
                runPrograms(Application.StartupPath + "\StartupManager.exe", lblStartupManager)
            Case 5
                runPrograms(Application.StartupPath + "\RegistryCleaner.exe", lblRegistryCleaner)
            Case 6
                ' No folder is given, so the system's search resolves the snap-in.
                runPrograms("dfrg.msc", lblDfrag)
        End Select
        AdvancedWizard1.NextButtonEnabled = True
        AdvancedWizard1.FinishButtonEnabled = True
        AdvancedWizard1.BackButtonEnabled = True
        Me.Cursor = Cursors.Default
    End Sub
#End Region

    Dim flashLabel As Label
    Private visiableLabel As Boolean
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is paused during the toggle; visiableLabel remembers the last state, so each
        ' tick flips the label.
        Me.Timer1.Enabled = False
        flashLabel.Visible = Not (visiableLabel)
        visiableLabel = flashLabel.Visible
        Me.Timer1.Enabled = True
    End Sub

    Private Sub AdvancedWizard1_Finish(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdvancedWizard1.Finish
        ' Finish only navigates to the page already shown.
        AdvancedWizard1.GoToPage(AdvancedWizard1.CurrentPage.TabIndex)
    End Sub

    Private Sub AdvancedWizard1_PageChanged(ByVal sender As Object, ByVal e As ScbSoftware.Windows.Forms.PageChangedEventArgs) Handles AdvancedWizard1.PageChanged
        ' Finish is disabled when the page's TabIndex equals the page count; with 8 pages, the
        ' page whose TabIndex is 8.
        If AdvancedWizard1.CurrentPage.TabIndex = AdvancedWizard1.WizardPages.Count Then
            AdvancedWizard1.FinishButtonEnabled = False
        Else
            AdvancedWizard1.FinishButtonEnabled = True
        End If
    End Sub

    Private Sub AdvancedWizard1_Cancel(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdvancedWizard1.Cancel
        Me.Close()
    End Sub
End Class
