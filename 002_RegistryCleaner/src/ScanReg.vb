Imports Microsoft.Win32
Imports System.IO

Module ScanReg
    ''' <summary>
    ''' The Registry scan engine. Each StartScan method walks one group of keys and adds a row for
    ''' every invalid entry: 0 hive name, 1 key path under the hive, 2 value name ("" = the whole
    ''' key), 3 value data, 4 description. Deleting a row deletes that value, or the key when the
    ''' value name is empty. Progress goes to the status bar, fitted by CompactPath(g, StatusBarWidth).
    ''' </summary>
    Public Class MyClsScanReg
        ''' <summary>True while a row is being added; Stop waits for it before aborting the scan.</summary>
        Public blnAdding As Boolean
        Private ScanListView As ListView
        Private ScanStatusBar As StatusBar
        Private objFileTypeCommandLineArg As New FileTypeCommandLineArg

        Public Sub New(ByVal listViewName As ListView, ByVal StatusBarName As StatusBar)
            ScanListView = listViewName
            ScanStatusBar = StatusBarName
        End Sub

        ''' <summary>
        ''' For frmScanReg, which hands over its list through SetListViewName and has no status bar.
        ''' </summary>
        Public Sub New()
        End Sub

        Public WriteOnly Property SetListViewName() As ListView
            Set(ByVal value As ListView)
                ScanListView = value
            End Set
        End Property

