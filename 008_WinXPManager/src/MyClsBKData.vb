Imports System.IO

Partial Module MyCls
    ''' <summary>
    ''' 数据备份:Windows XP 与 Office XP/2003 的激活文件,当前用户的收藏夹、上网记录及 Cookies。
    ''' 每个函数取一个文件夹,成功返回 True。
    ''' </summary>
    Public Class MyClsBKData

        '当前用户的文件夹;系统未给出时(如 Mono)取用户目录下 Windows XP 的同名位置
        Private Function UserFolder(ByVal Folder As Environment.SpecialFolder, ByVal XPPath As String) As String
            Dim strPath As String = Environment.GetFolderPath(Folder)
            If strPath = "" Then strPath = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\" & XPPath
            Return strPath
        End Function

        'Office XP/2003 的激活数据所在文件夹
        Private Function OfficeDataPath() As String
            Return Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Office\Data"
        End Function

        '把整个文件夹复制到另一个文件夹
        Private Function CopyDir(ByVal SourcePath As String, ByVal NewPath As String) As Boolean
            Try
                If Not Directory.Exists(SourcePath) Then Return False
                Dim ObjCopy As New MyClsOther.MyClsCopyMoveEntireDir(SourcePath.TrimEnd("\"c), NewPath, False)
                ObjCopy.CopyAllFile()
                Return Directory.Exists(NewPath)
            Catch
                Return False
            End Try
        End Function

        '备份 Windows XP 的激活文件 wpa.dbl
        Public Function backupWinXP(ByVal BackupPath As String) As Boolean
            Try
                File.Copy(MyClsSysInfo.GetSysDirectory & "\wpa.dbl", BackupPath & "\wpa.dbl", True)
                Return True
            Catch
                Return False
            End Try
        End Function

        Public Function backupOfficeActivation(ByVal BackupPath As String) As Boolean
            Return CopyDir(OfficeDataPath, BackupPath & "\OfficeData")
        End Function

        Public Function RestoreOfficeActivation(ByVal BackupPath As String) As Boolean
            Return CopyDir(BackupPath & "\OfficeData", OfficeDataPath)
        End Function

        Public Function backupFavorite(ByVal BackupPath As String) As Boolean
            Return CopyDir(UserFolder(Environment.SpecialFolder.Favorites, "Favorites"), BackupPath)
        End Function

        Public Function backupHistory(ByVal BackupPath As String) As Boolean
            Return CopyDir(UserFolder(Environment.SpecialFolder.History, "Local Settings\History"), BackupPath)
        End Function

        Public Function backupCookies(ByVal BackupPath As String) As Boolean
            Return CopyDir(UserFolder(Environment.SpecialFolder.Cookies, "Cookies"), BackupPath)
        End Function

        Public Function RestoreFavorite(ByVal BackupPath As String) As Boolean
            Return CopyDir(BackupPath, UserFolder(Environment.SpecialFolder.Favorites, "Favorites"))
        End Function

        Public Function RestoreHistory(ByVal BackupPath As String) As Boolean
            Return CopyDir(BackupPath, UserFolder(Environment.SpecialFolder.History, "Local Settings\History"))
        End Function

        Public Function RestoreCookies(ByVal BackupPath As String) As Boolean
            Return CopyDir(BackupPath, UserFolder(Environment.SpecialFolder.Cookies, "Cookies"))
        End Function
    End Class
End Module
