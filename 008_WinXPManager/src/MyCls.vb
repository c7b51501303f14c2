Imports Microsoft.Win32
Imports System.IO

Partial Module MyCls
#Region "系统速度"
    Partial Public Class MyClsSysSpeed
        Public Sub DelSecondLevelDataCache()
            Try
                ' DeleteValue with False is silent when the value is already gone. A missing key
                ' gives Nothing here, and the exception that follows is swallowed.
                CType(Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", True), RegistryKey).DeleteValue("SecondLevelDataCache", False)
            Catch ex As Exception

            End Try
        End Sub
        ''' <summary>
        ''' 默认启动时NumLock/Caps Lock/Scroll Lock的状态
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property InitialKeyboardIndicators() As Boolean
            Get
                ' Every accessor in this file sets MainRK directly before its helper call. Here it
                ' is HKEY_USERS, because the path begins at .DEFAULT.
                MainRK = Registry.Users
                Return MyClsBlnREG_SZ.RegIsSeted(".DEFAULT\Control Panel\Keyboard", "InitialKeyboardIndicators", "2")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.Users
                MyClsBlnREG_SZ.SetRegValue(".DEFAULT\Control Panel\Keyboard", "InitialKeyboardIndicators", "2", Value)
            End Set
        End Property
        ''' <summary>
        ''' 磁盘扫描等待时间
        ''' </summary>
        ''' <param name="intTime">磁盘扫描等待时间(秒)</param>
        ''' <remarks></remarks>
        Public Sub DiskScanWaitTime(ByVal intTime As Short)
            Try
                ' chkntfs /t:N sets the countdown in seconds, so intTime 10 passes "/t:10". The
                ' process is started without waiting for it, and a start failure is swallowed.
                Process.Start("chkntfs.exe", "/t:" & intTime)
            Catch
            End Try
        End Sub
        ''' <summary>
        ''' 系统出现错误导致机子重启时,是否同时记录系统事件日志
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property LogEvent() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, "SYSTEM\ControlSet001\Control\CrashControl", "LogEvent")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, "SYSTEM\ControlSet001\Control\CrashControl", "LogEvent", Value)
            End Set
        End Property
        ''' <summary>
        ''' 预读取
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property EnablePrefetcher() As Byte
            Get
                MainRK = Registry.LocalMachine
                ' The stored value is narrowed to Byte. A value outside 0–255 cannot convert and
                ' throws out of this getter.
                Return CType(MyClsREG_DWORD.GetRegValue("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnablePrefetcher"), Byte)
            End Get
            Set(ByVal Value As Byte)
                MainRK = Registry.LocalMachine
                MyClsREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnablePrefetcher", Value)
            End Set
        End Property
        ''' <summary>
        ''' 登陆时是否欲检查系统是否发生故障
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ReportBootOk() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_SZ.RegIsSeted("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "ReportBootOk", "0")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_SZ.SetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "ReportBootOk", "0", Value)
            End Set
        End Property
        ''' <summary>
        ''' 清空预读信息
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub ClearPrefetch()
            Try
                ' The prefetch folder is taken as a sibling of the system folder. For example,
                ' C:\Windows\System32 gives C:\Windows\prefetch\. The folder itself is deleted
                ' recursively, not just its contents. Any failure, such as a file in use, is
                ' swallowed.
                Directory.Delete(Directory.GetParent(Environment.GetFolderPath(Environment.SpecialFolder.System)).ToString & "\prefetch\", True)
            Catch
            End Try
        End Sub
        ''' <summary>
        ''' IDE读写缓存控制
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property IDE() As String
            Get
                Try
                    blnIDE1()
                    blnIDE2()
                    ' blnIDE1 and blnIDE2 must run before this test, because blnNone1 and blnNone2
                    ' are set only inside those calls. The getter then calls them again for the
                    ' result.
                    If blnNone1 And blnNone2 Then
                        Return "None"
                    ElseIf blnNone1 And blnIDE2() Or blnIDE1() And blnNone2 Then
                        ' The property type is String, so True comes back as "True". Callers see
                        ' "None", "True", "False", or "" when an exception is swallowed.
                        Return True
                    Else
                        ' Both channels count only if both report True. For example, channel 0001
                        ' True and 0002 False gives "False".
                        Return blnIDE1() And blnIDE2()
                    End If
                Catch ex As Exception

                End Try
                Return ""
            End Get
            Set(ByVal Value As String)
                Try
                    Select Case Value
                        ' Value is a String, so only text that converts to True takes this branch.
                        ' "None", "False" or any other text falls to Case Else and removes the
                        ' overrides.
                        Case True
                            ' The setter opens both instances 0001 and 0002 for writing. If either
                            ' key is missing, the exception stops the rest of the writes and is
                            ' swallowed. Writes already made on the first instance stay.
                            ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0001", True)
                            ' Only one override is written per channel. The master slot wins when
                            ' its MasterDeviceType is 0, and the slave slot is tried only when the
                            ' master is not 0.
                            If ObjRK.GetValue("MasterDeviceType") = 0 Then
                                ObjRK.SetValue("UserMasterDeviceType", 3)
                            ElseIf ObjRK.GetValue("SlaveDeviceType") = 0 Then
                                ObjRK.SetValue("UserSlaveDeviceType", 3)
                            End If
                            ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0002", True)
                            If ObjRK.GetValue("MasterDeviceType") = 0 Then
                                ObjRK.SetValue("UserMasterDeviceType", 3)
                            ElseIf ObjRK.GetValue("SlaveDeviceType") = 0 Then
                                ObjRK.SetValue("UserSlaveDeviceType", 3)
                            End If
                        Case Else
                            ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0001", True)
                            ' DeleteValue with False does not throw when the value is absent, so
                            ' clearing a channel that was never set is harmless.
                            ObjRK.DeleteValue("UserMasterDeviceType", False)
                            ObjRK.DeleteValue("UserSlaveDeviceType", False)
                            ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0002", True)
                            ObjRK.DeleteValue("UserMasterDeviceType", False)
                            ObjRK.DeleteValue("UserSlaveDeviceType", False)
                    End Select
                Catch ex As Exception

                End Try
            End Set
        End Property
        Private blnNone1 As Boolean
        ''' <summary>
        ''' When both MasterDeviceType and SlaveDeviceType are non-zero, this sets blnNone1 and
        ''' falls off the end, returning False. The IDE getter depends on that flag, not on this
        ''' return value.
        ''' </summary>
        Private Function blnIDE1() As Boolean
            Try
                ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0001")
                If ObjRK.GetValue("MasterDeviceType") <> 0 And ObjRK.GetValue("SlaveDeviceType") <> 0 Then
                    blnNone1 = True
                ElseIf ObjRK.GetValue("MasterDeviceType") = 0 And ObjRK.GetValue("UserMasterDeviceType", 0) = 3 Or ObjRK.GetValue("SlaveDeviceType") = 0 And ObjRK.GetValue("UserSlaveDeviceType", 0) = 3 Then
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception

            End Try
        End Function
        Private blnNone2 As Boolean
        Private Function blnIDE2() As Boolean
            Try
                ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0002")
                ' Same rule as blnIDE1, applied to controller instance 0002, with its flag in
                ' blnNone2.
                If ObjRK.GetValue("MasterDeviceType") <> 0 And ObjRK.GetValue("SlaveDeviceType") <> 0 Then
                    blnNone2 = True
                ElseIf ObjRK.GetValue("MasterDeviceType") = 0 And ObjRK.GetValue("UserMasterDeviceType", 0) = 3 Or ObjRK.GetValue("SlaveDeviceType") = 0 And ObjRK.GetValue("UserSlaveDeviceType", 0) = 3 Then
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception

            End Try
        End Function
        ''' <summary>
        ''' 是否同步执行计算机和用户策略
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property SynchronousMachineGroupPolicy() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, "SOFTWARE\Microsoft\Windows\CurrentVersion\policies\system", "SynchronousMachineGroupPolicy")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, "SOFTWARE\Microsoft\Windows\CurrentVersion\policies\system", "SynchronousMachineGroupPolicy", Value)
                ' The setter writes the machine and the user policy together, so both stay equal
                ' when set through here. The getter reads only the machine value.
                MyClsBlnREG_DWORD.SetRegValue(True, "SOFTWARE\Microsoft\Windows\CurrentVersion\policies\system", "SynchronousUserGroupPolicy", Value)
            End Set
        End Property
        ''' <summary>
        ''' 自定义类型以下动画
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property UserPreferencesMask As Byte()
            Get
                Dim MyRegKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop")
                ' The bytes are returned as stored, with no length check. This getter has no Try,
                ' so a missing key throws to the caller.
                Return MyRegKey.GetValue("UserPreferencesMask")
            End Get
            Set(ByVal value As Byte())
                ' The kind is given as Binary so the array is stored as REG_BINARY.
                Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True).SetValue("UserPreferencesMask", value, RegistryValueKind.Binary)
            End Set
        End Property
        ''' <summary>
        ''' 顯示列表前景陰影
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ListviewShadow() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "ListviewShadow")
            End Get
            Set(ByVal value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "ListviewShadow", value)
            End Set
        End Property
        ''' <summary>
        ''' 平滑邊緣屏幕字體
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FontSmoothing() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_SZ.RegIsSeted("Control Panel\Desktop", "FontSmoothing", "2")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_SZ.SetRegValue("Control Panel\Desktop", "FontSmoothing", "2", Value)
            End Set
        End Property
        ''' <summary>
        ''' 拉动时显示窗体内容
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property DragFullWindows() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_SZ.RegIsSeted("Control Panel\Desktop", "DragFullWindows", "1")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_SZ.SetRegValue("Control Panel\Desktop", "DragFullWindows", "1", Value)
            End Set
        End Property
        ''' <summary>
        ''' 显示半透明的选择矩形
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ListviewAlphaSelect() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "ListviewAlphaSelect")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "ListviewAlphaSelect", Value)
            End Set
        End Property
        ''' <summary>
        ''' 在文件夹中使用背景图像
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ListviewWatermark() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "ListviewWatermark")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "ListviewWatermark", Value)
            End Set
        End Property
        ''' <summary>
        ''' 动画窗口
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property MinAnimate() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_SZ.RegIsSeted("Control Panel\Desktop\WindowMetrics", "MinAnimate", "1")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_SZ.SetRegValue("Control Panel\Desktop\WindowMetrics", "MinAnimate", "1", Value)
            End Set
        End Property
        ''' <summary>
        ''' 在任務欄中動畫化
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property TaskbarAnimations() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "TaskbarAnimations")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "TaskbarAnimations", Value)
            End Set
        End Property
        ''' <summary>
        ''' 设置主题服务是否可用
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ThemesServiceEnabled As Boolean
            Get
                Dim mService As New ServiceControllerExtended.ServiceControllerEx("Themes")
                ' Any startup type other than "Disabled", including Manual, reads as enabled.
                If mService.StartupType = "Disabled" Then
                    Return False
                Else
                    Return True
                End If
            End Get
            Set(value As Boolean)
                Dim mService As New ServiceControllerExtended.ServiceControllerEx("Themes")
                If value = True Then
                    ' Enabling always sets Automatic, so a service that was Manual before being
                    ' disabled does not return to Manual.
                    mService.StartupType = "Automatic"
                Else
                    mService.StartupType = "Disabled"
                End If
            End Set
        End Property
        ''' <summary>
        ''' 服务列表:推荐禁用的服务,及按用户情况可禁用的服务(文字, 服务名)
        ''' </summary>
        Private Shared ReadOnly RecommendServices As String(,) = { _
            {"Alerter", "Alerter"}, {"ClipBook", "ClipSrv"}, {"Messenger", "Messenger"}, _
            {"Remote Registry", "RemoteRegistry"}, {"Telnet", "TlntSvr"}, _
            {"NetMeeting Remote Desktop Sharing", "mnmsrvc"}, {"Error Reporting Service", "ERSvc"}}
        Private Shared ReadOnly CustomServices As String(,) = { _
            {"I am a single user with one internet connection", "lanmanserver"}, _
            {"I do not use a printer", "Spooler"}, {"I do not use System Restore", "srservice"}, _
            {"I do not use Windows XP themes", "Themes"}, {"I do not search files with the Indexing Service", "cisvc"}}
        ''' <summary>
        ''' 列出已安装的服务:文字、启动类型、状态、服务名;已禁用的打勾
        ''' </summary>
        Public Sub GetService(ByVal livRecommend As ListView, ByVal livCustom As ListView)
            AddServices(livRecommend, RecommendServices)
            AddServices(livCustom, CustomServices)
        End Sub
        Private Sub AddServices(ByVal liv As ListView, ByVal services As String(,))
            For i As Integer = 0 To services.GetUpperBound(0)
                Dim mService As New ServiceControllerExtended.ServiceControllerEx(services(i, 1))
                Dim strStartup As String = mService.StartupType
                If strStartup <> "" Then
                    ObjLVI = New ListViewItem(New String() {services(i, 0), strStartup, mService.Status.ToString, services(i, 1)})
                    ObjLVI.Checked = (strStartup = "Disabled")
                    liv.Items.Add(ObjLVI)
                End If
            Next
        End Sub
        ''' <summary>
        ''' 设置服务的启动类型;服务可按服务名或显示名给出
        ''' </summary>
        Public Sub SetService(ByVal strService As String, ByVal strStartup As String)
            Try
                ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services")
                If ObjRK.OpenSubKey(strService) Is Nothing Then
                    For Each strName As String In ObjRK.GetSubKeyNames
                        If CStr(ObjRK.OpenSubKey(strName).GetValue("DisplayName", "")) = strService Then strService = strName : Exit For
                    Next
                End If
                Dim mService As New ServiceControllerExtended.ServiceControllerEx(strService)
                mService.StartupType = strStartup
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' 服务的描述
        ''' </summary>
        Public Function ServiceDescription(ByVal strService As String) As String
            MainRK = Registry.LocalMachine
            Return MyClsREG_SZ.GetRegValue("SYSTEM\CurrentControlSet\Services\" & strService, "Description")
        End Function
    End Class
#End Region
#Region "个人设定"
    Partial Public Class MyClsPersonalSet
        ''' <summary>
        ''' The width of the caret:0-3
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property CaretWidth() As Byte
            Get
                MainRK = Registry.CurrentUser
                ' The summary gives 0–3 as the range, but nothing here checks it. Any Byte is
                ' written, and a stored value above 255 throws on read.
                Return CType(MyClsREG_DWORD.GetRegValue("Control Panel\Desktop", "CaretWidth"), Byte)
            End Get
            Set(ByVal Value As Byte)
                MainRK = Registry.CurrentUser
                MyClsREG_DWORD.SetRegValue("Control Panel\Desktop", "CaretWidth", Value)
            End Set
        End Property
        ''' <summary>
        ''' Enables/Disables low disk space warning messages to be displayed in the system tray.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property NoLowDiskSpaceChecks() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoLowDiskSpaceChecks")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoLowDiskSpaceChecks", Value)
            End Set
        End Property
        ''' <summary>
        ''' 屏蔽系統文件保護程序
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property SFCDisable() As Boolean
            Get
                Try
                    MainRK = Registry.LocalMachine
                    ' The value is compared as text, so only a stored -99 reads as True. A missing
                    ' value or any other number reads as False.
                    Dim obj_SFCDisable As String = MyClsREG_DWORD.GetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "SFCDisable")
                    If obj_SFCDisable = "-99" Then
                        Return True
                    Else
                        Return False
                    End If
                Catch

                End Try
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                If Value Then
                    ' -99 is the only value the getter treats as set. Keep these two constants in
                    ' step.
                    MyClsREG_DWORD.SetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "SFCDisable", -99)
                Else
                    ' Turning the setting off writes 0 rather than deleting the value.
                    MyClsREG_DWORD.SetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "SFCDisable", 0)
                End If
            End Set
        End Property
        ''' <summary>
        ''' 在 Windows事件日志中記錄打印任務
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property PrintEventLog() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, "SYSTEM\CurrentControlSet\Control\Print\Providers", "EventLog")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, "SYSTEM\CurrentControlSet\Control\Print\Providers", "EventLog", Value)
            End Set
        End Property
        ''' <summary>
        ''' 控制任务栏和对话提示音
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Beep() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' The comparison value is the text "no", not a number, and it must match exactly
                ' between getter and setter.
                Return MyClsBlnREG_SZ.RegIsSeted("Control Panel\Sound", "Beep", "no")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_SZ.SetRegValue("Control Panel\Sound", "Beep", "no", Value)
            End Set
        End Property
        ''' <summary>
        ''' 啟動及關機時,顯示詳細訊息
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property VerboseStatus() As Boolean
            Get
                MainRK = Registry.LocalMachine
                ' DisableStatusMessages = 1 overrides VerboseStatus and reads as off. A missing
                ' value compares as 0 and does not override. The getter has no Try, so a missing
                ' policies\System key throws.
                If MainRK.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\policies\System").GetValue("DisableStatusMessages") = 1 Then Return False
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\Windows\CurrentVersion\policies\System", "VerboseStatus")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                ' DisableStatusMessages is removed only when enabling. Disabling writes
                ' VerboseStatus alone and leaves any DisableStatusMessages as it was.
                If Value Then MainRK.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\policies\System", True).DeleteValue("DisableStatusMessages", False)
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\Windows\CurrentVersion\policies\System", "VerboseStatus", Value)
            End Set
        End Property
        ''' <summary>
        ''' 使命令提示符在全屏幕上运行
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FullScreen() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Console", "FullScreen")
            End Get
            Set(ByVal Value As Boolean)
                Try
                    If Value Then
                        ' This setter bypasses the helper and writes the Integer directly, which
                        ' the registry stores as REG_DWORD 1 or 0. A missing Console key is
                        ' swallowed, and nothing is written.
                        CType(Registry.CurrentUser.OpenSubKey("Console", True), RegistryKey).SetValue("FullScreen", 1)
                    Else
                        CType(Registry.CurrentUser.OpenSubKey("Console", True), RegistryKey).SetValue("FullScreen", 0)
                    End If
                Catch ex As Exception

                End Try
            End Set
        End Property
        ''' <summary>
        ''' 使所有搜尋成為”進階搜尋”
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property UseAdvancedSearchAlways() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Search Assistant", "UseAdvancedSearchAlways")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Search Assistant", "UseAdvancedSearchAlways", Value)
            End Set
        End Property
        ''' <summary>
        ''' 不索引未知發生類型的檔案
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property FilterFilesWithUnknownExtensions() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SYSTEM\CurrentControlSet\Control\ContentIndex", "FilterFilesWithUnknownExtensions")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Control\ContentIndex", "FilterFilesWithUnknownExtensions", Value)
            End Set
        End Property
        ''' <summary>
        ''' 滾輪每滾動一格的行數
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property WheelScrollLines() As Long
            Get
                MainRK = Registry.CurrentUser
                Dim strWheelScrollLines As String = MyClsREG_SZ.GetRegValue("Control Panel\Desktop", "WheelScrollLines")
                ' An empty or missing value falls back to 3. A non-numeric string such as "abc"
                ' throws on the conversion. For example, "5" gives 5.
                If strWheelScrollLines <> "" Then
                    Return CType(strWheelScrollLines, Long)
                Else
                    Return 3
                End If
            End Get
            Set(ByVal Value As Long)
                MainRK = Registry.CurrentUser
                ' The value is written back as text, so 5 is stored as the string "5" to match how
                ' it is read.
                MyClsREG_SZ.SetRegValue("Control Panel\Desktop", "WheelScrollLines", CType(Value, String))
            End Set
        End Property
