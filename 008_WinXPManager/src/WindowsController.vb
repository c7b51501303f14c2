Imports System.Runtime.InteropServices

Partial Module MyClsOther
    ''' <summary>
    ''' 关机方式
    ''' </summary>
    Public Enum RestartOptions
        LogOff = 0
        PowerOff = 8
        Reboot = 2
        ShutDown = 1
        Suspend = -1
        Hibernate = -2
    End Enum

    ''' <summary>
    ''' 注销、关机、重启、待机及休眠
    ''' </summary>
    Public Class WindowsController
        Private Const EWX_FORCE As Integer = 4
        Private Const TOKEN_ADJUST_PRIVILEGES As Integer = &H20
        Private Const TOKEN_QUERY As Integer = &H8
        Private Const SE_PRIVILEGE_ENABLED As Integer = 2

        <StructLayout(LayoutKind.Sequential, Pack:=4)> _
        Private Structure TOKEN_PRIVILEGES
            Public PrivilegeCount As Integer
            Public Luid As Long
            Public Attributes As Integer
        End Structure

        Private Declare Function ExitWindowsEx Lib "user32" (ByVal uFlags As Integer, ByVal dwReason As Integer) As Boolean
        Private Declare Function SetSuspendState Lib "powrprof" (ByVal Hibernate As Boolean, ByVal ForceCritical As Boolean, ByVal DisableWakeEvent As Boolean) As Boolean
        Private Declare Function OpenProcessToken Lib "advapi32" (ByVal ProcessHandle As IntPtr, ByVal DesiredAccess As Integer, ByRef TokenHandle As IntPtr) As Boolean
        Private Declare Auto Function LookupPrivilegeValue Lib "advapi32" (ByVal lpSystemName As String, ByVal lpName As String, ByRef lpLuid As Long) As Boolean
        Private Declare Function AdjustTokenPrivileges Lib "advapi32" (ByVal TokenHandle As IntPtr, ByVal DisableAllPrivileges As Boolean, ByRef NewState As TOKEN_PRIVILEGES, ByVal BufferLength As Integer, ByVal PreviousState As IntPtr, ByVal ReturnLength As IntPtr) As Boolean

        Public Shared Sub ExitWindows(ByVal how As RestartOptions, ByVal force As Boolean)
            Try
                If how = RestartOptions.Suspend Or how = RestartOptions.Hibernate Then
                    SetSuspendState(how = RestartOptions.Hibernate, force, False)
                Else
                    '关机、重启需要 SeShutdownPrivilege 权限
                    Dim hToken As IntPtr
                    Dim tp As TOKEN_PRIVILEGES
                    OpenProcessToken(Process.GetCurrentProcess.Handle, TOKEN_ADJUST_PRIVILEGES Or TOKEN_QUERY, hToken)
                    LookupPrivilegeValue(Nothing, "SeShutdownPrivilege", tp.Luid)
                    tp.PrivilegeCount = 1
                    tp.Attributes = SE_PRIVILEGE_ENABLED
                    AdjustTokenPrivileges(hToken, False, tp, 0, IntPtr.Zero, IntPtr.Zero)
                    ExitWindowsEx(how Or IIf(force, EWX_FORCE, 0), 0)
                End If
            Catch ex As Exception When TypeOf ex Is DllNotFoundException Or TypeOf ex Is EntryPointNotFoundException
                'Mono:没有 Windows 的关机接口,只记录请求
                Console.WriteLine("ExitWindows " & how.ToString & " force=" & force.ToString)
            End Try
        End Sub
    End Class
End Module
