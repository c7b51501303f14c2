' Walks folder trees recursively and lists candidate junk in a ListView: folders whose names start
' with "~", empty folders, files matching name patterns, shortcuts whose targets are gone,
' zero-byte files, and, in a second mode, files whose extension is not in a filter list. Each
' public Start method calls private recursive methods. Every find fills the shared arrItem array,
' builds objLVI from it, and passes ShowItem to RunOnOwner. Each row must therefore be shown
' before the next find overwrites those fields. Exceptions inside the loops are caught and
' dropped, so one unreadable entry does not end the walk.
Imports System.IO

Module ScanDirAndFile
    Public Class MyClsScanDirAndFile
#Region "Vars"
        ''' <summary>
        ''' Public flag set True while a found item's row is filled and handed to the list, and set
        ''' back to False after that.
        ''' </summary>
        Public blnAdding As Boolean
        ''' <summary>
        ''' Holds the shortcut being checked, replaced for each .lnk file met in the pattern scan.
        ''' </summary>
        Private objShellShortcut As clsShortcut.ShellShortcut
#End Region

#Region "Form and Objs"
        ''' <summary>
        ''' These three controls come from the constructor; the class adds rows, images and status
        ''' text to them.
        ''' </summary>
        Private JunkListView As ListView
        Private JunkStatusBar As StatusBar
        Private JunkImageList As ImageList
        ''' <summary>
        ''' The row being built. ShowItem takes no parameter and reads this field, so it must be
        ''' assigned before each RunOnOwner(JunkListView, AddressOf ShowItem).
        ''' </summary>
        Private objLVI As ListViewItem
#End Region

#Region "Vars related to the UI"
        ''' <summary>
        ''' Columns by index: 0 path, 1 size, 2 kind text, 3 last access time, 4 last write time;
        ''' slot 5 is never written. The array is reused for every find, so it is turned into a
        ''' ListViewItem before being overwritten.
        ''' </summary>
        Private arrItem(5) As String
        ''' <summary>
        ''' Current path, held in a field rather than a local: the loops assign it and recursion
        ''' overwrites it, so it must be read before any recursive call.
        ''' </summary>
        Private EachItem As String
        Private strEachFileType As String
        ''' <summary>
        ''' True when a file's extension appears in the filter list, which keeps the file off the
        ''' list in the relic scan.
        ''' </summary>
        Private blnDoubleScan As Boolean
        Private TypeFileNameWithoutExtension As String, TypeFileExt As String
        Private eachFileNameWithoutExtension As String, eachFileExt As String
#End Region

        Public Sub New(ByVal listViewName As ListView, ByVal StatusBarName As StatusBar, ByVal imageListName As ImageList)
            JunkListView = listViewName
            JunkStatusBar = StatusBarName
            JunkImageList = imageListName
        End Sub

