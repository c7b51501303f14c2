' Main MDI window that runs startup checks and then hosts the tool pages as child forms. The
' constructor checks, in order, the Windows version, whether another instance is running, the
' registration status and the password, and ends the process as soon as one fails, so the form
' only loads after all of them pass. Each toolbar button opens its page once, keeps it in a field,
' and on later clicks brings that same form to the front.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Namespace WindowsUtilities
Public Class frmMain

    ''' <summary>
    ''' Each field holds the one child form for its page; Nothing means that page has not been
    ''' opened yet.
    ''' </summary>
    Dim objFrmSystem As System.Windows.Forms.Form
    Dim objFrmOther As System.Windows.Forms.Form
    Dim objFrmDisk As System.Windows.Forms.Form
    Dim objFrmNetwork As System.Windows.Forms.Form
    Dim objFrmFile As System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitRegisterPWD()
    End Sub

    ''' <summary>
    ''' Each failed check calls End, which stops the whole application rather than just closing this
    ''' form, before the window is ever shown.
    ''' </summary>
    Private Sub InitRegisterPWD()
        'Check Windows version
        If LORVARA.DetectWindowsVersion.WindowsVersionOK() = False Then
            End
        End If

        'Show Product Name & Version
        Me.Text = My.Application.Info.ProductName & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        'Check Previous Instance Running or Not
        If LORVARA.InstanceRunning.prevInstance() Then
            ' Me.Text already holds the product name and version at this point, so the message
            ' names the running application.
            MessageBox.Show(Me.Text & " is running!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End
        End If

        Try
            ' Any status other than "Registered" or "Expired" is treated as the number of trial
            ' days left; for example "12" adds " (Unregistered - 12 days left)" to the title.
            ' "Expired" ends the program.
            Dim strRegStatus As String = LORVARA.MyClsDetermineRegister.DetermineRegistered()
            If strRegStatus <> "Registered" Then
                If strRegStatus <> "Expired" Then
                    Me.Text = Me.Text & " (Unregistered - " & strRegStatus & " days left)"
                Else
                    End
                End If
            End If

            '***Start Check Password Protection Status***'
            If LORVARA.DeterminePassword.DeterminePWD() = False Then
                End
            End If
        Catch ex As Exception
            ' An exception from the registration or password check is shown and then ends the
            ' program, so a failed check never lets the window open.
            MessageBox.Show(ex.Message)
            End
        End Try
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Opening the system page here sets objFrmSystem, so a later click on the system button
        ' activates this form instead of creating another.
        objFrmSystem = New frmSystem()
        objFrmSystem.MdiParent = Me
        objFrmSystem.Show()
    End Sub

    Private Sub BISystem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BISystem.Click
        ' The sender is cast to the toolbar button type so its caption can be copied into
        ' PEFunction, which shows the current page; the other page buttons do the same.
        Me.PEFunction.Text = CType(sender, DevComponents.DotNetBar.ButtonItem).Text

        If objFrmSystem Is Nothing Then
            objFrmSystem = New frmSystem()
            objFrmSystem.MdiParent = Me
            objFrmSystem.Show()
        Else
            objFrmSystem.Activate()
        End If
    End Sub

    Private Sub BIOther_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BIOther.Click
        Me.PEFunction.Text = CType(sender, DevComponents.DotNetBar.ButtonItem).Text

        If objFrmOther Is Nothing Then
            objFrmOther = New frmOther()
            objFrmOther.MdiParent = Me
            objFrmOther.Show()
        Else
            objFrmOther.Activate()
        End If
    End Sub

    Private Sub BIDisk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BIDisk.Click
        Me.PEFunction.Text = CType(sender, DevComponents.DotNetBar.ButtonItem).Text

        If objFrmDisk Is Nothing Then
            objFrmDisk = New frmDisk()
            objFrmDisk.MdiParent = Me
            objFrmDisk.Show()
        Else
            objFrmDisk.Activate()
        End If
    End Sub

    Private Sub BIFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BIFile.Click
        Me.PEFunction.Text = CType(sender, DevComponents.DotNetBar.ButtonItem).Text

        If objFrmFile Is Nothing Then
            objFrmFile = New frmFile()
            objFrmFile.MdiParent = Me
            objFrmFile.Show()
        Else
            objFrmFile.Activate()
        End If
    End Sub

    Private Sub BINetwork_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BINetwork.Click
        Me.PEFunction.Text = CType(sender, DevComponents.DotNetBar.ButtonItem).Text

        If objFrmNetwork Is Nothing Then
            objFrmNetwork = New frmNetwork()
            objFrmNetwork.MdiParent = Me
            objFrmNetwork.Show()
        Else
            objFrmNetwork.Activate()
        End If

    End Sub

    Private Sub BIControlPanel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BIControlPanel.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Running shell32's Control_RunDLL through rundll32 opens the Windows Control Panel.
            Process.Start("rundll32.exe", "shell32.dll,Control_RunDLL")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' A failure to start the process is caught above, so the cursor is always reset here.
        Me.Cursor = Cursors.Default
    End Sub
End Class
End Namespace
