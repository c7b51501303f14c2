Option Strict On
Imports Microsoft.Win32

''' <summary>
''' The Explorer context-menu item that opens files and folders in File Security.
''' </summary>
Public Class MyClsRegShellExtension
    Private Const MenuName As String = "File Security (WinXP Manager)"
    Private Shared ReadOnly FileTypes() As String = {"*", "Folder"}

    Public Shared Property regShellExt() As Boolean
        Get
            Return Registry.ClassesRoot.OpenSubKey("*\shell\" & MenuName) IsNot Nothing
        End Get
        Set(ByVal value As Boolean)
            For Each strType As String In FileTypes
                If value Then
                    ' Main drops the first character of the argument, so the path follows a "-".
                    Registry.ClassesRoot.CreateSubKey(strType & "\shell\" & MenuName & "\command").SetValue("", """" & Application.ExecutablePath & """ -""%1""")
                Else
                    Registry.ClassesRoot.DeleteSubKeyTree(strType & "\shell\" & MenuName, False)
                End If
            Next
        End Set
    End Property
End Class