#Region "Methods related to FindSuspectFiles (scan those useless folders)"
        ''' <summary>
        ''' Search patterns passed to Directory.GetDirectories; "~*" matches direct child folders
        ''' whose name starts with "~". Each extra pattern adds one more pass per folder.
        ''' </summary>
        Private UselessDirTypes() As String = {"~*"}
        Public Sub StartScanUselessDir(ByVal strScanedDirName As String, ByVal strSkipFolder() As String)
            'Scan the child dirs...
            ScanUselessChildDir(strScanedDirName, strSkipFolder)
        End Sub

        ''' <summary>
        ''' Two phases per folder: first list the direct children that match a pattern and are not
        ''' skipped, then descend into every child. The skip list only keeps a folder off the list;
        ''' its subtree is still walked. Nested matches are both listed, e.g. C:\a\~tmp and
        ''' C:\a\~tmp\~old.
        ''' </summary>
        Private Sub ScanUselessChildDir(ByVal strCurrentDir As String, ByVal strSkipFolder() As String)
            Dim strChildDirs() As String
            Dim ec As Integer
            Dim udt As String 'Useless dir type

            For Each udt In UselessDirTypes
                Try
                    strChildDirs = Directory.GetDirectories(strCurrentDir, udt)
                    For Each EachItem In strChildDirs
                        Try
                            If isSkipFolder(EachItem, strSkipFolder) = False Then
                                blnAdding = True
                                arrItem(0) = EachItem
                                arrItem(2) = "Invalid folder"
                                ' Column 1 is whatever string GetDirSize returns for the folder.
                                arrItem(1) = MyClsGetFileDirInfo.GetDirSize(EachItem)
                                arrItem(3) = MyClsGetFileDirInfo.GetDirLastAccessTime(EachItem)
                                arrItem(4) = MyClsGetFileDirInfo.GetDirLastWriteTime(EachItem)
                                objLVI = New ListViewItem(arrItem)
                                ' Folder rows share image 0 instead of adding an icon per row,
                                ' unlike file rows.
                                objLVI.ImageIndex = 0
                                RunOnOwner(JunkListView, AddressOf ShowItem)
                                Application.DoEvents()
                            End If
                            ' Also reached for skipped folders, so the flag is cleared on every
                            ' pass through the loop.
                            blnAdding = False
                            Application.DoEvents()
                        Catch ex As Exception
                        End Try
                    Next EachItem
                Catch ex As Exception
                End Try
            Next udt

            'Then scan the child dir of this dir...
            Try
                ' No pattern here, so every direct child is visited, matching or not.
                strChildDirs = Directory.GetDirectories(strCurrentDir)
                For ec = 0 To strChildDirs.Length - 1
                    EachItem = strChildDirs(ec)
                    Try
                        ' Invoke waits for the lambda to finish, so EachItem still holds this
                        ' child's path when the text is built.
                        RunOnOwner(JunkStatusBar, Sub() JunkStatusBar.Text = CompactPath("Analyzing invalid folder: " & EachItem, g, StatusBarWidth))
                        Application.DoEvents()
                        ' Recursion depth equals the folder depth below the starting folder.
                        ScanUselessChildDir(EachItem, strSkipFolder)
                    Catch ex As Exception
                    End Try
                Next ec
            Catch ex As Exception
            End Try
        End Sub
#End Region

