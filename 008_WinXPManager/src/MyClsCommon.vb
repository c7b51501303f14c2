Imports Microsoft.Win32

Partial Module MyCls
    ' 各设置类共用的注册表根键、子键及列表项
    Public MainRK As RegistryKey
    Public ObjRK As RegistryKey
    Public ObjLVI As ListViewItem

    ''' <summary>
    ''' 读写 MainRK 下的字符串值(REG_SZ)
    ''' </summary>
    Public Class MyClsREG_SZ
        Public Shared Function GetRegValue(ByVal KeyName As String, ByVal ValueName As String) As String
            Try
                Return CStr(MainRK.OpenSubKey(KeyName).GetValue(ValueName, ""))
            Catch
                Return ""
            End Try
        End Function
        Public Shared Sub SetRegValue(ByVal KeyName As String, ByVal ValueName As String, ByVal Value As String)
            Try
                MainRK.CreateSubKey(KeyName).SetValue(ValueName, Value, RegistryValueKind.String)
            Catch
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' 读写 MainRK 下的 DWORD 值;值不存在时返回 Nothing
    ''' </summary>
    Public Class MyClsREG_DWORD
        Public Shared Function GetRegValue(ByVal KeyName As String, ByVal ValueName As String) As Object
            Try
                Return MainRK.OpenSubKey(KeyName).GetValue(ValueName)
            Catch
                Return Nothing
            End Try
        End Function
        Public Shared Sub SetRegValue(ByVal KeyName As String, ByVal ValueName As String, ByVal Value As Integer)
            Try
                MainRK.CreateSubKey(KeyName).SetValue(ValueName, Value, RegistryValueKind.DWord)
            Catch
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' 字符串值等于 OnData 即为已设置;取消设置时删除该值
    ''' </summary>
    Public Class MyClsBlnREG_SZ
        Public Shared Function RegIsSeted(ByVal KeyName As String, ByVal ValueName As String, ByVal OnData As String) As Boolean
            Return MyClsREG_SZ.GetRegValue(KeyName, ValueName) = OnData
        End Function
        Public Shared Sub SetRegValue(ByVal KeyName As String, ByVal ValueName As String, ByVal OnData As String, ByVal Value As Boolean)
            If Value Then
                MyClsREG_SZ.SetRegValue(KeyName, ValueName, OnData)
            Else
                Try
                    MainRK.OpenSubKey(KeyName, True).DeleteValue(ValueName, False)
                Catch
                End Try
            End If
        End Sub
    End Class

    ''' <summary>
    ''' DWORD 值为 1 即为已设置;首参数为 True 的重载取反(值为 0 即为已设置)
    ''' </summary>
    Public Class MyClsBlnREG_DWORD
        Public Shared Function RegIsSeted(ByVal KeyName As String, ByVal ValueName As String) As Boolean
            Return CStr(MyClsREG_DWORD.GetRegValue(KeyName, ValueName)) = "1"
        End Function
        Public Shared Function RegIsSeted(ByVal Inverse As Boolean, ByVal KeyName As String, ByVal ValueName As String) As Boolean
            Return CStr(MyClsREG_DWORD.GetRegValue(KeyName, ValueName)) = IIf(Inverse, "0", "1")
        End Function
        Public Shared Sub SetRegValue(ByVal KeyName As String, ByVal ValueName As String, ByVal Value As Boolean)
            MyClsREG_DWORD.SetRegValue(KeyName, ValueName, IIf(Value, 1, 0))
        End Sub
        Public Shared Sub SetRegValue(ByVal Inverse As Boolean, ByVal KeyName As String, ByVal ValueName As String, ByVal Value As Boolean)
            MyClsREG_DWORD.SetRegValue(KeyName, ValueName, IIf(Value Xor Inverse, 1, 0))
        End Sub
    End Class

    ''' <summary>
    ''' Windows 目录及系统目录
    ''' </summary>
    Public Class MyClsSysInfo
        ' Mono 下两者皆为 "":此时取环境变量 WINDIR 所指的文件夹(其下 system32)
        Public Shared Function GetWinPath() As String
            Dim s As String = Environment.GetFolderPath(Environment.SpecialFolder.Windows)
            If s = "" Then s = Environment.GetEnvironmentVariable("WINDIR") & ""
            Return s
        End Function
        Public Shared Function GetSysDirectory() As String
            If Environment.SystemDirectory = "" AndAlso GetWinPath() <> "" Then Return GetWinPath() & "\system32"
            Return Environment.SystemDirectory
        End Function
    End Class
End Module
