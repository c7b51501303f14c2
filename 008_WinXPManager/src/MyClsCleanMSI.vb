Imports Microsoft.Win32

Partial Module MyCls
    ''' <summary>
    ''' Windows Installer 清理:各用户(SID)在 Installer\UserData 下登记的产品
    ''' </summary>
    Public Class MyClsCleanMSI
        Private Const UserDataKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Installer\UserData"

        ''' <summary>
        ''' 列出产品:名称、版本、用户
        ''' </summary>
        Public Sub getProducts(ByVal lv As ListView, ByVal il As ImageList)
            Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey(UserDataKey)
            If rk Is Nothing Then Exit Sub
            For Each strUser As String In rk.GetSubKeyNames
                Dim pk As RegistryKey = rk.OpenSubKey(strUser & "\Products")
                If pk IsNot Nothing Then
                    For Each strCode As String In pk.GetSubKeyNames
                        Dim ip As RegistryKey = pk.OpenSubKey(strCode & "\InstallProperties")
                        If ip IsNot Nothing Then lv.Items.Add(New ListViewItem(New String() {CStr(ip.GetValue("DisplayName", strCode)), CStr(ip.GetValue("DisplayVersion", "")), strUser}, 0))
                    Next
                End If
            Next
        End Sub

        ''' <summary>
        ''' 删除该用户名下同名产品的安装登记(UserData 及 Classes\Installer\Products)
        ''' </summary>
        Public Sub delProducts(ByVal lv As ListView, ByVal strProduct As String, ByVal strUser As String)
            Dim pk As RegistryKey = Registry.LocalMachine.OpenSubKey(UserDataKey & "\" & strUser & "\Products", True)
            If pk Is Nothing Then Exit Sub
            For Each strCode As String In pk.GetSubKeyNames
                Dim ip As RegistryKey = pk.OpenSubKey(strCode & "\InstallProperties")
                If ip IsNot Nothing AndAlso CStr(ip.GetValue("DisplayName", strCode)) = strProduct Then
                    pk.DeleteSubKeyTree(strCode)
                    Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Classes\Installer\Products\" & strCode, False)
                End If
            Next
        End Sub
    End Class
End Module
