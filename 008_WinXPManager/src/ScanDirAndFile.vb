' Walks a directory tree and fills a ListView with cleanup candidates: folders whose names start
' with "~", empty folders, files picked by a name or extension filter, broken .lnk shortcuts and
' zero-byte files. Each Start method handles the given root and then recurses depth-first into
' subfolders. Exceptions are caught per child folder, so an unreadable folder skips only its own
' subtree, while errors at the root reach the caller. Both the shared frmMain reference and the
' list view must be set before any scan, because every step writes progress text to the form and
' adds rows through RunOnOwner.
Imports Microsoft.Win32
Imports System.IO

Module ScanDirAndFile
    Public Class MyClsScanDirAndFile

        ''' <summary>
        ''' Shared by every instance; the status-text lambdas dereference it, so it must be assigned
        ''' before any Start method runs.
        ''' </summary>
        Public Shared ObjfrmMain As frmMain

        ''' <summary>
        ''' True only while a row is being built and added; it is public so other code can read it
        ''' between DoEvents calls.
        ''' </summary>
        Public blnAdding As Boolean
        Private objShellShortcut As clsShortcut.ShellShortcut

        Private ListViewName As ListView
        Private ObjListViewItem As ListViewItem
        ''' <summary>
        ''' Three slots, but only indexes 0 (path) and 1 (size or label) are ever written; index 2
        ''' stays Nothing.
        ''' </summary>
        Private arrItem(2) As String
        ''' <summary>
        ''' Used as the For Each control variable in several recursive walkers, so a recursive call
        ''' leaves it holding a deeper path; no code in an iteration may read it after recursing.
        ''' </summary>
        Private EachItem As String
        Private ObjDirectoryInfo As System.IO.DirectoryInfo
        Private ObjFileInfo As System.IO.FileInfo
        Private strEachFileType As String
        ''' <summary>
        ''' Used only by the two-argument file scan to mark a file whose extension is already
        ''' covered by the filter.
        ''' </summary>
        Private blnDoubleScan As Boolean
        ''' <summary>
        ''' The parts of one filter entry before and after its first dot, refreshed for every entry
        ''' and every file.
        ''' </summary>
        Private TypeFileNameWithoutExtension, TypeFileExt As String
        Private eachFileNameWithoutExtension, eachFileExt As String

        Public WriteOnly Property SetListViewName() As ListView
            Set(ByVal Value As ListView)
                ListViewName = Value
            End Set
        End Property
        ''' <summary>
        ''' Patterns passed to Directory.GetDirectories; "~*" selects subfolders whose names begin
        ''' with a tilde.
        ''' </summary>
        Private UselessDirTypes() As String = New String() {"~*"}
        Private blnAllowScanSysFile As Boolean
        Private blnAllowScanOnlyReadFile As Boolean

        Public WriteOnly Property SetAllowScanSysFile() As Boolean
            Set(ByVal Value As Boolean)
                blnAllowScanSysFile = Value
            End Set
        End Property

        Public WriteOnly Property SetAllowScanOnlyReadFile() As Boolean
            Set(ByVal Value As Boolean)
                blnAllowScanOnlyReadFile = Value
            End Set
        End Property

        Public Sub StartScanUselessDir(ByVal strScanedDirName As String)
            Me.ScanUselessChildDir(strScanedDirName)
        End Sub
        ''' <summary>
        ''' Lists matching subfolders of strCurrentDir, then recurses into every subfolder, matched
        ''' or not. A "~" folder inside another "~" folder is therefore listed too.
        ''' </summary>
        Private Sub ScanUselessChildDir(ByVal strCurrentDir As String)
            Dim str As String

            For Each str In UselessDirTypes
                ' Not inside a Try: at the root an access error reaches the caller, while deeper
                ' down it is caught by the Try around the recursive call below.
                For Each EachItem In IO.Directory.GetDirectories(strCurrentDir, str)
                    blnAdding = True
                    Try

                        arrItem(0) = EachItem
                        arrItem(1) = "Invalid folder"
                        ObjListViewItem = New ListViewItem(arrItem)

                        RunOnOwner(ListViewName, Sub() ListViewName.Items.Add(ObjListViewItem))
                        RunOnOwner(ListViewName, AddressOf ObjListViewItem.EnsureVisible)
                        Application.DoEvents()
                    Catch
                    End Try
                    blnAdding = False
                    Application.DoEvents()
                Next
            Next
            For Each EachItem In IO.Directory.GetDirectories(strCurrentDir)
                Try
                    RunOnOwner(ObjfrmMain, Sub() ObjfrmMain.BIStatus.Text = "Searching invalid folder: " & EachItem)
                    Application.DoEvents()
                    ' The recursion is the last use of EachItem in this iteration, which keeps the
                    ' shared field safe to overwrite.
                    Call ScanUselessChildDir(EachItem)
                Catch
                End Try
            Next
        End Sub
        Public Sub StartScanNullDir(ByVal strScanedDirName As String)
            Call ScanNullChildDir(strScanedDirName)
        End Sub
        ''' <summary>
        ''' Only subfolders are tested, never strCurrentDir itself. A folder holding nothing but
        ''' empty folders is not empty, so only the innermost empty folders are listed.
        ''' </summary>
        Private Sub ScanNullChildDir(ByVal strCurrentDir As String)

            For Each EachItem In IO.Directory.GetDirectories(strCurrentDir)
                Try

                    ' Folders with these names are neither tested nor descended into, at any
                    ' depth.
                    If IO.Path.GetFileName(EachItem).ToLower <> "windows" And IO.Path.GetFileName(EachItem).ToLower <> "common files" And IO.Path.GetFileName(EachItem).ToLower <> "microsoft office" Then
                        ' Hidden and system folders are also skipped along with their whole
                        ' subtree.
                        If MyClsOther.MyClsGetFileInfo.IsHiddenDir(EachItem) = False And MyClsOther.MyClsGetFileInfo.IsSysDir(EachItem) = False Then
                            RunOnOwner(ObjfrmMain, Sub() ObjfrmMain.BIStatus.Text = "Searching empty folder: " & EachItem)
                            Application.DoEvents()
                            Call ScanCurrentDir(EachItem)
                            Call ScanNullChildDir(EachItem)
                        End If
                    End If
                Catch
                End Try
            Next
        End Sub
        Private Sub ScanCurrentDir(ByVal strCurrentDirName As String)

            ' Empty means no files and no subfolders at all; a folder containing only hidden files
            ' has entries and is not listed.
            If IO.Directory.GetFileSystemEntries(strCurrentDirName).Length = 0 Then
                ' Even an empty folder is left out when it is recognised as a special folder name.
                If MyClsOther.MyClsGetFileInfo.isSpecialFolderName(strCurrentDirName) = False Then
                    blnAdding = True

                    arrItem(0) = strCurrentDirName
                    arrItem(1) = "空目录"
                    ObjListViewItem = New ListViewItem(arrItem)

                    RunOnOwner(ListViewName, Sub() ListViewName.Items.Add(ObjListViewItem))
                    RunOnOwner(ListViewName, AddressOf ObjListViewItem.EnsureVisible)
                    blnAdding = False
                    Application.DoEvents()
                End If
            End If
        End Sub
        'If AllowScanSysFile = True and Scan only read-only file = True Then
        'Case AllowScanSysFile = true and Scan only read-only file = False
        'Case AllowScanSysFile = False and Scan only read-only file = true
        'Case AllowScanSysFile = False and Scan only read-only file = false
        Public Sub StartScanFile(ByVal strScanedDirName As String, ByVal strFileFilter() As String, _
            ByVal ScanInvalidShortcut As Boolean, ByVal Scan0Byte As Boolean)
            ' The root's own files are scanned before its children. Only the children pass the
            ' IsSysDir test in ScanChildDir.
            Call ScanCurrentDirFile(strScanedDirName, strFileFilter, ScanInvalidShortcut, Scan0Byte)
            Call ScanChildDir(strScanedDirName, strFileFilter, ScanInvalidShortcut, Scan0Byte)
        End Sub
        ''' <summary>
        ''' Maps the two options onto the file's attributes. System off with read-only on passes any
        ''' non-system file. System on with read-only off passes any non-read-only file. Both off
        ''' passes only files that are neither. Both on passes everything. A case that reaches End
        ''' If without a Return gives False by default.
        ''' </summary>
        Private Function AllowScan(ByVal FilePath As String) As Boolean
            Dim blnSysFile As Boolean = MyClsOther.MyClsGetFileInfo.IsSysFile(FilePath), blnReadOnlyFile As Boolean = MyClsOther.MyClsGetFileInfo.IsReadOnlyFile(FilePath)
            If blnAllowScanSysFile = False And blnAllowScanOnlyReadFile = True Then
                If blnSysFile = False Then
                    Return True
                Else
                End If
            ElseIf blnAllowScanSysFile = True And blnAllowScanOnlyReadFile = False Then
                If blnReadOnlyFile = False Then
                    Return True
                Else
                End If


            ElseIf blnAllowScanSysFile = False And blnAllowScanOnlyReadFile = False Then
                If (blnSysFile = False) And (blnReadOnlyFile = False) Then
                    Return True
                Else
                End If
            ElseIf blnAllowScanSysFile = True And blnAllowScanOnlyReadFile = True Then
                Return True
            Else
                Return False
            End If
        End Function
        ''' <summary>
        ''' Scan by customs file extension, "*" or "*.*" is all type
        ''' <para>Example: New String(){"*.tmp}</para>
        ''' </summary>
        ''' <param name="strFileFilter"></param> 
        ''' <remarks></remarks>
        Private Sub ScanCurrentDirFile(ByVal strCurrentDirName As String, ByVal strFileFilter() As String, _
                                                                     ByVal ScanInvalidShortcut As Boolean, ByVal Scan0Byte As Boolean)
            Dim blnCondition As Boolean = False
            ' Outside the Try, so a directory whose files cannot be listed throws to ScanChildDir,
            ' and the rest of that subtree is skipped.
            For Each EachItem In IO.Directory.GetFiles(strCurrentDirName, "*.*")
                RunOnOwner(ObjfrmMain, Sub() ObjfrmMain.BIStatus.Text = "Searching " & EachItem)
                Application.DoEvents()
                If AllowScan(EachItem) = True Then
                    ' Both parts are lowered once per file; the extension keeps its leading dot,
                    ' so "A.TMP" gives name "a" and extension ".tmp".
                    eachFileNameWithoutExtension = System.IO.Path.GetFileNameWithoutExtension(EachItem).ToLower
                    eachFileExt = IO.Path.GetExtension(EachItem).ToLower
                    Try

                        '↓Note that state Follow: "AlarmClock.exe" is equivalent to "AlarmClock.*",but is not equivalent to ".exe"
                        '↓           Also "~temp.tmp" is equivalent to "~temp.*", but is not equivalent to ".tmp"
                        For Each strEachFileType In strFileFilter
                            ' An entry without a dot makes index 1 fail; the Catch below then ends
                            ' filter matching for this file, while the shortcut and zero-byte
                            ' checks still run.
                            Me.TypeFileNameWithoutExtension = strEachFileType.Split(".")(0)
                            Me.TypeFileExt = strEachFileType.Split(".")(1)
                            ' Extension-only entry such as "*.tmp": the file matches when ".tmp"
                            ' equals its lowered extension.
                            If Me.TypeFileNameWithoutExtension = "*" And Me.TypeFileExt <> "*" Then
                                If Me.TypeFileExt(0) <> "~" Then
                                    'GetFileExtension has a "." on left , but "Type" doesn't have this.
                                    If "." & TypeFileExt.ToLower = eachFileExt Then
                                        blnCondition = True
                                    End If
                                Else
                                    ' Index 1 is used because GetExtension keeps the leading dot,
                                    ' so "*.~*" matches "a.~tm". A file with no extension does
                                    ' not match this entry.
                                    If eachFileExt.Length > 1 AndAlso eachFileExt(1) = "~" Then
                                        blnCondition = True
                                    End If
                                End If
                            ElseIf Me.TypeFileNameWithoutExtension <> "*" And Me.TypeFileExt = "*" Then
                                ' Name-only entry such as "~*.*": any file whose name starts with
                                ' "~" matches. A file with an empty name part, such as ".log",
                                ' fails the index and is caught.
                                If Me.TypeFileNameWithoutExtension(0) = "~" Then
                                    If eachFileNameWithoutExtension(0) = "~" Then
                                        blnCondition = True
                                    End If
                                Else
                                    ' The filter part is lowered too, so a name in strFileFilter
                                    ' matches in any case.
                                    If Me.TypeFileNameWithoutExtension.ToLower = eachFileNameWithoutExtension Then
                                        blnCondition = True
                                    End If
                                End If
                            ElseIf Me.TypeFileNameWithoutExtension <> "*" And Me.TypeFileExt <> "*" Then
                                ' With both parts given, the whole entry is compared with the
                                ' whole file name regardless of case, so "Thumbs.db" matches
                                ' "C:\x\THUMBS.DB".
                                If strEachFileType.ToLower = System.IO.Path.GetFileName(EachItem).ToLower Then
                                    blnCondition = True
                                End If
                            End If

                            ' The filter loop ends after a match, so a file matching two entries
                            ' is listed once.
                            If blnCondition Then
                                ' These two names are never listed, even when a filter entry
                                ' matches; the loop still stops on them.
                                If IO.Path.GetFileName(EachItem).ToLower <> "data.bak" And IO.Path.GetFileName(EachItem).ToLower <> "wpa.bak" Then
                                    blnAdding = True

                                    arrItem(0) = EachItem
                                    arrItem(1) = MyClsOther.MyClsGetFileInfo.GetFileSize(EachItem)
                                    ObjListViewItem = New ListViewItem(arrItem)

                                    RunOnOwner(ListViewName, Sub() ListViewName.Items.Add(ObjListViewItem))
                                    RunOnOwner(ListViewName, AddressOf ObjListViewItem.EnsureVisible)

                                    blnAdding = False
                                    Application.DoEvents()
                                End If
                                blnCondition = False
                                Exit For
                            End If
                            blnCondition = False
                        Next
                    Catch
                    End Try
                    ' This check runs whether or not a filter matched, so a .lnk can be listed
                    ' once for a match and again as broken. The zero-byte check below works the same
                    ' way.
                    If ScanInvalidShortcut Then
                        Try
                            If eachFileExt = ".lnk" Then
                                ' The shortcut's target path is read through
                                ' clsShortcut.ShellShortcut; a link it cannot read throws and is
                                ' not listed.
                                objShellShortcut = New clsShortcut.ShellShortcut(EachItem)

                                ' Targets whose file name starts with "_" are ignored. An empty
                                ' target path fails at index 0, so that link is skipped.
                                If System.IO.Path.GetFileNameWithoutExtension(objShellShortcut.Path)(0) <> "_" Then
                                    If IO.File.Exists(objShellShortcut.Path) = False And IO.Directory.Exists(objShellShortcut.Path) = False Then
                                        ' Tries again with the target's drive letter swapped for
                                        ' the link's own. A link at "D:\a.lnk" pointing to
                                        ' "C:\Tools\x.exe" also checks "D:\Tools\x.exe", and the
                                        ' link is listed only if neither file nor folder exists.
                                        If IO.File.Exists(EachItem(0) & objShellShortcut.Path.Remove(0, 1)) = False And IO.Directory.Exists(EachItem(0) & objShellShortcut.Path.Remove(0, 1)) = False Then

                                            blnAdding = True

                                            arrItem(0) = EachItem

                                            arrItem(1) = MyClsOther.MyClsGetFileInfo.GetFileSize(EachItem)
                                            ObjListViewItem = New ListViewItem(arrItem)

                                            RunOnOwner(ListViewName, Sub() ListViewName.Items.Add(ObjListViewItem))
                                            RunOnOwner(ListViewName, AddressOf ObjListViewItem.EnsureVisible)

                                            blnAdding = False
                                            Application.DoEvents()
                                        End If
                                    End If
                                End If
                            End If
                        Catch
                        End Try
                    End If

                    If Scan0Byte Then
                        Try
                            ' The zero-byte test is independent of the filter match, so a matched
                            ' empty file can show up twice.
                            If MyClsOther.MyClsGetFileInfo.bln0Byte(EachItem) = True Then
                                blnAdding = True

                                arrItem(0) = EachItem
                                ' The size column is written as "0" directly rather than through
                                ' GetFileSize.
                                arrItem(1) = "0"
                                ObjListViewItem = New ListViewItem(arrItem)

                                RunOnOwner(ListViewName, Sub() ListViewName.Items.Add(ObjListViewItem))
                                RunOnOwner(ListViewName, AddressOf ObjListViewItem.EnsureVisible)

                                blnAdding = False
                                Application.DoEvents()
                            End If
                        Catch
                        End Try
                    End If
                End If
            Next
        End Sub
        Private Sub ScanChildDir(ByVal strCurrentDir As String, ByVal strFileFilter() As String, _
                                                                     ByVal ScanInvalidShortcut As Boolean, ByVal Scan0Byte As Boolean)

            ' Each child is handled inside its own Try, so an error in one child does not stop its
            ' siblings.
            For Each strChildDir As String In IO.Directory.GetDirectories(strCurrentDir)
                Try
                    If MyClsOther.MyClsGetFileInfo.IsSysDir(strChildDir) = False Then
                        '添加一个if，如果是系统文件，则不扫描，实际用了IsSysDir函数进行判断
                        Call ScanCurrentDirFile(strChildDir, strFileFilter, ScanInvalidShortcut, Scan0Byte)

                        Call ScanChildDir(strChildDir, strFileFilter, ScanInvalidShortcut, Scan0Byte)
                    End If
                Catch
                End Try
            Next
        End Sub
        ''' <summary>
        ''' Scan by customs file extension, "*" or "*.*" is all type
        ''' <para>Example: New String(){"*.tmp}</para>
        ''' </summary>
        ''' <param name="strScanedDirName"></param>
        ''' <param name="strFileFilter"></param> 
        ''' <remarks></remarks>
        Public Sub StartScanFile(ByVal strScanedDirName As String, ByVal strFileFilter() As String)
            ' This overload lists the complement of strFileFilter: every allowed file whose
            ' extension is not named in the filter.
            RunOnOwner(ObjfrmMain, Sub() ObjfrmMain.BIStatus.Text = "Searching " & strScanedDirName)
            Application.DoEvents()
            Call ScanCurrentDirFile(strScanedDirName, strFileFilter)
            Call ScanChildDir(strScanedDirName, strFileFilter)
        End Sub
        ''' <summary>
        ''' Scan by customs file extension, "*" or "*.*" is all type
        ''' <para>Example: New String(){"*.tmp}</para>
        ''' </summary>
        ''' <param name="strFileFilter"></param> 
        ''' <remarks></remarks>
        Private Sub ScanCurrentDirFile(ByVal strCurrentDirName As String, ByVal strFileFilter() As String)

            ' Unlike the four-argument scan, this one uses GetFiles with no pattern and runs the
            ' AllowScan check after filtering.
            For Each EachItem In IO.Directory.GetFiles(strCurrentDirName)
                blnDoubleScan = False
                RunOnOwner(ObjfrmMain, Sub() ObjfrmMain.BIStatus.Text = "Searching " & EachItem)
                Application.DoEvents()
                Try
                    ' A Nothing filter excludes no extension, so every file passing AllowScan is
                    ' listed.
                    If strFileFilter IsNot Nothing Then
                        For Each strEachFileType In strFileFilter
                            ' Only the part after the entry's first dot is used, compared without
                            ' lowering case. With "*.tmp", "x.tmp" is excluded but "x.TMP" is
                            ' listed.
                            If System.IO.Path.GetExtension(EachItem) = "." & _
                                strEachFileType.Split(".")(1) Then
                                blnDoubleScan = True
                                Exit For
                            End If
                        Next
                    End If
                    If blnDoubleScan = False And AllowScan(EachItem) = True Then
                        blnAdding = True

                        arrItem(0) = EachItem
                        arrItem(1) = MyClsOther.MyClsGetFileInfo.GetFileSize(EachItem)
                        ObjListViewItem = New ListViewItem(arrItem)

                        RunOnOwner(ListViewName, Sub() ListViewName.Items.Add(ObjListViewItem))
                        RunOnOwner(ListViewName, AddressOf ObjListViewItem.EnsureVisible)
                        blnAdding = False
                        Application.DoEvents()
                    End If

                Catch
                End Try
            Next
        End Sub
        ''' <summary>
        ''' Unlike the four-argument walker, this one does not skip system folders; it descends into
        ''' every child it can read.
        ''' </summary>
        Private Sub ScanChildDir(ByVal strCurrentDir As String, ByVal strFileFilter() As String)

            For Each strChildDir As String In IO.Directory.GetDirectories(strCurrentDir)
                Try
                    Call ScanCurrentDirFile(strChildDir, strFileFilter)
                    Call ScanChildDir(strChildDir, strFileFilter)
                Catch
                End Try
            Next
        End Sub
    End Class
End Module
