' Handles the main window's tray and menu behaviour. Minimizing can hide the window into the
' notification area, and the tray icon or its Open item brings it back. Quitting hides the icon
' and closes the form, whose closing handler shrinks the window step by step before calling
' refreshRegistry and exiting. Two registry flags, NoTray and DisableBallboon, are written by the
' tray menu toggles and read each time the window is minimized. Other handlers open the settings,
' registration, help and about windows, or start tool programs from the program's own folder.
Imports LORVARA
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the most recent registration dialog; TSMIBuy_Click replaces it with a new instance on
    ''' each unregistered click.
    ''' </summary>
    Private ObjfrmRegister As frmRegister
    ''' <summary>
    ''' Settings child window, reused by TSMISettings_Click for as long as it is not disposed.
    ''' </summary>
    Private ObjSoftwareSet As System.Windows.Forms.Form
    ''' <summary>
    ''' Pressed-state images swapped into the title-bar picture boxes by picClose_MouseDown.
    ''' </summary>
    Private minDown As Image
    Private closeDown As Image

    ''' <summary>
    ''' Builds a rectangle region with corners at (X1,Y1) and (X2,Y2), rounded by an ellipse X3 wide
    ''' and Y3 high; it returns the region handle, or 0 on failure.
    ''' </summary>
    Private Declare Function CreateRoundRectRgn Lib "gdi32" (ByVal X1 As Integer, ByVal Y1 As Integer, ByVal X2 As Integer, ByVal Y2 As Integer, ByVal X3 As Integer, ByVal Y3 As Integer) As Integer
    ''' <summary>
    ''' Applies the region to the window so that only the area inside it is drawn and hit-tested;
    ''' bRedraw True repaints the window at once.
    ''' </summary>
    Private Declare Function SetWindowRgn Lib "user32" (ByVal hWnd As Integer, ByVal hRgn As Integer, _
                             ByVal bRedraw As Boolean) As Integer

    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents picMin As System.Windows.Forms.PictureBox
    Friend WithEvents BIStatus As DevComponents.DotNetBar.LabelItem
    Friend WithEvents MINoBalloon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MINoTray As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MISystemInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIProcess As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI1ClickCleaner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIServiceManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIStartup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIMemory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIDiskAnalyzer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIJunkFileCleaner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIDuplicateFilesFinder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIRegCleaner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIRegDefrag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIUninstaller As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIDesktopCleaner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIWallpaper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIFileSecurity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIOptimizationWizard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIIEManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIWindows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIShutdown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIRunShortcutCreator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents MIFileSplitter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIPrivacyProtector As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MIRepairCenter As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' One handler serves both buttons, and the sender decides which picture box gets its pressed
    ''' image; nothing in this handler restores the normal image.
    ''' </summary>
    Private Sub picClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picClose.MouseDown, picMin.MouseDown
        If sender Is picClose Then
            picClose.Image = closeDown
        Else
            picMin.Image = minDown


        End If
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' A Byte is enough for the loop counter, because the counter only goes up to 249.
            Dim i As Byte

            ' Only the first pass of each outer loop does any work, because the inner While
            ' condition is already false on every later pass. For example, a height of 500 drops
            ' by 15 twenty-eight times and stops at 80, since 80 is not greater than 80.
            For i = 0 To 249
                While Me.Height > 80
                    Me.Height -= 15
                End While
            Next
            For i = 0 To 249
                ' Shrinks the width towards 0; the loop also ends as soon as a resize leaves the
                ' width unchanged, because the form has reached its smallest allowed size.
                While Me.Width <> 0
                    Dim w As Integer = Me.Width
                    Me.Width -= 15
                    ' Mono 下宽度最小为 2,不再变小时结束
                    If Me.Width = w Then Exit While
                End While
            Next
        Catch ex As Exception
        End Try
        ' Runs whether or not the animation threw, since the Catch above swallows any error.
        refreshRegistry()
        Application.DoEvents()
        Application.Exit()
        Application.DoEvents()
        End
    End Sub


    Private Sub TSMISettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMISettings.Click
        ' Keeps a single settings child window and brings it forward on later clicks instead of
        ' opening another; once that window is closed, the next click opens a new one.
        If ObjSoftwareSet Is Nothing OrElse ObjSoftwareSet.IsDisposed Then
            ObjSoftwareSet = New frmSoftwareSet
            ObjSoftwareSet.MdiParent = Me
            ObjSoftwareSet.Show()
        Else
            ObjSoftwareSet.Activate()
        End If
        ' The status bar text is set on every click, whether a new settings window was opened or
        ' the existing one was brought forward.
        BIStatus.Text = "设置登录" & SoftwareInfo.ProductName & "的密码,改变皮肤及颜色."
    End Sub

    Private Sub TSMIBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIBuy.Click
        ' When the program is already registered, only the registered name is shown, and the
        ' timers and flag below are left untouched.
        If IsRegistered Then
            MessageBox.Show(SoftwareInfo.ProductName & "已注册到" & MyClsDetermineRegister.GetRegName, "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' Timer1.Stop sits in its own Try, so an exception from it cannot prevent Timer2 from
        ' being stopped or the dialog from opening.
        Try
            Timer1.Stop()
        Catch
        End Try
        Timer2.Stop()
        ' WantRegister is set before the modal dialog opens, so the flag is already True while the
        ' dialog runs.
        WantRegister = True
        ObjfrmRegister = New frmRegister
        ' ShowDialog blocks, so the status text below changes only after the dialog closes; the
        ' timers are not restarted here.
        ObjfrmRegister.ShowDialog()
        BIStatus.Text = "指导您注册" & SoftwareInfo.ProductName & "."
    End Sub

    Private Sub TSMIHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIHelp.Click
        Try
            ' Opens the help file through its shell file association; any exception, including a
            ' missing file, leads to the error box.
            Diagnostics.Process.Start(Application.StartupPath & "\help.chm") '打开帮助文件。
        Catch
            MessageBox.Show("对不起,没有发现帮助文件!", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TSMIAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMIAbout.Click
        ' A form shown with ShowDialog is hidden rather than disposed when it closes, so it is
        ' disposed here explicitly.
        With New frmAbout
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Reacts only to minimizing. The NoTray flag written by MINoTray_Click decides whether the
        ' window hides into the tray.
        If Me.WindowState = FormWindowState.Minimized Then
            If MyClsOther.MyClsRegConfig.ReadRegConfig("NoTray") = False Then
                Me.Hide()
                Me.NotifyIcon1.Visible = True
                ' The balloon menu check is synced from the registry on every minimize. The value
                ' name must keep the same spelling as the one written in MINoBalloon_Click.
                If MyClsOther.MyClsRegConfig.ReadRegConfig("DisableBallboon") = "True" Then
                    Me.MINoBalloon.Checked = True
                Else
                    Me.MINoBalloon.Checked = False
                    ' The balloon is requested with a 2000 ms timeout and appears only when
                    ' balloons are not disabled.
                    Me.NotifyIcon1.ShowBalloonTip(2000, SoftwareInfo.ProductName, "亲爱的用户，我在这！", ToolTipIcon.Info)
                End If
            End If
        End If
    End Sub

    Private Sub NotifyIcon1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        ' Show must come before the state change because the window was hidden when it was
        ' minimized; the tray icon is hidden last, once the window is visible again.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
        Me.NotifyIcon1.Visible = False '开始图标不可见
    End Sub

    Private Sub MIOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIOpen.Click
        ' Uses the same restore sequence as a double-click on the tray icon, so the two paths stay
        ' interchangeable.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
        Me.NotifyIcon1.Visible = False '开始图标不可见
    End Sub

    Private Sub MINoBalloon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MINoBalloon.Click
        ' The check mark is flipped by hand. When unchecked, the value is deleted rather than set
        ' to False, so an absent value means balloons are enabled.
        Me.MINoBalloon.Checked = Not MINoBalloon.Checked
        If Me.MINoBalloon.Checked Then
            MyClsOther.MyClsRegConfig.WriteRegConfig("DisableBallboon", "True")
        Else
            MyClsOther.MyClsRegConfig.DelValueName("DisableBallboon")
        End If
    End Sub

    Private Sub MINoTray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MINoTray.Click
        ' Same pattern as the balloon toggle: checked writes "True", unchecked deletes the value,
        ' and frmMain_Resize reads it on the next minimize.
        Me.MINoTray.Checked = Not MINoTray.Checked
        If Me.MINoTray.Checked Then
            MyClsOther.MyClsRegConfig.WriteRegConfig("NoTray", "True")
        Else
            MyClsOther.MyClsRegConfig.DelValueName("NoTray")
        End If
    End Sub

    Private Sub MIQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIQuit.Click
        ' The icon is hidden before Close so that it does not linger in the tray. Close then
        ' raises FormClosed, which runs the shrink animation and ends the process.
        Me.NotifyIcon1.Visible = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves all tray tool items, and the sender's identity picks the program to
    ''' start. Each tool is started from the program's own folder. A failed start is silently
    ''' ignored.
    ''' </summary>
    Private Sub CMSTray_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MISystemInfo.Click, MIProcess.Click, MI1ClickCleaner.Click, MIRepairCenter.Click, MIServiceManager.Click, MIStartup.Click, MIMemory.Click, MIDiskAnalyzer.Click, MIJunkFileCleaner.Click, MIDuplicateFilesFinder.Click, MIRegCleaner.Click, MIRegDefrag.Click, MIUninstaller.Click, MIDesktopCleaner.Click, MIIcon.Click, MIWallpaper.Click, MIRunShortcutCreator.Click, MIFileSecurity.Click, MIOptimizationWizard.Click, MIPrivacyProtector.Click, MIIEManager.Click, MIWindows.Click, MIShutdown.Click, MIFileSplitter.Click
        Try
            ' The checks are independent Ifs, but each menu item is a distinct object, so one
            ' click starts at most one program. For example, with a StartupPath of C:\App this
            ' line starts C:\App\SystemInfo.exe.
            If sender Is Me.MISystemInfo Then Process.Start(IO.Path.Combine(Application.StartupPath, "SystemInfo.exe"))
            If sender Is Me.MIProcess Then Process.Start(IO.Path.Combine(Application.StartupPath, "ProcessManager.exe"))
            If sender Is Me.MI1ClickCleaner Then Process.Start(IO.Path.Combine(Application.StartupPath, "1-ClickCleaner.exe"))
            If sender Is Me.MIRepairCenter Then Process.Start(IO.Path.Combine(Application.StartupPath, "RepairCenter.exe"))
            If sender Is Me.MIServiceManager Then Process.Start(IO.Path.Combine(Application.StartupPath, "ServiceManager.exe"))
            If sender Is Me.MIStartup Then Process.Start(IO.Path.Combine(Application.StartupPath, "StartupManager.exe"))
            If sender Is Me.MIMemory Then Process.Start(IO.Path.Combine(Application.StartupPath, "ClearMem.exe"))
            If sender Is Me.MIDiskAnalyzer Then Process.Start(IO.Path.Combine(Application.StartupPath, "DiskAnalyzer.exe"))
            If sender Is Me.MIJunkFileCleaner Then Process.Start(IO.Path.Combine(Application.StartupPath, "JunkFileCleaner.exe"))
            If sender Is Me.MIDuplicateFilesFinder Then Process.Start(IO.Path.Combine(Application.StartupPath, "DuplicateFilesFinder.exe"))
            If sender Is Me.MIRegCleaner Then Process.Start(IO.Path.Combine(Application.StartupPath, "RegistryCleaner.exe"))
            If sender Is Me.MIRegDefrag Then Process.Start(IO.Path.Combine(Application.StartupPath, "RegistryDefrag.exe"))
            If sender Is Me.MIUninstaller Then Process.Start(IO.Path.Combine(Application.StartupPath, "Uninstaller.exe"))
            If sender Is Me.MIDesktopCleaner Then Process.Start(IO.Path.Combine(Application.StartupPath, "DesktopCleaner.exe"))
            If sender Is Me.MIIcon Then Process.Start(IO.Path.Combine(Application.StartupPath, "IconManager.exe"))
            If sender Is Me.MIWallpaper Then Process.Start(IO.Path.Combine(Application.StartupPath, "WallpaperChanger.exe"))
            If sender Is Me.MIRunShortcutCreator Then Process.Start(IO.Path.Combine(Application.StartupPath, "RunShortcutCreator.exe"))
            If sender Is Me.MIFileSecurity Then Process.Start(IO.Path.Combine(Application.StartupPath, "FileSecurity.exe"))
            If sender Is Me.MIOptimizationWizard Then Process.Start(IO.Path.Combine(Application.StartupPath, "OptimizationWizard.exe"))
            If sender Is Me.MIPrivacyProtector Then Process.Start(IO.Path.Combine(Application.StartupPath, "PrivacyProtector.exe"))
            If sender Is Me.MIIEManager Then Process.Start(IO.Path.Combine(Application.StartupPath, "IEManager.exe"))
            If sender Is Me.MIWindows Then Process.Start(IO.Path.Combine(Application.StartupPath, "WinUtilities.exe"))
            If sender Is Me.MIShutdown Then Process.Start(IO.Path.Combine(Application.StartupPath, "Shutdown.exe"))
            If sender Is Me.MIFileSplitter Then Process.Start(IO.Path.Combine(Application.StartupPath, "FileSplitter.exe"))
        Catch ex As Exception
        End Try
    End Sub


    Private Sub CreatRoundRect()
        Dim IRgn As Integer
        Try
            ' With a 400×300 window, the region runs from (0,0) to (401,311) with 23-pixel corner
            ' ellipses. The 11 extra pixels place most of the bottom corners' curve below the
            ' window's edge, so the rounding shows mainly at the top.
            IRgn = CreateRoundRectRgn(0, 0, Me.Width + 1, Me.Height + 11, 23, 23)
            ' Handle.ToInt32 converts the window handle to the Integer type the declaration above
            ' expects.
            SetWindowRgn(Me.Handle.ToInt32(), IRgn, True)
        Catch
            ' Mono 没有 gdi32/user32 的窗口区域函数,窗口保持矩形
        End Try
    End Sub


End Class
