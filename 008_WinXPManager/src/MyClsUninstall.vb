Imports Microsoft.Win32

Partial Module MyCls
    ''' <summary>
    ''' 添加/删除程序:HKLM\...\Uninstall 下的各项
    ''' </summary>
    Public Class MyClsUninstall
        Private Const UninstallKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"

        ''' <summary>
        ''' 列出有显示名称的程序:名称、卸载命令、子键名,图标取自 DisplayIcon
        ''' </summary>
        Public Sub GetRegUninstall(ByVal lv As ListView, ByVal il As ImageList)
            Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey(UninstallKey)
            If rk Is Nothing Then Exit Sub
            For Each strSubKey As String In rk.GetSubKeyNames
                Dim sk As RegistryKey = rk.OpenSubKey(strSubKey)
                Dim strName As String = CStr(sk.GetValue("DisplayName", ""))
                If strName <> "" Then
                    Dim s() As String = MyClsIcon.splitPathIndex(CStr(sk.GetValue("DisplayIcon", "")))
                    il.Images.Add(MyClsIcon.GetIconFromFilename(s(0), CShort(Val(s(1))), False))
                    lv.Items.Add(New ListViewItem(New String() {strName, CStr(sk.GetValue("UninstallString", "")), strSubKey}, il.Images.Count - 1))
                End If
            Next
        End Sub

        ''' <summary>
        ''' 删除一个程序的卸载信息
        ''' </summary>
        Public Sub DelSubKey(ByVal strSubKey As String)
            Registry.LocalMachine.OpenSubKey(UninstallKey, True).DeleteSubKeyTree(strSubKey)
        End Sub
    End Class
End Module