#Region "Methods related to FindEmptyFolders (scan those empty folders)"
        ''' <summary>
        ''' The starting folder itself is never tested for emptiness; only the folders below it are.
        ''' </summary>
        Public Sub StartScanNullDir(ByVal strScanedDirName As String, ByVal strSkipFolder() As String)
            'Scan the child dirs...
            ScanNullChildDir(strScanedDirName, strSkipFolder)
        End Sub

        ''' <summary>
        ''' GetDirectories sits outside the Try. A failure at the starting folder reaches the caller
        ''' of StartScanNullDir, while failures deeper down are caught by the parent's Try.
        ''' </summary>
        Private Sub ScanNullChildDir(ByVal strCurrentDir As String, ByVal strSkipFolder() As String)
            Dim strChildDirs() As String = Directory.GetDirectories(strCurrentDir)
            Dim ec As Integer
            For ec = 0 To strChildDirs.Length - 1
                EachItem = strChildDirs(ec)
                'Scan the current folders
                Try
                    ' Here a skipped folder cuts off its whole subtree, unlike the "~" folder
                    ' scan.
                    If isSkipFolder(EachItem, strSkipFolder) = False Then
                        'This is not a skipped folder

                        'Dont scan the system dir
                        If Path.GetFileName(EachItem).ToLower <> "windows" And Path.GetFileName(EachItem).ToLower <> "common files" And Path.GetFileName(EachItem).ToLower <> "microsoft office" Then
                            'This is not the system dir 
                            If MyClsGetFileDirInfo.IsHiddenDir(EachItem) = False And MyClsGetFileDirInfo.IsSysDir(EachItem) = False Then 'If NOT a hidden or sys file then
                                RunOnOwner(JunkStatusBar, Sub() JunkStatusBar.Text = CompactPath("Analyzing empty folder: " & EachItem, g, StatusBarWidth))
                                Application.DoEvents()
                                ' The parent is tested before its children. With A\B where B is
                                ' empty, A has one entry and is not listed, while B is.
                                ScanCurrentDir(EachItem)
                                ScanNullChildDir(EachItem, strSkipFolder) 'Then scan the child dir of this dir...
                            End If 'If NOT a hidden or sys file then
                        End If
                    End If
                Catch ex As Exception
                End Try
            Next ec
        End Sub

        Private Sub ScanCurrentDir(ByVal strCurrentDirName As String)
            Dim arrFiles() As String
            ' Files and folders are listed together, so any single entry of either kind makes the
            ' folder non-empty.
            arrFiles = Directory.GetFileSystemEntries(strCurrentDirName) 'Empty folder just have ZERO child sub dir and has ZERO child file

            If arrFiles.Length = 0 Then
                'current folder is an empty folder
                If MyClsGetFileDirInfo.isSpecialFolderName(strCurrentDirName) = False Then
                    blnAdding = True
                    arrItem(0) = strCurrentDirName
                    arrItem(2) = "Empty folder"
                    ' Size is written as "0" directly rather than measured.
                    arrItem(1) = "0"
                    arrItem(3) = MyClsGetFileDirInfo.GetDirLastAccessTime(strCurrentDirName)
                    arrItem(4) = MyClsGetFileDirInfo.GetDirLastWriteTime(strCurrentDirName)
                    objLVI = New ListViewItem(arrItem)
                    objLVI.ImageIndex = 0
                    RunOnOwner(JunkListView, AddressOf ShowItem)
                    blnAdding = False
                    Application.DoEvents()
                End If
            End If
        End Sub
#End Region

#Region "Methods related to FindSuspectFiles (scan those useless files)"
        ''' <summary>
        ''' Returns False only when the file has an attribute that the matching flag asks to skip.
        ''' Example: blnSkipSysFiles True and blnSkipReadOnly False with a read-only, non-system
        ''' file gives True. Both attributes are read before any flag is checked.
        ''' </summary>
        Private Function AllowScan(ByVal FilePath As String) As Boolean
            'Decide whether we scan this file or not
            Dim blnIsSysFile As Boolean = MyClsGetFileDirInfo.IsSysFile(FilePath)
            Dim blnIsReadAttr As Boolean = MyClsGetFileDirInfo.IsReadOnlyFile(FilePath)

            If blnSkipSysFiles = True And blnSkipReadOnly = False Then
                'just want to skip those sysFiles, readonly file still be scaned
                If blnIsSysFile = False Then
                    Return True
                Else
                    Return False
                End If
            ElseIf blnSkipSysFiles = False And blnSkipReadOnly = True Then
                'just want to skip those readonlyFiles, sysFiles still be scaned
                If blnIsReadAttr = False Then
                    Return True
                Else
                    Return False
                End If
            ElseIf blnSkipSysFiles = True And blnSkipReadOnly = True Then
                'want to skip those sysFiles and readonlyFiles
                If (blnIsSysFile = False) And (blnIsReadAttr = False) Then
                    Return True
                Else
                    Return False
                End If
            ElseIf blnSkipSysFiles = False And blnSkipReadOnly = False Then
                'want to scan those sysFiles and readonlyFiles
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Files in the starting folder are checked first, then each child folder. The starting
        ''' folder is not tested against the skip list or IsSysDir, but its children are.
        ''' </summary>
        Public Sub StartScanFile(ByVal strScanedDirName As String, ByVal strFileFilter() As String, ByVal strSkipFolder() As String, ByVal ScanInvalidShortcut As Boolean, ByVal Scan0Byte As Boolean)
            'Scan the current folder first...
            ScanCurrentDirFile(strScanedDirName, strFileFilter, strSkipFolder, ScanInvalidShortcut, Scan0Byte)

            'Then scan the child dirs...
            ScanChildDir(strScanedDirName, strFileFilter, strSkipFolder, ScanInvalidShortcut, Scan0Byte)
        End Sub

        ''' <summary>
        ''' Each allowed file goes through three independent checks: pattern, broken shortcut and
        ''' zero size. One file can yield several rows, e.g. an empty "~a.tmp" with "*.tmp" in the
        ''' filter and Scan0Byte set gives two. A GetFiles failure leaves this method.
        ''' </summary>
        Private Sub ScanCurrentDirFile(ByVal strCurrentDirName As String, ByVal strFileFilter() As String, ByVal strSkipFolder() As String, ByVal ScanInvalidShortcut As Boolean, ByVal Scan0Byte As Boolean)
            Dim blnNeedScan As Boolean = False
            For Each EachItem In Directory.GetFiles(strCurrentDirName, "*.*")
                'Update the status bar
                RunOnOwner(JunkStatusBar, Sub() JunkStatusBar.Text = CompactPath("Analyzing: " & EachItem, g, StatusBarWidth))
                Application.DoEvents()

                If AllowScan(EachItem) = True Then
                    ' Lowercased once per file; the extension keeps its dot, e.g. ".tmp".
                    eachFileNameWithoutExtension = Path.GetFileNameWithoutExtension(EachItem).ToLower
                    eachFileExt = Path.GetExtension(EachItem).ToLower

                    ' ************** Filter those files UNLESS their begin with "~" or equal with "~*.*" etc.... *********
                    Try
                        For Each strEachFileType In strFileFilter
                            ' "a.b.c" gives name "a" and extension "b". A pattern with no "."
                            ' throws here, and the outer Catch ends the pattern loop for this
                            ' file; the shortcut and zero-byte checks still run.
                            TypeFileNameWithoutExtension = strEachFileType.Split(".")(0)
                            TypeFileExt = strEachFileType.Split(".")(1)
                            ' Only three shapes match: "*.ext", "name.*" and "name.ext". "*.*"
                            ' falls through every branch and matches nothing.
                            If (TypeFileNameWithoutExtension = "*") And (TypeFileExt <> "*") Then
                                ' *.cmp
                                If TypeFileExt(0) <> "~" Then
                                    ' Both sides are lowercase, so "*.CMP" matches "a.cmp".
                                    If "." & TypeFileExt.ToLower() = eachFileExt Then
                                        blnNeedScan = True
                                    End If
                                Else
                                    ' *.~*
                                    If eachFileExt.Length > 1 AndAlso eachFileExt(1) = "~" Then
                                        ' "*.~*" matches any extension whose first character after
                                        ' the dot is "~", e.g. ".~tmp".
                                        blnNeedScan = True
                                    End If
                                End If
                            ElseIf (TypeFileNameWithoutExtension <> "*") And (TypeFileExt = "*") Then
                                ' xxx.* :can be FIXED as strEachFileType(0) = "~" OR "temp.*" 
                                If TypeFileNameWithoutExtension(0) = "~" Then
                                    ' A file with an empty name part, such as ".cfg", throws here
                                    ' and the Catch ends the pattern loop for it.
                                    If eachFileNameWithoutExtension(0) = "~" Then
                                        blnNeedScan = True
                                    End If
                                Else
                                    ' Any other name pattern needs the whole name to match,
                                    ' ignoring case: "temp.*" matches "TEMP.log".
                                    If TypeFileNameWithoutExtension.ToLower() = eachFileNameWithoutExtension.ToLower Then
                                        blnNeedScan = True
                                    End If
                                End If
                            ElseIf (TypeFileNameWithoutExtension <> "*") And (TypeFileExt <> "*") Then
                                ' xxx.xxx
                                If strEachFileType.ToLower() = Path.GetFileName(EachItem).ToLower Then
                                    blnNeedScan = True
                                End If
                            End If

                            ' The pattern loop ends after a match, so a file matching two patterns
                            ' is added once.
                            If blnNeedScan = True Then
                                ' These two names are excluded in every folder, whatever the
                                ' pattern.
                                If (Path.GetFileName(EachItem).ToLower <> "data.bak") And (Path.GetFileName(EachItem).ToLower <> "wpa.bak") Then
                                    'Some sys file I dont scan, DO NOT DELETE THOSE FILE, OR PROTECTING FOLDER WILL BE DELETED TOO AND THE PROCESS WILL BE STOP
                                    blnAdding = True
                                    arrItem(0) = EachItem
                                    arrItem(1) = MyClsGetFileDirInfo.GetFileSize(EachItem)
                                    arrItem(2) = eachFileExt & " file"
                                    arrItem(3) = MyClsGetFileDirInfo.GetFileLastAccessTime(EachItem)
                                    arrItem(4) = MyClsGetFileDirInfo.GetFileLastWriteTime(EachItem)
                                    objLVI = New ListViewItem(arrItem)
                                    JunkImageList.Images.Add(MyClsIcon.GetDefaultIcon(EachItem, MyClsIcon.IconSize.SmallIcon, ""))
                                    ' Each file row appends its own icon, so the image list grows
                                    ' by one per row and the new row points at the last image.
                                    objLVI.ImageIndex = JunkImageList.Images.Count - 1
                                    RunOnOwner(JunkListView, AddressOf ShowItem)
                                    blnAdding = False
                                    Application.DoEvents()
                                End If
                                blnNeedScan = False
                                Exit For
                            End If 'If blnNeedScan = True then
                            ' blnNeedScan is declared once per call, outside the file loop, so it
                            ' must be cleared before the next pattern and the next file.
                            blnNeedScan = False
                        Next strEachFileType
                    Catch ex As Exception
                    End Try

                    'Scan for some invalid shortcut file
                    If ScanInvalidShortcut = True Then
                        Try
                            ' eachFileExt is already lowercase, so ".LNK" files are checked too.
                            If eachFileExt = ".lnk" Then
                                objShellShortcut = New clsShortcut.ShellShortcut(EachItem)
                                ' Targets whose name starts with "_" are kept. An empty target
                                ' path throws here, and the Catch leaves the shortcut unlisted.
                                If Path.GetFileNameWithoutExtension(objShellShortcut.Path)(0) <> "_" Then
                                    ' File.Exists is false for folders, so Directory.Exists is
                                    ' checked too and a shortcut to an existing folder is kept.
                                    If File.Exists(objShellShortcut.Path) = False AndAlso Directory.Exists(objShellShortcut.Path) = False Then
                                        ' Second chance with the target's first character replaced
                                        ' by the shortcut's own first character. For
                                        ' E:\links\a.lnk pointing at C:\data\x.txt, E:\data\x.txt
                                        ' is tried, and if it exists the shortcut is not listed.
                                        If File.Exists(EachItem(0) & objShellShortcut.Path.Remove(0, 1)) = False AndAlso Directory.Exists(EachItem(0) & objShellShortcut.Path.Remove(0, 1)) = False Then
                                            blnAdding = True
                                            arrItem(0) = EachItem
                                            arrItem(1) = MyClsGetFileDirInfo.GetFileSize(EachItem)
                                            arrItem(2) = "Invalid link file"
                                            arrItem(3) = MyClsGetFileDirInfo.GetFileLastAccessTime(EachItem)
                                            arrItem(4) = MyClsGetFileDirInfo.GetFileLastWriteTime(EachItem)
                                            objLVI = New ListViewItem(arrItem)
                                            JunkImageList.Images.Add(MyClsIcon.GetDefaultIcon(EachItem, MyClsIcon.IconSize.SmallIcon, ""))
                                            objLVI.ImageIndex = JunkImageList.Images.Count - 1
                                            RunOnOwner(JunkListView, AddressOf ShowItem)
                                            blnAdding = False
                                            Application.DoEvents()
                                        End If
                                    End If
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    End If

                    'Scan for those zero bytes file
                    If Scan0Byte = True Then
                        Try
                            ' The size string is converted with CDbl; a string that is not numeric
                            ' throws and the file is not listed as zero bytes.
                            If CDbl(MyClsGetFileDirInfo.GetFileSize(EachItem)) = 0 Then
                                blnAdding = True
                                arrItem(0) = EachItem
                                arrItem(1) = "0"
                                arrItem(2) = "0 byte file"
                                arrItem(3) = MyClsGetFileDirInfo.GetFileLastAccessTime(EachItem)
                                arrItem(4) = MyClsGetFileDirInfo.GetFileLastWriteTime(EachItem)
                                objLVI = New ListViewItem(arrItem)
                                JunkImageList.Images.Add(MyClsIcon.GetDefaultIcon(EachItem, MyClsIcon.IconSize.SmallIcon, ""))
                                objLVI.ImageIndex = JunkImageList.Images.Count - 1
                                RunOnOwner(JunkListView, AddressOf ShowItem)
                                blnAdding = False
                                Application.DoEvents()
                            End If
                        Catch ex As Exception
                        End Try
                    End If 'Scan for those zero bytes file
                End If
            Next EachItem
        End Sub

        ''' <summary>
        ''' Unlike the "~" folder scan, a skipped or system folder cuts off its whole subtree.
        ''' </summary>
        Private Sub ScanChildDir(ByVal strCurrentDir As String, ByVal strFileFilter() As String, ByVal strSkipFolder() As String, ByVal ScanInvalidShortcut As Boolean, ByVal Scan0Byte As Boolean)
            Dim strChildDir As String
            For Each strChildDir In Directory.GetDirectories(strCurrentDir)
                Try
                    If isSkipFolder(strChildDir, strSkipFolder) = False Then
                        If MyClsGetFileDirInfo.IsSysDir(strChildDir) = False Then
                            'Dont scan those system folder "Windows" etc...
                            ScanCurrentDirFile(strChildDir, strFileFilter, strSkipFolder, ScanInvalidShortcut, Scan0Byte)
                            ScanChildDir(strChildDir, strFileFilter, strSkipFolder, ScanInvalidShortcut, Scan0Byte) 'Then scan the child dir of this dir...
                        End If
                    End If
                Catch ex As Exception
                End Try
            Next strChildDir
        End Sub
