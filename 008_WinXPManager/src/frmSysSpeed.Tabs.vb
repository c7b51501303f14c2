' Loads current system-tuning settings from ObjMyClsSysSpeed into the tabs of the frmSysSpeed
' form, and writes the user's choices back when a tab's save or restore button is clicked. initfrm
' runs once to fill every tab. It reads memory and L2 cache sizes first, because the speed tab
' enables or disables some options by memory size. Each tab has its own save handler that copies
' control states into ObjMyClsSysSpeed properties, and most then call SaveAsk. The boot tab also
' edits c:\boot.ini through MyClsAccessINI, changing its read-only attribute around the writes.
#Region " Imports "

Imports LORVARA
Imports WinXP_Manager.publicVarFun
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports DevComponents.DotNetBar.SuperTooltip

#End Region

Partial Public Class frmSysSpeed
    Inherits System.Windows.Forms.Form

#Region "初始化窗体"

    ''' <summary>
    ''' Order matters: GetMemL2Size must run before InitSysSpeed, which reads PhysicalMemoryMB to
    ''' decide which paging options may be enabled. Each Init method swallows its own errors, so one
    ''' failing tab does not stop the others from loading.
    ''' </summary>
    Private Sub initfrm()

        '重新设置背景颜色
        Panel1.BackColor = System.Drawing.SystemColors.Window
        Panel2.BackColor = System.Drawing.SystemColors.Window
        Panel3.BackColor = System.Drawing.SystemColors.Window
        Panel4.BackColor = System.Drawing.SystemColors.Window
        Panel5.BackColor = System.Drawing.SystemColors.Window

        '设置图片
        picMyXP1.Image = MyXP
        picMyXP2.Image = MyXP
        picMyXP3.Image = MyXP
        picMyXP4.Image = MyXP
        picMyXP5.Image = MyXP
        picLine1.Image = Line
        picLine2.Image = Line
        picLine3.Image = Line
        picLine4.Image = Line


        ' Fills PhysicalMemoryMB and L2CacheSizeKB, which InitSysSpeed and the two query buttons
        ' read.
        GetMemL2Size()
        InitSysSpeed()
        InitLineSpeed()
        InitBoot()
        InitCache()
        initVisual()
    End Sub

#End Region

#Region "内存和二级缓存大小"

    '实例：物理内存64M,二级缓存512K
    '内存最大数 255 MB  '二级缓存最大数 32767 KB
    Private Sub GetMemL2Size()
        Try
            Dim ObjWMIService As Object
            Dim ObjItems As Object
            Dim ObjItem As Object
            ' Binds late to WMI through the WinMgmts moniker, so each property access below is
            ' resolved at run time, and any failure falls into the empty Catch.
            ObjWMIService = GetObject("WinMgmts:/root/cimv2")
            ObjItems = ObjWMIService.ExecQuery("SELECT * From Win32_OperatingSystem")
            For Each ObjItem In ObjItems
                ' TotalVisibleMemorySize is reported in KB, so dividing by 1024 gives MB; for
                ' example, 2097152 KB gives 2048. If there are several rows, the last one wins.
                PhysicalMemoryMB = CInt(ObjItem.TotalVisibleMemorySize / 1024)
            Next
            ObjItems = ObjWMIService.ExecQuery("SELECT * From Win32_processor")
            For Each ObjItem In ObjItems
                ' L2CacheSize is reported in KB; with several processors, the value from the last
                ' one enumerated is kept.
                L2CacheSizeKB = ObjItem.L2CacheSize
            Next

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "系统加速"

    Private Sub InitSysSpeed()
        Try
            With ObjMyClsSysSpeed
                chkCloseIndexingService.Checked = .CloseIndexingService       '不开启索引服务
                chkCloseZip.Checked = .CloseZipFloder
                chkAutoEndTask.Checked = .AutoEndTasks                        '自动结束没有响应的任务
                chkDrWatsonAuto.Checked = .DrWatsonNoAuto                     '关闭错误报告
                chkDisablePagingExecutive.Checked = .DisablePagingExecutive
                chkNoPagingFiles.Checked = .NoPagingFiles                     '停用虚拟内存自动管理
                chkNtfsDisableLastAccessUpdate.Checked = .NtfsDisableLastAccessUpdate
                chkAutoReboot.Checked = .AutoReboot
                chkAutoRestartShell.Checked = .AutoRestartShell
                chkEnableBootoptimizefunction.Checked = .EnableBootoptimizefunction
                chkAlwaysUnloadDll.Checked = .AlwaysUnloadDll
            End With
            ' Zero means the memory size could not be read, so the checkboxes keep the enabled
            ' state and values loaded above.
            If PhysicalMemoryMB = 0 Then Exit Sub
            ' Example with 768 MB: the first test fails and the second passes, so
            ' DisablePagingExecutive stays usable while NoPagingFiles is disabled and forced
            ' unchecked. From 1010 MB up, both are enabled.
            If PhysicalMemoryMB < 500 Then '内存小于500M,禁用 的内存由Windows内核使用
                chkDisablePagingExecutive.Enabled = False: chkDisablePagingExecutive.Checked = False
                chkNoPagingFiles.Enabled = False: chkNoPagingFiles.Checked = False
            ElseIf PhysicalMemoryMB < 1010 Then 'Win供配置的内存不超过1G,所以禁用 所使用的内存不超过512M
                chkDisablePagingExecutive.Enabled = True
                chkNoPagingFiles.Enabled = False: chkNoPagingFiles.Checked = False

            Else
                chkDisablePagingExecutive.Enabled = True
                chkNoPagingFiles.Enabled = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnSaveSysSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveSysSpeed.Click
        With ObjMyClsSysSpeed
            .CloseIndexingService = chkCloseIndexingService.Checked       '不开启索引服务
            .CloseZipFloder = chkCloseZip.Checked       '关闭压缩文件夹的右键菜单
            ' Lets the UI repaint between the setters, which may take noticeable time to apply.
            Application.DoEvents()
            .AutoEndTasks = chkAutoEndTask.Checked       '自动结束没有响应的任务
            .DrWatsonNoAuto = chkDrWatsonAuto.Checked       '关闭错误报告
            .DisablePagingExecutive = chkDisablePagingExecutive.Checked
            .NoPagingFiles = chkNoPagingFiles.Checked       '停用虚拟内存自动管理
            .NtfsDisableLastAccessUpdate = chkNtfsDisableLastAccessUpdate.Checked
            .AutoReboot = chkAutoReboot.Checked
            .AutoRestartShell = chkAutoRestartShell.Checked
            .EnableBootoptimizefunction = chkEnableBootoptimizefunction.Checked       '启动器启用优化功能
            .AlwaysUnloadDll = chkAlwaysUnloadDll.Checked
        End With
        ' Runs after every property has been written, so it acts on the complete new state.
        SaveAsk()
    End Sub

    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        If MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Dim c As Control
        ' Only direct children of Panel1 are visited; checkboxes nested in inner containers keep
        ' their state.
        For Each c In Me.Panel1.Controls
            If TypeOf (c) Is CheckBox Then '   如果是CheckBox依遍历
                Dim chk As CheckBox = CType(c, CheckBox)
                chk.Checked = False
            End If
        Next
        ' Reuses the save handler so the all-false state is written and SaveAsk runs. The
        ' CloseZIPFolder config value is deleted only after that save.
        BtnSaveSysSpeed_Click(sender, e)
        MyClsOther.MyClsRegConfig.DelValueName("CloseZIPFolder")
    End Sub

#End Region

#Region "缩短关机时间"

    Private Sub BtnSaveLineSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveLineSpeed.Click
        ' Each trackbar step is 2000 ms: a value of 10 saves 20000, the same figure the restore
        ' button writes.
        ObjMyClsSysSpeed.WaitToKillServiceTimeout = trkbarWaitKillServiceTime.Value * 2000
        ObjMyClsSysSpeed.WaitToKillAppTimeout = trkbarWaitKillAppTime.Value * 2000
        ' Hung-app steps are 500 ms, so 10 gives 5000.
        ObjMyClsSysSpeed.HungAppTimeout = trkHungAppTime.Value * 500
        SaveAsk()
    End Sub

    Private Sub BtnRecLineSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRecLineSpeed.Click
        Dim rst As Windows.Forms.DialogResult = MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If rst = Windows.Forms.DialogResult.No Then Exit Sub

        ObjMyClsSysSpeed.WaitToKillServiceTimeout = 20000
        ObjMyClsSysSpeed.WaitToKillAppTimeout = 20000
        ObjMyClsSysSpeed.HungAppTimeout = 5000
        ' Setting all three trackbars to 10 keeps the UI consistent with the values just written,
        ' given the 2000 and 500 ms step sizes.
        trkbarWaitKillServiceTime.Value = 10
        trkbarWaitKillAppTime.Value = 10
        trkHungAppTime.Value = 10
        SaveAsk()
    End Sub

    Private Sub InitLineSpeed()
        Try
            ' Reverse of the save scaling: 20000 / 2000 = 10. Each assignment has its own Try, so
            ' a stored value outside a trackbar's range leaves only that trackbar at its designer
            ' value.
            trkbarWaitKillServiceTime.Value = ObjMyClsSysSpeed.WaitToKillServiceTimeout / 2000
        Catch : End Try
        Try
            trkbarWaitKillAppTime.Value = ObjMyClsSysSpeed.WaitToKillAppTimeout / 2000
        Catch : End Try
        Try
            trkHungAppTime.Value = ObjMyClsSysSpeed.HungAppTimeout / 500
        Catch : End Try

    End Sub

    Private Sub btnNVIDIA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNVIDIA.Click
        ' An empty string means nothing was found; otherwise the returned value identifies what to
        ' disable.
        Dim NVIDIA As String = ObjMyClsSysSpeed.findNVIDIA
        If NVIDIA <> "" Then
            Dim rst As Windows.Forms.DialogResult = MessageBox.Show("发现NVIDIA显卡的驱动帮助服务,是否将其禁用?", "加快关机速度", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If rst = Windows.Forms.DialogResult.Yes Then
                ' Writing back the value the getter returned is the step the next message reports
                ' as turning the service off.
                ObjMyClsSysSpeed.findNVIDIA = NVIDIA
                MessageBox.Show("NVIDIA显卡的驱动帮助服务已被关闭!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("没发现NVIDIA的显卡驱动帮助服务!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#End Region

#Region "系统启动"

    Private Sub InitBoot()
        Try
            ' IDE returns the text "None" when the option does not apply; any other value is
            ' converted to Boolean for the checkbox, so it must be "True" or "False".
            If ObjMyClsSysSpeed.IDE = "None" Then
                chkDisableIDE.Enabled = False
            Else
                chkDisableIDE.Checked = ObjMyClsSysSpeed.IDE
            End If
            chkInitialKeyboardIndicators.Checked = ObjMyClsSysSpeed.InitialKeyboardIndicators
            chkLogEvent.Checked = ObjMyClsSysSpeed.LogEvent
            ' The checkbox is ticked when the stored value is 0; BtnSave writes 0 for ticked and 3
            ' for unticked.
            If ObjMyClsSysSpeed.EnablePrefetcher = 0 Then
                chkEnablePrefetcher.Checked = True
            Else
                chkEnablePrefetcher.Checked = False
            End If
            chkReportBootOk.Checked = ObjMyClsSysSpeed.ReportBootOk
            chkSynchronousMachineGroupPolicy.Checked = ObjMyClsSysSpeed.SynchronousMachineGroupPolicy
            chkBootExecute.Checked = ObjMyClsSysSpeed.BootExecute

            Dim INI As String()
            ' Holds the four ListView columns: 0 = display name, 1 = default/other label, 2 =
            ' boot.ini key, 3 = text after the closing quote.
            ReDim INI(3)
            Try
                txtWaitTime.Text = MyClsAccessINI.INIRead("c:\boot.ini", "boot loader", "timeout") '先取得启动菜单等待时间
            Catch ex As Exception
            End Try
            ' A timeout of "0" selects no-wait. Anything else, including an empty field after a
            ' failed read, selects the wait option.
            If txtWaitTime.Text = "0" Then rdbNoWait.Checked = True Else rdbWait.Checked = True

            Dim strDefault As String = ""  '用于存放默认启动系统
            Try
                strDefault = MyClsAccessINI.INIRead("c:\boot.ini", "boot loader", "default")  '默认启动系统  
            Catch ex As Exception
            End Try

            Dim ArrReadINI() As String '读取INI信息的数组
            Dim key As String
            Dim strValue As String
            Dim ArrTemp() As String '读取INI信息的数组
            Dim ti As Short
            Try
                Dim INIArr As String = MyClsAccessINI.INIRead("c:\boot.ini", "operating systems") '读取项目
                ' Reading a section without a key returns the key names separated by Chr(0). The
                ' loop stops at Length - 2, so the piece after the final separator is not treated
                ' as a key.
                ArrReadINI = INIArr.Split(Chr(0))
                For ti = 0 To (ArrReadINI.Length - 2)
                    key = ArrReadINI(ti)
                    strValue = MyClsAccessINI.INIRead("c:\boot.ini", "operating systems", key)
                    If key = strDefault Then INI(1) = "默认启动项目" Else INI(1) = "其它启动项目"
                    INI(2) = key
                    ' Splits on the double quote. For example, "Windows" /fastdetect gives {"",
                    ' "Windows", " /fastdetect"}, so index 1 is the name and index 2 the switches.
                    ' A value without quotes becomes one piece, used whole as the name.
                    ArrTemp = strValue.Split(Chr(34))
                    If ArrTemp.Length <> 1 Then '防止出现 down.com是非法NT引导文件。Windows在引导中。漏洞
                        INI(0) = ArrTemp(1)
                        INI(3) = ArrTemp(2)
                    Else
                        INI(0) = ArrTemp(0)
                        INI(3) = ""
                    End If
                    '结果是显示多个
                    Dim lvi As ListViewItem
                    lvi = New ListViewItem(INI)
                    livBootItem.Items.Add(lvi) '添加到ListView
                    If INI(1) = "默认启动项目" Then
                        livBootItem.Items(ti).Checked = True
                    End If
                    ' Keeps the form responsive while each entry is read from the file.
                    Application.DoEvents()
                Next
            Catch ex As Exception
            End Try
            ' With fewer than two entries there is nothing to choose between, so the whole
            ' boot-item group is disabled; BtnSave also skips all boot.ini writing in that case.
            If livBootItem.Items.Count < 2 Then GBBootItem.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnChangeName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChangeName.Click
        Try
            ' Edits the label of the first selected item, which is column 0, the name BtnSave
            ' writes inside the quotes. With no selection, the exception is swallowed.
            livBootItem.SelectedItems(0).BeginEdit()
        Catch ex As Exception
        End Try
        ' Both buttons stay disabled until the next selection change, when the
        ' SelectedIndexChanged handler calls EnableBTN for each.
        BtnDel.Enabled = False
        BtnChangeName.Enabled = False
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If GBBootItem.Enabled = True Then
            ' Captured before the read-only flag is cleared, so it can be restored after writing.
            Dim bootAttr As IO.FileAttributes = System.IO.File.GetAttributes("c:\boot.ini")
            ' FileAttributes.ToString lists the set flags by name, for example "ReadOnly, Hidden,
            ' System". Lowercased, this contains "readonly" whenever that flag is set.
            If InStr(System.IO.File.GetAttributes("c:\boot.ini").ToString.ToLower, "readonly") > 0 Then System.IO.File.SetAttributes("c:\boot.ini", IO.FileAttributes.Normal)
            ' Checked again after the attempt to clear the flag; if it is still read-only, the
            ' error branch below runs instead of writing.
            If InStr(System.IO.File.GetAttributes("c:\boot.ini").ToString.ToLower, "readonly") = 0 Then
                MyClsAccessINI.INIWrite("c:\boot.ini", "boot loader", "timeout", txtWaitTime.Text) '等待时间
                ' The default is written only when an item is checked.
                Dim sDO As String = ""
                ' The ItemCheck handler keeps at most one item checked, so the first checked
                ' item's key (column 2) becomes the default. With none checked, the existing
                ' default line is left unchanged.
                If livBootItem.CheckedItems.Count > 0 Then sDO = livBootItem.CheckedItems.Item(0).SubItems(2).Text '默认启动系统
                If sDO <> "" Then MyClsAccessINI.INIWrite("c:\boot.ini", "boot loader", "default", sDO) '默认启动系统
                ' The whole section is removed and rebuilt from the ListView, so deleted and
                ' renamed entries are written as they now appear.
                MyClsAccessINI.INIDelete("c:\boot.ini", "operating systems") '删除
                Dim i As Short
                For i = 0 To (livBootItem.Items.Count - 1)
                    Dim sINIKEY As String = livBootItem.Items(i).SubItems(2).Text 'key
                    ' Rebuilds the value in the form it was parsed from: the quoted name followed
                    ' by the switch text. For example, Windows with " /fastdetect" becomes
                    ' "Windows" /fastdetect.
                    Dim sINIValue As String = Chr(34) & livBootItem.Items(i).Text & Chr(34) & livBootItem.Items(i).SubItems(3).Text '名称
                    MyClsAccessINI.INIWrite("c:\boot.ini", "operating systems", sINIKEY, sINIValue)
                Next i
                Application.DoEvents()
                Try
                    ' The original attributes are put back after writing, with read-only set. A
                    ' failure here is ignored.
                    System.IO.File.SetAttributes("c:\boot.ini", bootAttr Or IO.FileAttributes.ReadOnly)
                Catch ex As Exception
                End Try
            Else
                MessageBox.Show("对不起，无法写入Boot.ini！", "访问拒绝", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        ' This registry part runs whether or not boot.ini was written.
        With ObjMyClsSysSpeed
            .InitialKeyboardIndicators = chkInitialKeyboardIndicators.Checked
            .LogEvent = chkLogEvent.Checked
            ' Stored as the text "True" or "False", which InitBoot converts back to Boolean.
            .IDE = CType(chkDisableIDE.Checked, String)
            ' A ticked box writes a wait time of 0; otherwise 15 is written.
            If chkDiskScan.Checked = True Then .DiskScanWaitTime(0) Else .DiskScanWaitTime(15)
            If chkEnablePrefetcher.Checked = True Then .EnablePrefetcher = 0 Else .EnablePrefetcher = 3
            .ReportBootOk = chkReportBootOk.Checked
            .SynchronousMachineGroupPolicy = chkSynchronousMachineGroupPolicy.Checked
            .BootExecute = chkBootExecute.Checked
        End With
        MessageBox.Show("设置完成,重新启动机器后设置才能生效!", "结果", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnRestoreBS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreBS.Click
        Dim rst As Windows.Forms.DialogResult = MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If rst = Windows.Forms.DialogResult.No Then Exit Sub

        ' Normal is the fallback when the file is missing, so the restore step at the end has a
        ' defined value.
        Dim bootAttr As IO.FileAttributes = IO.FileAttributes.Normal
        If System.IO.File.Exists("c:\boot.ini") Then
            bootAttr = System.IO.File.GetAttributes("c:\boot.ini")
            ' Clears only the read-only bit and keeps the other attributes, which are put back
            ' unchanged once the timeout is written.
            System.IO.File.SetAttributes("c:\boot.ini", bootAttr And Not IO.FileAttributes.ReadOnly)
        End If
        ' Resets the boot menu wait time to 30; the boot entries themselves are not touched.
        MyClsAccessINI.INIWrite("c:\boot.ini", "boot loader", "timeout", 30) '等待时间
        If System.IO.File.Exists("c:\boot.ini") Then System.IO.File.SetAttributes("c:\boot.ini", bootAttr)
        Dim c As Control
        ' As on the speed tab, only direct CheckBox children of Panel3 are cleared.
        For Each c In Me.Panel3.Controls
            If TypeOf (c) Is CheckBox Then '   如果是CheckBox依遍历
                Dim chk As CheckBox = CType(c, CheckBox)
                chk.Checked = False
            End If
        Next
        ' These values match what BtnSave writes when the matching boxes are unticked, including
        ' 15 for the disk scan and 3 for the prefetcher.
        With ObjMyClsSysSpeed
            .IDE = "False"
            .InitialKeyboardIndicators = False
            .LogEvent = False
            .DiskScanWaitTime(15)
            .EnablePrefetcher = 3
            .ReportBootOk = False
            .BootExecute = False
        End With
        MessageBox.Show("已经恢复默认设置,重新启动机器后设置才能生效!", "结果", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub livBootItem_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles livBootItem.ItemCheck
        ' ItemCheck fires before the change, so CurrentValue is the old state; this branch runs
        ' only when an item is being ticked. Unticking items from here raises ItemCheck again with
        ' CurrentValue Checked, which skips this branch and does not loop.
        If e.CurrentValue = CheckState.Unchecked Then
            Dim i As Short
            For i = 0 To (livBootItem.Items.Count - 1)
                Me.livBootItem.Items(i).Checked = False
                Me.livBootItem.Items(i).SubItems(1).Text = "其它启动项目"
            Next
            ' The clicked item is relabelled as default; WinForms then applies the tick after this
            ' handler returns, leaving exactly one checked item.
            Me.livBootItem.Items(e.Index).SubItems(1).Text = "默认启动项目"
        End If
    End Sub

    Private Sub rdbNoWait_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbNoWait.Click
        ' Forces a zero timeout and locks the field, so the saved value cannot disagree with the
        ' chosen option.
        txtWaitTime.Text = "0"
        txtWaitTime.Enabled = False
    End Sub

    Private Sub rdbWait_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbWait.Click
        txtWaitTime.Enabled = True
    End Sub

    Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        ' Removes the entry from the list only; boot.ini changes when BtnSave rebuilds its
        ' section.
        LORVARA.ListViewMoveToNext.DeleteMoveToNext(livBootItem)
    End Sub

    Private Sub livBootItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles livBootItem.SelectedIndexChanged
        ' Runs on every selection change, so both buttons are re-enabled after BtnChangeName
        ' disables them.
        MyClsOther.MyClsListViewSet.EnableBTN(livBootItem, BtnChangeName)
        MyClsOther.MyClsListViewSet.EnableBTN(livBootItem, BtnDel)
    End Sub

#End Region

#Region "SuperPrefetch"

    Private Sub lilClearPrefetch_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lilClearPrefetch.LinkClicked
        ObjMyClsSysSpeed.ClearPrefetch()
        MessageBox.Show("预读文件已清理完毕!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "内存优化"

    Private Sub InitCache()
        Try
            Dim intTemp As Integer = ObjMyClsSysSpeed.IoPageLockLimit
            ' Four stored values map to the four radio buttons; any other value leaves all of them
            ' unchecked, and btnSaveCache then writes no IoPageLockLimit.
            If intTemp = 16384 Then
                rad128.Checked = True
            ElseIf intTemp = 65536 Then
                rad256.Checked = True
            ElseIf intTemp = 256 * 1024 Then
                rad512.Checked = True
            ElseIf intTemp = 384 * 1024 Then
                rad512Up.Checked = True
            End If
        Catch ex As Exception
        End Try
        Try
            ' Unlike the limit above, an unmatched cache value falls back to Rad256L2, so one of
            ' these radio buttons is always selected.
            Dim intTemp As Integer = ObjMyClsSysSpeed.SecondLevelDataCache
            If intTemp = 256 Then
                Rad256L2.Checked = True
            ElseIf intTemp = 512 Then
                Rad512L2.Checked = True
            ElseIf intTemp = 1024 Then
                Rad1L2.Checked = True
            ElseIf intTemp = 2048 Then
                Rad2L2.Checked = True
            ElseIf intTemp = 3072 Then
                Rad3L2.Checked = True
            ElseIf intTemp = 4096 Then
                Rad4L2.Checked = True
            ElseIf intTemp = 6144 Then
                Rad6L2.Checked = True
            ElseIf intTemp = 8192 Then
                Rad8L2.Checked = True
            ElseIf intTemp = 12288 Then
                Rad12L2.Checked = True
            ElseIf intTemp = 16384 Then
                Rad16L2.Checked = True
            Else
                Rad256L2.Checked = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnQueryMemory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQueryMemory.Click
        ' Shows the value from GetMemL2Size; if the WMI query failed, this is whatever the field
        ' held before.
        MessageBox.Show("您的内存大小为： " & PhysicalMemoryMB & " MB")
    End Sub

    Private Sub btnQueryL2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQueryL2.Click
        MessageBox.Show("您的二级缓存大小为： " & L2CacheSizeKB & " KB")
    End Sub

    Private Sub btnSaveCache_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveCache.Click
        With ObjMyClsSysSpeed
            ' The numbers here must match those in InitCache, or a saved setting will not be
            ' selected when the form next opens.
            If rad128.Checked Then
                .IoPageLockLimit = 16384
            ElseIf rad256.Checked Then
                .IoPageLockLimit = 65536
            ElseIf rad512.Checked Then
                .IoPageLockLimit = 256 * 1024
            ElseIf rad512Up.Checked Then
                .IoPageLockLimit = 384 * 1024
            End If
            '二级缓存
            If Rad256L2.Checked Then
                .SecondLevelDataCache = 256
            ElseIf Rad512L2.Checked Then
                .SecondLevelDataCache = 512
            ElseIf Rad1L2.Checked Then
                .SecondLevelDataCache = 1024
            ElseIf Rad2L2.Checked Then
                .SecondLevelDataCache = 2048
            ElseIf Rad3L2.Checked Then
                .SecondLevelDataCache = 3072
            ElseIf Rad4L2.Checked Then
                .SecondLevelDataCache = 4096
            ElseIf Rad6L2.Checked Then
                .SecondLevelDataCache = 6144
            ElseIf Rad8L2.Checked Then
                .SecondLevelDataCache = 8192
            ElseIf Rad12L2.Checked Then
                .SecondLevelDataCache = 12288
            ElseIf Rad16L2.Checked Then
                .SecondLevelDataCache = 16384
            End If
        End With
        SaveAsk()
    End Sub

    Private Sub btnStoreDiskCache_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStoreDiskCache.Click
        Dim rst As Windows.Forms.DialogResult = MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If rst = Windows.Forms.DialogResult.No Then Exit Sub
        MyClsOther.MyClsRegConfig.DelValueName("CpuName")
        ' Resets the limit and selects the matching radio button. The cache value 128 has no radio
        ' button, and DelSecondLevelDataCache is called after it is written.
        Me.ObjMyClsSysSpeed.IoPageLockLimit = 16384
        Me.ObjMyClsSysSpeed.SecondLevelDataCache = 128
        rad128.Checked = True
        Me.ObjMyClsSysSpeed.DelSecondLevelDataCache()
        SaveAsk()
    End Sub

    Private Sub btnClearMem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearMem.Click
        Try
            ' Resolved against the working directory and search path; if it cannot be started, the
            ' error is ignored.
            Process.Start("ClearMem.exe")
        Catch
        End Try
    End Sub

#End Region

#Region "Visual优化设置"

    Private Sub initVisual()
        Try
            ' GetDesign returns 1 to 5, or 0 when the stored mask matches no level. If 0 is
            ' outside the trackbar's range, the caught exception leaves the trackbar at its
            ' designer value.
            tbUserPreferencesMask.Value = CType(Me.GetDesign(True), Integer)
        Catch ex As Exception
        End Try
    End Sub

    '性能与外观的5个级别(1 = 性能最好 … 5 = 外观最好)各自的 UserPreferencesMask
    Private ReadOnly DesignMask As Byte()() = { _
        New Byte() {&H90, &H12, &H1, &H80, &H10, 0, 0, 0}, _
        New Byte() {&H90, &H12, &H3, &H80, &H10, 0, 0, 0}, _
        New Byte() {&H9E, &H12, &H3, &H80, &H10, 0, 0, 0}, _
        New Byte() {&H9E, &H1E, &H3, &H80, &H10, 0, 0, 0}, _
        New Byte() {&H9E, &H3E, &H7, &H80, &H12, 0, 0, 0}}
    ''' <summary>
    ''' Tooltip labels indexed by level - 1; they must stay in the same order as DesignMask.
    ''' </summary>
    Private ReadOnly DesignText As String() = {"性能最好", "偏重性能", "性能与外观平衡", "偏重外观", "外观最好"}

    ''' <summary>
    ''' 当前的视觉效果级别(1-5),与哪级都不符时为 0
    ''' </summary>
    Private Function GetDesign(ByVal b As Boolean) As Integer
        ' Compared byte by byte with SequenceEqual, so a stored mask of a different length or with
        ' any differing byte matches no level.
        Dim Mask As Byte() = ObjMyClsSysSpeed.UserPreferencesMask
        For i As Integer = 0 To 4
            If Mask IsNot Nothing AndAlso Mask.SequenceEqual(DesignMask(i)) Then Return i + 1
        Next
        Return 0
    End Function

    ''' <summary>
    ''' 按级别写入视觉效果:级别越高打开的效果越多
    ''' </summary>
    Private Sub SetDesign(ByVal b As Boolean, ByVal Level As Byte)
        With ObjMyClsSysSpeed
            ' Level must be between 1 and 5, because it is used as a zero-based index after
            ' subtracting 1.
            .UserPreferencesMask = DesignMask(Level - 1)
            ' Each effect is switched on from a threshold level upward. For example, level 3 turns
            ' on font smoothing, full-window drag, list-view alpha selection and the themes
            ' service, and turns the remaining four effects off.
            .FontSmoothing = Level >= 2
            .DragFullWindows = Level >= 2
            .ListviewAlphaSelect = Level >= 3
            .ThemesServiceEnabled = Level >= 3
            .ListviewShadow = Level >= 4
            .MinAnimate = Level >= 4
            .TaskbarAnimations = Level >= 4
            .ListviewWatermark = Level >= 5
        End With
    End Sub

    Private Sub tbUserPreferencesMask_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbUserPreferencesMask.ValueChanged
        ' Value - 1 indexes DesignText, so this expects the trackbar range to stay within 1 to 5.
        ToolTip1.SetToolTip(tbUserPreferencesMask, DesignText(tbUserPreferencesMask.Value - 1))
    End Sub

    Private Sub btnSaveVisual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveVisual.Click
        ' The trackbar value is passed as the level, so its range decides which rows of DesignMask
        ' can be written.
        SetDesign(True, CByte(tbUserPreferencesMask.Value))
        MessageBox.Show("设置完成,重新启动机器后设置才能生效!", "结果", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region


End Class
