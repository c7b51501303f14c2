' Runs a Windows system-slimming form with four areas: one-time deletion of system backup, driver
' cache, backup DLL, help and IME folders; a wallpaper list; a screen saver list with live
' preview; and a search for surplus language entries. The system cleanup items are stored in
' Config.ini under the Reduce section, so each one is done once and then locked. The lists are
' filled and changed through MyClsSysReduce and shared list-view helpers. Progress text goes to
' the status bar of the shared main form, and a pie chart shows the space the checked items are
' expected to free.
Option Explicit On 
Imports LORVARA

Public Class frmSysReduce
    Inherits System.Windows.Forms.Form
    '---- 主窗体 ----
    Public Shared ObjfrmMain As frmMain
    '---- 自定义类 ----
    Private ObjMyClsSysReduce As New MyCls.MyClsSysReduce
    ''' <summary>
    ''' Parent of the system folder, which is the Windows directory. For example,
    ''' C:\WINDOWS\system32 gives C:\WINDOWS.
    ''' </summary>
    ' Mono gives no system folder: the path is then "".
    Private strWinPath As String = MyCls.MyClsSysInfo.GetWinPath
    '---- 分组声明 ----
    Private fs As IO.FileStream
    ''' <summary>
    ''' Process id of the running screen saver preview; 0 means no preview has been started yet.
    ''' </summary>
    Private PreviewProcessId As Integer = 0
    Private AddPWFile As String
    Public Sub New()
        MyBase.New()
        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        '在 InitializeComponent() 调用之后添加任何初始化

        Call Initfrm()
    End Sub

    ''' <summary>
    ''' Paints the panels and header images first, then fills the cleanup, wallpaper and screen
    ''' saver areas, in that order.
    ''' </summary>
    Private Sub Initfrm()
        '载入默认背景
        Panel1.BackColor = SystemColors.Window
        Panel2.BackColor = SystemColors.Window
        Panel3.BackColor = SystemColors.Window
        Panel4.BackColor = SystemColors.Window

        Me.picMyXP1.Image = MyXP
        Me.picMyXP2.Image = MyXP
        Me.picMyXP3.Image = MyXP
        Me.picMyXP4.Image = MyXP

        Me.picLine1.Image = Line
        Me.picLine2.Image = Line
        Me.picLine3.Image = Line

        '初始化删除控件
        Call InitDelFile()
        '初始化墙纸列表
        Call InitWallpaperList()
        '初始化屏幕保护列表
        Call InitSCRList()
    End Sub

#Region "删除控件"
    ''' <summary>
    ''' Checks and locks each cleanup box whose Config.ini entry reads "true", because that item was
    ''' already deleted on an earlier run. If reading an entry throws, that box keeps its designer
    ''' state. If all five are locked, the delete button is disabled, and the chart starts with
    ''' nothing to save.
    ''' </summary>
    Private Sub InitDelFile()
        Dim intIsChecked As Byte = 0
        Try
            If MyClsAccessINI.INIRead(Application.StartupPath & "\Config.ini", "Reduce", "删除系统备份").ToLower = "true" Then
                Me.chkDelSysBkFile.Checked = True
            End If
            ' A box that is already done is disabled, so the saving handler and the delete handler
            ' both skip it.
            Me.chkDelSysBkFile.Enabled = Not Me.chkDelSysBkFile.Checked
            If Me.chkDelSysBkFile.Checked Then
                intIsChecked += 1
            End If
        Catch
        End Try
        Try
            If MyClsAccessINI.INIRead(Application.StartupPath & "\Config.ini", "Reduce", "删除驱动备份").ToLower = "true" Then
                Me.chkDelDrvFile.Checked = True
            End If
            Me.chkDelDrvFile.Enabled = Not Me.chkDelDrvFile.Checked
            If Me.chkDelDrvFile.Checked Then
                intIsChecked += 1
            End If
        Catch
        End Try
        Try
            If MyClsAccessINI.INIRead(Application.StartupPath & "\Config.ini", "Reduce", "删除备份Dll").ToLower = "true" Then
                Me.chkDelDllFile.Checked = True
            End If
            Me.chkDelDllFile.Enabled = Not Me.chkDelDllFile.Checked
            If Me.chkDelDllFile.Checked Then
                intIsChecked += 1
            End If
        Catch
        End Try
        Try
            If MyClsAccessINI.INIRead(Application.StartupPath & "\Config.ini", "Reduce", "删除帮助").ToLower = "true" Then
                Me.chkDelHelpFile.Checked = True
            End If
            Me.chkDelHelpFile.Enabled = Not Me.chkDelHelpFile.Checked
            If Me.chkDelHelpFile.Checked Then
                intIsChecked += 1
            End If
        Catch
        End Try
        Try
            If MyClsAccessINI.INIRead(Application.StartupPath & "\Config.ini", "Reduce", "字体文件").ToLower = "true" Then
                Me.chkDelIMEFile.Checked = True
            End If
            Me.chkDelIMEFile.Enabled = Not Me.chkDelIMEFile.Checked
            If Me.chkDelIMEFile.Checked Then
                intIsChecked += 1
            End If
        Catch
        End Try
        ' Only the case where all five items are done disables the button; if any one is still
        ' open, deletion remains possible.
        If intIsChecked = 5 Then
            Me.BtnSysFileDel.Enabled = False
        End If
        MyClsOther.drawHDPieChart(0, Me.lblUsed, Me.lblOldFree, Me.lblSaved, Me.PieChartControl1)
    End Sub

    ''' <summary>
    ''' For each box that is both enabled and checked, deletes that item, records it in Config.ini
    ''' and disables the box. The INI write and the lock follow the delete inside the same Try, so a
    ''' delete that throws records nothing and the item can be tried again.
    ''' </summary>
    Private Sub BtnSysFileDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSysFileDel.Click
        If MessageBox.Show("确实要删除所选的项目吗?", "删除提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            '删除系统备份文件
            ObjfrmMain.BIStatus.Text = "正在删除系统备份文件..."
            ' Lets the status bar repaint before the next blocking step, because the work runs on
            ' the UI thread.
            Application.DoEvents()
            If Me.chkDelSysBkFile.Enabled And Me.chkDelSysBkFile.Checked Then
                Try
                    ' sfc is only started and not waited for, so the item counts as done once the
                    ' process has launched.
                    Process.Start("sfc.exe", "/purgecache")
                    MyClsAccessINI.INIWrite(Application.StartupPath & "\Config.ini", "reduce", "删除系统备份", True)
                    Me.chkDelSysBkFile.Enabled = False
                Catch
                End Try
            End If

            '删除驱动备份文件
            ObjfrmMain.BIStatus.Text = "正在删除驱动备份文件..."
            Application.DoEvents()
            If Me.chkDelDrvFile.Enabled And Me.chkDelDrvFile.Checked Then
                Try
                    IO.File.Delete(strWinPath & "\Driver Cache\i386\driver.cab")
                    MyClsAccessINI.INIWrite(Application.StartupPath & "\Config.ini", "reduce", "删除驱动备份", True)
                    Me.chkDelDrvFile.Enabled = False
                Catch
                End Try
            End If

            '删除备份dll文件
            ObjfrmMain.BIStatus.Text = "正在删除备份Dll文件..."
            Application.DoEvents()
            If Me.chkDelDllFile.Enabled And Me.chkDelDllFile.Checked Then
                Try
                    IO.Directory.Delete(MyCls.MyClsSysInfo.GetSysDirectory & "\dllcache", True)
                    MyClsAccessINI.INIWrite(Application.StartupPath & "\Config.ini", "reduce", "删除备份Dll", True)
                    Me.chkDelDllFile.Enabled = False
                Catch
                End Try
            End If

            '删除帮助文件
            ObjfrmMain.BIStatus.Text = "正在删除帮助文件..."
            Application.DoEvents()
            If Me.chkDelHelpFile.Enabled And Me.chkDelHelpFile.Checked Then
                Try
                    IO.Directory.Delete(strWinPath & "\help", True)
                    MyClsAccessINI.INIWrite(Application.StartupPath & "\Config.ini", "reduce", "删除帮助", True)
                    Me.chkDelHelpFile.Enabled = False
                Catch
                End Try
            End If

            '删除日本、韩国输入法
            ObjfrmMain.BIStatus.Text = "正在删除繁体中文、日文、韩文输入法..."
            Application.DoEvents()
            ' The four IME folders are removed separately, so a missing or locked folder does not
            ' stop the others. The item is recorded as done whether or not any of the folders was
            ' actually removed.
            If Me.chkDelIMEFile.Enabled And Me.chkDelIMEFile.Checked Then
                Try
                    IO.Directory.Delete(strWinPath & "\ime\imejp", True)
                Catch
                End Try

                Application.DoEvents()
                Try
                    IO.Directory.Delete(strWinPath & "\ime\imejp98", True)
                Catch
                End Try
                Application.DoEvents()

                Try
                    IO.Directory.Delete(strWinPath & "\ime\IMJP8_1", True)
                Catch
                End Try
                Application.DoEvents()

                Try
                    IO.Directory.Delete(strWinPath & "\ime\IMKR6_1", True)
                Catch
                End Try

                MyClsAccessINI.INIWrite(Application.StartupPath & "\Config.ini", "reduce", "字体文件", True)
                Me.chkDelIMEFile.Enabled = False
            End If


            ObjfrmMain.BIStatus.Text = "所选项目已删除完毕!"
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            MessageBox.Show("所选项目已删除完毕!", "结果", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the expected saving from the enabled and checked boxes and redraws the pie chart.
    ''' For example, system backup plus backup DLL gives 36 + 362 = 398, and all five give 599.
    ''' Locked boxes add nothing, which is why the value drops after a deletion.
    ''' </summary>
    Private Sub chkDelSysBkFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDelDllFile.CheckedChanged, chkDelDrvFile.CheckStateChanged, chkDelHelpFile.CheckStateChanged, chkDelIMEFile.CheckedChanged, chkDelSysBkFile.CheckedChanged
        Dim dblSaveSize As Long
        If Me.chkDelSysBkFile.Checked And Me.chkDelSysBkFile.Enabled Then
            dblSaveSize += 36
        End If
        If Me.chkDelDrvFile.Checked And Me.chkDelDrvFile.Enabled Then
            dblSaveSize += 73
        End If
        If Me.chkDelDllFile.Checked And Me.chkDelDllFile.Enabled Then
            dblSaveSize += 362
        End If
        If Me.chkDelHelpFile.Checked And Me.chkDelHelpFile.Enabled Then
            dblSaveSize += 42
        End If
        If Me.chkDelIMEFile.Checked And Me.chkDelIMEFile.Enabled Then
            dblSaveSize += 86
        End If
        MyClsOther.drawHDPieChart(dblSaveSize, Me.lblUsed, Me.lblOldFree, Me.lblSaved, Me.PieChartControl1)
    End Sub

#End Region

#Region "墙纸控件"
    Private Sub InitWallpaperList()
        Call ObjMyClsSysReduce.GetWallpaper(Me.livWallpaper)
    End Sub

    ''' <summary>
    ''' Column 2 of the selected row holds the file path, which is used to show a preview. When the
    ''' selection is cleared, SelectedItems(0) throws and the Try leaves the preview unchanged.
    ''' </summary>
    Private Sub livWallpaper_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livWallpaper.SelectedIndexChanged
        MyClsOther.MyClsListViewSet.EnableBTN(Me.livWallpaper, Me.btnDelWP)
        Application.DoEvents()
        Try
            fs = New IO.FileStream(Me.livWallpaper.SelectedItems(0).SubItems(2).Text, IO.FileMode.Open, IO.FileAccess.Read)
            Me.picWPView.Image = Drawing.Image.FromStream(fs)
            fs.Close()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The index is saved before the row is removed, so that the row which moves into that slot is
    ''' selected next. For example, with 5 rows, deleting row 2 selects the new row 2. Deleting row
    ''' 4 leaves a count of 4, equal to the index, so the selection wraps to row 0.
    ''' </summary>
    Private Sub btnDelWP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelWP.Click
        Dim intIndex As Short = CShort(Me.livWallpaper.SelectedItems(0).Index)
        MyClsOther.MyClsListViewSet.DelLVSingleSelectedFile(Me.livWallpaper, 2)
        Me.picWPView.Image = Nothing
        '选中
        Me.livWallpaper.Focus()
        If Me.livWallpaper.Items.Count <> 0 Then
            If intIndex <> Me.livWallpaper.Items.Count Then
                Me.livWallpaper.Items.Item(intIndex).Selected = True
            Else
                Me.livWallpaper.Items(0).Selected = True
            End If
        End If

        ObjfrmMain.BIStatus.Text = "所选项目已删除完毕!"
    End Sub

    Private Sub btnAddPaper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPaper.Click
        Me.OpenWPFD.Filter = "图像文件(*.BMP;*.JPG;*.GIF;*.PNG)|*.BMP;*.JPG;*.JPEG;*.GIF;*.PNG|所有文件(*.*)|*.*"
        ' The dialog always opens at the root of drive C, whatever folder was used last.
        Me.OpenWPFD.InitialDirectory = "c:\"
        ' Cancel adds nothing, even though FileName still holds an earlier choice.
        If Me.OpenWPFD.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        AddPWFile = Me.OpenWPFD.FileName
        If AddPWFile <> "" Then
            Try
                fs = New IO.FileStream(AddPWFile, IO.FileMode.Open, IO.FileAccess.Read)
                Me.picWPView.Image = Drawing.Image.FromStream(fs)
                fs.Close()
            Catch
            End Try

            ' After the file is added, the list is rebuilt from scratch by clearing it and calling
            ' GetWallpaper again, rather than by adding one row.
            Call ObjMyClsSysReduce.AddWPFile(AddPWFile)
            Me.livWallpaper.Items.Clear()
            Call ObjMyClsSysReduce.GetWallpaper(Me.livWallpaper)
            MessageBox.Show("墙纸已被增加,您可以在显示属性中调用该桌面图片!", " 完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
            '选中添加的墙纸
            Me.livWallpaper.Focus()
            ' The last row is selected as the newly added wallpaper.
            Me.livWallpaper.Items(Me.livWallpaper.Items.Count - 1).Selected = True
        End If
    End Sub

    Private Sub btnManageDesktop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManageDesktop.Click
        Try
            ' Opens the Display Properties dialog on tab index 0, in the same way as the screen
            ' saver button, which uses index 1.
            Process.Start("rundll32.exe", " shell32.dll,Control_RunDLL desk.cpl,,0")
        Catch
        End Try

    End Sub

#End Region

#Region "屏幕保护控件"
    Private Sub InitSCRList()
        ObjMyClsSysReduce.GetSCR(Me.livSCR)
    End Sub

    ''' <summary>
    ''' Each new selection first kills the previous preview, so that only one preview process draws
    ''' into lblShowSCR. It then starts the selected .scr file with /p and the label's window
    ''' handle, for example "C:\x\a.scr" /p 1234, so that the preview renders inside the label.
    ''' </summary>
    Private Sub livSCR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livSCR.SelectedIndexChanged
        '结束进程(关键是别加载缩略图版本)
        Try
            If PreviewProcessId <> 0 Then
                Process.GetProcessById(PreviewProcessId).Kill()
            End If
        Catch
        End Try

        Try
            ' Shell with Wait set to False returns the new process id, which is kept for the next
            ' kill. If no row is selected, the call throws and the old id is kept.
            PreviewProcessId = Shell("""" & Me.livSCR.SelectedItems(0).SubItems(2).Text & """ /p" & Me.lblShowSCR.Handle.ToString, AppWinStyle.MinimizedFocus, False, -1)
        Catch
        End Try
        MyClsOther.MyClsListViewSet.EnableBTN(Me.livSCR, Me.BtnDelSCR)
    End Sub

    Private Sub BtnDelSCR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelSCR.Click
        ' Uses the same reselection rule as wallpaper deletion. The copy of the file in the
        ' dllcache folder, named by the row text, is removed first. The list helper then deletes
        ' the row and the file at its column 2 path.
        Dim intCurIndex As Short = CShort(Me.livSCR.SelectedItems(0).Index)
        ' The preview is ended before the prompt, because the running .scr file cannot be deleted
        ' while its process holds it open. A preview that has already ended, or none, is skipped.
        Try
            Process.GetProcessById(PreviewProcessId).Kill()
        Catch
        End Try
        Dim objDR As DialogResult = MessageBox.Show("您真要删除该屏幕保护文件吗?", "删除", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If objDR = Windows.Forms.DialogResult.Yes Then
            Try
                System.IO.File.Delete(MyCls.MyClsSysInfo.GetSysDirectory & "\dllcache\" & Me.livSCR.SelectedItems(0).Text)
            Catch
            End Try
            Application.DoEvents()
            MyClsOther.MyClsListViewSet.DelLVSingleSelectedFile(Me.livSCR, 2)
            Me.livSCR.Focus()
            If Not Me.livSCR.Items.Count = 0 Then
                If intCurIndex <> Me.livSCR.Items.Count Then
                    Me.livSCR.Items.Item(intCurIndex).Selected = True
                Else
                    Me.livSCR.Items.Item(0).Selected = True
                End If
            End If
            ObjfrmMain.BIStatus.Text = "所选项目已删除完毕!"
        Else
            ' The user declined, so the preview that was ended above is started again for the same
            ' item, as a new selection starts it.
            Try
                PreviewProcessId = Shell("""" & Me.livSCR.SelectedItems(0).SubItems(2).Text & """ /p" & Me.lblShowSCR.Handle.ToString, AppWinStyle.MinimizedFocus, False, -1)
            Catch
            End Try
        End If
    End Sub

    Private Sub btnManageSCR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManageSCR.Click
        Try
            ' Opens Display Properties on its Screen Saver tab.
            Process.Start("rundll32.exe", " shell32.dll,Control_RunDLL desk.cpl,,1")
        Catch
        End Try
    End Sub

#End Region

#Region "语言控件"
    ''' <summary>
    ''' Clears the earlier results so that a repeated search does not list entries twice. It then
    ''' fills the list from GetRegLanguage and sets the three buttons to match the new contents.
    ''' </summary>
    Private Sub btnFindLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindLanguage.Click
        '开始查找多余语言
        Me.Cursor = Cursors.WaitCursor
        If Me.livLanguage.Items.Count <> 0 Then
            Me.livLanguage.Items.Clear()
        End If
        Try
            ObjMyClsSysReduce.GetRegLanguage(Me.livLanguage)
            Application.DoEvents()
            MyClsOther.MyClsListViewSet.EnDisButton(Me.livLanguage, Me.btnSelectAll, Me.btnUnSelectAll, Me.btnDelLanguage)
            Me.Cursor = Cursors.Default
            MessageBox.Show("冗余的语言文件分析完毕!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch
        End Try
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        ' Select-all is available only when IsRegistered is true; unregistered users can still
        ' check rows one by one.
        If Not IsRegistered Then
            MessageBox.Show("对不起, 只有注册用户才能使用全选功能!", "您没有注册", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MyClsOther.MyClsListViewSet.UnOrChkAll(Me.livLanguage, True)
            MyClsOther.MyClsListViewSet.EnDisButton(Me.livLanguage, Me.btnSelectAll, Me.btnUnSelectAll, Me.btnDelLanguage)
        End If
    End Sub

    Private Sub btnUnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnSelectAll.Click
        MyClsOther.MyClsListViewSet.UnOrChkAll(Me.livLanguage, False)
        MyClsOther.MyClsListViewSet.EnDisButton(Me.livLanguage, Me.btnSelectAll, Me.btnUnSelectAll, Me.btnDelLanguage)
    End Sub

    ''' <summary>
    ''' For each checked row, the language files named in column 1 are deleted, then the row is
    ''' removed, then the registry subkey named in column 3 is deleted. Column 3 is read from the
    ''' row object after it has left the list.
    ''' </summary>
    Private Sub btnDelLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelLanguage.Click
        Me.Cursor = Cursors.WaitCursor
        Dim lvcCollection As ListView.CheckedListViewItemCollection = Me.livLanguage.CheckedItems
        For Each lviItem As ListViewItem In lvcCollection
            ObjMyClsSysReduce.DelLanguageFiles(lviItem.SubItems(1).Text)
            lviItem.Remove()
            ObjMyClsSysReduce.DelSubKey(lviItem.SubItems(3).Text)
        Next
        MessageBox.Show("所选语言项目已删除完毕!", "删除结果", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ObjfrmMain.BIStatus.Text = "所选项目已删除完毕!"

        MyClsOther.MyClsListViewSet.EnDisButton(livLanguage, btnSelectAll, btnUnSelectAll, btnDelLanguage)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Mouse-up is where the user checks or unchecks rows, so the button states are refreshed here.
    ''' </summary>
    Private Sub livLanguage_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles livLanguage.MouseUp
        MyClsOther.MyClsListViewSet.EnDisButton(livLanguage, btnSelectAll, btnUnSelectAll, btnDelLanguage)
    End Sub
#End Region


End Class
