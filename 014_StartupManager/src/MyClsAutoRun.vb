' Lists programs set to start at logon, from the registry Run-style keys and from the Startup
' folders, into a ListView, and adds, deletes, enables or disables them. Each location has an
' enabled side and a disabled side, which CreateSection maps from a section label and a checked
' flag: for a registry key the disabled side is the same path with "-" appended, and for a folder
' it is Programs\DisableStartup under the Start menu. Each row has five columns: name, command,
' whether a target was found, section label, and whether it is running. The row's check state
' records which side the entry came from. Later edits read the label back from column 3, so the
' labels built by GetRegVal and ListViewGetFileItem must match CreateSection's cases, and
' GetProcess must run before listing so GetRuning has process data.
Imports LORVARA.MyClsIcon
Imports clsShortcut
Imports Microsoft.Win32
Imports System.IO

Public Class MyClsAutoRun

    ''' <summary>
    ''' Set only by the two-argument constructor; the listing methods need both this and the
    ''' ImageList below.
    ''' </summary>
    Private listViewName As ListView
    Private imageListName As ImageList
    Private objClsShortcut As ShellShortcut
    ''' <summary>
    ''' Its GetFileTarget result decides column 2 and is the file used for the icon and the running
    ''' check.
    ''' </summary>
    Private objTrueCommandLineArg As New TrueCommandLineArg
    ''' <summary>
    ''' Shared buffer for one row's five column texts, rewritten for each entry before it is passed
    ''' to a new ListViewItem.
    ''' </summary>
    Private arrItem(4) As String
    ''' <summary>
    ''' Filled by GetProcess with one slot per process; a slot stays Nothing when that process's
    ''' module could not be read.
    ''' </summary>
    Private arrProcess() As String
    Private arrProWinTit() As String

    ''' <summary>
    ''' Leaves the ListView and ImageList unset, which is enough for CreateSection, AddAutoItem,
    ''' DelSelItem and DisableOrEnableItem, as none of them touch those controls.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal valLIV As ListView, ByVal valIL As ImageList)
        listViewName = valLIV
        imageListName = valIL
    End Sub

    ''' <summary>
    ''' Returns a writable RegistryKey for registry labels, a folder path String for Startup folder
    ''' labels, or Nothing for an unknown label. blnCheck True selects the live location and False
    ''' selects its disabled twin; for example, ("Registry\Current User\Run", False) gives
    ''' HKCU\SOFTWARE\Microsoft\Windows\CurrentVersion\Run-. Callers tell the two result kinds apart
    ''' by trying a RegistryKey member late-bound and falling back to the folder path in their
    ''' Catch.
    ''' </summary>
    Public Function CreateSection(ByVal section As String, ByVal blnCheck As Boolean) As Object
        Dim keyPath As String
        Dim KeyPath2 As String
        If blnCheck = True Then
            Select Case section
                Case "Registry\All Users\Run"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
                    ' CreateSubKey opens the key for writing and creates it if missing, so even
                    ' asking for a section makes the key exist.
                    Return Registry.LocalMachine.CreateSubKey(keyPath)
                Case "Registry\Current User\Run"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
                    Return Registry.CurrentUser.CreateSubKey(keyPath)
                Case "Registry\All Users\RunOnce"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce"
                    Return Registry.LocalMachine.CreateSubKey(keyPath)
                Case "Registry\Current User\RunOnce"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce"
                    Return Registry.CurrentUser.CreateSubKey(keyPath)
                Case "Registry\All Users\RunOnceEx"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnceEx"
                    Return Registry.LocalMachine.CreateSubKey(keyPath)
                Case "Registry\Current User\RunOnceEx"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnceEx"
                    Return Registry.CurrentUser.CreateSubKey(keyPath)
                Case "Registry\All Users\RunServices"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunServices"
                    Return Registry.LocalMachine.CreateSubKey(keyPath)
                Case "Registry\Current User\RunServices"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunServices"
                    Return Registry.CurrentUser.CreateSubKey(keyPath)
                Case "Registry\All Users\Policies\Explorer\Run"
                    keyPath = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\Run"
                    Return Registry.LocalMachine.CreateSubKey(keyPath)
                Case "Registry\Current User\Policies\Explorer\Run"
                    keyPath = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\Run"
                    Return Registry.CurrentUser.CreateSubKey(keyPath)
                Case "Startup folder\All Users"
                    Return StartMenuFolder(Environment.SpecialFolder.CommonStartup)
                Case "Startup folder\Current User"
                    Return StartMenuFolder(Environment.SpecialFolder.Startup)
                ' Unknown labels fall through to the final Return Nothing.
                Case Else
            End Select
        Else
            Select Case section
                Case "Registry\All Users\Run"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run-"
                    Return Registry.LocalMachine.CreateSubKey(keyPath)
                Case "Registry\Current User\Run"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run-"
                    Return Registry.CurrentUser.CreateSubKey(keyPath)
                Case "Registry\All Users\RunOnce"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce-"
                    Return Registry.LocalMachine.CreateSubKey(keyPath)
                Case "Registry\Current User\RunOnce"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce-"
                    Return Registry.CurrentUser.CreateSubKey(keyPath)
                Case "Registry\All Users\RunOnceEx"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnceEx-"
                    Return Registry.LocalMachine.CreateSubKey(keyPath)
                Case "Registry\Current User\RunOnceEx"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnceEx-"
                    Return Registry.CurrentUser.CreateSubKey(keyPath)
                Case "Registry\All Users\RunServices"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunServices-"
                    Return Registry.LocalMachine.CreateSubKey(keyPath)
                Case "Registry\Current User\RunServices"
                    keyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\RunServices-"
                    Return Registry.CurrentUser.CreateSubKey(keyPath)
                Case "Registry\All Users\Policies\Explorer\Run"
                    keyPath = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\Run-"
                    Return Registry.LocalMachine.CreateSubKey(keyPath)
                Case "Registry\Current User\Policies\Explorer\Run"
                    keyPath = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\Run-"
                    Return Registry.CurrentUser.CreateSubKey(keyPath)
                Case "Startup folder\All Users"
                    ' The disabled folder is only built as a path here and is not created;
                    ' DisableOrEnableItem creates it before moving a shortcut there.
                    KeyPath2 = StartMenuFolder(Environment.SpecialFolder.CommonStartMenu) & "\Programs\DisableStartup"
                    Return KeyPath2
                Case "Startup folder\Current User"
                    Return StartMenuFolder(Environment.SpecialFolder.StartMenu) & "\Programs\DisableStartup"
                Case Else
            End Select
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Mono gives "" for the Start menu and Startup folders; they are then taken where Windows keeps
    ''' them, under the user's application data, made as a fresh Windows has them.
    ''' </summary>
    Private Function StartMenuFolder(ByVal folder As Environment.SpecialFolder) As String
        Dim strPath As String = Environment.GetFolderPath(folder)
        If strPath = "" Then
            ' Only the two Startup folders get the \Programs\Startup suffix. For example, Startup
            ' gives ...\Start Menu\Programs\Startup, while StartMenu gives ...\Start Menu, to
            ' which CreateSection then adds \Programs\DisableStartup. The common and per-user
            ' folders both fall back to the same per-user path.
            strPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Start Menu" & If(folder = Environment.SpecialFolder.Startup OrElse folder = Environment.SpecialFolder.CommonStartup, "\Programs\Startup", "")
            ' Creating the folder up front lets the later GetFiles calls on this path succeed even
            ' when the folder is empty; CreateDirectory does nothing if the folder already exists.
            Directory.CreateDirectory(strPath)
        End If
        Return strPath
    End Function

    ''' <summary>
    ''' Each of these readers lists the live key as checked rows, then the "-" twin as unchecked
    ''' rows, with the section label that CreateSection expects once "Registry" is prefixed.
    ''' </summary>
    Public Sub GetRegAllRun()
        GetRegVal(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True, "\All Users\Run")
        GetRegVal(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Run-", False, "\All Users\Run")
    End Sub

    Public Sub GetRegCurRun()
        GetRegVal(Registry.CurrentUser, "SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True, "\Current User\Run")
        GetRegVal(Registry.CurrentUser, "SOFTWARE\Microsoft\Windows\CurrentVersion\Run-", False, "\Current User\Run")
    End Sub

    Public Sub GetRegAllRunOnce()
        GetRegVal(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce", True, "\All Users\RunOnce")
        GetRegVal(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce-", False, "\All Users\RunOnce")
    End Sub

    Public Sub GetRegCurRunOnce()
        GetRegVal(Registry.CurrentUser, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce", True, "\Current User\RunOnce")
        GetRegVal(Registry.CurrentUser, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnce-", False, "\Current User\RunOnce")
    End Sub

    Public Sub GetRegAllRunOther()
        GetRegVal(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnceEx", True, "\All Users\RunOnceEx")
        GetRegVal(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnceEx-", False, "\All Users\RunOnceEx")
        GetRegVal(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunServices", True, "\All Users\RunServices")
        GetRegVal(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunServices-", False, "\All Users\RunServices")
        GetRegVal(Registry.LocalMachine, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\Run", True, "\All Users\Policies\Explorer\Run")
        GetRegVal(Registry.LocalMachine, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\Run-", False, "\All Users\Policies\Explorer\Run")
    End Sub

    Public Sub GetRegCurRunOther()
        GetRegVal(Registry.CurrentUser, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnceEx", True, "\Current User\RunOnceEx")
        GetRegVal(Registry.CurrentUser, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunOnceEx-", False, "\Current User\RunOnceEx")
        GetRegVal(Registry.CurrentUser, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunServices", True, "\Current User\RunServices")
        GetRegVal(Registry.CurrentUser, "SOFTWARE\Microsoft\Windows\CurrentVersion\RunServices-", False, "\Current User\RunServices")
        GetRegVal(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\Run", True, "\Current User\Policies\Explorer\Run")
        GetRegVal(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\Run-", False, "\Current User\Policies\Explorer\Run")
    End Sub

    ''' <summary>
    ''' Opens the key read-only and adds one row per value name. A key that is missing or cannot be
    ''' opened adds nothing, and a value that fails anywhere in the loop is skipped by the inner
    ''' Catch without stopping the others.
    ''' </summary>
    Private Sub GetRegVal(ByVal mainKey As RegistryKey, ByVal subKey As String, ByVal Checked As Boolean, ByVal section As String)
        Dim lvItem As ListViewItem
        Dim aRegKey As RegistryKey
        Try
            aRegKey = mainKey.OpenSubKey(subKey)
        Catch ex As Exception
            Exit Sub
        End Try
        If aRegKey Is Nothing Then Exit Sub
        For Each tvaluename As String In aRegKey.GetValueNames
            Try
                Dim target As String
                arrItem(0) = tvaluename
                ' The Object returned by GetValue is converted to String implicitly; a value that
                ' does not convert throws, and that entry is skipped.
                arrItem(1) = aRegKey.GetValue(tvaluename)
                target = objTrueCommandLineArg.GetFileTarget(arrItem(1))
                If target <> "" Then
                    arrItem(2) = "Yes"
                Else
                    arrItem(2) = "No"
                End If
                ' For example, section "\All Users\Run" gives "Registry\All Users\Run", exactly
                ' one of CreateSection's cases.
                arrItem(3) = "Registry" & section
                ' Only the file name is compared, so "C:\Tools\app.exe" is checked as "app.exe"
                ' and its folder is ignored.
                If GetRuning(Path.GetFileName(target)) Then
                    arrItem(4) = "Yes"
                Else
                    arrItem(4) = "No"
                End If
                lvItem = New ListViewItem(arrItem)
                ' One icon is appended per row and the row points at the last index, so the
                ' ImageList grows with every listing and indices stay in step only while images
                ' are only appended.
                imageListName.Images.Add(GetDefaultIcon(target, IconSize.SmallIcon, ""))
                lvItem.ImageIndex = imageListName.Images.Count - 1
                lvItem.Checked = Checked
                listViewName.Items.Add(lvItem)
                ' Lets the form repaint while a long listing runs.
                Application.DoEvents()
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' The two sides are read in separate Try blocks, so a missing DisableStartup folder, which
    ''' makes GetFiles throw, only drops the unchecked rows. Only *.lnk files are listed.
    ''' </summary>
    Public Sub GetCurUserStartup()
        Try
            ListViewGetFileItem(IO.Directory.GetFiles(CreateSection("Startup folder\Current User", True), "*.lnk"), True, "Current User")
        Catch
        End Try
        Try
            ListViewGetFileItem(IO.Directory.GetFiles(CreateSection("Startup folder\Current User", False), "*.lnk"), False, "Current User")
        Catch ex As Exception
        End Try
    End Sub

    Public Sub GetAllUserStartup()
        Try
            ListViewGetFileItem(IO.Directory.GetFiles(CreateSection("Startup folder\All Users", True), "*.lnk"), True, "All Users")
        Catch
        End Try
        Try
            ListViewGetFileItem(IO.Directory.GetFiles(CreateSection("Startup folder\All Users", False), "*.lnk"), False, "All Users")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Column 0 is the shortcut file name without ".lnk"; DelSelItem and DisableOrEnableItem
    ''' rebuild the file name by appending ".lnk" to it, so the two must stay consistent.
    ''' </summary>
    Private Sub ListViewGetFileItem(ByVal arrItemName() As String, ByVal Checked As Boolean, ByVal strUser As String)
        Dim lvItem As ListViewItem
        For Each StrItemName As String In arrItemName
            Try
                Dim target As String
                arrItem(0) = Path.GetFileNameWithoutExtension(StrItemName)
                objClsShortcut = New ShellShortcut(StrItemName)
                ' Column 1 holds the shortcut's target path, which DisableOrEnableItem reuses as
                ' the command when it moves an entry.
                arrItem(1) = objClsShortcut.Path
                target = objTrueCommandLineArg.GetFileTarget(arrItem(1))
                If target <> "" Then
                    arrItem(2) = "Yes"
                Else
                    arrItem(2) = "No"
                End If
                arrItem(3) = "Startup folder\" & strUser
                If GetRuning(Path.GetFileName(target)) Then
                    arrItem(4) = "Yes"
                Else
                    arrItem(4) = "No"
                End If
                lvItem = New ListViewItem(arrItem)
                imageListName.Images.Add(GetDefaultIcon(target, IconSize.SmallIcon, ""))
                lvItem.ImageIndex = imageListName.Images.Count - 1
                lvItem.Checked = Checked
                listViewName.Items.Add(lvItem)
                Application.DoEvents()
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' The index is advanced and the array grown before MainModule is read, so a process whose
    ''' module cannot be read leaves a Nothing slot instead of shifting later entries. For example,
    ''' three processes with the second one denied give {a, Nothing, c}. Window titles are recorded
    ''' only when non-empty and only after the module read succeeded.
    ''' </summary>
    Public Sub GetProcess()
        Dim thisProcess As Process
        Dim i As Integer = -1
        Dim iTit As Integer = -1
        For Each thisProcess In System.Diagnostics.Process.GetProcesses
            Try
                i = i + 1
                ReDim Preserve arrProcess(i)
                arrProcess(i) = thisProcess.MainModule.ModuleName
                If thisProcess.MainWindowTitle <> "" Then
                    iTit = iTit + 1
                    ReDim Preserve arrProWinTit(iTit)
                    arrProWinTit(iTit) = thisProcess.MainWindowTitle
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Returns True on a case-insensitive exact match with a module name, for example "notepad.exe"
    ''' against "NOTEPAD.EXE", or when any window title contains the file name. Nothing slots trim
    ''' to "" and never match a non-empty name. If an array was never filled, For Each on it throws
    ''' and the Catch returns False.
    ''' </summary>
    Private Function GetRuning(ByVal FileName As String) As Boolean
        If FileName <> "" Then
            Try
                Dim strItem As String
                For Each strItem In arrProcess
                    If Trim(strItem).ToUpper = Trim(FileName).ToUpper Then Return True
                Next
                For Each strItem In arrProWinTit
                    ' InStr gives the 1-based position or 0, so any position counts as True.
                    If InStr(strItem.ToUpper, FileName.ToUpper) Then Return True
                Next
                Return False
            Catch ex As Exception
                Return False
            End Try
        End If
        Return False
    End Function

    ''' <summary>
    ''' Section comes from CreateSection. On a RegistryKey the late-bound SetValue writes the value;
    ''' on a folder String SetValue throws, and the Catch writes strName.lnk into that folder,
    ''' pointing at strPath.
    ''' </summary>
    Public Sub AddAutoItem(ByVal Section As Object, ByVal strName As String, ByVal strPath As String)
        Try
            Section.SetValue(strName, strPath)
        Catch ex As Exception
            objClsShortcut = New ShellShortcut(Section & Path.DirectorySeparatorChar & strName & ".lnk")
            objClsShortcut.Path = strPath
            objClsShortcut.Save()
        End Try
    End Sub

    Public Sub DelSelItem(ByVal delSelLVI As ListViewItem)
        Try
            ' DeleteValue's False argument means a value that is already gone is not an error. A
            ' folder section has no DeleteValue, so the Catch deletes the shortcut named by column
            ' 0 plus ".lnk".
            CreateSection(delSelLVI.SubItems(3).Text, delSelLVI.Checked).DeleteValue(delSelLVI.SubItems(0).Text, False)
        Catch ex As Exception
            file.Delete(CreateSection(delSelLVI.SubItems(3).Text, delSelLVI.Checked) & Path.DirectorySeparatorChar & delSelLVI.Text & ".lnk")
        End Try
    End Sub

    ''' <summary>
    ''' blnCheck names the side the entry is on now: the entry is removed there and re-added on the
    ''' opposite side, using its name from column 0 and its command from column 1. For example, an
    ''' entry in Run- passed with False ends up in Run.
    ''' </summary>
    Public Sub DisableOrEnableItem(ByVal selLVI As ListViewItem, ByVal blnCheck As Boolean)
        Dim StrOtherSide As String
        Dim StrOldPath As String
        Try
            CreateSection(selLVI.SubItems(3).Text, blnCheck).DeleteValue(selLVI.SubItems(0).Text, False)
            Application.DoEvents()
            AddAutoItem(CreateSection(selLVI.SubItems(3).Text, Not blnCheck), selLVI.SubItems(0).Text, selLVI.SubItems(1).Text)
        Catch ex As Exception
            ' This path is reached for folder sections, where the late-bound DeleteValue on a
            ' String throws; the shortcut file is then moved between the Startup folder and
            ' DisableStartup.
            StrOldPath = CreateSection(selLVI.SubItems(3).Text, blnCheck) & Path.DirectorySeparatorChar & selLVI.SubItems(0).Text & ".lnk"
            StrOtherSide = CreateSection(selLVI.SubItems(3).Text, Not blnCheck)
            ' The disabled folder may not exist yet, and File.Move does not create folders.
            If Not Directory.Exists(StrOtherSide) Then Directory.CreateDirectory(StrOtherSide)
            Application.DoEvents()
            Try
                ' A move that fails, for example because a shortcut of the same name already
                ' exists on the other side, is ignored and the file stays where it was.
                File.Move(StrOldPath, StrOtherSide & Path.DirectorySeparatorChar & selLVI.SubItems(0).Text & ".lnk")
            Catch
            End Try
        End Try
    End Sub

    Public Sub refreshReg()
        Registry.LocalMachine.Close()
        Registry.CurrentUser.Close()
    End Sub

End Class
