Imports System.IO

''' <summary>
''' Size (KB), times (as text) and attributes of the files and folders the scanner lists.
''' </summary>
Public Class MyClsGetFileDirInfo
    ''' <summary>
    ''' Size in KB to one decimal place; a file that is not empty never comes out as 0.
    ''' </summary>
    Shared Function GetFileSize(ByVal FilePath As String) As Single
        Return ToKB(New FileInfo(FilePath).Length)
    End Function

    Shared Function GetDirSize(ByVal DirPath As String) As Single
        Dim lngSize As Long
        For Each strFile As String In Directory.GetFiles(DirPath, "*", SearchOption.AllDirectories)
            lngSize += New FileInfo(strFile).Length
        Next
        Return ToKB(lngSize)
    End Function

    Private Shared Function ToKB(ByVal lngBytes As Long) As Single
        Dim sngKB As Single = Math.Round(lngBytes / 1024 * 10) / 10
        If sngKB = 0 And lngBytes > 0 Then Return 0.1
        Return sngKB
    End Function

    Shared Function GetFileLastAccessTime(ByVal FilePath As String) As String
        Return File.GetLastAccessTime(FilePath).ToString
    End Function

    Shared Function GetFileLastWriteTime(ByVal FilePath As String) As String
        Return File.GetLastWriteTime(FilePath).ToString
    End Function

    Shared Function GetDirLastAccessTime(ByVal DirPath As String) As String
        Return Directory.GetLastAccessTime(DirPath).ToString
    End Function

    Shared Function GetDirLastWriteTime(ByVal DirPath As String) As String
        Return Directory.GetLastWriteTime(DirPath).ToString
    End Function

    Shared Function IsSysFile(ByVal FilePath As String) As Boolean
        Return (File.GetAttributes(FilePath) And FileAttributes.System) <> 0
    End Function

    Shared Function IsReadOnlyFile(ByVal FilePath As String) As Boolean
        Return (File.GetAttributes(FilePath) And FileAttributes.ReadOnly) <> 0
    End Function

    Shared Function IsSysDir(ByVal DirPath As String) As Boolean
        Return (New DirectoryInfo(DirPath).Attributes And FileAttributes.System) <> 0
    End Function

    Shared Function IsHiddenDir(ByVal DirPath As String) As Boolean
        Return (New DirectoryInfo(DirPath).Attributes And FileAttributes.Hidden) <> 0
    End Function

    ''' <summary>
    ''' Folders Windows keeps even when empty (the last path part, without extension).
    ''' </summary>
    Shared Function isSpecialFolderName(ByVal DirName As String) As Boolean
        Select Case Path.GetFileNameWithoutExtension(DirName)
            Case "收藏夹", "Favorites", "Cookies", "桌面", "Desktop", "My Documents", "我的文档", "「开始」菜单", "Start Menu"
                Return True
        End Select
        Return False
    End Function
End Class