#End Region

#Region "Methods related to FindRelicFiles and GoFindFiles"
        ''' <summary>
        ''' Lists every allowed file whose extension is not named in strFileFilter, so the filter
        ''' works as an exclusion list here.
        ''' </summary>
        Public Sub StartScanFile(ByVal strScanedDirName As String, ByVal strFileFilter() As String)
            'Scan the current folder first...
            RunOnOwner(JunkStatusBar, Sub() JunkStatusBar.Text = CompactPath("Analyzing: " & strScanedDirName, g, StatusBarWidth))
            Application.DoEvents()
            ScanCurrentDirFile(strScanedDirName, strFileFilter)

            'Then scan the child dirs...
            ScanChildDir(strScanedDirName, strFileFilter)
        End Sub

        Private Sub ScanCurrentDirFile(ByVal strCurrentDirName As String, ByVal strFileFilter() As String)
            For Each EachItem In Directory.GetFiles(strCurrentDirName)
                blnDoubleScan = False
                RunOnOwner(JunkStatusBar, Sub() JunkStatusBar.Text = CompactPath("Analyzing: " & EachItem, g, StatusBarWidth))
                Application.DoEvents()
                Try
                    ' With no filter, every file that passes AllowScan is listed.
                    If strFileFilter Is Nothing = False Then
                        For Each strEachFileType In strFileFilter
                            ' Only the part after the first "." counts, compared case-sensitively.
                            ' "readme.txt" in the filter excludes every ".txt" file, but not
                            ' "a.TXT". A filter entry with no "." throws, and the Catch drops the
                            ' whole file.
                            If Path.GetExtension(EachItem) = "." & strEachFileType.Split(".")(1) Then
                                blnDoubleScan = True
                                Exit For
                            End If
                        Next strEachFileType
                    End If
                    If blnDoubleScan = False And AllowScan(EachItem) = True Then
                        blnAdding = True
                        arrItem(0) = EachItem
                        arrItem(1) = MyClsGetFileDirInfo.GetFileSize(EachItem)
                        arrItem(2) = Path.GetExtension(EachItem) & " file"
                        arrItem(3) = MyClsGetFileDirInfo.GetFileLastAccessTime(EachItem)
                        arrItem(4) = MyClsGetFileDirInfo.GetFileLastWriteTime(EachItem)
                        objLVI = New ListViewItem(arrItem)
                        JunkImageList.Images.Add(MyClsIcon.GetDefaultIcon(EachItem, MyClsIcon.IconSize.SmallIcon, ""))
                        objLVI.ImageIndex = JunkImageList.Images.Count - 1
                        RunOnOwner(JunkListView, AddressOf ShowItem)
                        blnAdding = False
                        Application.DoEvents()
                    End If
                Catch ex As Exception
                End Try
            Next EachItem
        End Sub

        ''' <summary>
        ''' No skip list and no system-folder check in this walk, so every folder under the start is
        ''' visited.
        ''' </summary>
        Private Sub ScanChildDir(ByVal strCurrentDir As String, ByVal strFileFilter() As String)
            Dim strChildDir As String
            For Each strChildDir In Directory.GetDirectories(strCurrentDir)
                Try
                    'Scan the current folders
                    ScanCurrentDirFile(strChildDir, strFileFilter)
                    'Then scan the child dir of this dir...
                    ScanChildDir(strChildDir, strFileFilter)
                Catch ex As Exception
                End Try
            Next strChildDir
        End Sub
