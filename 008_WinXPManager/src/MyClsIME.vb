Imports Microsoft.Win32

Partial Module MyCls
    ''' <summary>
    ''' 输入法:系统已安装的键盘布局(HKLM Keyboard Layouts)、当前用户的输入法顺序(HKCU Keyboard Layout\Preload)、
    ''' 输入法风格(高级文字服务)及输入法指示器
    ''' </summary>
    Public Class MyClsIME
        Const SysIMEKey As String = "SYSTEM\CurrentControlSet\Control\Keyboard Layouts"
        Const PreloadKey As String = "Keyboard Layout\Preload"
        Const CTFKey As String = "Software\Microsoft\CTF"
        Const IMETipKey As String = "Control Panel\Input Method"

        '由键盘布局名称(如 E0040804)取得输入法名称
        Private Function GetIMEName(ByVal KeyName As String) As String
            Try
                Return CStr(Registry.LocalMachine.OpenSubKey(SysIMEKey & "\" & KeyName).GetValue("Layout Text", KeyName))
            Catch
                Return KeyName
            End Try
        End Function

        '列出系统中已安装的所有输入法:名称、键名
        Public Sub GetSysIME(ByVal ListViewName As ListView)
            ListViewName.Items.Clear()
            Try
                ObjRK = Registry.LocalMachine.OpenSubKey(SysIMEKey)
                For Each KeyName As String In ObjRK.GetSubKeyNames()
                    ListViewName.Items.Add(New ListViewItem(New String() {GetIMEName(KeyName), KeyName}))
                Next
                ObjRK.Close()
            Catch
            End Try
        End Sub

        '按 Preload 的顺序("1","2",...)列出当前可以使用的输入法
        Public Sub GetUsedIME(ByVal ListViewName As ListView)
            ListViewName.Items.Clear()
            Try
                ObjRK = Registry.CurrentUser.OpenSubKey(PreloadKey)
                Dim ValueNames As New List(Of Integer)
                For Each ValueName As String In ObjRK.GetValueNames()
                    If IsNumeric(ValueName) Then ValueNames.Add(CInt(ValueName))
                Next
                ValueNames.Sort()
                For Each i As Integer In ValueNames
                    Dim KeyName As String = CStr(ObjRK.GetValue(CStr(i)))
                    ListViewName.Items.Add(New ListViewItem(New String() {GetIMEName(KeyName), KeyName}))
                Next
                ObjRK.Close()
            Catch
            End Try
        End Sub

        '按列表顺序重写 Preload
        Public Sub SaveUsedIME(ByVal ListViewName As ListView)
            Try
                Registry.CurrentUser.DeleteSubKey(PreloadKey, False)
                ObjRK = Registry.CurrentUser.CreateSubKey(PreloadKey)
                For i As Integer = 0 To ListViewName.Items.Count - 1
                    ObjRK.SetValue(CStr(i + 1), ListViewName.Items(i).SubItems(1).Text, RegistryValueKind.String)
                Next
                ObjRK.Close()
            Catch
            End Try
        End Sub

        '关闭高级文字服务即为原来的固定式输入法风格
        Public Function GetCurrentIMEStyle() As String
            MainRK = Registry.CurrentUser
            If MyClsBlnREG_DWORD.RegIsSeted(CTFKey, "Disable Thread Input Manager") Then
                Return "OldIMEStyle"
            Else
                Return "WinXPIMEStyle"
            End If
        End Function

        Public Sub SetWinXPIMEStyle()
            MainRK = Registry.CurrentUser
            MyClsBlnREG_DWORD.SetRegValue(CTFKey, "Disable Thread Input Manager", False)
        End Sub

        Public Sub SetOldIMEStyle()
            MainRK = Registry.CurrentUser
            MyClsBlnREG_DWORD.SetRegValue(CTFKey, "Disable Thread Input Manager", True)
        End Sub

        '输入法指示器
        Public Property IMETip() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_SZ.RegIsSeted(IMETipKey, "Show Status", "1")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue(IMETipKey, "Show Status", IIf(Value, "1", "0"))
            End Set
        End Property
    End Class
End Module
