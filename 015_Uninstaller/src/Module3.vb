''' <summary>
''' Looks for leftover program folders by scanning each direct subfolder of a program-files
''' directory. Unless a subfolder is a system folder, it is added to the ListView when it is empty
''' or holds no file that looks executable. GetDirSize supplies the byte total shown for folders in
''' the second case, and the ToolStripLabel shows progress.
''' </summary>
Module Module3
    ''' <summary>
    ''' 分析无用的文件
    ''' </summary>
    ''' <param name="ProgramFilesDir">程序文件所在的文件夹</param>
    ''' <param name="ListViewName">ListView控件</param>
    Public Sub ScanInvalidProgramFile(ByVal ProgramFilesDir As String, ByVal ListViewName As ListView, ByVal lblTip As ToolStripLabel)
        Dim lviSubItem(2) As String
        Dim strExtName As String
        Dim strFiles() As String
        ' Set when a folder holds an executable-looking file, and reset only after such a folder,
        ' since otherwise it is still False.
        Dim isExitsed As Boolean = False
        Try
            Dim strFodlers() As String = IO.Directory.GetDirectories(ProgramFilesDir)
            For Each strFolder As String In strFodlers
                lblTip.Text = "正在分析 " & strFolder
                Application.DoEvents()
                Try
                    Dim strFolderName As String = IO.Path.GetFileName(strFolder).ToLower
                    ' Any folder whose lowercase name contains microsoft is skipped, as are the
                    ' exact names listed below.
                    If strFolderName.Contains("microsoft") Then Continue For
                    Select Case strFolderName
                        Case "common files", "xerox", "uninstall information", "windowsupdate", "microsoft", "msbuild", "reference assemblies", "windows"
                            Continue For
                    End Select
                    ' Lists files at every nested level; an unreadable subfolder throws, and the
                    ' inner Catch skips only this folder.
                    strFiles = IO.Directory.GetFiles(strFolder, "*.*", IO.SearchOption.AllDirectories)
                    If strFiles.Length = 0 Then
                        '空的目录
                        lviSubItem(0) = strFolder
                        lviSubItem(1) = 0
                        lviSubItem(2) = "空的目录"
                        Dim lviAdd As New ListViewItem(lviSubItem)
                        ListViewName.Items.Add(lviAdd)
                    Else
                        For Each strFile As String In strFiles
                            strExtName = IO.Path.GetExtension(strFile).ToLower
                            ' A file counts against the folder if its path contains microsoft or
                            ' windows, or if its extension is .exe, .com, .scr or .bat.
                            If strFile.ToLower.Contains("microsoft") OrElse strFile.ToLower.Contains("windows") OrElse strExtName = ".exe" OrElse strExtName = ".com" OrElse strExtName = ".scr" OrElse strExtName = ".bat" Then
                                '存在可执行文件
                                isExitsed = True
                            End If
                        Next
                        If isExitsed = False Then
                            '没有可执行文件
                            lviSubItem(0) = strFolder
                            ' Shows the size in bytes with group separators, so 1234567 becomes
                            ' 1,234,567, and the trailing 0 keeps a zero-byte total as 0.
                            lviSubItem(1) = Format(GetDirSize(New System.IO.DirectoryInfo(strFolder)), "###,###,##0")
                            lviSubItem(2) = "无可执行文件"
                            Dim lviAdd As New ListViewItem(lviSubItem)
                            ListViewName.Items.Add(lviAdd)
                        Else
                            '重置标志
                            isExitsed = False
                        End If
                    End If
                Catch ex As Exception

                End Try
            Next
            lblTip.Text = "分析完成"
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Recursively sums file lengths, so files of 100 and 200 bytes plus a subfolder holding 50
    ''' bytes give 350; access errors propagate to the caller.
    ''' </summary>
    Public Function GetDirSize(ByVal dirInfo As System.IO.DirectoryInfo) As Long
        Dim DirSize As Long = 0

        For Each fe As System.IO.FileInfo In dirInfo.GetFiles
            DirSize += fe.Length
        Next

        For Each de As System.IO.DirectoryInfo In dirInfo.GetDirectories
            DirSize += GetDirSize(de)
        Next

        Return DirSize
    End Function
End Module
