Imports Microsoft.Win32

Partial Module MyCls
    ''' <summary>
    ''' 自动运行的程序:注册表 Run 键、HKCU Windows 的 load/run 值及"启动"文件夹中的快捷方式。
    ''' 行:名称、启动位置、路径(隐藏:根键名或文件)、命令、子键(隐藏)。
    ''' </summary>
    Public Class MyClsAutoRun
        Const LoadKey As String = "Software\Microsoft\Windows NT\CurrentVersion\Windows"
        Private livAutoRun As ListView
        Private ilAutoRun As ImageList

        Public WriteOnly Property SetListViewName() As ListView
            Set(ByVal Value As ListView)
                livAutoRun = Value
            End Set
        End Property

        Public WriteOnly Property SetImageListName() As ImageList
            Set(ByVal Value As ImageList)
                ilAutoRun = Value
                livAutoRun.SmallImageList = Value
            End Set
        End Property

        Private Sub AddRow(ByVal Name As String, ByVal Location As String, ByVal Path As String, ByVal Command As String, ByVal SubKey As String)
            ObjLVI = New ListViewItem(New String() {Name, Location, Path, Command, SubKey})
            ObjLVI.Checked = True
            livAutoRun.Items.Add(ObjLVI)
        End Sub

        Private Function RootKey(ByVal Path As String) As RegistryKey
            If Path = Registry.LocalMachine.Name Then Return Registry.LocalMachine
            Return Registry.CurrentUser
        End Function

        Public Sub GetRegAutoRun()
            For Each Root As RegistryKey In New RegistryKey() {Registry.LocalMachine, Registry.CurrentUser}
                For Each SubKey As String In New String() {"Software\Microsoft\Windows\CurrentVersion\Run", "Software\Microsoft\Windows\CurrentVersion\RunOnce"}
                    Try
                        ObjRK = Root.OpenSubKey(SubKey)
                        For Each ValueName As String In ObjRK.GetValueNames()
                            AddRow(ValueName, "Windows Registry", Root.Name, CStr(ObjRK.GetValue(ValueName)), SubKey)
                        Next
                    Catch
                    End Try
                Next
            Next
            Try
                ObjRK = Registry.CurrentUser.OpenSubKey(LoadKey)
                For Each ValueName As String In New String() {"load", "run"}
                    For Each Program As String In CStr(ObjRK.GetValue(ValueName, "")).Split(New Char() {" "c, ","c}, StringSplitOptions.RemoveEmptyEntries)
                        AddRow(IO.Path.GetFileName(Program), "Registry Load", ValueName, Program, LoadKey)
                    Next
                Next
            Catch
            End Try
        End Sub

        Private Sub GetStartup(ByVal Folder As String, ByVal Location As String)
            Try
                For Each FileName As String In IO.Directory.GetFiles(Folder)
                    AddRow(IO.Path.GetFileNameWithoutExtension(FileName), Location, FileName, FileName, "")
                Next
            Catch
            End Try
        End Sub

        Public Sub GetCurUserStartup()
            GetStartup(Environment.GetFolderPath(Environment.SpecialFolder.Startup), "Startup (Current User)")
        End Sub

        Public Sub GetAllUserStartup()
            GetStartup(Environment.GetFolderPath(Environment.SpecialFolder.CommonStartup), "Startup (All Users)")
        End Sub

        Public Sub DelRunValue(ByVal Path As String, ByVal SubKey As String, ByVal Name As String)
            Try
                RootKey(Path).OpenSubKey(SubKey, True).DeleteValue(Name, False)
            Catch
            End Try
        End Sub

        '从 load/run 值中去掉这一个程序
        Public Sub delLoadItem(ByVal Path As String, ByVal Value As String)
            Try
                ObjRK = Registry.CurrentUser.OpenSubKey(LoadKey, True)
                Dim Programs As New List(Of String)(CStr(ObjRK.GetValue(Path, "")).Split(New Char() {" "c, ","c}, StringSplitOptions.RemoveEmptyEntries))
                Programs.Remove(Value)
                ObjRK.SetValue(Path, String.Join(" ", Programs.ToArray))
            Catch
            End Try
        End Sub

        Public Sub DelStartupItem(ByVal Path As String)
            Try
                IO.File.Delete(Path)
            Catch
            End Try
        End Sub
    End Class
End Module
