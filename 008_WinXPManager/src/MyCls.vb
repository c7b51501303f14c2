Imports Microsoft.Win32
Imports System.IO

Partial Module MyCls
#Region "系统速度"
    Partial Public Class MyClsSysSpeed
        ''' <summary>
        ''' Removes the same SecondLevelDataCache value that the SecondLevelDataCache property near
        ''' the end of this class reads and writes, under the same Memory Management key, so calling
        ''' this undoes whatever that property's setter stored. Unlike the property, it opens the
        ''' key itself instead of going through the DWORD helper, and it never touches MainRK.
        ''' </summary>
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
                ' The getter and setter pass the same path, value name and comparison text "2".
                ' Keep the three matched, or a value written through the setter may no longer be
                ' recognised by the getter. The path is relative to HKEY_USERS, so it reaches the
                ' .DEFAULT profile rather than the account running the program.
                Return MyClsBlnREG_SZ.RegIsSeted(".DEFAULT\Control Panel\Keyboard", "InitialKeyboardIndicators", "2")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.Users
                ' This setter only forwards Value with the same text the getter uses. What is
                ' stored for False is decided inside the Boolean helper.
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
                ' LogEvent and AutoReboot both point at ControlSet001 rather than
                ' CurrentControlSet, so they address that numbered control set directly. This call
                ' uses the overload whose first argument is True, the same one the setter below
                ' uses, and the two must stay on the same overload.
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
                ' Value is a Byte, so only 0 to 255 can be written here. That is also the range
                ' the getter can narrow back without throwing. For example, writing 3 stores 3 and
                ' reads back as 3.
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
                ' The comparison text here is "0", not "1". Both the getter and setter use it, so
                ' changing it means changing both calls together.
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
        Public Shared Sub ClearPrefetch()
            Try
                ' The prefetch folder is in the Windows folder, for example C:\Windows\prefetch\.
                ' The folder itself is deleted recursively, not just its contents. Any failure,
                ' such as a file in use, is swallowed.
                Directory.Delete(MyClsSysInfo.GetWinPath & "\prefetch\", True)
            Catch
            End Try
        End Sub
        ''' <summary>
        ''' IDE读写缓存控制
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Property IDE() As String
            Get
                Try
                    ' The return values of this first pair are discarded. After the pair, the
                    ' shared ObjRK is left on controller instance 0002, because each helper
                    ' assigns ObjRK to its own key.
                    blnIDE1()
                    blnIDE2()
                    ' blnIDE1 and blnIDE2 must run before this test, because blnNone1 and blnNone2
                    ' are set only inside those calls. The getter then calls them again for the
                    ' result.
                    If blnNone1 And blnNone2 Then
                        ' Returned when both flags are True, which blnIDE1 and blnIDE2 set when
                        ' their controller has both MasterDeviceType and SlaveDeviceType non-zero.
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
                ' Reached only when the Try body throws, since every branch inside it returns.
                Return ""
            End Get
            Set(ByVal Value As String)
                Try
                    Select Case Value
                        ' Only the text "True" takes this branch. "None", "False" or any other
                        ' text falls to Case Else and removes the overrides.
                        Case CStr(True)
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
                                ' If both detected types are non-zero, nothing is written for this
                                ' instance. That matches the state blnIDE1 reports through
                                ' blnNone1.
                                ObjRK.SetValue("UserSlaveDeviceType", 3)
                            End If
                            ' ObjRK is reassigned to instance 0002, and the same two-step check
                            ' runs again for the second controller. A change to the rule above has
                            ' to be repeated here.
                            ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0002", True)
                            If ObjRK.GetValue("MasterDeviceType") = 0 Then
                                ObjRK.SetValue("UserMasterDeviceType", 3)
                            ElseIf ObjRK.GetValue("SlaveDeviceType") = 0 Then
                                ObjRK.SetValue("UserSlaveDeviceType", 3)
                            End If
                        Case Else
                            ' Reopens instance 0001 for writing. This branch clears both override
                            ' names on both instances, whichever slot the True branch wrote
                            ' earlier.
                            ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0001", True)
                            ' DeleteValue with False does not throw when the value is absent, so
                            ' clearing a channel that was never set is harmless.
                            ObjRK.DeleteValue("UserMasterDeviceType", False)
                            ObjRK.DeleteValue("UserSlaveDeviceType", False)
                            ' Same clearing for instance 0002. If the 0001 key cannot be opened,
                            ' the exception is thrown before this point and instance 0002 is left
                            ' untouched.
                            ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0002", True)
                            ObjRK.DeleteValue("UserMasterDeviceType", False)
                            ObjRK.DeleteValue("UserSlaveDeviceType", False)
                    End Select
                Catch ex As Exception

                End Try
            End Set
        End Property
        ''' <summary>
        ''' Shared flag that only blnIDE1 assigns, and only ever to True. Once a call has seen both
        ''' device types non-zero on instance 0001, the flag stays True for later reads in the same
        ''' process.
        ''' </summary>
        Private Shared blnNone1 As Boolean
        ''' <summary>
        ''' When both MasterDeviceType and SlaveDeviceType are non-zero, this sets blnNone1 and
        ''' falls off the end, returning False. The IDE getter depends on that flag, not on this
        ''' return value.
        ''' </summary>
        Private Shared Function blnIDE1() As Boolean
            Try
                ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0001")
                ' GetValue returns Object, and the comparison converts it, so a missing
                ' MasterDeviceType gives Nothing, which compares as 0. And does not short-circuit,
                ' so both values are read even when the first test already fails.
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
        ''' <summary>
        ''' Counterpart of blnNone1 for controller instance 0002, assigned only by blnIDE2 and only
        ''' ever to True.
        ''' </summary>
        Private Shared blnNone2 As Boolean
        ''' <summary>
        ''' When the 0002 key cannot be opened, the exception is swallowed and the function ends
        ''' without a Return, so it yields False, the Boolean default.
        ''' </summary>
        Private Shared Function blnIDE2() As Boolean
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
                ' Opened read-only, while the setter reopens the same key with write access.
                ' Assigning the Object from GetValue to the Byte() result relies on the value
                ' being stored as binary.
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
                ' This group uses the RegIsSeted and SetRegValue overloads without a leading True,
                ' unlike LogEvent. The getter and setter of each property use the same overload,
                ' and that pairing must be kept.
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
                ' FontSmoothing is compared as the text "2" in both calls, while DragFullWindows
                ' below uses "1". Each property's getter and setter share one comparison text.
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
                ' ListviewAlphaSelect and ListviewWatermark follow the same Explorer\Advanced
                ' DWORD pattern as ListviewShadow, each with its own value name in both calls.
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
                ' This is the window animation value under WindowMetrics, stored as the text "1".
                ' MyClsPersonalSet has a separate MinAnimate that works on a bit of
                ' UserPreferencesMask instead.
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
                ' TaskbarAnimations also sits under Explorer\Advanced, the key that
                ' MyClsPersonalSet names ADV.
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
                ' A new ServiceControllerEx is built on each get and set, and none is kept between
                ' calls. This getter has no Try, unlike CloseIndexingService, so an exception from
                ' the controller reaches the caller.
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
        ''' 不开启索引服务(cisvc);011 OptimizationWizard 也经 Shared 成员调用
        ''' </summary>
        Public Shared Property CloseIndexingService() As Boolean
            Get
                Try
                    ' Only the exact text "Disabled" reads True. If the controller throws, the
                    ' Catch swallows it and the getter ends without a Return, so it yields False.
                    Return New ServiceControllerExtended.ServiceControllerEx("cisvc").StartupType = "Disabled"
                Catch ex As Exception
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Try
                    Dim mService As New ServiceControllerExtended.ServiceControllerEx("cisvc")
                    ' True disables the indexing service. False sets Manual rather than Automatic,
                    ' which differs from ThemesServiceEnabled, whose enable path writes Automatic.
                    If Value = True Then
                        mService.StartupType = "Disabled"
                    Else
                        mService.StartupType = "Manual"
                    End If
                Catch ex As Exception
                End Try
            End Set
        End Property
        ''' <summary>
        ''' 关闭WinXP的Zip文件夹功能:注销/注册 zipfldr.dll,状态记在配置值 CloseZIPFolder 中
        ''' </summary>
        Public Shared Property CloseZipFloder() As Boolean
            Get
                ' The state comes from the program's own config value, not from zipfldr.dll's
                ' registration, so it shows what was last set through this property. Any text
                ' other than exactly "True" reads False.
                Return CStr(MyClsOther.MyClsRegConfig.ReadRegConfig("CloseZIPFolder")) = "True"
            End Get
            Set(ByVal Value As Boolean)
                Try
                    If Value = True Then
                        ' /u unregisters the DLL, and /s suppresses regsvr32's message boxes.
                        ' Process.Start returns without waiting, so whether registration succeeded
                        ' is not known here.
                        Process.Start("regsvr32", "/u /s zipfldr.dll")
                    Else
                        Process.Start("regsvr32", "/s zipfldr.dll")
                    End If
                Catch
                End Try
                ' Written after the Try, so the config value changes even when regsvr32 could not
                ' be started. Value.ToString gives "True" or "False", the form the getter compares
                ' with.
                MyClsOther.MyClsRegConfig.WriteRegConfig("CloseZIPFolder", Value.ToString)
            End Set
        End Property
        ''' <summary>
        ''' 自动结束没有响应的任务
        ''' </summary>
        Public Property AutoEndTasks() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' The getter uses the Boolean helper comparing with "1", but the setter writes the
                ' text itself with the plain string helper. "1" for True must stay in step with
                ' that comparison.
                Return MyClsBlnREG_SZ.RegIsSeted("Control Panel\Desktop", "AutoEndTasks", "1")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                ' IIf evaluates both arms and returns Object. Both arms are string constants here,
                ' so the helper receives "1" or "0".
                MyClsREG_SZ.SetRegValue("Control Panel\Desktop", "AutoEndTasks", IIf(Value, "1", "0"))
            End Set
        End Property
        ''' <summary>
        ''' 禁止华生医生(Dr.Watson)自动调试:AeDebug 的 Auto 为 "0"
        ''' </summary>
        Public Property DrWatsonNoAuto() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_SZ.RegIsSeted("SOFTWARE\Microsoft\Windows NT\CurrentVersion\AeDebug", "Auto", "0")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                ' The mapping is inverted: True writes "0" and False writes "1". This matches the
                ' getter, which compares with "0".
                MyClsREG_SZ.SetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion\AeDebug", "Auto", IIf(Value, "0", "1"))
            End Set
        End Property
        ''' <summary>
        ''' 强制系统文件保留在物理内存中
        ''' </summary>
        Public Property DisablePagingExecutive() As Boolean
            Get
                MainRK = Registry.LocalMachine
                ' DisablePagingExecutive and LargeSystemCache sit under Memory Management with the
                ' Boolean DWORD helper. IoPageLockLimit, SecondLevelDataCache and
                ' DelSecondLevelDataCache use the same key.
                Return MyClsBlnREG_DWORD.RegIsSeted("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "DisablePagingExecutive")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "DisablePagingExecutive", Value)
            End Set
        End Property
        ''' <summary>
        ''' 加大系统缓存
        ''' </summary>
        Public Property LargeSystemCache() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "LargeSystemCache")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "LargeSystemCache", Value)
            End Set
        End Property
        ''' <summary>
        ''' 禁止系统使用页面文件:PagingFiles 为空;取消时恢复由系统管理大小的 C:\pagefile.sys
        ''' </summary>
        Public Property NoPagingFiles() As Boolean
            Get
                Try
                    ' Opened read-only into the shared ObjRK. If the key or the PagingFiles value
                    ' is missing, GetValue fails or the cast gives Nothing, the next step throws,
                    ' the Catch swallows it, and the getter yields False.
                    ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management")
                    ' Joining with no separator means the property reads True only when every
                    ' entry is empty. For example {""}, as the setter writes, joins to "" and
                    ' reads True, while {"C:\pagefile.sys 0 0"} reads False.
                    Return String.Join("", CType(ObjRK.GetValue("PagingFiles"), String())) = ""
                Catch ex As Exception
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Try
                    ' CreateSubKey opens the key for writing and creates it when absent, so no
                    ' separate write flag is needed as with OpenSubKey.
                    ObjRK = Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management")
                    If Value = True Then
                        ' A single empty string replaces the whole PagingFiles list, so entries
                        ' for every drive are removed, not only the one for drive C:.
                        ObjRK.SetValue("PagingFiles", New String() {""}, RegistryValueKind.MultiString)
                    Else
                        ' The restored entry is fixed to drive C: and is the only entry written.
                        ' Any other pagefile entries that existed before a True write are not
                        ' brought back.
                        ObjRK.SetValue("PagingFiles", New String() {"C:\pagefile.sys 0 0"}, RegistryValueKind.MultiString)
                    End If
                Catch ex As Exception
                End Try
            End Set
        End Property
        ''' <summary>
        ''' 禁止刷新NTFS最后访问时间
        ''' </summary>
        Public Property NtfsDisableLastAccessUpdate() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate", Value)
            End Set
        End Property
        ''' <summary>
        ''' 系统崩溃时自动重新启动
        ''' </summary>
        Public Property AutoReboot() As Boolean
            Get
                MainRK = Registry.LocalMachine
                ' AutoReboot shares ControlSet001\Control\CrashControl with LogEvent but uses the
                ' overload without the leading True.
                Return MyClsBlnREG_DWORD.RegIsSeted("SYSTEM\ControlSet001\Control\CrashControl", "AutoReboot")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SYSTEM\ControlSet001\Control\CrashControl", "AutoReboot", Value)
            End Set
        End Property
        ''' <summary>
        ''' 资源管理器崩溃时自动重启资源管理器
        ''' </summary>
        Public Property AutoRestartShell() As Boolean
            Get
                MainRK = Registry.LocalMachine
                ' AutoRestartShell is handled as a DWORD under Winlogon, the same key where
                ' ReportBootOk is handled as text.
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "AutoRestartShell")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "AutoRestartShell", Value)
            End Set
        End Property
        ''' <summary>
        ''' 启动自动最优化磁盘功能:Enable 为 "Y"/"N"
        ''' </summary>
        Public Property EnableBootoptimizefunction() As Boolean
            Get
                MainRK = Registry.LocalMachine
                ' Compared with "Y". The setter writes "Y" or "N" itself through the string
                ' helper, so the getter's text and the setter's True arm must match.
                Return MyClsBlnREG_SZ.RegIsSeted("SOFTWARE\Microsoft\Dfrg\BootOptimizeFunction", "Enable", "Y")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue("SOFTWARE\Microsoft\Dfrg\BootOptimizeFunction", "Enable", IIf(Value, "Y", "N"))
            End Set
        End Property
        ''' <summary>
        ''' 总是从内存中卸载无用的动态链接:AlwaysUnloadDLL 键的默认值为 "1"
        ''' </summary>
        Public Property AlwaysUnloadDll() As Boolean
            Get
                MainRK = Registry.LocalMachine
                ' The empty value name addresses the default, unnamed value of the AlwaysUnloadDLL
                ' key.
                Return MyClsBlnREG_SZ.RegIsSeted("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\AlwaysUnloadDLL", "", "1")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_SZ.SetRegValue("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\AlwaysUnloadDLL", "", "1", Value)
            End Set
        End Property
        ''' <summary>
        ''' 关闭服务等待的时间(毫秒)
        ''' </summary>
        Public Property WaitToKillServiceTimeout() As Integer
            Get
                MainRK = Registry.LocalMachine
                ' CInt parses the stored text, so an empty or non-numeric value throws out of the
                ' getter. There is no fallback like the one WheelScrollLines has. For example,
                ' "20000" gives 20000.
                Return CInt(MyClsREG_SZ.GetRegValue("SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout"))
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.LocalMachine
                ' The Integer is handed to the string helper as is. Whatever is stored must parse
                ' back with CInt for the getter to work.
                MyClsREG_SZ.SetRegValue("SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", Value)
            End Set
        End Property
        ''' <summary>
        ''' 关闭程序等待的时间(毫秒)
        ''' </summary>
        Public Property WaitToKillAppTimeout() As Integer
            Get
                MainRK = Registry.CurrentUser
                ' Same read pattern as WaitToKillServiceTimeout, but under HKEY_CURRENT_USER, so
                ' it affects only the account the program runs as.
                Return CInt(MyClsREG_SZ.GetRegValue("Control Panel\Desktop", "WaitToKillAppTimeout"))
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Control Panel\Desktop", "WaitToKillAppTimeout", Value)
            End Set
        End Property
        ''' <summary>
        ''' 关闭出错程序等待的时间(毫秒)
        ''' </summary>
        Public Property HungAppTimeout() As Integer
            Get
                MainRK = Registry.CurrentUser
                ' Also a per-user value converted with CInt, so text that CInt cannot parse throws
                ' here as well.
                Return CInt(MyClsREG_SZ.GetRegValue("Control Panel\Desktop", "HungAppTimeout"))
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Control Panel\Desktop", "HungAppTimeout", Value)
            End Set
        End Property
        ''' <summary>
        ''' NVIDIA显卡的驱动帮助服务:读取得到其服务名(没有时为 ""),写入服务名则禁用该服务
        ''' </summary>
        Public Property findNVIDIA() As String
            Get
                ' Only the presence of the NVSvc service key is tested. Its startup type is not
                ' read, so the name is returned even when the service is already disabled.
                If Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\NVSvc") IsNot Nothing Then Return "NVSvc"
                Return ""
            End Get
            Set(ByVal Value As String)
                Try
                    ' Value is taken as the service name. The empty string the getter returns when
                    ' no key is found can be assigned back, and any exception the controller
                    ' raises is swallowed.
                    Dim mService As New ServiceControllerExtended.ServiceControllerEx(Value)
                    mService.StartupType = "Disabled"
                Catch ex As Exception
                End Try
            End Set
        End Property
        ''' <summary>
        ''' 取消开机时的磁盘扫描:BootExecute 中没有 autocheck autochk *
        ''' </summary>
        Public Property BootExecute() As Boolean
            Get
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Session Manager")
                    ' Array.IndexOf matches the exact entry text, so any other spacing or letter
                    ' case counts as absent. For example {"autocheck autochk *"} gives 0 and reads
                    ' False, while {""} gives -1 and reads True. A missing value makes IndexOf
                    ' throw, and the getter yields False.
                    Return Array.IndexOf(CType(ObjRK.GetValue("BootExecute"), String()), "autocheck autochk *") < 0
                Catch ex As Exception
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Try
                    ObjRK = Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\Session Manager")
                    If Value = True Then
                        ' Writing one empty string replaces the whole BootExecute list, so every
                        ' entry is removed, not only the disk-check one.
                        ObjRK.SetValue("BootExecute", New String() {""}, RegistryValueKind.MultiString)
                    Else
                        ' False writes back exactly one entry. Other entries present before a True
                        ' write are not restored.
                        ObjRK.SetValue("BootExecute", New String() {"autocheck autochk *"}, RegistryValueKind.MultiString)
                    End If
                Catch ex As Exception
                End Try
            End Set
        End Property
        ''' <summary>
        ''' I/O页面锁定限制(字节)
        ''' </summary>
        Public Property IoPageLockLimit() As Integer
            Get
                MainRK = Registry.LocalMachine
                ' Converted with CInt after the DWORD helper read. Any Integer, including a
                ' negative one, is written back without a range check.
                Return CInt(MyClsREG_DWORD.GetRegValue("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "IoPageLockLimit"))
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.LocalMachine
                MyClsREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "IoPageLockLimit", Value)
            End Set
        End Property
        ''' <summary>
        ''' CPU二级缓存(KB)
        ''' </summary>
        Public Property SecondLevelDataCache() As Integer
            Get
                MainRK = Registry.LocalMachine
                ' Same key and value name as DelSecondLevelDataCache, which deletes the value this
                ' property writes.
                Return CInt(MyClsREG_DWORD.GetRegValue("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "SecondLevelDataCache"))
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.LocalMachine
                MyClsREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "SecondLevelDataCache", Value)
            End Set
        End Property
        ''' <summary>
        ''' 服务列表:推荐禁用的服务,及按用户情况可禁用的服务(文字, 服务名)
        ''' </summary>
        Private Shared ReadOnly RecommendServices As String(,) = { _
            {"Alerter", "Alerter"}, {"ClipBook", "ClipSrv"}, {"Messenger", "Messenger"}, _
            {"Remote Registry", "RemoteRegistry"}, {"Telnet", "TlntSvr"}, _
            {"NetMeeting Remote Desktop Sharing", "mnmsrvc"}, {"Error Reporting Service", "ERSvc"}}
        ''' <summary>
        ''' Each row of both tables is {label shown in the list, service name}. AddServices reads
        ''' column 0 as the label and column 1 as the service name, so the column order must be
        ''' kept.
        ''' </summary>
        Private Shared ReadOnly CustomServices As String(,) = { _
            {"I am a single user with one internet connection", "lanmanserver"}, _
            {"I do not use a printer", "Spooler"}, {"I do not use System Restore", "srservice"}, _
            {"I do not use Windows XP themes", "Themes"}, {"I do not search files with the Indexing Service", "cisvc"}}
        ''' <summary>
        ''' 列出已安装的服务:文字、启动类型、状态、服务名;已禁用的打勾
        ''' </summary>
        Public Sub GetService(ByVal livRecommend As ListView, ByVal livCustom As ListView)
            ' Items are appended and the lists are not cleared first, so calling this twice
            ' without clearing them adds every row again.
            AddServices(livRecommend, RecommendServices)
            AddServices(livCustom, CustomServices)
        End Sub
        Private Sub AddServices(ByVal liv As ListView, ByVal services As String(,))
            ' GetUpperBound(0) is the last row index. The seven-row RecommendServices runs i from
            ' 0 to 6, and the five-row CustomServices from 0 to 4.
            For i As Integer = 0 To services.GetUpperBound(0)
                Dim mService As New ServiceControllerExtended.ServiceControllerEx(services(i, 1))
                ' StartupType is read once and reused for the column, the check box and the empty
                ' test.
                Dim strStartup As String = mService.StartupType
                ' An empty startup type skips the row entirely, so a list can hold fewer rows than
                ' its table.
                If strStartup <> "" Then
                    ' Column order is label, startup type, status text, service name.
                    ObjLVI = New ListViewItem(New String() {services(i, 0), strStartup, mService.Status.ToString, services(i, 1)})
                    ' Only "Disabled" checks the box. Manual and Automatic both leave it
                    ' unchecked.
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
                ' The Services key is opened read-only into ObjRK. Write access is not needed,
                ' because the change goes through ServiceControllerEx.
                ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services")
                ' When strService is not a subkey name, it is treated as a display name, and each
                ' service's DisplayName is compared with it. The first match replaces strService
                ' with that key name. With no match, strService is passed on unchanged.
                If ObjRK.OpenSubKey(strService) Is Nothing Then
                    For Each strName As String In ObjRK.GetSubKeyNames
                        ' The "" default keeps CStr away from Nothing for services without a
                        ' DisplayName. The colon puts both statements in the Then part, so Exit
                        ' For runs only after a match.
                        If CStr(ObjRK.OpenSubKey(strName).GetValue("DisplayName", "")) = strService Then strService = strName : Exit For
                    Next
                End If
                Dim mService As New ServiceControllerExtended.ServiceControllerEx(strService)
                ' strStartup is passed through as text. Other code in this class uses "Disabled",
                ' "Manual" and "Automatic". Any exception, such as one for an unknown name, is
                ' swallowed.
                mService.StartupType = strStartup
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' 服务的描述
        ''' </summary>
        Public Function ServiceDescription(ByVal strService As String) As String
            MainRK = Registry.LocalMachine
            ' strService is appended to the path as given, so it must be the key name. SetService
            ' resolves display names, but this method does not.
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
                ' NoLowDiskSpaceChecks sits under the per-user Policies\Explorer key, the same key
                ' later named POL, yet it calls the helper directly rather than through
                ' ShowSMOtherItems.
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
                ' The setter has no Try of its own, unlike the getter.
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
                ' EventLog uses the True-first overload in both calls, like LogEvent. Keep the
                ' pair on the same overload.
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
                ' Reached only when DisableStatusMessages is not 1, so from here the result
                ' depends on VerboseStatus alone.
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\Windows\CurrentVersion\policies\System", "VerboseStatus")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                ' DisableStatusMessages is removed only when enabling. Disabling writes
                ' VerboseStatus alone and leaves any DisableStatusMessages as it was.
                If Value Then MainRK.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\policies\System", True).DeleteValue("DisableStatusMessages", False)
                ' The delete runs before VerboseStatus is written, so an enabling call leaves no
                ' DisableStatusMessages behind to override the value just written.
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
                        ' False writes 0 rather than deleting the value.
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
                ' Search Assistant is a per-user key, and the Boolean DWORD helper is used in both
                ' directions.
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
                ' ContentIndex is under HKEY_LOCAL_MACHINE, so this setting applies machine-wide
                ' rather than to one account.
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
                ' The path is typed in mixed case. Registry key names are case-insensitive, so it
                ' reaches the same key as the SYSTEM\CurrentControlSet spelling used elsewhere.
                ' Both calls use the True-first overload.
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
                ' PersistBrowsers sits under Explorer\Advanced, the key that ADV names below, but
                ' the path is spelled out here.
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "PersistBrowsers")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "PersistBrowsers", Value)
            End Set
        End Property
#Region "资源管理器"
        ''' <summary>
        ''' EXP is the per-user Explorer key used with Registry.CurrentUser. ADV extends it with
        ''' \Advanced, and POL is the separate per-user Explorer policies key.
        ''' </summary>
        Private Const EXP As String = "Software\Microsoft\Windows\CurrentVersion\Explorer"
        Private Const ADV As String = EXP & "\Advanced"
        ''' <summary>
        ''' ShowSMOtherItems reads and writes under POL, so every wrapper that calls
        ''' ShowSMOtherItems lands here.
        ''' </summary>
        Private Const POL As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        ''' <summary>
        ''' NTFS 压缩(AltColor)或加密(AltEncryptionColor)文件的显示颜色(REG_BINARY R,G,B,0);未设置时为系统默认的蓝色/绿色
        ''' </summary>
        Default Public Property Item(ByVal ColorName As String) As Color
            Get
                Try
                    ' GetValue returns Object, and the assignment to Byte() holds only for a
                    ' binary value. A missing key or value, a value of another type, or fewer than
                    ' three bytes throws, and the Catch supplies the default color.
                    Dim b() As Byte = Registry.CurrentUser.OpenSubKey(EXP).GetValue(ColorName)
                    ' Only the first three bytes are used, as red, green and blue. The fourth byte
                    ' the setter writes is ignored. For example, {0, 0, 255, 0} gives pure blue.
                    Return Color.FromArgb(b(0), b(1), b(2))
                Catch
                    ' Any name other than "AltColor" falls back to green, not only
                    ' "AltEncryptionColor".
                    If ColorName = "AltColor" Then Return Color.Blue Else Return Color.Green
                End Try
            End Get
            Set(ByVal Value As Color)
                ' CreateSubKey makes the Explorer key when it is missing. The alpha of Value is
                ' dropped and a trailing 0 is written, giving four bytes. There is no Try, so a
                ' write failure reaches the caller.
                Registry.CurrentUser.CreateSubKey(EXP).SetValue(ColorName, New Byte() {Value.R, Value.G, Value.B, 0}, RegistryValueKind.Binary)
            End Set
        End Property
        ''' <summary>
        ''' 单击模式下文件或文件夹的链接颜色("R G B");未设置时为系统默认的深蓝
        ''' </summary>
        Public Property HotTracking() As Color
            Get
                MainRK = Registry.CurrentUser
                ' Split uses single spaces, so "0 0 128" gives three parts. Two spaces in a row
                ' give an empty part, which CInt cannot convert.
                Dim s() As String = MyClsREG_SZ.GetRegValue("Control Panel\Colors", "HotTrackingColor").Split(" "c)
                ' Fewer than three parts falls back to navy 0, 0, 128. An empty value also lands
                ' here, since splitting "" gives one empty part.
                If s.Length < 3 Then Return Color.FromArgb(0, 0, 128)
                ' Parts after the third are ignored, and a number outside 0 to 255 makes FromArgb
                ' throw.
                Return Color.FromArgb(CInt(s(0)), CInt(s(1)), CInt(s(2)))
            End Get
            Set(ByVal Value As Color)
                MainRK = Registry.CurrentUser
                ' Byte values join as decimal text, so red 255, green 0, blue 0 is stored as "255
                ' 0 0", the layout the getter splits.
                MyClsREG_SZ.SetRegValue("Control Panel\Colors", "HotTrackingColor", Value.R & " " & Value.G & " " & Value.B)
            End Set
        End Property
        ''' <summary>
        ''' 记住 1000 个(默认 400 个)文件夹的视图设置
        ''' </summary>
        Public Property ShellNoRoam() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' CStr turns the returned value into text for the comparison, so only exactly 1000
                ' reads True. A stored 400, or any other size, reads False.
                Return CStr(MyClsREG_DWORD.GetRegValue("Software\Microsoft\Windows\ShellNoRoam", "BagMRU Size")) = "1000"
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                ' IIf evaluates both arms and returns Object. True writes 1000 and False writes
                ' 400.
                MyClsREG_DWORD.SetRegValue("Software\Microsoft\Windows\ShellNoRoam", "BagMRU Size", IIf(Value, 1000, 400))
            End Set
        End Property
        ''' <summary>
        ''' 浏览器自动文本完成
        ''' </summary>
        Public Property AppendCompletion() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' Compared with the lower-case text "yes" under EXP\AutoComplete, the same text
                ' the setter passes.
                Return MyClsBlnREG_SZ.RegIsSeted(EXP & "\AutoComplete", "Append Completion", "yes")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_SZ.SetRegValue(EXP & "\AutoComplete", "Append Completion", "yes", Value)
            End Set
        End Property
        ''' <summary>
        ''' 驱动器盘符的位置:0 默认,1 网络驱动器盘符在前,4 所有盘符在前,2 不显示
        ''' </summary>
        Public Property ShowDriveLettersFirst() As Integer
            Get
                MainRK = Registry.CurrentUser
                ' Written as given. The summary's values 0, 1, 2 and 4 are not checked here.
                Return CInt(MyClsREG_DWORD.GetRegValue(EXP, "ShowDriveLettersFirst"))
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.CurrentUser
                MyClsREG_DWORD.SetRegValue(EXP, "ShowDriveLettersFirst", Value)
            End Set
        End Property
        ''' <summary>
        ''' 缩略图尺寸(像素)
        ''' </summary>
        Public Property ThumbnailSize() As Integer
            Get
                MainRK = Registry.CurrentUser
                ' Size and quality are plain Integers under EXP, with no range check in either
                ' direction.
                Return CInt(MyClsREG_DWORD.GetRegValue(EXP, "ThumbnailSize"))
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.CurrentUser
                MyClsREG_DWORD.SetRegValue(EXP, "ThumbnailSize", Value)
            End Set
        End Property
        ''' <summary>
        ''' 缩略图质量(百分比)
        ''' </summary>
        Public Property ThumbnailQuality() As Integer
            Get
                MainRK = Registry.CurrentUser
                Return CInt(MyClsREG_DWORD.GetRegValue(EXP, "ThumbnailQuality"))
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.CurrentUser
                MyClsREG_DWORD.SetRegValue(EXP, "ThumbnailQuality", Value)
            End Set
        End Property
        ''' <summary>
        ''' 不生成 Thumbs.db
        ''' </summary>
        Public Property DisableThumbnailCache() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' Unlike the two values above, this one sits under ADV and goes through the
                ' Boolean helper.
                Return MyClsBlnREG_DWORD.RegIsSeted(ADV, "DisableThumbnailCache")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(ADV, "DisableThumbnailCache", Value)
            End Set
        End Property
#End Region
#Region "开始菜单"
        ''' <summary>
        ''' 菜单显示延迟(毫秒)
        ''' </summary>
        Public Property MenuShowDelay() As String
            Get
                MainRK = Registry.CurrentUser
                ' Kept as text, so the caller supplies the delay as a string such as "400", and
                ' nothing checks that it is a number.
                Return MyClsREG_SZ.GetRegValue("Control Panel\Desktop", "MenuShowDelay")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Control Panel\Desktop", "MenuShowDelay", Value)
            End Set
        End Property
        ''' <summary>
        ''' 开始菜单项目是否显示(Explorer\Advanced 下的 DWORD,0 为不显示,未设置为系统默认的显示;显示时写入 ShowValue)
        ''' </summary>
        Public Property ShowSMItems(ByVal ValueName As String, ByVal ShowValue As Integer) As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' Only the text "0" reads as hidden. Any other stored value reads as shown.
                Return CStr(MyClsREG_DWORD.GetRegValue(ADV, ValueName)) <> "0"
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                ' Hidden always writes 0, while shown writes the caller's ShowValue, so different
                ' items can store different shown numbers. For example, ShowValue 2 with Value
                ' True writes 2.
                MyClsREG_DWORD.SetRegValue(ADV, ValueName, IIf(Value, ShowValue, 0))
            End Set
        End Property
        ''' <summary>
        ''' 开始菜单的"No…"类策略(所有程序、注销、关机)
        ''' </summary>
        Public Property ShowSMOtherItems(ByVal ValueName As String) As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' Shared by many wrappers below. Each passes one policy value name under POL and
                ' relies on this accessor to set MainRK first.
                Return MyClsBlnREG_DWORD.RegIsSeted(POL, ValueName)
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(POL, ValueName, Value)
            End Set
        End Property
        ''' <summary>
        ''' 开始菜单顶部不显示用户名
        ''' </summary>
        Public Property NoUserNameInStartMenu() As Boolean
            Get
                ' NoUserNameInStartMenu and the wrappers like it add no logic of their own. Each
                ' forwards to ShowSMOtherItems with a fixed value name.
                Return ShowSMOtherItems("NoUserNameInStartMenu")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("NoUserNameInStartMenu") = Value
            End Set
        End Property
        ''' <summary>
        ''' 不显示常用程序列表
        ''' </summary>
        Public Property NoStartMenuMFUprogramsList() As Boolean
            Get
                Return ShowSMOtherItems("NoStartMenuMFUprogramsList")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("NoStartMenuMFUprogramsList") = Value
            End Set
        End Property
        ''' <summary>
        ''' 禁止在开始菜单中拖拽及右击
        ''' </summary>
        Public Property NoChangeStartMenu() As Boolean
            Get
                Return ShowSMOtherItems("NoChangeStartMenu")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("NoChangeStartMenu") = Value
            End Set
        End Property
        ''' <summary>
        ''' 单列(滚动)显示所有程序
        ''' </summary>
        Public Property Start_ScrollPrograms() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' Start_ScrollPrograms is under ADV and uses the Boolean helper, not ShowSMItems
                ' with its caller-chosen shown value.
                Return MyClsBlnREG_DWORD.RegIsSeted(ADV, "Start_ScrollPrograms")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(ADV, "Start_ScrollPrograms", Value)
            End Set
        End Property
        ''' <summary>
        ''' 禁止更改"我的文档"的位置
        ''' </summary>
        Public Property DisablePersonalDirChange() As Boolean
            Get
                ' DisablePersonalDirChange is also stored under POL through the same wrapper
                ' pattern.
                Return ShowSMOtherItems("DisablePersonalDirChange")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("DisablePersonalDirChange") = Value
            End Set
        End Property
        ''' <summary>
        ''' 菜单平滑卷动
        ''' </summary>
        Public Property SmoothScroll() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' SmoothScroll is a DWORD under Control Panel\Desktop, while FontSmoothing,
                ' MenuShowDelay and others under that key are handled as text.
                Return MyClsBlnREG_DWORD.RegIsSeted("Control Panel\Desktop", "SmoothScroll")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Control Panel\Desktop", "SmoothScroll", Value)
            End Set
        End Property
        ''' <summary>
        ''' 关闭菜单动画(UserPreferencesMask 第 1 位清零);与 MyClsSysSpeed.MinAnimate(窗口动画)不同
        ''' </summary>
        Public Property MinAnimate() As Boolean
            Get
                Try
                    ' Tests bit 1 (value 2) of the first byte, and a clear bit reads True. For
                    ' example, a first byte of 0x9E has that bit set (0x9E And 2 = 2), so it reads
                    ' False.
                    Dim b() As Byte = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop").GetValue("UserPreferencesMask")
                    Return (b(0) And 2) = 0
                Catch
                    ' A missing key or value, or an empty array, falls back to False.
                    Return False
                End Try
            End Get
            Set(ByVal Value As Boolean)
                ' CreateSubKey gives a writable key and creates it if absent. This setter has no
                ' Try.
                Dim rk As RegistryKey = Registry.CurrentUser.CreateSubKey("Control Panel\Desktop")
                ' 未设置时取 Windows 的默认掩码 0x80003E9E
                Dim b() As Byte = rk.GetValue("UserPreferencesMask", New Byte() {&H9E, &H3E, 0, &H80})
                ' Only bit 1 of byte 0 changes, and every other bit and byte goes back as read.
                ' For example, 0x9E with Value True becomes 0x9C, and 0x9C with Value False
                ' becomes 0x9E.
                If Value Then b(0) = b(0) And Not CByte(2) Else b(0) = b(0) Or CByte(2)
                ' The whole array is written back as REG_BINARY, including the default mask when
                ' no value existed. MyClsSysSpeed.UserPreferencesMask writes this same value as a
                ' whole array, so the two can overwrite each other's bits.
                rk.SetValue("UserPreferencesMask", b, RegistryValueKind.Binary)
            End Set
        End Property
        ''' <summary>
        ''' "我最近的文档"保存的项目数(0 为未设置,系统默认 15)
        ''' </summary>
        Public Property MaxRecentDocs() As Byte
            Get
                MainRK = Registry.CurrentUser
                ' Narrowed to Byte, so a stored count above 255 throws out of the getter.
                Return CType(MyClsREG_DWORD.GetRegValue(POL, "MaxRecentDocs"), Byte)
            End Get
            Set(ByVal Value As Byte)
                MainRK = Registry.CurrentUser
                MyClsREG_DWORD.SetRegValue(POL, "MaxRecentDocs", Value)
            End Set
        End Property
#End Region
#Region "桌面"
        ''' <summary>
        ''' 桌面右下角显示版本号
        ''' </summary>
        Public Property PaintDesktopVersion() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' PaintDesktopVersion uses the Boolean DWORD helper under Control Panel\Desktop.
                Return MyClsBlnREG_DWORD.RegIsSeted("Control Panel\Desktop", "PaintDesktopVersion")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Control Panel\Desktop", "PaintDesktopVersion", Value)
            End Set
        End Property
        ''' <summary>
        ''' 去掉快捷方式的小箭头(删除 HKCR\lnkfile 的 IsShortcut)
        ''' </summary>
        Public Property NoIsShortcut() As Boolean
            Get
                Try
                    ' True when IsShortcut is absent. A missing lnkfile key throws here, the Catch
                    ' swallows it, and the getter ends without a Return, yielding False.
                    Return Registry.ClassesRoot.OpenSubKey("lnkfile").GetValue("IsShortcut") Is Nothing
                Catch
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Try
                    If Value Then
                        ' Writing under HKEY_CLASSES_ROOT needs write access to that key. Any
                        ' failure is swallowed, and nothing changes.
                        Registry.ClassesRoot.OpenSubKey("lnkfile", True).DeleteValue("IsShortcut", False)
                    Else
                        ' Restores IsShortcut as an empty string value. The getter checks only
                        ' that the value exists, not what it holds.
                        Registry.ClassesRoot.OpenSubKey("lnkfile", True).SetValue("IsShortcut", "")
                    End If
                Catch
                End Try
            End Set
        End Property
        ''' <summary>
        ''' 新建快捷方式不加"快捷方式"字样(Explorer 的 link = 00 00 00 00)
        ''' </summary>
        Public Property Link() As Boolean
            Get
                Try
                    ' Read from EXP under HKEY_CURRENT_USER, so it affects only the current
                    ' account.
                    Dim b() As Byte = Registry.CurrentUser.OpenSubKey(EXP).GetValue("link")
                    ' Only the first byte is checked, so {0, 0, 0, 0} reads True. A missing value
                    ' leaves b as Nothing, indexing it throws, and the Catch returns False.
                    Return b(0) = 0
                Catch
                    Return False
                End Try
            End Get
            Set(ByVal Value As Boolean)
                If Value Then
                    Registry.CurrentUser.CreateSubKey(EXP).SetValue("link", New Byte() {0, 0, 0, 0}, RegistryValueKind.Binary)
                Else
                    ' Clearing deletes the value rather than writing a non-zero array, so the
                    ' getter then reads False through the Catch.
                    Registry.CurrentUser.CreateSubKey(EXP).DeleteValue("link", False)
                End If
            End Set
        End Property
        ''' <summary>
        ''' 禁止快捷方式显示提示(ShowInfoTip = 0)
        ''' </summary>
        Public Property ShowInfoTip() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' Uses the True-first overload, as TaskbarGlomming does. The getter and setter
                ' must keep the same overload and value name.
                Return MyClsBlnREG_DWORD.RegIsSeted(True, ADV, "ShowInfoTip")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(True, ADV, "ShowInfoTip", Value)
            End Set
        End Property
        ''' <summary>
        ''' 禁止更改墙纸
        ''' </summary>
        Public Property NoChangingWallPaper() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' NoChangingWallPaper is under Policies\ActiveDesktop, a different policy key from
                ' POL, so it calls the helper directly instead of going through ShowSMOtherItems.
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Policies\ActiveDesktop", "NoChangingWallPaper")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Policies\ActiveDesktop", "NoChangingWallPaper", Value)
            End Set
        End Property
        ''' <summary>
        ''' 隐藏桌面图标
        ''' </summary>
        Public Property NoDesktop() As Boolean
            Get
                ' Forwards to ShowSMOtherItems, so NoDesktop is stored under POL like the Start
                ' menu policies.
                Return ShowSMOtherItems("NoDesktop")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("NoDesktop") = Value
            End Set
        End Property
        ''' <summary>
        ''' 屏蔽桌面清理向导
        ''' </summary>
        Public Property NoDesktopCleanupWizard() As Boolean
            Get
                Return ShowSMOtherItems("NoDesktopCleanupWizard")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("NoDesktopCleanupWizard") = Value
            End Set
        End Property
        ''' <summary>
        ''' 禁用"显示"控制面板
        ''' </summary>
        Public Property NoDispCPL() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' NoDispCPL is under the per-user Policies\System key, not POL, so it calls the
                ' helper directly.
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoDispCPL")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Policies\System", "NoDispCPL", Value)
            End Set
        End Property
        ''' <summary>
        ''' 退出时不保存桌面设置
        ''' </summary>
        Public Property NoSaveSettings() As Boolean
            Get
                Return ShowSMOtherItems("NoSaveSettings")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("NoSaveSettings") = Value
            End Set
        End Property
        ''' <summary>
        ''' 桌面与资源管理器使用独立进程
        ''' </summary>
        Public Property DesktopProcess() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' DesktopProcess uses EXP itself, not ADV.
                Return MyClsBlnREG_DWORD.RegIsSeted(EXP, "DesktopProcess")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(EXP, "DesktopProcess", Value)
            End Set
        End Property
#End Region
#Region "任务栏和通知区域"
        ''' <summary>
        ''' 缩小任务栏按钮(WindowMetrics 的 MinWidth)
        ''' </summary>
        Public Property MinWidth() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' The compared text is "-255", sign included, in both calls.
                Return MyClsBlnREG_SZ.RegIsSeted("Control Panel\Desktop\WindowMetrics", "MinWidth", "-255")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_SZ.SetRegValue("Control Panel\Desktop\WindowMetrics", "MinWidth", "-255", Value)
            End Set
        End Property
        ''' <summary>
        ''' 禁用"分组相似任务栏按钮"(TaskbarGlomming = 0)
        ''' </summary>
        Public Property TaskbarGlomming() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' Same True-first overload as ShowInfoTip, under ADV.
                Return MyClsBlnREG_DWORD.RegIsSeted(True, ADV, "TaskbarGlomming")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(True, ADV, "TaskbarGlomming", Value)
            End Set
        End Property
        ''' <summary>
        ''' 显示通知区域的所有图标
        ''' </summary>
        Public Property NoAutoTrayNotify() As Boolean
            Get
                ' Forwards NoAutoTrayNotify to ShowSMOtherItems, so it is stored under POL.
                Return ShowSMOtherItems("NoAutoTrayNotify")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("NoAutoTrayNotify") = Value
            End Set
        End Property
        ''' <summary>
        ''' 禁用"锁定任务栏"
        ''' </summary>
        Public Property LockTaskbar() As Boolean
            Get
                Return ShowSMOtherItems("LockTaskbar")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("LockTaskbar") = Value
            End Set
        End Property
        ''' <summary>
        ''' 取消气球提示
        ''' </summary>
        Public Property NoSMBalloonTip() As Boolean
            Get
                Return ShowSMOtherItems("NoSMBalloonTip")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("NoSMBalloonTip") = Value
            End Set
        End Property
        ''' <summary>
        ''' 隐藏时钟
        ''' </summary>
        Public Property HideClock() As Boolean
            Get
                Return ShowSMOtherItems("HideClock")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("HideClock") = Value
            End Set
        End Property
        ''' <summary>
        ''' 隐藏通知区域的所有图标
        ''' </summary>
        Public Property NoTrayItemsDisplay() As Boolean
            Get
                Return ShowSMOtherItems("NoTrayItemsDisplay")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("NoTrayItemsDisplay") = Value
            End Set
        End Property
        ''' <summary>
        ''' 任务栏不显示工具栏
        ''' </summary>
        Public Property NoToolbarsOnTaskbar() As Boolean
            Get
                Return ShowSMOtherItems("NoToolbarsOnTaskbar")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("NoToolbarsOnTaskbar") = Value
            End Set
        End Property
        ''' <summary>
        ''' 开始分组所需的窗口数
        ''' </summary>
        Public Property TaskbarGroupSize() As Integer
            Get
                MainRK = Registry.CurrentUser
                ' A plain Integer under ADV. Any value is written without a check.
                Return CInt(MyClsREG_DWORD.GetRegValue(ADV, "TaskbarGroupSize"))
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.CurrentUser
                MyClsREG_DWORD.SetRegValue(ADV, "TaskbarGroupSize", Value)
            End Set
        End Property
        ''' <summary>
        ''' 屏蔽任务栏及开始按钮的右键菜单
        ''' </summary>
        Public Property NoTrayContextMenu() As Boolean
            Get
                Return ShowSMOtherItems("NoTrayContextMenu")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("NoTrayContextMenu") = Value
            End Set
        End Property
        ''' <summary>
        ''' 不在通知区域显示音量图标(HideSCAVolume)
        ''' </summary>
        Public Property ShowVolumeIcon() As Boolean
            Get
                ' True sets the HideSCAVolume policy under POL through ShowSMOtherItems.
                Return ShowSMOtherItems("HideSCAVolume")
            End Get
            Set(ByVal Value As Boolean)
                ShowSMOtherItems("HideSCAVolume") = Value
            End Set
        End Property
        ''' <summary>
        ''' ALT+TAB 窗口的行数
        ''' </summary>
        Public Property CoolSwitchRows() As String
            Get
                MainRK = Registry.CurrentUser
                ' Both ALT+TAB values are read and written as text, with no check that they are
                ' numbers.
                Return MyClsREG_SZ.GetRegValue("Control Panel\Desktop", "CoolSwitchRows")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Control Panel\Desktop", "CoolSwitchRows", Value)
            End Set
        End Property
        ''' <summary>
        ''' ALT+TAB 窗口的列数
        ''' </summary>
        Public Property CoolSwitchColumns() As String
            Get
                MainRK = Registry.CurrentUser
                Return MyClsREG_SZ.GetRegValue("Control Panel\Desktop", "CoolSwitchColumns")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Control Panel\Desktop", "CoolSwitchColumns", Value)
            End Set
        End Property
        ''' <summary>
        ''' 把时间格式(International 的 sTimeFormat)分成引号中的文字说明及时间格式
        ''' </summary>
        Public Sub GetsTimeFormat(ByVal txtText As TextBox, ByVal cboFormat As ComboBox)
            MainRK = Registry.CurrentUser
            ' sTimeFormat is read as text from HKEY_CURRENT_USER\Control Panel\International.
            Dim s As String = MyClsREG_SZ.GetRegValue("Control Panel\International", "sTimeFormat")
            ' A leading quote with a closing quote after it marks a text prefix. For example,
            ' "'Now' HH:mm:ss" has its closing quote at index 4, so the text box gets "Now" and
            ' the combo gets "HH:mm:ss" after Trim. An unclosed quote such as "'abc" fails the
            ' test and goes to the combo whole.
            If s.StartsWith("'") AndAlso s.IndexOf("'", 1) > 0 Then
                txtText.Text = s.Substring(1, s.IndexOf("'", 1) - 1)
                ' Everything after the closing quote is kept as the format, and Trim removes the
                ' space that SetsTimeFormat inserts.
                s = s.Substring(s.IndexOf("'", 1) + 1).Trim
            Else
                ' Without a quoted prefix, the text box is cleared and the whole string goes to
                ' the combo.
                txtText.Text = ""
            End If
            cboFormat.Text = s
        End Sub
        ''' <summary>
        ''' 文字说明(加引号)+ 时间格式写入 sTimeFormat
        ''' </summary>
        Public Sub SetsTimeFormat(ByVal strText As String, ByVal strFormat As String)
            MainRK = Registry.CurrentUser
            ' A quoted prefix and one space are added only when strText is non-empty. For example,
            ' "Now" and "HH:mm:ss" give "'Now' HH:mm:ss", which GetsTimeFormat splits back. Empty
            ' text writes the format alone.
            If strText <> "" Then strFormat = "'" & strText & "' " & strFormat
            MyClsREG_SZ.SetRegValue("Control Panel\International", "sTimeFormat", strFormat)
        End Sub
#End Region
        ''' <summary>
        ''' 登录画面的背景图(.DEFAULT 用户的墙纸)
        ''' </summary>
        Public Property WinlogonWallpaper() As String
            Get
                MainRK = Registry.Users
                ' The .DEFAULT profile under HKEY_USERS is used, not the current user's Desktop
                ' key, so this setting is separate from the user's own wallpaper. The path is
                ' stored as text with no check that the file exists.
                Return MyClsREG_SZ.GetRegValue(".DEFAULT\Control Panel\Desktop", "Wallpaper")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.Users
                MyClsREG_SZ.SetRegValue(".DEFAULT\Control Panel\Desktop", "Wallpaper", Value)
            End Set
        End Property
    End Class
#End Region

End Module