#Region "Rows and checks"
        Private Sub AddItem(ByVal root As RegistryKey, ByVal strKey As String, ByVal strValueName As String, ByVal strValue As String, ByVal strExplain As String)
            blnAdding = True
            Dim objLVI As New ListViewItem(New String() {root.Name, strKey, strValueName, strValue, strExplain})
            objLVI.ImageIndex = 0
            RunOnOwner(ScanListView, Sub()
                                         ScanListView.Items.Add(objLVI)
                                         objLVI.EnsureVisible()
                                     End Sub)
            blnAdding = False
        End Sub

        Private Sub ShowStatus(ByVal root As RegistryKey, ByVal strKey As String)
            If Not ScanStatusBar Is Nothing Then RunOnOwner(ScanStatusBar, Sub() ScanStatusBar.Text = CompactPath("Scanning: " & root.Name & "\" & strKey, g, StatusBarWidth))
        End Sub

        ''' <summary>
        ''' Data naming a file (a drive path "C:\..." or a rooted path, quotes and arguments
        ''' allowed) is invalid when that file or folder is missing. Other data is left alone.
        ''' </summary>
        Private Function IsInvalidPath(ByVal strValue As String) As Boolean
            Try
                Dim strPath As String = Environment.ExpandEnvironmentVariables(strValue).Trim().TrimStart(""""c)
                If Not (strPath Like "[A-Za-z]:\*" OrElse Path.IsPathRooted(strPath)) Then Return False
                Return objFileTypeCommandLineArg.GetFileTarget(strValue) = ""
            Catch
                Return False
            End Try
        End Function

        ''' <summary>
        ''' A command line is invalid when the program it starts can't be found. Commands that
        ''' start with an argument ("%1") name no program.
        ''' </summary>
        Private Function IsInvalidCommand(ByVal strCommand As String) As Boolean
            Dim strExpanded As String = Environment.ExpandEnvironmentVariables(strCommand).Trim().TrimStart(""""c)
            If strExpanded = "" OrElse strExpanded.StartsWith("%") Then Return False
            Return objFileTypeCommandLineArg.GetFileTarget(strCommand) = ""
        End Function

        Private Function GetDefaultValue(ByVal root As RegistryKey, ByVal strKey As String) As String
            Dim rk As RegistryKey = root.OpenSubKey(strKey)
            If rk Is Nothing Then Return ""
            Dim strValue As String = CStr(rk.GetValue("", ""))
            rk.Close()
            Return strValue
        End Function

        Private Function GetSubKeyNames(ByVal root As RegistryKey, ByVal strKey As String) As String()
            Dim rk As RegistryKey = root.OpenSubKey(strKey)
            If rk Is Nothing Then Return New String() {}
            Dim arrNames() As String = rk.GetSubKeyNames()
            rk.Close()
            Return arrNames
        End Function
#End Region

#Region "Scans"
        ''' <summary>
        ''' File extensions whose file type is missing, and file types whose verbs start a missing
        ''' program or whose icon file is missing.
        ''' </summary>
        Public Sub StartScanFileType()
            Dim root As RegistryKey = Registry.ClassesRoot
            Dim strName, strVerb, strValue As String
            For Each strName In root.GetSubKeyNames()
                ShowStatus(root, strName)
                Try
                    If strName.StartsWith(".") Then
                        strValue = GetDefaultValue(root, strName)
                        If strValue <> "" AndAlso root.OpenSubKey(strValue) Is Nothing Then AddItem(root, strName, "", strValue, "Invalid file type")
                    Else
                        For Each strVerb In GetSubKeyNames(root, strName & "\shell")
                            strValue = GetDefaultValue(root, strName & "\shell\" & strVerb & "\command")
                            If IsInvalidCommand(strValue) Then AddItem(root, strName & "\shell\" & strVerb, "", strValue, "Invalid open command")
                        Next
                        strValue = GetDefaultValue(root, strName & "\DefaultIcon")
                        If strValue <> "" AndAlso Not objFileTypeCommandLineArg.IsValidIconPath(strValue) Then AddItem(root, strName & "\DefaultIcon", "", strValue, "Invalid icon")
                    End If
                Catch
                End Try
            Next
        End Sub

        ''' <summary>
        ''' Every named string value under root\strSubKey that names a missing file or folder.
        ''' </summary>
        Public Sub StartScanErrorMessage(ByVal root As RegistryKey, ByVal strSubKey As String)
            Dim arrSubKeys() As String = {}
            Try
                ShowStatus(root, strSubKey)
                Dim rk As RegistryKey = root.OpenSubKey(strSubKey)
                If rk Is Nothing Then Exit Sub
                For Each strName As String In rk.GetValueNames()
                    Dim objValue As Object = rk.GetValue(strName)
                    If strName <> "" AndAlso TypeOf objValue Is String AndAlso IsInvalidPath(objValue) Then AddItem(root, strSubKey, strName, objValue, "Invalid file or path")
                Next
                arrSubKeys = rk.GetSubKeyNames()
                rk.Close()
            Catch
            End Try
            For Each strName As String In arrSubKeys
                StartScanErrorMessage(root, strSubKey & "\" & strName)
            Next
        End Sub

        ''' <summary>
        ''' frmScanReg names the hive: the Software key of that hive is scanned.
        ''' </summary>
        Public Sub StartScanErrorMessage(ByVal strHive As String)
            Select Case strHive
                Case "HKEY_CURRENT_USER"
                    StartScanErrorMessage(Registry.CurrentUser, "Software")
                Case "HKEY_LOCAL_MACHINE"
                    StartScanErrorMessage(Registry.LocalMachine, "SOFTWARE")
                Case Else
                    StartScanErrorMessage(Registry.Users, ".DEFAULT\Software")
            End Select
        End Sub

        ''' <summary>
        ''' Uninstall entries whose install folder or uninstall program is gone.
        ''' </summary>
        Public Sub StartScanUselessUninstall()
            Dim root As RegistryKey = Registry.LocalMachine
            Const strUninstall As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"
            For Each strName As String In GetSubKeyNames(root, strUninstall)
                ShowStatus(root, strUninstall & "\" & strName)
                Try
                    Dim rk As RegistryKey = root.OpenSubKey(strUninstall & "\" & strName)
                    Dim strLocation As String = CStr(rk.GetValue("InstallLocation", ""))
                    Dim strUninstallString As String = CStr(rk.GetValue("UninstallString", ""))
                    rk.Close()
                    If IsInvalidPath(strLocation) Then
                        AddItem(root, strUninstall & "\" & strName, "", strLocation, "Invalid uninstall entry")
                    ElseIf IsInvalidPath(strUninstallString) Then
                        AddItem(root, strUninstall & "\" & strName, "", strUninstallString, "Invalid uninstall entry")
                    End If
                Catch
                End Try
            Next
        End Sub

        ''' <summary>
        ''' Classes whose CLSID names no registered class.
        ''' </summary>
        Public Sub StartScanErrClassAndFileRelation()
            Dim root As RegistryKey = Registry.ClassesRoot
            For Each strName As String In root.GetSubKeyNames()
                ShowStatus(root, strName)
                Try
                    Dim strCLSID As String = GetDefaultValue(root, strName & "\CLSID")
                    If strCLSID <> "" AndAlso Not objFileTypeCommandLineArg.ClSIDExists(strCLSID) Then AddItem(root, strName & "\CLSID", "", strCLSID, "Invalid class relation")
                Catch
                End Try
            Next
        End Sub

        ''' <summary>
        ''' Type library versions whose library file (TypeLib\{id}\version\lcid\win32) is missing.
        ''' </summary>
        Public Sub StartScanTypeLib()
            Dim root As RegistryKey = Registry.ClassesRoot
            Dim strLib, strVersion, strLcid, strPlatform, strFile As String
            For Each strLib In GetSubKeyNames(root, "TypeLib")
                ShowStatus(root, "TypeLib\" & strLib)
                Try
                    For Each strVersion In GetSubKeyNames(root, "TypeLib\" & strLib)
                        For Each strLcid In GetSubKeyNames(root, "TypeLib\" & strLib & "\" & strVersion)
                            For Each strPlatform In GetSubKeyNames(root, "TypeLib\" & strLib & "\" & strVersion & "\" & strLcid)
                                strFile = GetDefaultValue(root, "TypeLib\" & strLib & "\" & strVersion & "\" & strLcid & "\" & strPlatform)
                                If IsInvalidPath(strFile) Then
                                    AddItem(root, "TypeLib\" & strLib & "\" & strVersion, "", strFile, "Invalid TypeLib")
                                    GoTo NextVersion
                                End If
                            Next
                        Next
NextVersion:
                    Next
                Catch
                End Try
            Next
        End Sub

        ''' <summary>
        ''' Classes whose InprocServer32 or LocalServer32 file is missing.
        ''' </summary>
        Public Sub StartScanCLSID()
            Dim root As RegistryKey = Registry.ClassesRoot
            Dim strServer, strFile As String
            For Each strCLSID As String In GetSubKeyNames(root, "CLSID")
                ShowStatus(root, "CLSID\" & strCLSID)
                Try
                    For Each strServer In New String() {"InprocServer32", "LocalServer32"}
                        strFile = GetDefaultValue(root, "CLSID\" & strCLSID & "\" & strServer)
                        If IsInvalidPath(strFile) Then
                            AddItem(root, "CLSID\" & strCLSID, "", strFile, "Invalid CLSID")
                            Exit For
                        End If
                    Next
                Catch
                End Try
            Next
        End Sub

        ''' <summary>
        ''' Shared DLL counters (the value names are the paths) whose file is missing.
        ''' </summary>
        Public Sub StartScanUselessDll()
            Dim root As RegistryKey = Registry.LocalMachine
            Const strShared As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\SharedDLLs"
            ShowStatus(root, strShared)
            Try
                Dim rk As RegistryKey = root.OpenSubKey(strShared)
                If rk Is Nothing Then Exit Sub
                For Each strName As String In rk.GetValueNames()
                    If IsInvalidPath(strName) Then AddItem(root, strShared, strName, CStr(rk.GetValue(strName)), "Invalid shared DLL")
                Next
                rk.Close()
            Catch
            End Try
        End Sub

        ''' <summary>
        ''' Start menu order entries for program folders that no longer exist.
        ''' </summary>
        Public Sub StartScanStartMeunErr()
            Dim root As RegistryKey = Registry.CurrentUser
            Dim strPrograms As String = Environment.GetFolderPath(Environment.SpecialFolder.Programs)
            Dim strCommonPrograms As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonPrograms)
            Dim strMenu As String
            For Each strMenu In New String() {"Start Menu2\Programs", "Start Menu\Programs"}
                strMenu = "Software\Microsoft\Windows\CurrentVersion\Explorer\MenuOrder\" & strMenu
                ShowStatus(root, strMenu)
                For Each strName As String In GetSubKeyNames(root, strMenu)
                    Try
                        If Not Directory.Exists(Path.Combine(strPrograms, strName)) AndAlso Not Directory.Exists(Path.Combine(strCommonPrograms, strName)) Then
                            AddItem(root, strMenu & "\" & strName, "", Path.Combine(strPrograms, strName), "Invalid program menu")
                        End If
                    Catch
                    End Try
                Next
            Next
        End Sub

        ''' <summary>
        ''' Help files (value name = file, data = its folder) that are missing.
        ''' </summary>
        Public Sub StartScanWinHelpErr()
            Dim root As RegistryKey = Registry.LocalMachine
            Dim strHelp As String
            For Each strHelp In New String() {"SOFTWARE\Microsoft\Windows\Help", "SOFTWARE\Microsoft\Windows\HTML Help"}
                ShowStatus(root, strHelp)
                Try
                    Dim rk As RegistryKey = root.OpenSubKey(strHelp)
                    If rk Is Nothing Then Exit Try
                    For Each strName As String In rk.GetValueNames()
                        Dim strFolder As String = CStr(rk.GetValue(strName, ""))
                        If strName <> "" AndAlso Not File.Exists(Path.Combine(Environment.ExpandEnvironmentVariables(strFolder), strName)) Then
                            AddItem(root, strHelp, strName, strFolder, "Invalid help file")
                        End If
                    Next
                    rk.Close()
                Catch
                End Try
            Next
        End Sub

        ''' <summary>
        ''' Registered fonts whose file is missing (a bare file name lives in the Fonts folder).
        ''' </summary>
        Public Sub StartScanInvalidFonts()
            Dim root As RegistryKey = Registry.LocalMachine
            Const strFonts As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Fonts"
            Dim strFontFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.Fonts)
            ShowStatus(root, strFonts)
            Try
                Dim rk As RegistryKey = root.OpenSubKey(strFonts)
                If rk Is Nothing Then Exit Sub
                For Each strName As String In rk.GetValueNames()
                    Dim strFile As String = CStr(rk.GetValue(strName, ""))
                    If strFile <> "" AndAlso Not File.Exists(Path.Combine(strFontFolder, Environment.ExpandEnvironmentVariables(strFile))) Then
                        AddItem(root, strFonts, strName, strFile, "Invalid font")
                    End If
                Next
                rk.Close()
            Catch
            End Try
        End Sub

        ''' <summary>
        ''' Sound events (AppEvents\Schemes\Apps\app\event\.Current) whose sound file is missing.
        ''' </summary>
        Public Sub StartScanSounds()
            Dim root As RegistryKey = Registry.CurrentUser
            Const strApps As String = "AppEvents\Schemes\Apps"
            Dim strApp, strEvent, strKey, strFile As String
            For Each strApp In GetSubKeyNames(root, strApps)
                For Each strEvent In GetSubKeyNames(root, strApps & "\" & strApp)
                    strKey = strApps & "\" & strApp & "\" & strEvent & "\.Current"
                    ShowStatus(root, strKey)
                    Try
                        strFile = GetDefaultValue(root, strKey)
                        If IsInvalidPath(strFile) Then AddItem(root, strKey, "", strFile, "Invalid sound")
                    Catch
                    End Try
                Next
            Next
        End Sub

        ''' <summary>
        ''' Window colour schemes other than the one in use.
        ''' </summary>
        Public Sub StartScanUselessWinColor()
            ScanUnusedSchemes("Control Panel\Appearance", "Current", "Unnecessary window theme")
        End Sub

        ''' <summary>
        ''' Mouse pointer schemes other than the one in use.
        ''' </summary>
        Public Sub StartScanUselessMouseShape()
            ScanUnusedSchemes("Control Panel\Cursors", "", "Unnecessary mouse appearance")
        End Sub

        ''' <summary>
        ''' Lists every value of strKey\Schemes except the scheme named by strKey's strCurrent value.
        ''' </summary>
        Private Sub ScanUnusedSchemes(ByVal strKey As String, ByVal strCurrent As String, ByVal strExplain As String)
            Dim root As RegistryKey = Registry.CurrentUser
            ShowStatus(root, strKey & "\Schemes")
            Try
                Dim rk As RegistryKey = root.OpenSubKey(strKey)
                If rk Is Nothing Then Exit Sub
                Dim strInUse As String = CStr(rk.GetValue(strCurrent, ""))
                rk.Close()
                rk = root.OpenSubKey(strKey & "\Schemes")
                If rk Is Nothing Then Exit Sub
                For Each strName As String In rk.GetValueNames()
                    Dim objValue As Object = rk.GetValue(strName)
                    If strName <> "" AndAlso strName.ToLower <> strInUse.ToLower Then AddItem(root, strKey & "\Schemes", strName, IIf(TypeOf objValue Is String, objValue, ""), strExplain)
                Next
                rk.Close()
            Catch
            End Try
        End Sub
#End Region

#Region "Delete"
        ''' <summary>
        ''' For frmScanReg: deletes what each checked row names (the key when the value name is
        ''' empty, else the value) and removes the row.
        ''' </summary>
        Public Sub DelListViewItem(ByVal ListViewName As ListView)
            Dim itmDelete As ListViewItem
            Dim root As RegistryKey
            For Each itmDelete In ListViewName.CheckedItems
                Try
                    Select Case itmDelete.Text
                        Case "HKEY_CLASSES_ROOT"
                            root = Registry.ClassesRoot
                        Case "HKEY_CURRENT_USER"
                            root = Registry.CurrentUser
                        Case "HKEY_LOCAL_MACHINE"
                            root = Registry.LocalMachine
                        Case Else
                            root = Registry.Users
                    End Select
                    If itmDelete.SubItems(2).Text = "" Then
                        root.DeleteSubKeyTree(itmDelete.SubItems(1).Text)
                    Else
                        With root.OpenSubKey(itmDelete.SubItems(1).Text, True)
                            .DeleteValue(itmDelete.SubItems(2).Text, False)
                            .Close()
                        End With
                    End If
                Catch
                End Try
                itmDelete.Remove()
            Next
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' Runs a change to a window's control. The scan runs on a thread of its own, so the call is
    ''' handed to the control's thread.
    ''' </summary>
    Friend Sub RunOnOwner(ByVal ctl As Control, ByVal job As MethodInvoker)
        If ctl.InvokeRequired Then
            ctl.Invoke(job)
        Else
            job()
        End If
    End Sub
End Module
