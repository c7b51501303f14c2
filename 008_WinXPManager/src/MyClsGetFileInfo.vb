Imports System.IO

' File and folder facts for the scanners of 008 and 018 (018 links this file).
Partial Module MyClsOther
    ''' <summary>
    ''' All calls share the two static fields below.
    ''' </summary>
    Public Class MyClsGetFileInfo
        Private Shared ObjFI As System.IO.FileInfo
        Private Shared ObjDI As System.IO.DirectoryInfo
        Shared Function GetFileSize(ByVal FilePath As String) As Single
            ObjFI = New System.IO.FileInfo(FilePath)
            ' Size in KB rounded to one decimal place: 1536 bytes gives 1.5. A file that is not empty
            ' never comes out as 0.
            Return ToKB(ObjFI.Length)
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

        Shared Function bln0Byte(ByVal FilePath As String) As Boolean
            ObjFI = New FileInfo(FilePath)
            If ObjFI.Length = 0 Then
                Return True
            Else
                Return False
            End If
        End Function

        Shared Function IsSysFile(ByVal FilePath As String) As Boolean
            ' Searches the flags' text, e.g. "ReadOnly, System", for the flag name, ignoring case.
            If InStr(System.IO.File.GetAttributes(FilePath).ToString, "System", CompareMethod.Text) = False Then
                Return False
            Else
                Return True
            End If
        End Function

        Shared Function IsReadOnlyFile(ByVal FilePath As String) As Boolean
            If InStr(System.IO.File.GetAttributes(FilePath).ToString, "ReadOnly", CompareMethod.Text) = False Then
                Return False
            Else
                Return True
            End If
        End Function

        Shared Function IsSysDir(ByVal DirPath As String) As Boolean
            ObjDI = New System.IO.DirectoryInfo(DirPath)
            If InStr(ObjDI.Attributes.ToString, "System", CompareMethod.Text) = False Then
                Return False
            Else
                Return True
            End If
        End Function

        Shared Function IsHiddenDir(ByVal DirPath As String) As Boolean
            ObjDI = New System.IO.DirectoryInfo(DirPath)
            If InStr(ObjDI.Attributes.ToString, "Hidden", CompareMethod.Text) = False Then
                Return False
            Else
                Return True
            End If
        End Function

        Shared Function IsReadOnlyDir(ByVal DirPath As String) As Boolean
            ObjDI = New System.IO.DirectoryInfo(DirPath)
            If InStr(ObjDI.Attributes.ToString, "ReadOnly", CompareMethod.Text) = False Then
                Return False
            Else
                Return True
            End If
        End Function

        ''' <summary>
        ''' Only the last path part is compared, after any extension is dropped. Returns False when
        ''' no name matches.
        ''' </summary>
        Shared Function isSpecialFolderName(ByVal DirName As String) As Boolean
            Dim strBuffer As String

            strBuffer = System.IO.Path.GetFileNameWithoutExtension(DirName)

            If strBuffer = "收藏夹" Or strBuffer = "Favorites" Or strBuffer = "Cookies" _
               Or strBuffer = "桌面" Or strBuffer = "Desktop" Or strBuffer = "My Documents" _
               Or strBuffer = "我的文档" Or strBuffer = "「开始」菜单" Or strBuffer = "Start Menu" Then
                isSpecialFolderName = True
            End If
        End Function
    End Class
End Module
