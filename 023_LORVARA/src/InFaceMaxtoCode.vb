' Finds the native handle of the module this assembly was loaded from, caches it, then passes it
' to an export of MShare.dll with a caller's number and a 0/1 flag. Update1 must run before
' Update2, or Update2 passes a handle of 0.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Reflection

Public Class InFaceMaxtoCode
    ''' <summary>
    ''' Stays 0 until Update1 gets a handle, and is shared by every caller.
    ''' </summary>
    Private Shared moduleHandle As Int32 = 0

    <DllImport("kernel32", EntryPoint:="GetModuleHandleA", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function GetModuleHandle(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpModuleName As String) As Int32
    End Function

    <DllImport("MShare.dll", EntryPoint:="F1B0C9B05CF2496c8873B80602A22743", ExactSpelling:=True, CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function ShareCall(ByVal a1 As Int32, ByVal a2 As Int32, ByVal a3 As Int32, ByVal a4 As Int32, ByVal a5 As Int32) As Boolean
    End Function

    Shared Sub Update1()
        ' A 0 result leaves the value at 0, so the next call looks it up again.
        If moduleHandle = 0 Then
            Dim location As String = Assembly.GetExecutingAssembly().Location
            moduleHandle = GetModuleHandle(location)
        End If
    End Sub

    Shared Sub Update2(ByVal wNum As Int32, ByVal iScroll As Int32)
        ' Any value other than 1, such as 2, sends 0 as the last argument, and the Boolean result
        ' is ignored.
        If iScroll = 1 Then
            ShareCall(moduleHandle, wNum, 0, 0, 1)
        Else
            ShareCall(moduleHandle, wNum, 0, 0, 0)
        End If
    End Sub


End Class
