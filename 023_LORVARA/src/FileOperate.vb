Imports System.IO

''' <summary>
''' Stands in for the shell's file operations (SHFileOperation), on files and folders alike. Each
''' returns 0 on success and 1 when the item could not be handled.
''' The recycle bin is the folder .local/share/Trash in the user's home folder (the freedesktop
''' trash): an item goes into its files folder, with a matching .trashinfo in its info folder.
''' </summary>
Public Class FileOperate
    Public Shared Function ShellDirectDelete(ByVal strPath As String) As Integer
        Try
            If Directory.Exists(strPath) Then
                Directory.Delete(strPath, True)
            ElseIf File.Exists(strPath) Then
                File.Delete(strPath)
            Else
                Return 1
            End If
            Return 0
        Catch
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' blnConfirm is the shell's own confirmation, not asked here: the callers confirm first.
    ''' </summary>
    Public Shared Function ShellDelToRecycled(ByVal strPath As String, Optional ByVal blnConfirm As Boolean = False) As Integer
        Try
            Dim strTrash As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".local", "share", "Trash")
            Dim strFullPath As String = Path.GetFullPath(strPath)
            Dim strTarget As String = MoveTo(strFullPath, Path.Combine(strTrash, "files"))
            Directory.CreateDirectory(Path.Combine(strTrash, "info"))
            File.WriteAllText(Path.Combine(strTrash, "info", Path.GetFileName(strTarget) & ".trashinfo"), _
                "[Trash Info]" & vbLf & "Path=" & Uri.EscapeUriString(strFullPath) & vbLf & _
                "DeletionDate=" & Now.ToString("yyyy-MM-ddTHH:mm:ss") & vbLf)
            Return 0
        Catch
            Return 1
        End Try
    End Function

    Public Shared Function ShellMove(ByVal strPath As String, ByVal strDestDir As String) As Integer
        Try
            MoveTo(strPath, strDestDir)
            Return 0
        Catch
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' Moves the file or folder into strDestDir (made when missing) and returns its new path. A name
    ''' already taken there gets ".2", ".3" ... appended.
    ''' </summary>
    Private Shared Function MoveTo(ByVal strPath As String, ByVal strDestDir As String) As String
        Dim strName As String = Path.GetFileName(strPath.TrimEnd("\"c, "/"c))
        Directory.CreateDirectory(strDestDir)
        Dim strTarget As String = Path.Combine(strDestDir, strName)
        Dim i As Integer = 1
        Do While File.Exists(strTarget) Or Directory.Exists(strTarget)
            i += 1
            strTarget = Path.Combine(strDestDir, strName & "." & i)
        Loop
        If Directory.Exists(strPath) Then
            Directory.Move(strPath, strTarget)
        Else
            File.Move(strPath, strTarget)
        End If
        Return strTarget
    End Function
End Class
