Imports Microsoft.Win32
Imports System.IO

Partial Module MyCls
    ''' <summary>
    ''' 鼠标右键菜单:HKCR 下 *、Folder、Directory、Drive 的 shellex(系统原有项)与 shell(自定义项),
    ''' IE 右键菜单、"新建"菜单、"发送到"文件夹、"复制到/移动到文件夹"。
    ''' 列表行:名称、类型、HKCR 下的子键路径、命令。
    ''' </summary>
    Public Class MyClsMouseRight
        Const CopyToCLSID As String = "{C2FBB630-2971-11D1-A18C-00C04FD75D13}"
        Const MoveToCLSID As String = "{C2FBB631-2971-11D1-A18C-00C04FD75D13}"
        Const CopyMoveKey As String = "AllFilesystemObjects\shellex\ContextMenuHandlers\"
        Const IEMenuKey As String = "Software\Microsoft\Internet Explorer\MenuExt"

        '系统原有的右键菜单项:子键\shellex\ContextMenuHandlers\名称 = CLSID
        Private Sub WriteHandlers(ByVal KeyName As String, ByVal Handlers(,) As String)
            For i As Integer = 0 To Handlers.GetUpperBound(0)
                Registry.ClassesRoot.CreateSubKey(KeyName & "\shellex\ContextMenuHandlers\" & Handlers(i, 0)).SetValue("", Handlers(i, 1))
            Next
        End Sub

        Public Sub GetRegShellexMR(ByVal KeyName As String, ByVal ListViewName As ListView)
            Try
                ObjRK = Registry.ClassesRoot.OpenSubKey(KeyName & "\shellex\ContextMenuHandlers")
                For Each SubKeyName As String In ObjRK.GetSubKeyNames()
                    ListViewName.Items.Add(New ListViewItem(New String() {SubKeyName, "Original Item", KeyName & "\shellex\ContextMenuHandlers\" & SubKeyName, CStr(ObjRK.OpenSubKey(SubKeyName).GetValue("", ""))}))
                Next
            Catch
            End Try
        End Sub

        Public Sub GetRegShellMR(ByVal KeyName As String, ByVal ListViewName As ListView)
            Try
                ObjRK = Registry.ClassesRoot.OpenSubKey(KeyName & "\Shell")
                For Each SubKeyName As String In ObjRK.GetSubKeyNames()
                    Dim RK As RegistryKey = ObjRK.OpenSubKey(SubKeyName)
                    Dim StrCommand As String = ""
                    If Not RK.OpenSubKey("command") Is Nothing Then StrCommand = CStr(RK.OpenSubKey("command").GetValue("", ""))
                    ListViewName.Items.Add(New ListViewItem(New String() {CStr(RK.GetValue("", SubKeyName)), "User-Defined", KeyName & "\Shell\" & SubKeyName, StrCommand}))
                Next
            Catch
            End Try
        End Sub

        Public Sub DelRegShellexSubKey(ByVal KeyPath As String)
            Try
                Registry.ClassesRoot.DeleteSubKeyTree(KeyPath)
            Catch
            End Try
        End Sub

        Public Sub DelRegShellSubKey(ByVal KeyPath As String)
            Try
                Registry.ClassesRoot.DeleteSubKeyTree(KeyPath)
            Catch
            End Try
        End Sub

        '添加自定义项:子键\Shell\英文名 = 显示名称,\command = 命令
        Public Sub AddRegShellSubKey(ByVal KeyName As String, ByVal Name As String, ByVal EngName As String, ByVal Command As String)
            ObjRK = Registry.ClassesRoot.CreateSubKey(KeyName & "\Shell\" & EngName)
            ObjRK.SetValue("", Name)
            ObjRK.CreateSubKey("command").SetValue("", Command)
        End Sub

        Public Sub RestoreMRFileSys()
            WriteHandlers("*", New String(,) {{"Open With", "{09799AFB-AD67-11d1-ABCD-00C04FC30936}"}, {"Offline Files", "{750fdf0e-2a26-11d1-a3ea-080036587f03}"}})
        End Sub

        Public Sub RestoreMRDirSys()
            WriteHandlers("Directory", New String(,) {{"EncryptionMenu", "{A470F8CF-A1E8-4f65-8335-227475AA5C46}"}, {"Offline Files", "{750fdf0e-2a26-11d1-a3ea-080036587f03}"}, {"Sharing", "{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}"}})
        End Sub

        Public Sub RestoreMRDriveSys()
            WriteHandlers("Drive", New String(,) {{"Sharing", "{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}"}})
        End Sub

        '恢复 Config.ini 中可添加的文件夹/驱动器右键菜单项
        Public Sub RecoverWriteAddedMR(ByVal SectionName As String)
            Dim Items() As String
            If SectionName = "AddedMRFolder" Then
                Items = New String() {"Command Prompt", "Logoff", "Restart", "ShutDown", "Auto-ShutDown", "Lock Computer Now"}
            Else
                Items = New String() {"Command Prompt", "Defrag", "Scan Disk", "Backup"}
            End If
            Dim FileName As String = Application.StartupPath & "\Config.ini"
            MyClsOther.MyClsAccessINI.INIDelete(FileName, SectionName)
            For Each Item As String In Items
                MyClsOther.MyClsAccessINI.INIWrite(FileName, SectionName, Item, "")
            Next
        End Sub

        'IE 右键菜单:HKCU\...\MenuExt\名称
        Public Sub GetMRIE(ByVal ListViewName As ListView)
            Try
                ObjRK = Registry.CurrentUser.OpenSubKey(IEMenuKey)
                For Each SubKeyName As String In ObjRK.GetSubKeyNames()
                    ListViewName.Items.Add(SubKeyName)
                Next
            Catch
            End Try
        End Sub

        Public Sub DelMRIE(ByVal Name As String)
            Try
                Registry.CurrentUser.DeleteSubKeyTree(IEMenuKey & "\" & Name)
            Catch
            End Try
        End Sub

        '"新建"菜单:HKCR\.扩展名\ShellNew 或 HKCR\.扩展名\类型\ShellNew;列表第二列为该子键路径
        Public Sub GetShellNew(ByVal ListViewName As ListView)
            ListViewName.Items.Clear()
            For Each Ext As String In Registry.ClassesRoot.GetSubKeyNames()
                Try
                    If Not Ext.StartsWith(".") Then Continue For
                    Dim RK As RegistryKey = Registry.ClassesRoot.OpenSubKey(Ext)
                    Dim ProgID As String = CStr(RK.GetValue("", ""))
                    Dim KeyPath As String = ""
                    If Not RK.OpenSubKey("ShellNew") Is Nothing Then
                        KeyPath = Ext & "\ShellNew"
                    ElseIf ProgID <> "" AndAlso Not RK.OpenSubKey(ProgID & "\ShellNew") Is Nothing Then
                        KeyPath = Ext & "\" & ProgID & "\ShellNew"
                    End If
                    If KeyPath = "" Then Continue For
                    Dim StrName As String = Ext
                    If ProgID <> "" AndAlso Not Registry.ClassesRoot.OpenSubKey(ProgID) Is Nothing Then
                        StrName = CStr(Registry.ClassesRoot.OpenSubKey(ProgID).GetValue("", Ext))
                    End If
                    ListViewName.Items.Add(New ListViewItem(New String() {StrName, KeyPath}))
                Catch
                End Try
            Next
        End Sub

        Public Sub DelKeyShellNew(ByVal KeyPath As String)
            Try
                Registry.ClassesRoot.DeleteSubKeyTree(KeyPath)
            Catch
            End Try
        End Sub

        '"发送到"文件夹;系统未给出时(如 Mono)取用户目录下的 SendTo
        Private Function SendToPath() As String
            Dim strPath As String = Environment.GetFolderPath(Environment.SpecialFolder.SendTo)
            If strPath = "" Then strPath = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\SendTo"
            Return strPath
        End Function

        Public Sub GetFileSendTo(ByVal ListViewName As ListView)
            ListViewName.Items.Clear()
            Try
                For Each FileName As String In Directory.GetFiles(SendToPath)
                    ListViewName.Items.Add(New ListViewItem(New String() {Path.GetFileNameWithoutExtension(FileName), FileName}))
                Next
            Catch
            End Try
        End Sub

        Public Sub DelFileSendTo(ByVal FileName As String)
            Try
                File.Delete(FileName)
            Catch
            End Try
        End Sub

        '重建 Windows XP 默认的"发送到"项(空文件,由扩展名决定其作用)后重新列出
        Public Sub CreatSendToAllFiles(ByVal ListViewName As ListView)
            Try
                Directory.CreateDirectory(SendToPath)
                For Each FileName As String In New String() {"Desktop (create shortcut).DeskLink", "Mail Recipient.MAPIMail", "Compressed (zipped) Folder.ZFSendToTarget", "My Documents.mydocs"}
                    If Not File.Exists(SendToPath() & "\" & FileName) Then File.Create(SendToPath() & "\" & FileName).Close()
                Next
            Catch
            End Try
            GetFileSendTo(ListViewName)
        End Sub

        Public Function HaveCopyTo() As Boolean
            Return Not Registry.ClassesRoot.OpenSubKey(CopyMoveKey & "Copy To") Is Nothing
        End Function

        Public Function HaveMoveTo() As Boolean
            Return Not Registry.ClassesRoot.OpenSubKey(CopyMoveKey & "Move To") Is Nothing
        End Function

        Public Sub CopyTo(ByVal blnAdd As Boolean, ByVal blnDel As Boolean)
            If blnAdd Then Registry.ClassesRoot.CreateSubKey(CopyMoveKey & "Copy To").SetValue("", CopyToCLSID)
            If blnDel Then Registry.ClassesRoot.DeleteSubKeyTree(CopyMoveKey & "Copy To", False)
        End Sub

        Public Sub MoveTo(ByVal blnAdd As Boolean, ByVal blnDel As Boolean)
            If blnAdd Then Registry.ClassesRoot.CreateSubKey(CopyMoveKey & "Move To").SetValue("", MoveToCLSID)
            If blnDel Then Registry.ClassesRoot.DeleteSubKeyTree(CopyMoveKey & "Move To", False)
        End Sub
    End Class
End Module