#Region "系统属性"
        ''' <summary>
        ''' Windows NT 版本号
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property OSVersion() As String
            Get
                ' Every accessor in this region reads and writes a string under Windows
                ' NT\CurrentVersion as is, with no format check on the value written.
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentVersion")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentVersion", Value)
            End Set
        End Property
        ''' <summary>
        ''' 編譯號碼
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property OSBuildNumber() As String
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentBuildNumber")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentBuildNumber", Value)
            End Set
        End Property
        ''' <summary>
        ''' 產品 (安裝光盤上CD-key) 號碼
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property OSProductId() As String
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "ProductId")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "ProductId", Value)
            End Set
        End Property
        ''' <summary>
        ''' 登記到的組織名稱
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property RegisteredOrganization() As String
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "RegisteredOrganization")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "RegisteredOrganization", Value)
            End Set
        End Property
        ''' <summary>
        ''' 登记到的系统拥有者
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property RegisteredOwner() As String
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "RegisteredOwner")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "RegisteredOwner", Value)
            End Set
        End Property
        ''' <summary>
        ''' Windows NT 安裝檔案的來源位置
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property SourcePath() As String
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "SourcePath")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "SourcePath", Value)
            End Set
        End Property
        ''' <summary>
        ''' 當前Windows使用者
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property DefName() As String
            Get
                MainRK = Registry.CurrentUser
                ' These two values live under HKEY_CURRENT_USER, so they change only the account
                ' the program runs as.
                Return MyClsREG_SZ.GetRegValue("Software\Microsoft\MS Setup (ACME)\User Info", "DefName")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Software\Microsoft\MS Setup (ACME)\User Info", "DefName", Value)
            End Set
        End Property
        ''' <summary>
        ''' 當前Windows使用者的公司
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property DefCompany() As String
            Get
                MainRK = Registry.CurrentUser
                Return MyClsREG_SZ.GetRegValue("Software\Microsoft\MS Setup (ACME)\User Info", "DefCompany")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Software\Microsoft\MS Setup (ACME)\User Info", "DefCompany", Value)
            End Set
        End Property
        ''' <summary>
        ''' 自動更新windows
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property AutoRefurbishWindow() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, "System\Currentcontrolset\Control\Update", "UpdateMode")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, "System\Currentcontrolset\Control\Update", "UpdateMode", Value)
            End Set
        End Property
#End Region
        ''' <summary>
        ''' 保留瀏覽器視窗
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property PersistBrowsers() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "PersistBrowsers")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "PersistBrowsers", Value)
            End Set
        End Property
    End Class
#End Region

End Module
