' Gathers what an installed program leaves behind and lists each find as a checked row in the
' analysis form's list view. It looks at the install folder, the Start menu, desktop and Quick
' Launch shortcuts, Windows Installer folders and several registry trees. It can also delete one
' registry subtree. Every finder passes its results through AddListViewItem and shows progress in
' the form's status bar, using CompactPath and DoEvents. The shared form must be set before an
' instance is built, and SearchFilesAndDirectorys must run its Start menu scan before the desktop
' scan, because that scan lowercases ItemName.
Imports LORVARA

Public Class Analyze
    ''' <summary>
    ''' Shared by all instances and read by the field initializer of g, so it must be assigned
    ''' before New runs or construction fails.
    ''' </summary>
    Public Shared objFrmAnalyze As frmAnalyze
    Private ItemFileName As String = String.Empty
    Private ItemSubKey As String = String.Empty
    Private ItemName As String = String.Empty
    Private ItemInstallLocation As String = String.Empty
    ''' <summary>
    ''' Maximum width in pixels passed to PathCompactPath as dx. It stays 0 until a caller sets it.
    ''' </summary>
    Public Shared txtStatusWidth As Integer
    ''' <summary>
    ''' Graphics of the analysis form, whose device context lets PathCompactPath measure text in
    ''' that form's font. It is created once per instance.
    ''' </summary>
    Private g As System.Drawing.Graphics = objFrmAnalyze.CreateGraphics
    ''' <summary>
    ''' The shell call shortens the path in place, putting an ellipsis in the middle, so that it
    ''' fits dx pixels when drawn with the context's font.
    ''' </summary>
    Private Declare Auto Function PathCompactPath Lib "shlwapi.dll" (ByVal hDC As IntPtr, ByVal lpszPath As String, ByVal dx As Integer) As Boolean
    ''' <summary>
    ''' Returns Path shortened to fit MaxWidth for status display. It returns the unchanged text
    ''' whenever the shell call reports failure or cannot be loaded.
    ''' </summary>
    Private Function CompactPath(ByVal Path As String, ByVal Destination As System.Drawing.Graphics, ByVal MaxWidth As Integer) As String
        Dim oldPath As String = Path
        ' GetHdc locks the Graphics until ReleaseHdc below, so nothing may draw with Destination
        ' in between.
        Dim hDC As IntPtr = Destination.GetHdc()
        Dim Result As Boolean
        Try
            Result = PathCompactPath(hDC, Path, MaxWidth)
        Catch ex As DllNotFoundException
            ' Mono has no shlwapi: the path is shown whole.
        End Try
        Destination.ReleaseHdc(hDC)
        If Result Then
            ' The shortened text ends at the first null; for a buffer reading "C:\...\app.exe"
            ' followed by a null, InStr gives 15 and Left keeps 14 characters. A null at the first
            ' position or none at all returns Path whole.
            Dim NullPos As Integer = InStr(Path, vbNullChar) - 1
            If NullPos > 0 Then
                Return Left(Path, NullPos)
            Else
                Return Path
            End If
        Else
            ' Result is still False when the call failed or threw, so the caller gets the text it
            ' passed in.
            Return oldPath
        End If
    End Function
    ''' <summary>
    ''' Stores the search terms used by both the file and registry scans. In VB a Nothing string
    ''' equals String.Empty, so a Nothing install location also leaves ItemInstallLocation empty.
    ''' </summary>
    Public Sub New(ByVal ItemNameValue As String, ByVal ItemFileNameValue As String, ByVal ItemSubKeyValue As String, ByVal ItemInstallLocationValue As String)
        ItemName = ItemNameValue
        ItemFileName = ItemFileNameValue
        ItemSubKey = ItemSubKeyValue
        If ItemInstallLocationValue <> String.Empty Then
            ' GetDirectoryName drops only the trailing separator here, so "C:\App\" becomes
            ' "C:\App", which keeps the later substring match in registry values independent of
            ' that slash.
            If ItemInstallLocationValue.Substring(ItemInstallLocationValue.Length - 1) = "\" Then
                ItemInstallLocation = IO.Path.GetDirectoryName(ItemInstallLocationValue)
            Else
                ItemInstallLocation = ItemInstallLocationValue
            End If
        End If
    End Sub
    '搜索文件和文件夹（按软件名）
    Public Sub SearchFilesAndDirectorys()
        Try
            Try
                ' Has its own Try so that a failing install folder does not stop the Start menu,
                ' shortcut and Installer scans that follow.
                If System.IO.Directory.Exists(ItemInstallLocation) = True Then GetAllDirFilesRecurse(ItemInstallLocation)
            Catch ex As Exception
            End Try
            '扫描当前用户开始菜单
            Dim tmpCurrentStartMenuDirPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.StartMenu)
            Dim tmpAllUsersStartMenuPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonStartMenu)
            ' Must run before ScanDesktopAndQL, because ScanSMCurrentDirectory lowercases the
            ' ItemName field that the desktop scan compares against.
            ScanSMCurrentDirectory(tmpCurrentStartMenuDirPath)   '扫描当前用户开始菜单
            ScanSMCurrentDirectory(tmpAllUsersStartMenuPath)     '扫描所有用户开始菜单
            '扫描当前用户桌面、快速启动栏
            Dim tmpDesktopPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)      '获取当前用户桌面路径
            Dim tmpAllUsersDesktopPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonDesktopDirectory)         '获取所有用户桌面路径
            ' Quick Launch has no special folder value, so its path is built under the roaming and
            ' common application data folders.
            Dim tmpQuickLaunchPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Internet Explorer\Quick Launch"  '获取快速启动栏路径
            Dim tmpAllUsersQuickLaunchPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Internet Explorer\Quick Launch"     '获取所有用户快速启动栏路径
            ScanDesktopAndQL(tmpDesktopPath)
            ScanDesktopAndQL(tmpAllUsersDesktopPath)
            ScanDesktopAndQL(tmpQuickLaunchPath)
            ScanDesktopAndQL(tmpAllUsersQuickLaunchPath)
            '判断子注册表项中是否包含GUID，是再扫描
            If ItemSubKey.StartsWith("{") Then
                Try
                    Dim tmpInstallerPath(2) As String
                    tmpInstallerPath(0) = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Installer"
                    tmpInstallerPath(1) = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Installer"
                    ' %WinDir% is expanded here to reach the machine-wide Installer cache.
                    tmpInstallerPath(2) = System.Environment.ExpandEnvironmentVariables("%WinDir%") & "\Installer"
                    Dim i As Byte
                    For i = 0 To tmpInstallerPath.Length - 1
                        Try
                            If System.IO.Directory.Exists(tmpInstallerPath(i)) Then
                                For Each RegPath As String In System.IO.Directory.GetDirectories(tmpInstallerPath(i))
                                    ' Case-insensitive substring test, so an Installer subfolder
                                    ' whose name contains the subkey anywhere is listed with its
                                    ' direct entries.
                                    If InStr(RegPath.ToLower, ItemSubKey.ToLower) <> 0 Then
                                        GetAllDirFilesRecurse(RegPath)
                                    End If
                                Next
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub
    '扫描开始菜单
    Private Sub ScanSMCurrentDirectory(ByVal strDirectory As String)
        Try
            ' Lowercases the field itself, not a copy, and later comparisons in ScanDesktopAndQL
            ' rely on that.
            ItemName = ItemName.ToLower
            ' GetFiles with AllDirectories builds the full list before the loop, so if any
            ' subfolder cannot be read, the whole folder is skipped by the outer Catch.
            For Each strFileName As String In IO.Directory.GetFiles(strDirectory, "*.*", IO.SearchOption.AllDirectories)
                Try
                    objFrmAnalyze.DotNetBarManager1.Bars("statusBar1").Items("LIStatus").Text = CompactPath(strFileName, g, txtStatusWidth)
                    System.Windows.Forms.Application.DoEvents()
                    Dim tmpFileNameBase As String = IO.Path.GetFileNameWithoutExtension(strFileName).ToLower
                    ' Program names containing "install" are never matched against Start menu
                    ' entries.
                    If ItemName.Contains("install") = False Then
                        ' A match needs equality or either name containing the other. For example,
                        ' ItemName "foo editor" matches "Foo Editor Help.lnk". An empty ItemName
                        ' matches every file, since any string contains the empty string.
                        If tmpFileNameBase = ItemName OrElse tmpFileNameBase.Contains(ItemName) OrElse ItemName.Contains(tmpFileNameBase) Then
                            AddListViewItem(strFileName, "", "开始菜单")
                        End If
                    End If
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
    End Sub
    '扫描桌面和快速启动栏
    Private Sub ScanDesktopAndQL(ByVal strDirecotry As String)
        Try
            ' The status shows the folder being scanned, not each shortcut.
            objFrmAnalyze.DotNetBarManager1.Bars("statusBar1").Items("LIStatus").Text = CompactPath(strDirecotry, g, txtStatusWidth)
            System.Windows.Forms.Application.DoEvents()
            If System.IO.Directory.Exists(strDirecotry) = True Then
                ' Only .lnk files directly in the folder are checked; subfolders are not searched.
                For Each lnkFile As String In System.IO.Directory.GetFiles(strDirecotry, "*.lnk")
                    Try
                        Dim tmpFileNameBase As String = IO.Path.GetFileNameWithoutExtension(lnkFile).ToLower
                        If ItemName.ToLower.Contains("install") = False Then
                            ' ItemName is compared without lowering here, which works because
                            ' ScanSMCurrentDirectory already lowercased the field.
                            If tmpFileNameBase = ItemName OrElse tmpFileNameBase.Contains(ItemName) OrElse ItemName.Contains(tmpFileNameBase) Then
                                AddListViewItem(lnkFile, "", "快捷方式")
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    '遍历文件和文件夹
    Private Sub GetAllDirFilesRecurse(ByVal CurrentDir As String)
        ' Only the direct entries of CurrentDir are listed, and a subfolder appears as one entry.
        ' There is no Try here. For the install location or an Installer folder, an error only
        ' skips that folder.
        objFrmAnalyze.DotNetBarManager1.Bars("statusBar1").Items("LIStatus").Text = CompactPath(CurrentDir, g, txtStatusWidth)
        System.Windows.Forms.Application.DoEvents()
        Dim DirectoryName As New System.IO.DirectoryInfo(CurrentDir)
        Dim Dirs As System.IO.FileSystemInfo() = DirectoryName.GetFileSystemInfos()

        For Each D As System.IO.FileSystemInfo In Dirs
            ' Shown uncompacted, unlike the folder path above.
            objFrmAnalyze.DotNetBarManager1.Bars("statusBar1").Items("LIStatus").Text = D.FullName
            System.Windows.Forms.Application.DoEvents()
            If TypeOf D Is System.IO.DirectoryInfo Then
                AddListViewItem(D.FullName, "", "文件夹")
            ElseIf TypeOf D Is System.IO.FileInfo Then
                AddListViewItem(D.FullName, "", "文件")
            End If
        Next
    End Sub
    Public Sub SearchRegistry()
        Try
            ' Scans all of HKEY_CLASSES_ROOT, the current user's SOFTWARE key, App Paths, and the
            ' Uninstall list. For the Uninstall list, only subkey names are compared.
            ScanRegistry(Microsoft.Win32.Registry.ClassesRoot, String.Empty, False)
            ScanRegistry(Microsoft.Win32.Registry.CurrentUser, "SOFTWARE", False)
            ScanRegistry(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths", False)
            ScanRegistry(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall", True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Walks the tree under MainKey\CurrentSubKey depth-first. It lists a key when one of its
    ''' values matches a search term, or when a child's name matches. A matched child is listed but
    ''' not descended into; other children are scanned recursively with the same IsOnlyGetSubKey.
    ''' </summary>
    Private Sub ScanRegistry(ByVal MainKey As Microsoft.Win32.RegistryKey, ByVal CurrentSubKey As String, ByVal IsOnlyGetSubKey As Boolean)
        Dim RegKey As Microsoft.Win32.RegistryKey
        Try
            If CurrentSubKey = String.Empty Then
                RegKey = MainKey
            Else
                ' OpenSubKey yields Nothing for a missing key. The calls on RegKey below then
                ' throw and are swallowed, so that branch adds nothing.
                RegKey = MainKey.OpenSubKey(CurrentSubKey)
            End If
            ' The Do block runs at most once and lets IsOnlyGetSubKey skip the value scan with
            ' Exit Do.
            Do
                If IsOnlyGetSubKey = True Then Exit Do
                '扫描值名称
                Try
                    objFrmAnalyze.DotNetBarManager1.Bars("statusBar1").Items("LIStatus").Text = CompactPath(RegKey.Name, g, txtStatusWidth)
                    System.Windows.Forms.Application.DoEvents()
                    For Each RegValueName As String In RegKey.GetValueNames
                        Try
                            ' A missing value reads as "". A value that cannot be lowered as a
                            ' string throws and is skipped by the inner Catch.
                            Dim tmpRegValue As String = RegKey.GetValue(RegValueName, "").ToLower '获取注册表值，再转换成小写
                            '判断注册表值是否和要搜索的文件名完全匹配
                            If ItemFileName <> String.Empty AndAlso tmpRegValue = ItemFileName.ToLower Then
                                AddListViewItem(RegKey.Name, ItemFileName, "注册表")
                                Exit For
                                '判断注册表值是否和要搜索软件名完全匹配
                            ElseIf (ItemName <> String.Empty) AndAlso (tmpRegValue = ItemName.ToLower) Then
                                AddListViewItem(RegKey.Name, ItemName, "注册表")
                                Exit For
                                '判断注册表值中是否包含安装位置
                            ElseIf (ItemInstallLocation <> String.Empty) AndAlso (InStr(tmpRegValue, ItemInstallLocation.ToLower) <> 0) Then
                                AddListViewItem(RegKey.Name, ItemInstallLocation, "注册表")
                                Exit For
                                '判断注册表值是否等于子键名
                            ElseIf tmpRegValue = ItemSubKey.ToLower Then
                                AddListViewItem(RegKey.Name, ItemSubKey, "注册表")
                                Exit For
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                Catch ex As Exception

                End Try
                Exit Do
            Loop
            Try
                For Each CurSubKeyName As String In RegKey.GetSubKeyNames
                    Try
                        ' Children named exactly "Interface" are skipped along with their whole
                        ' subtree. The comparison is case-sensitive.
                        If CurSubKeyName <> "Interface" Then
                            ' The subkey is compared case-sensitively, and the file name
                            ' case-insensitively.
                            If CurSubKeyName = ItemSubKey OrElse (ItemFileName <> String.Empty AndAlso CurSubKeyName.ToLower = ItemFileName.ToLower) Then
                                objFrmAnalyze.DotNetBarManager1.Bars("statusBar1").Items("LIStatus").Text = CompactPath(RegKey.Name & "\" & CurSubKeyName, g, txtStatusWidth)
                                System.Windows.Forms.Application.DoEvents()
                                If CurSubKeyName = ItemSubKey Then
                                    AddListViewItem(RegKey.Name & "\" & CurSubKeyName, ItemSubKey, "注册表")
                                Else
                                    AddListViewItem(RegKey.Name & "\" & CurSubKeyName, ItemFileName, "注册表")
                                End If
                            Else
                                ' The child path is rebuilt relative to MainKey. For example,
                                ' "SOFTWARE" plus "Foo" gives "SOFTWARE\Foo", which the recursive
                                ' call opens again from MainKey.
                                Dim SearchSubKey As String = String.Empty
                                If CurrentSubKey = String.Empty Then
                                    SearchSubKey = CurSubKeyName
                                Else
                                    SearchSubKey = CurrentSubKey & "\" & CurSubKeyName
                                End If
                                Try
                                    ScanRegistry(MainKey, SearchSubKey, IsOnlyGetSubKey)
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                Next
            Catch ex As Exception

            End Try
            ' Keys opened here are closed, but a root passed in as MainKey is left open for its
            ' owner.
            If RegKey IsNot Nothing AndAlso RegKey IsNot MainKey Then RegKey.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Takes a full path such as "HKEY_CURRENT_USER\Software\App" in the form produced by
    ''' RegistryKey.Name. It returns True once the key is gone or was never there. If the outer
    ''' Catch is reached, the function ends without a Return and yields False.
    ''' </summary>
    Public Function RemoveRegSubKey(ByVal subKeyName As String) As Boolean
        Try
            Dim tmpRegKey As Microsoft.Win32.RegistryKey = Nothing
            Dim tmpSplitNames() As String = subKeyName.Split("\")
            Dim tmpMainKeyName As String = subKeyName.Split("\")(0)
            ' A path with no backslash has no second part; the index error goes to the outer Catch
            ' and gives False.
            Dim tmpSubKeyName As String = tmpSplitNames(1)
            If tmpSplitNames.Length > 2 Then
                Dim i As Byte
                For i = 2 To tmpSplitNames.Length - 1
                    tmpSubKeyName = tmpSubKeyName & "\" & tmpSplitNames(i)
                Next
            End If
            ' Only the classes root, current user and local machine roots are recognised. Any
            ' other root leaves tmpRegKey Nothing, and the next call throws into the outer Catch.
            Select Case tmpMainKeyName
                Case Microsoft.Win32.Registry.ClassesRoot.Name
                    tmpRegKey = Microsoft.Win32.Registry.ClassesRoot
                Case Microsoft.Win32.Registry.CurrentUser.Name
                    tmpRegKey = Microsoft.Win32.Registry.CurrentUser
                Case Microsoft.Win32.Registry.LocalMachine.Name
                    tmpRegKey = Microsoft.Win32.Registry.LocalMachine
            End Select
            ' A missing key counts as already removed.
            Using tmpExistingKey As Microsoft.Win32.RegistryKey = tmpRegKey.OpenSubKey(tmpSubKeyName)
                If tmpExistingKey Is Nothing Then Return True
            End Using
            Try
                ' Deletes the key with every subkey beneath it. A failure is shown to the user and
                ' reported as False.
                tmpRegKey.DeleteSubKeyTree(tmpSubKeyName)
                Return True
            Catch ex As Exception
                MessageBox.Show(ex.Message, "信息", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End Try
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Builds a three-column row (found path, matched search term, category label) and adds it
    ''' checked to the summary list. The Description text selects the label and image; any other
    ''' text leaves the row Nothing, so the add throws and nothing is listed.
    ''' </summary>
    Private Sub AddListViewItem(ByVal AddItemName As String, ByVal SearchItem As String, ByVal Description As String)
        Try
            Dim subItems(2) As String
            Dim tmpListViewItem As System.Windows.Forms.ListViewItem = Nothing
            subItems(0) = AddItemName
            subItems(1) = SearchItem
            Select Case Description
                Case "注册表"
                    subItems(2) = "注册表信息"
                    tmpListViewItem = New System.Windows.Forms.ListViewItem(subItems)
                    tmpListViewItem.ImageIndex = 0
                Case "文件"
                    subItems(2) = "文件信息"
                    tmpListViewItem = New System.Windows.Forms.ListViewItem(subItems)
                    Dim tmpFileIcon As System.Drawing.Icon = MyClsIcon.GetDefaultIcon(subItems(0), MyClsIcon.IconSize.Small32, "")
                    If tmpFileIcon IsNot Nothing Then
                        objFrmAnalyze.ILAnalyze.Images.Add(tmpFileIcon)
                        ' Each file gets its own icon appended to the image list, so the new icon
                        ' is always the last image. Without an icon the row's image stays unset.
                        tmpListViewItem.ImageIndex = objFrmAnalyze.ILAnalyze.Images.Count - 1
                    End If
                Case "文件夹"
                    subItems(2) = "文件夹信息"
                    tmpListViewItem = New System.Windows.Forms.ListViewItem(subItems)
                    tmpListViewItem.ImageIndex = 1
                Case "开始菜单"
                    subItems(2) = "开始菜单"
                    tmpListViewItem = New System.Windows.Forms.ListViewItem(subItems)
                    tmpListViewItem.ImageIndex = 3
                Case "快捷方式"
                    subItems(2) = "快捷方式"
                    tmpListViewItem = New System.Windows.Forms.ListViewItem(subItems)
                    tmpListViewItem.ImageIndex = 2
            End Select
            ' Rows are added already checked and scrolled into view as they are found.
            objFrmAnalyze.livSummary.Items.Add(tmpListViewItem).Checked = True
            tmpListViewItem.EnsureVisible()
        Catch ex As Exception

        End Try
    End Sub
End Class
