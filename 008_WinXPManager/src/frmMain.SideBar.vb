' Handles the main window's startup, its sidebar navigation and its custom title bar. InitMain
' gives the child form types a reference to this window. It then runs InitForm, initTitle and the
' rounded-corner setup while the splash screen is still open, and closes the splash last. A
' sidebar click dispatches on the clicked item's caption. Some entries start a helper executable
' from the application folder, and others open or reactivate one MDI child kept in a field. Timer1
' and Timer2 together show the registration dialog once when the program is unregistered, and the
' title bar handlers use images that initTitle loads.
Imports System.Drawing.Rectangle
Imports System.Drawing
Imports DevComponents.DotNetBar
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "主程序"
    ''' <summary>
    ''' Order matters here. InitForm writes progress text to the splash label, so the splash must
    ''' stay open until every initialization step has run, and it is closed only at the end.
    ''' </summary>
    Private Sub InitMain()

        ' These assignments run before any tool window is created below or by a sidebar click, so
        ' each of those forms can already reach this main window through ObjfrmMain.
        frmSysReduce.ObjfrmMain = Me
        frmRegister.ObjfrmMain = Me
        frmFileFolderSec.ObjfrmMain = Me
        frmBackupData.ObjfrmMain = Me
        frmNet.ObjfrmMain = Me
        frmOE.ObjfrmMain = Me
        frmSoftwareSet.ObjfrmMain = Me
        frmSysRepair.ObjfrmMain = Me
        frmPrivacyProtector.ObjfrmMain = Me

        '初始化一些窗体
        Call InitForm()
        '初始化标题
        initTitle()
        '创建圆角
        CreatRoundRect()
        ' Pumps pending window messages so the painting queued by the steps above can finish
        ' before the splash disappears.
        Application.DoEvents()
        '关闭启动框
        ObjfrmSplash.Close()
    End Sub
    ''' <summary>
    ''' Runs once from InitMain. It handles the first-run prompt, the sidebar color scheme, the
    ''' default checked item and the welcome child window.
    ''' </summary>
    Private Sub InitForm()
        '第一次运行，建立还原点
        If MyClsRegConfig.ReadRegConfig("CreateSR") <> "True" Then
            MyClsRegConfig.WriteRegConfig("CreateSR", "True")
            Dim iRst As System.Windows.Forms.DialogResult = MessageBox.Show("您是首次运行" & LORVARA.SoftwareInfo.ProductName & "，要创建一个系统还原点吗？", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If iRst = Windows.Forms.DialogResult.Yes Then
                ' Setting the label and then calling DoEvents lets the splash repaint before
                ' CreateSystemPoint blocks the UI thread.
                ObjfrmSplash.lblInitTip.Text = "正在创建系统还原点..."
                Application.DoEvents()
                CreateSystemPoint()
            End If
        End If
        ObjfrmSplash.lblInitTip.Text = "正在初始化，请稍等..."
        Application.DoEvents()
        Call GetCPUID()
        ' Enum.Parse matches MySideBarColor against the member names of eSideBarColorScheme,
        ' case-sensitively. A string that names no member throws, and because InitForm has no
        ' handler the exception goes up to InitMain.
        Dim mSideBar As DevComponents.DotNetBar.eSideBarColorScheme = CType([Enum].Parse(GetType(DevComponents.DotNetBar.eSideBarColorScheme), MySideBarColor), DevComponents.DotNetBar.eSideBarColorScheme)
        SideBar1.PredefinedColorScheme = mSideBar
        '设置菜单默认项
        CheckedButtonItem = SideBar1.Panels(0).SubItems.Item(0)
        ' The welcome screen is the first MDI child and is shown in the client area before the
        ' user chooses any sidebar entry.
        ObjfrmWelcome = New frmWelcome
        ObjfrmWelcome.MdiParent = Me
        ObjfrmWelcome.Show()
        BIStatus.Text = "欢迎使用" & LORVARA.SoftwareInfo.ProductName & "！"
    End Sub
#End Region

#Region "窗体Sidebar"
    ''' <summary>
    ''' One handler serves every sidebar item. It moves the check mark to the clicked item, then
    ''' either starts an external tool or shows a single-instance child window, and finally restores
    ''' the cursor.
    ''' </summary>
    Private Sub SideBar1_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SideBar1.ItemClick
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim objButtonItem As ButtonItem
            ' This is a late-bound implicit conversion. If sender is not a ButtonItem, it throws
            ' and the outer Catch discards the exception, leaving the check state unchanged.
            objButtonItem = sender
            ' Only one item is checked at a time. The previous item is cleared, the new one is
            ' checked, and the new one is remembered for the next click.
            CheckedButtonItem.Checked = False
            objButtonItem.Checked = True
            CheckedButtonItem = objButtonItem
            ' Matching is done on the visible caption text. A caption that matches no Case does
            ' nothing at all, so renaming a sidebar item requires the same change here.
            Select Case objButtonItem.Text
                Case "系统信息"
                    Try
                        ' The path is built from Application.StartupPath, as the updater launch
                        ' does. Each launch has its own Catch so the user sees why a tool failed
                        ' to start.
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "SystemInfo.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try

                Case "进程管理器"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "ProcessManager.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "优化向导"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "OptimizationWizard.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "一键清理"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "1-ClickCleaner.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "修理中心"
                    ' IsDisposed covers a window the user has closed. The field still holds the
                    ' disposed object in that case, so a fresh form is created instead of Activate
                    ' being called on a dead one.
                    If ObjfrmSysRepair Is Nothing OrElse ObjfrmSysRepair.IsDisposed Then
                        ObjfrmSysRepair = New frmSysRepair
                        ObjfrmSysRepair.MdiParent = Me
                        ObjfrmSysRepair.Show()
                    Else
                        ObjfrmSysRepair.Activate()
                    End If
                Case "系统提速"
                    ' Single instance per tool window. While the stored window is open, it is
                    ' brought forward instead of a second copy being created.
                    If ObjfrmSysSpeed Is Nothing OrElse ObjfrmSysSpeed.IsDisposed Then
                        ObjfrmSysSpeed = New frmSysSpeed
                        ObjfrmSysSpeed.MdiParent = Me
                        ObjfrmSysSpeed.Show()
                    Else
                        ObjfrmSysSpeed.Activate()
                    End If
                    ' Only some entries update the status bar, so after clicking one without a
                    ' message the previous text stays visible.
                    BIStatus.Text = "优化系统速度."
                Case "服务管理器"
                    If ObjfrmService Is Nothing OrElse ObjfrmService.IsDisposed Then
                        ObjfrmService = New frmService
                        ObjfrmService.MdiParent = Me
                        ObjfrmService.Show()
                    Else
                        ObjfrmService.Activate()
                    End If
                Case "多媒体"
                    If ObjfrmMultimedia Is Nothing OrElse ObjfrmMultimedia.IsDisposed Then
                        ObjfrmMultimedia = New frmMultimedia
                        ObjfrmMultimedia.MdiParent = Me
                        ObjfrmMultimedia.Show()
                    Else
                        ObjfrmMultimedia.Activate()
                    End If
                    BIStatus.Text = "多媒体设置."
                Case "启动管理"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "StartupManager.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "磁盘分析"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "DiskAnalyzer.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "清理垃圾文件"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "JunkFileCleaner.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "查找重复文件"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "DuplicateFilesFinder.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "清理注册表"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "RegistryCleaner.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "整理注册表碎片"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "RegistryDefrag.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "系统减肥"
                    If ObjfrmSysReduce Is Nothing OrElse ObjfrmSysReduce.IsDisposed Then
                        ObjfrmSysReduce = New frmSysReduce
                        ObjfrmSysReduce.MdiParent = Me
                        ObjfrmSysReduce.Show()
                    Else
                        ObjfrmSysReduce.Activate()
                    End If
                    BIStatus.Text = "删除硬盘上的一些文件,以减少占用的空间."
                Case "智能卸载"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "Uninstaller.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "桌面清理"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "DesktopCleaner.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "系统个性"
                    If ObjfrmSysPerSet Is Nothing OrElse ObjfrmSysPerSet.IsDisposed Then
                        ObjfrmSysPerSet = New frmSysPerSet
                        ObjfrmSysPerSet.MdiParent = Me
                        ObjfrmSysPerSet.Show()
                    Else
                        ObjfrmSysPerSet.Activate()
                    End If
                    BIStatus.Text = "系统个性设置."
                Case "鼠标右键"
                    If ObjfrmContextMenu Is Nothing OrElse ObjfrmContextMenu.IsDisposed Then
                        ' The field name ObjfrmContextMenu holds a frmMouseRight instance; the
                        ' field and type names differ.
                        ObjfrmContextMenu = New frmMouseRight
                        ObjfrmContextMenu.MdiParent = Me
                        ObjfrmContextMenu.Show()
                    Else
                        ObjfrmContextMenu.Activate()
                    End If
                    BIStatus.Text = "设置在文件、文件夹、驱动器符号等上点击标鼠标右键所显示的菜单."
                Case "墙纸更换器"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "WallpaperChanger.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try

                Case "运行快捷命令"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "RunShortcutCreator.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "输入法"
                    If ObjfrmIME Is Nothing OrElse ObjfrmIME.IsDisposed Then
                        ObjfrmIME = New frmIME
                        ObjfrmIME.MdiParent = Me
                        ObjfrmIME.Show()
                    Else
                        ObjfrmIME.Activate()
                    End If
                    BIStatus.Text = "设置系统输入法."
                Case "系统图标"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "IconManager.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "系统安全"
                    If ObjfrmSysSecurity Is Nothing OrElse ObjfrmSysSecurity.IsDisposed Then
                        ObjfrmSysSecurity = New frmSysSecurity
                        ObjfrmSysSecurity.MdiParent = Me
                        ObjfrmSysSecurity.Show()
                    Else
                        ObjfrmSysSecurity.Activate()
                    End If
                    BIStatus.Text = "系统安全设置."
                Case "驱动器及程序"
                    If ObjSecDrvFile Is Nothing OrElse ObjSecDrvFile.IsDisposed Then
                        ObjSecDrvFile = New frmSecDrvFile
                        ObjSecDrvFile.MdiParent = Me
                        ObjSecDrvFile.Show()
                    Else
                        ObjSecDrvFile.Activate()
                    End If
                    BIStatus.Text = "设置驱动器、程序及文件等."
                Case "文件及文件夹"
                    If ObjfrmFileFolderSec Is Nothing OrElse ObjfrmFileFolderSec.IsDisposed Then
                        ObjfrmFileFolderSec = New frmFileFolderSec
                        ObjfrmFileFolderSec.MdiParent = Me
                        ObjfrmFileFolderSec.Show()
                    Else
                        ObjfrmFileFolderSec.Activate()
                    End If
                    BIStatus.Text = "提高文件及文件夹的安全性."
                Case "隐私保护"
                    If ObjfrmPrivacyProtector Is Nothing OrElse ObjfrmPrivacyProtector.IsDisposed Then
                        ObjfrmPrivacyProtector = New frmPrivacyProtector
                        ObjfrmPrivacyProtector.MdiParent = Me
                        ObjfrmPrivacyProtector.Show()
                    Else
                        ObjfrmPrivacyProtector.Activate()
                    End If
                    BIStatus.Text = "清除本机用户的操作记录以保护个人隐私."
                Case "数据备份"
                    If ObjfrmBackupData Is Nothing OrElse ObjfrmBackupData.IsDisposed Then
                        ObjfrmBackupData = New frmBackupData
                        ObjfrmBackupData.MdiParent = Me
                        ObjfrmBackupData.Show()
                    Else
                        ObjfrmBackupData.Activate()
                    End If
                    BIStatus.Text = "备份激活文件及个人数据."
                Case "网络设置与应用"
                    If ObjfrmNet Is Nothing OrElse ObjfrmNet.IsDisposed Then
                        ObjfrmNet = New frmNet
                        ObjfrmNet.MdiParent = Me
                        ObjfrmNet.Show()
                    Else
                        ObjfrmNet.Activate()
                    End If
                    BIStatus.Text = "系统网络优化."
                Case "IE管理器"
                    If ObjfrmIE Is Nothing OrElse ObjfrmIE.IsDisposed Then
                        ObjfrmIE = New frmIE
                        ObjfrmIE.MdiParent = Me
                        ObjfrmIE.Show()
                    Else
                        ObjfrmIE.Activate()
                    End If
                    BIStatus.Text = "设置Internet Explorer浏览器."
                Case "OE电子邮件"
                    If ObjfrmOE Is Nothing OrElse ObjfrmOE.IsDisposed Then
                        ObjfrmOE = New frmOE
                        ObjfrmOE.MdiParent = Me
                        ObjfrmOE.Show()
                    Else
                        ObjfrmOE.Activate()
                    End If
                    BIStatus.Text = "备份及设置Outlook Express电子邮件."
                Case "Windows程序"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "WinUtilities.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "定时关机及提醒"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "Shutdown.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                Case "微软产品键"
                    If ObjfrmProductKey Is Nothing OrElse ObjfrmProductKey.IsDisposed Then
                        ObjfrmProductKey = New frmProductKey
                        ObjfrmProductKey.MdiParent = Me
                        ObjfrmProductKey.Show()
                    Else
                        ObjfrmProductKey.Activate()
                    End If
                    BIStatus.Text = "帮您找回微软产品的注册码."
                Case "限制登录时间"
                    If ObjLogonTime Is Nothing OrElse ObjLogonTime.IsDisposed Then
                        ObjLogonTime = New frmLogonTime
                        ObjLogonTime.MdiParent = Me
                        ObjLogonTime.Show()
                    Else
                        ObjLogonTime.Activate()
                    End If
                    BIStatus.Text = "指定本机其它任何用户的登录时间."
                ' Like the other executable entries, the file name is resolved against the
                ' application folder, so the tool must sit beside the main program.
                Case "文件分割器"
                    Try
                        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "FileSplitter.exe"))
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
            End Select
        Catch ex As Exception

        End Try
        ' Runs even when the Select throws, because the outer Catch swallows the exception. The
        ' wait cursor is therefore always reset.
        Me.Cursor = Cursors.Default
    End Sub
    '定时检查注册
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 acts as a one-shot delay after startup. On its first tick it decides whether the
        ' registration reminder is needed, and it arms Timer2 only for an unregistered copy.
        If IsRegistered = False Then
            Timer2.Enabled = True
        End If
        ' Disposing the timer inside its own Tick handler stops it for good, so this check runs
        ' exactly once per session.
        Timer1.Dispose()
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Stopping first matters. ShowDialog runs its own message loop, so a still-running Timer2
        ' could tick again during that loop and open further registration dialogs.
        Timer2.Stop()
        WantRegister = False
        ' A new dialog is built on every tick rather than reused, so any earlier instance stored
        ' in ObjfrmRegister is replaced.
        ObjfrmRegister = New frmRegister
        ObjfrmRegister.ShowDialog()
    End Sub
#End Region

#Region "窗体Title"
    ''' <summary>
    ''' Fills the image fields that the MouseEnter and MouseLeave handlers swap in. It must run
    ''' before the pointer first moves over the title buttons, or those handlers would assign empty
    ''' images.
    ''' </summary>
    Private Sub initTitle()
        minEnter = My.Resources.minEnter
        minNormal = My.Resources.minNormal
        minDown = My.Resources.minDown
        closeEnter = My.Resources.closeEnter
        closeNormal = My.Resources.closeNormal
        closeDown = My.Resources.closeDown

        '检查更新按钮
        update1 = My.Resources.UpdatesCHN1
        update2 = My.Resources.UpdatesCHN2

        '关于按钮
        about1 = My.Resources.about1
        about2 = My.Resources.about2

        ' The registration state only changes the window caption, where an unregistered copy gets
        ' a suffix. The version label shows the same value in both branches.
        If IsRegistered = False Then
            Me.Text = LORVARA.SoftwareInfo.ProductName & "未注册"
            lblVer.Text = LORVARA.SoftwareInfo.ProductVersion
        Else
            Me.Text = LORVARA.SoftwareInfo.ProductName
            lblVer.Text = LORVARA.SoftwareInfo.ProductVersion
        End If
    End Sub
    Private Sub panTitle_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panTitle.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ReleaseCapture()
                ' Releasing mouse capture and sending WM_NCLBUTTONDOWN (&HA1) with HTCAPTION (2)
                ' makes Windows treat the press as a press on a caption bar. The panel then drags
                ' the whole window.
                SendMessage(Me.Handle.ToInt32, &HA1, 2, 0)
            Catch
                ' Mono 没有 user32,标题栏不能拖动
            End Try
        End If
    End Sub
    ''' <summary>
    ''' One handler serves three picture boxes and branches on the identity of sender. The about box
    ''' is handled separately because it opens a menu.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.Click, picUpdate.Click, picMin.Click
        If sender Is picClose Then
            Me.Close()
        ElseIf sender Is picUpdate Then
            Try
                ' This path is joined with a literal backslash rather than Path.Combine, unlike
                ' the sidebar launches.
                System.Diagnostics.Process.Start(Application.StartupPath & "\LiveUpdate.exe")
                ' The main window closes only after Process.Start returns without throwing. A
                ' failed launch jumps to the Catch and leaves the window open with the error
                ' shown.
                Me.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        ElseIf sender Is picMin Then
            Me.WindowState = FormWindowState.Minimized
        End If
    End Sub
    Private Sub picAbout_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAbout.MouseClick
        If e.Button = MouseButtons.Left Then
            ' The menu is anchored in the picture box's own coordinates at its bottom-left corner.
            ' For a 24-pixel-high box it opens at (0, 24), directly under the button.
            Dim loc As System.Drawing.Point = New Point(0, DirectCast(sender, PictureBox).Height)
            CMSAbout.Show(DirectCast(sender, PictureBox), loc)
        End If
    End Sub
    ''' <summary>
    ''' The final Else assumes the sender is picMin. Adding another control to the Handles list
    ''' without its own branch would change picMin's image instead.
    ''' </summary>
    Private Sub picClose_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.MouseEnter, picUpdate.MouseEnter, picAbout.MouseEnter, picMin.MouseEnter
        If sender Is picClose Then
            picClose.Image = closeEnter
        ElseIf sender Is picUpdate Then
            picUpdate.Image = update2
        ElseIf sender Is picAbout Then
            picAbout.Image = about2
        Else
            picMin.Image = minEnter
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the MouseEnter handler by restoring each button's normal image. The same Else
    ''' assumption about picMin applies here.
    ''' </summary>
    Private Sub picClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.MouseLeave, picUpdate.MouseLeave, picAbout.MouseLeave, picMin.MouseLeave
        If sender Is picClose Then
            picClose.Image = closeNormal
        ElseIf sender Is picUpdate Then
            picUpdate.Image = update1
        ElseIf sender Is picAbout Then
            picAbout.Image = about1
        Else
            picMin.Image = minNormal
        End If
    End Sub
#End Region

End Class