#End Region

#Region "Method related to all"
        ''' <summary>
        ''' Runs on the list's thread through RunOnOwner, and scrolls the list so the newest row is
        ''' shown.
        ''' </summary>
        Private Sub ShowItem()
            JunkListView.Items.Add(objLVI)
            objLVI.EnsureVisible()
        End Sub

        ''' <summary>
        ''' Exact full-path match ignoring case. "C:\Temp" does not match "C:\Temp\", and it does
        ''' not match a child such as "C:\Temp\x" by itself. A Nothing list, or a Nothing entry
        ''' reached before a match, throws and the result is False.
        ''' </summary>
        Private Function isSkipFolder(ByVal dirName As String, ByVal strSkipFolder() As String) As Boolean
            Dim eachSkipFolder As String
            Try
                For Each eachSkipFolder In strSkipFolder
                    If eachSkipFolder.ToLower = dirName.ToLower Then Return True
                Next eachSkipFolder
                Return False
            Catch ex As Exception
                Return False
            End Try
        End Function
#End Region

    End Class

    ''' <summary>
    ''' The scan runs on a thread of its own, and a control may be used only from the thread that
    ''' made it: the call is handed to the control's thread. A hand-over is a message there, so the
    ''' scan pauses a moment after each, letting the form's DoEvents (Stop Scan) come back.
    ''' </summary>
    Friend Sub RunOnOwner(ByVal ctl As Control, ByVal job As MethodInvoker)
        ' True when the caller is on a thread other than the one that owns the control's handle.
        If ctl.InvokeRequired Then
            ' Invoke blocks until job has run on the control's thread.
            ctl.Invoke(job)
            Threading.Thread.Sleep(1)
        Else
            ' Already on the owning thread, so the job runs at once with no pause.
            job()
        End If
    End Sub
End Module
