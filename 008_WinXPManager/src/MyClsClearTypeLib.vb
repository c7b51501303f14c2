Imports Microsoft.Win32

Partial Module MyCls
    ''' <summary>
    ''' 类型库与 CLSID:列出 HKCR\TypeLib 及 HKCR\CLSID 中登记的文件,文件不在的标为无效;
    ''' 行:名称、版本、状态("OK" 为有效)、文件、HKCR 下的子键(隐藏列)。
    ''' </summary>
    Public Class MyClsClearTypeLib
        Private Sub AddRow(ByVal ListViewName As ListView, ByVal Name As String, ByVal Version As String, ByVal FileName As String, ByVal SubKey As String)
            Dim blnOK As Boolean = IO.File.Exists(Environment.ExpandEnvironmentVariables(FileName.Trim(""""c)))
            ObjLVI = New ListViewItem(New String() {Name, Version, IIf(blnOK, "OK", "Invalid"), FileName, SubKey})
            ObjLVI.ImageIndex = IIf(blnOK, 0, 1)
            ListViewName.Items.Add(ObjLVI)
        End Sub

        '类型库:TypeLib\{guid}\版本\语言\win32 = 文件
        Public Sub getTypeLib(ByVal ListViewName As ListView)
            Try
                ObjRK = Registry.ClassesRoot.OpenSubKey("TypeLib")
                For Each strLib As String In ObjRK.GetSubKeyNames()
                    Try
                        Dim RKLib As RegistryKey = ObjRK.OpenSubKey(strLib)
                        For Each strVersion As String In RKLib.GetSubKeyNames()
                            Dim RKVer As RegistryKey = RKLib.OpenSubKey(strVersion)
                            For Each strLcid As String In RKVer.GetSubKeyNames()
                                If Not IsNumeric(strLcid) Then Continue For
                                Dim RKWin As RegistryKey = RKVer.OpenSubKey(strLcid & "\win32")
                                If RKWin Is Nothing Then Continue For
                                AddRow(ListViewName, CStr(RKVer.GetValue("", strLib)), strVersion, CStr(RKWin.GetValue("", "")), "TypeLib\" & strLib)
                            Next
                        Next
                    Catch
                    End Try
                    Application.DoEvents()
                Next
            Catch
            End Try
        End Sub

        'CLSID\{guid}\InprocServer32 = 文件
        Public Sub getCLSID(ByVal ListViewName As ListView)
            Try
                ObjRK = Registry.ClassesRoot.OpenSubKey("CLSID")
                For Each strCLSID As String In ObjRK.GetSubKeyNames()
                    Try
                        Dim RK As RegistryKey = ObjRK.OpenSubKey(strCLSID)
                        Dim RKServer As RegistryKey = RK.OpenSubKey("InprocServer32")
                        If RKServer Is Nothing OrElse CStr(RKServer.GetValue("", "")) = "" Then Continue For
                        AddRow(ListViewName, CStr(RK.GetValue("", strCLSID)), "", CStr(RKServer.GetValue("", "")), "CLSID\" & strCLSID)
                    Catch
                    End Try
                    Application.DoEvents()
                Next
            Catch
            End Try
        End Sub

        Public Sub DelRegItem(ByVal SubKey As String)
            Try
                Registry.ClassesRoot.DeleteSubKeyTree(SubKey)
            Catch
            End Try
        End Sub
    End Class
End Module
