' Each class and the module here run a static initializer that first caches the current module
' handle through InFaceMaxtoCode.Update1, then reports a fixed place number through Update2 with
' state 0. InFaceMaxtoCode keeps that handle in a shared field, so Update1 must run before Update2
' for the handle passed to the native UpdateState call to be set.
Imports System.Windows.Forms

Public Class frmSystemInfo

    Private omyClsSysInfo As Module1.myClsSystemInfo
    Private blnTvOS, blnTvComputer, blnUser, blnOhter As Boolean
    Private components As System.ComponentModel.IContainer

    Private HtmlPath As String

    Shared Sub New()
        InFaceMaxtoCode.Update1()
        InFaceMaxtoCode.Update2(138683, 0)
    End Sub

End Class

Friend Module Module1

    Private dtmDate As System.DateTime
    Private colItems, objItem, objWMI As Object

    Private oRN1 As TreeNode
    Private oRN2 As TreeNode
    Private oRN3 As TreeNode

    Private temp As String
    Private value As String
    Private i, imageID As Byte
    Private ObjAL As ArrayList
    Private oRK As Microsoft.Win32.RegistryKey

    Sub New()
        InFaceMaxtoCode.Update1()
        InFaceMaxtoCode.Update2(160763, 0)
    End Sub

    Public Class myClsSystemInfo

        Shared Sub New()
            InFaceMaxtoCode.Update1()
            InFaceMaxtoCode.Update2(160767, 0)
        End Sub

    End Class

    Public Class myClsHardwareInfo

        Private ip As String

        Shared Sub New()
            InFaceMaxtoCode.Update1()
            InFaceMaxtoCode.Update2(167170, 0)
        End Sub

    End Class

End Module

Public Class InFaceMaxtoCode

    Private Declare Function GetModuleHandle Lib "kernel32" Alias "GetModuleHandleA" (ByVal lpModuleName As String) As Integer
    Private Declare Function UpdateState Lib "MShare.dll" Alias "F1B0C9B05CF2496c8873B80602A22743" (ByVal a As Integer, ByVal b As Integer, ByVal c As Integer, ByVal d As Integer, ByVal e As Integer) As Boolean
    ''' <summary>
    ''' Starts at zero, and Update1 treats zero as not yet resolved, so the handle lookup runs once,
    ''' or runs again if it returned zero.
    ''' </summary>
    Private Shared m_AB As Integer = Nothing

    Public Shared Sub Update1()
        If m_AB = Nothing Then
            Dim strFilename As String = System.Reflection.Assembly.GetExecutingAssembly.Location
            m_AB = GetModuleHandle(strFilename)
        End If
    End Sub

    ''' <summary>
    ''' Any state other than 1 is sent as 0 in the last argument, and the three middle arguments are
    ''' always 0.
    ''' </summary>
    Public Shared Sub Update2(ByVal place As Integer, ByVal state As Integer)
        If state = 1 Then
            UpdateState(m_AB, place, 0, 0, 1)
        Else
            UpdateState(m_AB, place, 0, 0, 0)
        End If
    End Sub
End Class
