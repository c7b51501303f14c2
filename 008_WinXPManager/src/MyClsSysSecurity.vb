Imports Microsoft.Win32

Partial Module MyCls
#Region "系统安全"
    ''' <summary>
    ''' 系统安全:系统限制、控制面板、登录设置、升级及错误汇报、驱动器及程序、文件及文件夹、隐私的注册表策略
    ''' </summary>
    Public Class MyClsSysSecurity
        Private Const PolExplorer As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Private Const PolSystem As String = "Software\Microsoft\Windows\CurrentVersion\Policies\System"
        Private Const Winlogon As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon"
        Private Const UserList As String = Winlogon & "\SpecialAccounts\UserList"

#Region "系统限制"
        '禁用所有驱动器的自动播放功能(255:全部禁用;145:Windows默认)
        Public Property NoDriveTypeAutoRun() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return CStr(MyClsREG_DWORD.GetRegValue(PolExplorer, "NoDriveTypeAutoRun")) = "255"
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsREG_DWORD.SetRegValue(PolExplorer, "NoDriveTypeAutoRun", IIf(Value, 255, 145))
            End Set
        End Property
        '禁用所有管理控制台(MMC)程序
        Public Property RestrictToPermittedSnapins() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Policies\Microsoft\MMC", "RestrictToPermittedSnapins")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Policies\Microsoft\MMC", "RestrictToPermittedSnapins", Value)
            End Set
        End Property
        '关机后清除页面文件
        Public Property ClearPageFileAtShutdown() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "ClearPageFileAtShutdown")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "ClearPageFileAtShutdown", Value)
            End Set
        End Property
        '禁止编辑注册表
        Public Property DisableRegistryTools() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted(PolSystem, "DisableRegistryTools")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(PolSystem, "DisableRegistryTools", Value)
            End Set
        End Property
        '强制不显示隐藏的文件和文件夹("显示所有文件"选项失效,CheckedValue 为 0)
        Public Property NoShowAllHiddenFile() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced\Folder\Hidden\SHOWALL", "CheckedValue")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced\Folder\Hidden\SHOWALL", "CheckedValue", Value)
            End Set
        End Property
        '禁止使用*.Reg文件(双击时用记事本打开,不再导入)
        Public Property DisableRegFile() As Boolean
            Get
                MainRK = Registry.ClassesRoot
                Return MyClsREG_SZ.GetRegValue("regfile\shell\open\command", "").StartsWith("notepad.exe")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.ClassesRoot
                MyClsREG_SZ.SetRegValue("regfile\shell\open\command", "", IIf(Value, "notepad.exe ""%1""", "regedit.exe ""%1"""))
            End Set
        End Property
        '系统启动时不处理Autoexec.bat
        Public Property ParseAutoexec() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_SZ.RegIsSeted("Software\Microsoft\Windows NT\CurrentVersion\Winlogon", "ParseAutoexec", "0")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Software\Microsoft\Windows NT\CurrentVersion\Winlogon", "ParseAutoexec", IIf(Value, "0", "1"))
            End Set
        End Property
        '禁用任务管理器
        Public Property DisableTaskMgr() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted(PolSystem, "DisableTaskMgr")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(PolSystem, "DisableTaskMgr", Value)
            End Set
        End Property
        '禁止运行命令解释器(DisableCMD 为 2:只禁 Dos 窗口;为 1:连同批处理文件)
        Public Property DisableCMD() As Boolean
            Get
                Return GetDisableCMD() = 2
            End Get
            Set(ByVal Value As Boolean)
                SetDisableCMD(2, Value)
            End Set
        End Property
        Public Property DisableCMDAndBAT() As Boolean
            Get
                Return GetDisableCMD() = 1
            End Get
            Set(ByVal Value As Boolean)
                SetDisableCMD(1, Value)
            End Set
        End Property
        Private Function GetDisableCMD() As Integer
            MainRK = Registry.CurrentUser
            Return CInt(MyClsREG_DWORD.GetRegValue("Software\Policies\Microsoft\Windows\System", "DisableCMD"))
        End Function
        '两项共用一个值:取消时只清除自己写入的值
        Private Sub SetDisableCMD(ByVal intData As Integer, ByVal Value As Boolean)
            MainRK = Registry.CurrentUser
            If Value Then
                MyClsREG_DWORD.SetRegValue("Software\Policies\Microsoft\Windows\System", "DisableCMD", intData)
            ElseIf GetDisableCMD() = intData Then
                MyClsREG_DWORD.SetRegValue("Software\Policies\Microsoft\Windows\System", "DisableCMD", 0)
            End If
        End Sub
        '禁用键盘上的 Win 键(键盘扫描码映射:左右 Win 键映射为空)
        Public Property ScancodeMap() As Boolean
            Get
                Try
                    Return Not Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout").GetValue("Scancode Map") Is Nothing
                Catch
                    Return False
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Try
                    ObjRK = Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")
                    If Value Then
                        ObjRK.SetValue("Scancode Map", New Byte() {0, 0, 0, 0, 0, 0, 0, 0, 3, 0, 0, 0, 0, 0, &H5B, &HE0, 0, 0, &H5C, &HE0, 0, 0, 0, 0}, RegistryValueKind.Binary)
                    Else
                        ObjRK.DeleteValue("Scancode Map", False)
                    End If
                Catch
                End Try
            End Set
        End Property
        '禁止启动时按住Shift屏蔽自动运行程序
        Public Property IgnoreShiftOveride() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_SZ.RegIsSeted("Software\Microsoft\Windows NT\CurrentVersion\Winlogon", "IgnoreShiftOverride", "1")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_SZ.SetRegValue("Software\Microsoft\Windows NT\CurrentVersion\Winlogon", "IgnoreShiftOverride", "1", Value)
            End Set
        End Property
        '删除共享资源的手形图标(SharingHandler 的默认值清空;恢复为 ntshrui.dll)
        Public Property SharingHandler() As Boolean
            Get
                Try
                    Return CStr(Registry.ClassesRoot.OpenSubKey("Network\SharingHandler").GetValue("", Nothing)) = ""
                Catch
                    Return False
                End Try
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.ClassesRoot
                MyClsREG_SZ.SetRegValue("Network\SharingHandler", "", IIf(Value, "", "ntshrui.dll"))
            End Set
        End Property
        '屏蔽工具菜单中的文件夹选项
        Public Property NoFolderOptions() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted(PolExplorer, "NoFolderOptions")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(PolExplorer, "NoFolderOptions", Value)
            End Set
        End Property
        '禁止更改系统还原设置
        Public Property DisableConfig() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Policies\Microsoft\Windows NT\SystemRestore", "DisableConfig")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Policies\Microsoft\Windows NT\SystemRestore", "DisableConfig", Value)
            End Set
        End Property
        '从资源管理器中删除安全选项卡
        Public Property NoSecurityTab() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted(PolExplorer, "NoSecurityTab")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(PolExplorer, "NoSecurityTab", Value)
            End Set
        End Property
        '禁止修改文件类型关联
        Public Property NoFileAssociate() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted(PolExplorer, "NoFileAssociate")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(PolExplorer, "NoFileAssociate", Value)
            End Set
        End Property
#End Region

#Region "控制面板"
        '屏蔽整个控制面板的访问
        Public Property NoControlPanel() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted(PolExplorer, "NoControlPanel")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(PolExplorer, "NoControlPanel", Value)
            End Set
        End Property
        '隐藏"管理工具"项目(NonEnum 下管理工具的 CLSID)
        Public Property disableAdministrativeTool() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted(PolExplorer & "\NonEnum", "{D20EA4E1-3957-11d2-A40B-0C5020524153}")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(PolExplorer & "\NonEnum", "{D20EA4E1-3957-11d2-A40B-0C5020524153}", Value)
            End Set
        End Property
#End Region

#Region "登录设置"
        '登录警告信息的标题及内容
        Public Property WinlogonLegalNoticeCaption() As String
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue(Winlogon, "LegalNoticeCaption")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue(Winlogon, "LegalNoticeCaption", Value)
            End Set
        End Property
        Public Property WinlogonLegalNoticeText() As String
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue(Winlogon, "LegalNoticeText")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue(Winlogon, "LegalNoticeText", Value)
            End Set
        End Property
        '系统管理员自动登录
        Public Property AutoAdminLogon() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_SZ.RegIsSeted(Winlogon, "AutoAdminLogon", "1")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue(Winlogon, "AutoAdminLogon", IIf(Value, "1", "0"))
            End Set
        End Property
        Public Property AutoLogonDefaultUserName() As String
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue(Winlogon, "DefaultUserName")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue(Winlogon, "DefaultUserName", Value)
            End Set
        End Property
        Public Property AutoLogonDefaultPassword() As String
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue(Winlogon, "DefaultPassword")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue(Winlogon, "DefaultPassword", Value)
            End Set
        End Property
        '强制自动登录
        Public Property ForceAutoLogon() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_SZ.RegIsSeted(Winlogon, "ForceAutoLogon", "1")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_SZ.SetRegValue(Winlogon, "ForceAutoLogon", "1", Value)
            End Set
        End Property
        '禁止按住Shift绕过自动登录
        Public Property IgnoreShiftOverride() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_SZ.RegIsSeted(Winlogon, "IgnoreShiftOverride", "1")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_SZ.SetRegValue(Winlogon, "IgnoreShiftOverride", "1", Value)
            End Set
        End Property
        '自动登录次数
        Public Property AutoLogonCount() As Integer
            Get
                MainRK = Registry.LocalMachine
                Return CInt(MyClsREG_DWORD.GetRegValue(Winlogon, "AutoLogonCount"))
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.LocalMachine
                MyClsREG_DWORD.SetRegValue(Winlogon, "AutoLogonCount", Value)
            End Set
        End Property
        '口令要过期时的警告内容
        Public Property PasswordExpiryWarning() As String
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue(Winlogon, "PasswordExpiryWarning")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue(Winlogon, "PasswordExpiryWarning", Value)
            End Set
        End Property
        '登录时显示几天内尚未阅读的邮件
        Public Property MessageExpiryDays() As Integer
            Get
                MainRK = Registry.CurrentUser
                Return CInt(MyClsREG_DWORD.GetRegValue("Software\Microsoft\Windows\CurrentVersion\UnreadMail", "MessageExpiryDays"))
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.CurrentUser
                MyClsREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\UnreadMail", "MessageExpiryDays", Value)
            End Set
        End Property
        '登录时不显示上次使用者名字
        Public Property DontDisplayLastUserName() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_SZ.RegIsSeted(Winlogon, "DontDisplayLastUserName", "1")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue(Winlogon, "DontDisplayLastUserName", IIf(Value, "1", "0"))
            End Set
        End Property
        '隐藏登录时的欢迎屏幕(LogonType 为 0 即经典登录)
        Public Property NoWelcomeScreen() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, Winlogon, "LogonType")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, Winlogon, "LogonType", Value)
            End Set
        End Property
        '禁止多用户的快速切换(AllowMultipleTSSessions 为 0)
        Public Property AllowMultipleTSSessions() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, Winlogon, "AllowMultipleTSSessions")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, Winlogon, "AllowMultipleTSSessions", Value)
            End Set
        End Property
        '本机的用户账户(与 frmLogonTime 同一来源:DocFolderPaths 下的值名)
        Public Function GetAllAccounts() As String()
            Try
                Return Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\DocFolderPaths").GetValueNames
            Catch
                Return New String() {}
            End Try
        End Function
        '用户是否已从欢迎屏幕隐藏(UserList 下值为 0)
        Public Function isHiddenUser(ByVal UserName As String) As Boolean
            MainRK = Registry.LocalMachine
            Return CStr(MyClsREG_DWORD.GetRegValue(UserList, UserName)) = "0"
        End Function
        Public Sub HideUser(ByVal UserName As String)
            MainRK = Registry.LocalMachine
            MyClsREG_DWORD.SetRegValue(UserList, UserName, 0)
        End Sub
        Public Sub DelHideUser(ByVal UserName As String)
            Try
                Registry.LocalMachine.OpenSubKey(UserList, True).DeleteValue(UserName, False)
            Catch
            End Try
        End Sub
#End Region

#Region "升级及错误汇报"
        '不必注册即可进行Windows升级
        Public Property RegDone() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_SZ.RegIsSeted("SOFTWARE\Microsoft\Windows\CurrentVersion", "RegDone", "1")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_SZ.SetRegValue("SOFTWARE\Microsoft\Windows\CurrentVersion", "RegDone", "1", Value)
            End Set
        End Property
        '禁止所有系统升级程序
        Public Property DisableWindowsUpdate() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Policies\WindowsUpdate", "DisableWindowsUpdateAccess")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Policies\WindowsUpdate", "DisableWindowsUpdateAccess", Value)
            End Set
        End Property
        '禁止IE发生错误时通过网络报告错误
        Public Property IEWatsonDisabled() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\Internet Explorer\Main", "IEWatsonDisabled")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\Internet Explorer\Main", "IEWatsonDisabled", Value)
            End Set
        End Property
        '禁止IE自动检查软件升级
        Public Property NoUpdateCheck() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", "NoUpdateCheck")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", "NoUpdateCheck", Value)
            End Set
        End Property
        '自动更新后提示重启的间隔(分钟,1~1440;未设置时为 Windows 默认的 10)
        Public Property RebootRelaunchTimeout() As Integer
            Get
                MainRK = Registry.LocalMachine
                Dim objValue As Object = MyClsREG_DWORD.GetRegValue("SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU", "RebootRelaunchTimeout")
                If objValue Is Nothing Then Return 10
                Return CInt(objValue)
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.LocalMachine
                MyClsREG_DWORD.SetRegValue("SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU", "RebootRelaunchTimeoutEnabled", 1)
                MyClsREG_DWORD.SetRegValue("SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU", "RebootRelaunchTimeout", Value)
            End Set
        End Property
        '禁止程序发生错误时汇报(DoReport 为 0)
        Public Property DoReport() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, "SOFTWARE\Microsoft\PCHealth\ErrorReporting", "DoReport")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, "SOFTWARE\Microsoft\PCHealth\ErrorReporting", "DoReport", Value)
            End Set
        End Property
        '禁用自动更新
        Public Property AutoUpdates() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU", "NoAutoUpdate")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU", "NoAutoUpdate", Value)
            End Set
        End Property
        '关闭错误报告服务(ERSvc 启动类型:4 禁用,2 自动)
        Public Property ERSvc() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return CStr(MyClsREG_DWORD.GetRegValue("SYSTEM\CurrentControlSet\Services\ERSvc", "Start")) = "4"
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Services\ERSvc", "Start", IIf(Value, 4, 2))
            End Set
        End Property
        '禁止Office XP / 2003向微软报告错误
        Public Property OfficeXPReport() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Policies\Microsoft\Office\10.0\Common", "DWNeverUpload")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Policies\Microsoft\Office\10.0\Common", "DWNeverUpload", Value)
            End Set
        End Property
        Public Property Office2003Report() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Policies\Microsoft\Office\11.0\Common", "DWNeverUpload")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Policies\Microsoft\Office\11.0\Common", "DWNeverUpload", Value)
            End Set
        End Property
#End Region

#Region "驱动器及程序"
        '隐藏的驱动器:按位表示,A: 为第 0 位
        Public Property NoDrives() As Integer
            Get
                MainRK = Registry.CurrentUser
                Return CInt(MyClsREG_DWORD.GetRegValue(PolExplorer, "NoDrives"))
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.CurrentUser
                MyClsREG_DWORD.SetRegValue(PolExplorer, "NoDrives", Value)
            End Set
        End Property
        '禁止运行的程序(DisallowRun 为 1 时,其子键下 "1"、"2"… 各值为一个程序文件名)
        Public Property DisallowRun() As String()
            Get
                MainRK = Registry.CurrentUser
                Try
                    If Not MyClsBlnREG_DWORD.RegIsSeted(PolExplorer, "DisallowRun") Then Return New String() {}
                    ObjRK = Registry.CurrentUser.OpenSubKey(PolExplorer & "\DisallowRun")
                    Dim arrProgram As New ArrayList
                    For Each strName As String In ObjRK.GetValueNames
                        arrProgram.Add(CStr(ObjRK.GetValue(strName)))
                    Next
                    Return CType(arrProgram.ToArray(GetType(String)), String())
                Catch
                    Return New String() {}
                End Try
            End Get
            Set(ByVal Value As String())
                MainRK = Registry.CurrentUser
                Try
                    MainRK.DeleteSubKeyTree(PolExplorer & "\DisallowRun")
                Catch
                End Try
                For i As Integer = 0 To Value.Length - 1
                    MyClsREG_SZ.SetRegValue(PolExplorer & "\DisallowRun", CStr(i + 1), Value(i))
                Next
                MyClsBlnREG_DWORD.SetRegValue(PolExplorer, "DisallowRun", Value.Length > 0)
            End Set
        End Property
#End Region

#Region "文件及文件夹"
        '在右键菜单中加入"加密"及"解密"
        Public Property EncryptionContextMenu() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "EncryptionContextMenu")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "EncryptionContextMenu", Value)
            End Set
        End Property
        '禁止用 EFS 加密文件及文件夹
        Public Property EfsConfiguration() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\Windows NT\CurrentVersion\EFS", "EfsConfiguration")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion\EFS", "EfsConfiguration", Value)
            End Set
        End Property
        '关闭简单文件共享,可设置文件及文件夹的访问权限(forceguest 为 0)
        Public Property ForceGuest() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, "SYSTEM\CurrentControlSet\Control\Lsa", "forceguest")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, "SYSTEM\CurrentControlSet\Control\Lsa", "forceguest", Value)
            End Set
        End Property
#End Region

#Region "隐私保护"
        '不保留最近打开的文档记录
        Public Property NoRecentDocsHistory() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted(PolExplorer, "NoRecentDocsHistory")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(PolExplorer, "NoRecentDocsHistory", Value)
            End Set
        End Property
        '退出时清除最近打开的文档记录
        Public Property ClearRecentDocsOnExit() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted(PolExplorer, "ClearRecentDocsOnExit")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(PolExplorer, "ClearRecentDocsOnExit", Value)
            End Set
        End Property
        '不跟踪用户的操作(程序使用记录)
        Public Property NoInstrumentation() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted(PolExplorer, "NoInstrumentation")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(PolExplorer, "NoInstrumentation", Value)
            End Set
        End Property
#End Region
    End Class
#End Region
End Module
