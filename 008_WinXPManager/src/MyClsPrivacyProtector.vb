Imports Microsoft.Win32
Imports System.IO

Partial Module MyCls
#Region "隐私保护"
    ''' <summary>
    ''' 清除本机用户的操作记录:每项删除一处注册表记录或一个文件夹中的文件
    ''' </summary>
    Public Class MyClsPrivacyProtector
        Private Const Explorer As String = "Software\Microsoft\Windows\CurrentVersion\Explorer"

        '各清除项打开窗体时是否勾选:全部勾选
        Default Public ReadOnly Property Item(ByVal ItemText As String) As Boolean
            Get
                Return True
            End Get
        End Property

        Private Sub DelRegTree(ByVal KeyName As String)
            Try
                Registry.CurrentUser.DeleteSubKeyTree(KeyName)
            Catch
            End Try
        End Sub
        Private Sub DelRegValue(ByVal KeyName As String, ByVal ValueName As String)
            Try
                Registry.CurrentUser.OpenSubKey(KeyName, True).DeleteValue(ValueName, False)
            Catch
            End Try
        End Sub
        '删除文件夹中的文件及子文件夹,文件夹本身保留
        Private Sub DelFolderFiles(ByVal FolderName As String)
            If FolderName = "" OrElse Not Directory.Exists(FolderName) Then Exit Sub
            For Each strFile As String In Directory.GetFiles(FolderName)
                Try
                    File.SetAttributes(strFile, FileAttributes.Normal)
                    File.Delete(strFile)
                Catch
                End Try
            Next
            For Each strDir As String In Directory.GetDirectories(FolderName)
                Try
                    Directory.Delete(strDir, True)
                Catch
                End Try
            Next
        End Sub

#Region "Windows History and Traces"
        Public Sub OpenSaveMRU()
            DelRegTree(Explorer & "\ComDlg32\OpenSaveMRU")
        End Sub
        Public Sub delCommonDialogs()
            DelRegTree(Explorer & "\ComDlg32\LastVisitedMRU")
        End Sub
        '注册表编辑器最后打开的键
        Public Sub RemoveLastKey()
            DelRegValue("Software\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey")
        End Sub
        '通知区域图标的历史
        Public Sub DelTrayNotify()
            DelRegValue(Explorer & "\TrayNotify", "IconStreams")
            DelRegValue(Explorer & "\TrayNotify", "PastIconsStream")
        End Sub
        Public Sub delExplorerRegistryStreams()
            DelRegTree(Explorer & "\Streams")
            DelRegTree(Explorer & "\StreamMRU")
        End Sub
        Public Sub ClearClipboard()
            Try
                Clipboard.Clear()
            Catch
            End Try
        End Sub
        Private Declare Function SHEmptyRecycleBin Lib "shell32" Alias "SHEmptyRecycleBinA" (ByVal hwnd As Integer, ByVal pszRootPath As String, ByVal dwFlags As Integer) As Integer
        '清空回收站,不确认、不显示进度、无声音
        Public Sub CleanRecyle()
            Try
                SHEmptyRecycleBin(0, Nothing, 1 Or 2 Or 4)
            Catch
            End Try
        End Sub
#End Region

#Region "Start-Menu Traces"
        Public Sub RecentDoc()
            DelFolderFiles(Environment.GetFolderPath(Environment.SpecialFolder.Recent))
            DelRegTree(Explorer & "\RecentDocs")
        End Sub
        Public Sub RunMRU()
            DelRegTree(Explorer & "\RunMRU")
        End Sub
        Public Sub Search()
            DelRegTree("Software\Microsoft\Search Assistant\ACMru")
        End Sub
        '开始菜单中最常用的程序列表
        Public Sub delSMOftenUseLNK()
            DelRegTree(Explorer & "\UserAssist")
        End Sub
        Public Sub delHelpSupport()
            DelFolderFiles(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Microsoft\HelpCtr"))
        End Sub
#End Region

#Region "Internet Related Traces"
        Public Sub TypeURLs()
            DelRegTree("Software\Microsoft\Internet Explorer\TypedURLs")
        End Sub
        Public Sub DelCookies()
            DelFolderFiles(Environment.GetFolderPath(Environment.SpecialFolder.Cookies))
        End Sub
        Public Sub IEHistroy()
            DelFolderFiles(Environment.GetFolderPath(Environment.SpecialFolder.History))
        End Sub
        Public Sub IECache()
            DelFolderFiles(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache))
        End Sub
        '收藏夹菜单中记下的访问顺序
        Public Sub delFavHistory()
            DelRegTree(Explorer & "\MenuOrder\Favorites")
        End Sub
        Public Sub MapNetworkDrive()
            DelRegTree(Explorer & "\Map Network Drive MRU")
        End Sub
#End Region

#Region "Software Traces"
        Public Sub MediaPlayer()
            DelRegTree("Software\Microsoft\MediaPlayer\Player\RecentURLList")
            DelRegTree("Software\Microsoft\MediaPlayer\Player\RecentFileList")
        End Sub
        Public Sub WinRAR()
            DelRegTree("Software\WinRAR\ArcHistory")
            DelRegTree("Software\WinRAR\DialogEditHistory")
        End Sub
        Public Sub Paint()
            DelRegTree("Software\Microsoft\Windows\CurrentVersion\Applets\Paint\Recent File List")
        End Sub
        Public Sub ClearGoogle()
            DelRegTree("Software\Google\NavClient\1.1\History")
        End Sub
        '各版本 Office 各程序的最近文件列表
        Public Sub ClearOffice()
            Try
                Dim rkOffice As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office")
                For Each strVersion As String In rkOffice.GetSubKeyNames
                    For Each strApp As String In rkOffice.OpenSubKey(strVersion).GetSubKeyNames
                        DelRegTree("Software\Microsoft\Office\" & strVersion & "\" & strApp & "\File MRU")
                        DelRegTree("Software\Microsoft\Office\" & strVersion & "\" & strApp & "\Recent Files")
                    Next
                Next
            Catch
            End Try
        End Sub
#End Region
    End Class
#End Region
End Module
