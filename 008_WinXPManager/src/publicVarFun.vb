' Module-level state shared by the forms (registration flags, images, INI and assembly-info
' objects, drawing objects for scan progress) plus system helpers. The helpers map the OS version
' to a name, close Explorer processes after settings are saved, open a mail draft, read Caps Lock,
' shorten paths to a pixel width, and query WMI for the processor ID or to create a restore point.
' GetCPUID reports through the CPUID field, not its return value.
Imports System.Runtime.InteropServices '用于使用API
Imports Microsoft.Win32

Module publicVarFun
    ''' <summary>
    ''' Filled by GetCPUID, which itself always returns an empty string.
    ''' </summary>
    Public CPUID As String '存放处理器序列号
    Public IsRegistered As Boolean
    Public RemainDays As String
    Public WantRegister As Boolean '得到是否要注册的信息,用于试用版到期之后
    Public MySideBarColor As String
    Public Const DefaultColorScheme As String = "SystemColors"
    Public [OF] As Bitmap
    Public OK As Bitmap
    Public NoOK As Bitmap
    Public reg As Bitmap
    Public MyXP As Bitmap
    Public Line As Bitmap
    Public BG As Bitmap
    Public ainfo As New MyclsAssemblyInfo
    Public ObjMyClsAccessINI As New MyClsAccessINI
    Public AutoOptimizeLog As String
    Public blnRunShutdown As Boolean '定时关机已开始倒计时(frmShutdown)
    Public g As Graphics, StatusBarWidth As Short '002 的注册表扫描(ScanReg.vb)显示进度所用的绘图对象与状态栏宽度
    '调用API,检测CapsLock是否打开
    Private Declare Function GetKeyboardState Lib "user32" (ByRef pbKeyState As Byte) As Integer
    '定义有关路径压缩的函数
    Private Declare Auto Function PathCompactPath Lib "shlwapi.dll" (ByVal hDC As IntPtr, ByVal lpszPath As String, ByVal dx As Integer) As Boolean

    Public Function GetOperatingSystem() As String
        '获得操作系统信息
        Dim OS As OperatingSystem = Environment.OSVersion
        Dim pid As PlatformID = OS.Platform
        ' Maps platform and version numbers to a name. For example, Win32NT 5.1 gives "Windows
        ' XP", 5.0 gives "Windows 2000", and any 6.x gives "Windows Vista". Combinations not
        ' listed fall through to the unknown text.
        Select Case pid.ToString
            Case "Win32Windows" '9X
                Select Case OS.Version.Minor
                    Case 0
                        Return "Windows 95"
                    Case 10
                        Select Case OS.Version.Build
                            Case 2222
                                Return "Windows 98 Second Edition"
                            Case Else
                                Return "Windows 98"
                        End Select
                    Case 90
                        Return "Windows Me"
                End Select
            Case "Win32NT" 'NT
                Select Case OS.Version.Major
                    Case 3
                        Return "Windows NT 3.51"
                    Case 4
                        Return "Windows NT 4.0"
                    Case 5
                        If OS.Version.Minor = 0 Then
                            Return "Windows 2000"
                        Else
                            Return "Windows XP"
                        End If
                    Case 6
                        Return "Windows Vista"
                End Select
        End Select
        Return "未知的操作系统"
    End Function

    Public Sub CloseAsk() '关闭所有资源管理器窗口
        Dim p As System.Diagnostics.Process
        ' Every process with this name is killed, and each failure is ignored on its own.
        For Each p In System.Diagnostics.Process.GetProcessesByName("EXPLORER")
            Try
                p.Kill()
            Catch
            End Try
        Next
    End Sub

    Public Sub SaveAsk() '询问是否立即生效设置
        Dim DResult As DialogResult
        DResult = MessageBox.Show("设置已保存,是否使设置立即生效(选择是将关闭所有已打开的资源管理器窗口)?", "提问", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Explorer windows are only closed if the user answers Yes.
        If DResult = Windows.Forms.DialogResult.Yes Then CloseAsk()
    End Sub

    Public Sub ContactMe(ByVal strSubject As String, ByVal strBody As String)
        ' Subject and body are appended as given to a mailto URI, which the shell hands to the
        ' default mail program.
        Dim mailBody As String = "mailto:contact@support-mail.example,help@support-mail.example?subject=" & strSubject & "&body=" & strBody
        Try
            Process.Start(mailBody)
        Catch
            MessageBox.Show("打开默认邮件发送软件错误! 请用其它发送邮件的工具发送,邮件地址为 contact@support-mail.example 或 help@support-mail.example")
        End Try
    End Sub

    Public Sub refreshRegistry()
        ' Closes the five predefined root keys.
        Registry.ClassesRoot.Close()
        Registry.CurrentUser.Close()
        Registry.LocalMachine.Close()
        Registry.Users.Close()
        Registry.CurrentConfig.Close()
    End Sub

    Public Sub TextboxXPPWD(ByVal textboxName As TextBox)
        With textboxName
            .Font = New Font("Wingdings", 7.8F, FontStyle.Bold, GraphicsUnit.Point)
            .ForeColor = Color.Green
            ' The password character is drawn in the Wingdings font set above.
            .PasswordChar = Chr(108)
        End With
    End Sub

    '检测CapsLock是否打开
    Public Function CapsLockOpen() As Boolean
        ' One byte per virtual key. Passing the first element ByRef lets the API fill the whole
        ' 256-byte buffer.
        Dim p(255) As Byte
        GetKeyboardState(p(0))
        ' Index 20 is the Caps Lock virtual-key code, and any nonzero state byte converts to True.
        Return p(20)
    End Function

    Public Function CompactPath(ByVal Path As String, ByVal Destination As Graphics, ByVal MaxWidth As Integer) As String
        Dim mstrPath As String = Path
        Dim Success As Boolean
        Dim hDC As IntPtr

        ' The HDC is released right after the call, before any string work.
        hDC = Destination.GetHdc
        '进行路径压缩
        Try
            Success = PathCompactPath(hDC, Path, MaxWidth)
        Catch ex As DllNotFoundException
            ' Mono 没有 shlwapi:路径原样显示
        End Try
        Destination.ReleaseHdc(hDC)

        If Success Then
            Dim lngPos As Integer

            ' InStr returns 0 when no null is found, giving -1, so the whole path is returned. For
            ' "C:\...\a.txt" followed by a null, the text before the null is kept.
            lngPos = InStr(Path, vbNullChar) - 1

            If lngPos > 0 Then
                Return Left(Path, lngPos)
            Else
                Return Path
            End If
        Else
            '失败则返回传入的字符串
            Return mstrPath
        End If
    End Function

    Public Function GetCPUID() As String
        '获取处理器序列号
        Dim objWMIService As Object
        Dim objItems As Object
        Dim objItem As Object
        Try
            objWMIService = GetObject("WinMgmts:/root/cimv2")
        Catch
            ' Mono 没有 COM 名字对象,由 ProgId 相同的 WMI 替身回答
            objWMIService = CreateObject("WinMgmts:/root/cimv2")
        End Try
        ' Each processor overwrites CPUID, so the last one returned wins. "123456789" is used when
        ' its ID is empty or cannot be read.
        objItems = objWMIService.ExecQuery("SELECT * From Win32_processor")
        For Each objItem In objItems
            Try
                If objItem.ProcessorId.ToString() <> "" Then
                    CPUID = objItem.ProcessorId.ToString()
                Else
                    CPUID = "123456789"
                End If
            Catch ex As Exception
                CPUID = "123456789"
            End Try
        Next
        Return ""
    End Function

    Public Sub CreateSystemPoint()
        Dim objService As Object
        Try
            objService = GetObject("WinMgmts:/root/default:SystemRestore")
        Catch
            ' Mono 没有 COM 名字对象,由 ProgId 相同的 WMI 替身回答
            objService = CreateObject("WinMgmts:/root/default:SystemRestore")
        End Try
        Dim CR As String
        CR = objService.CreateRestorePoint(LORVARA.SoftwareInfo.ProductName & LORVARA.SoftwareInfo.ProductVersion & "还原点", 12, 100)
        ' The WMI call's result is compared as text, and "0" is treated as success.
        If CR = "0" Then
            MessageBox.Show("已成功创建" & LORVARA.SoftwareInfo.ProductName & LORVARA.SoftwareInfo.ProductVersion & "还原点!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("未能创建" & LORVARA.SoftwareInfo.ProductName & LORVARA.SoftwareInfo.ProductVersion & "还原点!", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Module
