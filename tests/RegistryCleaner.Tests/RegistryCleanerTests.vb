Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit

' Each scan rule on a registry seeded with one broken and one sound entry. The tests run in the
' registry of the test run (HOME and MONO_REGISTRY_PATH at temp folders).
Public Class RegistryCleanerTests
    Private ReadOnly strDir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "svtest" & Guid.NewGuid().ToString("N"))).FullName
    Private ReadOnly strFile As String = Path.Combine(strDir, "here.dll")
    Private ReadOnly livResult As New ListView

    Public Sub New()
        File.WriteAllText(strFile, "x")
    End Sub

    Private Function Scan(ByVal action As Action(Of RegistryCleaner.ScanReg.MyClsScanReg)) As String()
        livResult.Items.Clear()
        action(New RegistryCleaner.ScanReg.MyClsScanReg(livResult, New StatusBar))
        Return livResult.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray()).ToLower()).ToArray()
    End Function

    Private Shared Sub SetDefault(ByVal root As RegistryKey, ByVal strKey As String, ByVal strValue As String)
        root.CreateSubKey(strKey).SetValue("", strValue)
    End Sub

    <Fact>
    Public Sub ClassesRootRulesFindBrokenEntriesOnly()
        Dim hkcr As RegistryKey = Registry.ClassesRoot
        Try
            SetDefault(hkcr, ".svbad", "svmissing.file")
            SetDefault(hkcr, ".svgood", "svgood.file")
            SetDefault(hkcr, "svgood.file\shell\open\command", "/bin/sh %1")
            SetDefault(hkcr, "svgood.file\DefaultIcon", "shell32.dll,3")
            SetDefault(hkcr, "svbad.file\shell\open\command", "C:\nope\app.exe ""%1""")
            SetDefault(hkcr, "svbad.file\DefaultIcon", "C:\nope\app.ico,0")
            Dim rows() As String = Scan(Sub(s) s.StartScanFileType())
            Assert.Contains("hkey_classes_root|.svbad||svmissing.file|invalid file type", rows)
            Assert.Contains("hkey_classes_root|svbad.file\shell\open||c:\nope\app.exe ""%1""|invalid open command", rows)
            Assert.Contains("hkey_classes_root|svbad.file\defaulticon||c:\nope\app.ico,0|invalid icon", rows)
            Assert.DoesNotContain(rows, Function(r) r.Contains("svgood"))

            SetDefault(hkcr, "CLSID\{5F0E0000-0000-0000-0000-00000000A0A0}\InprocServer32", strFile)
            SetDefault(hkcr, "CLSID\{5F0E0000-0000-0000-0000-00000000B0B0}\InprocServer32", "C:\nope\gone.dll")
            rows = Scan(Sub(s) s.StartScanCLSID())
            Assert.Contains("hkey_classes_root|clsid\{5f0e0000-0000-0000-0000-00000000b0b0}||c:\nope\gone.dll|invalid clsid", rows)
            Assert.DoesNotContain(rows, Function(r) r.Contains("a0a0"))

            SetDefault(hkcr, "svgood.file\CLSID", "{5F0E0000-0000-0000-0000-00000000A0A0}")
            SetDefault(hkcr, "svbad.file\CLSID", "{5F0E0000-0000-0000-0000-00000000C0C0}")
            rows = Scan(Sub(s) s.StartScanErrClassAndFileRelation())
            Assert.Contains("hkey_classes_root|svbad.file\clsid||{5f0e0000-0000-0000-0000-00000000c0c0}|invalid class relation", rows)
            Assert.DoesNotContain(rows, Function(r) r.Contains("svgood"))

            SetDefault(hkcr, "TypeLib\{5F0E0000-0000-0000-0000-00000000A0A0}\1.0\0\win32", strFile)
            SetDefault(hkcr, "TypeLib\{5F0E0000-0000-0000-0000-00000000B0B0}\1.0\0\win32", "C:\nope\gone.tlb")
            rows = Scan(Sub(s) s.StartScanTypeLib())
            Assert.Equal({"hkey_classes_root|typelib\{5f0e0000-0000-0000-0000-00000000b0b0}\1.0||c:\nope\gone.tlb|invalid typelib"}, rows)
        Finally
            For Each strKey As String In {".svbad", ".svgood", "svgood.file", "svbad.file", "CLSID\{5F0E0000-0000-0000-0000-00000000A0A0}", "CLSID\{5F0E0000-0000-0000-0000-00000000B0B0}", "TypeLib\{5F0E0000-0000-0000-0000-00000000A0A0}", "TypeLib\{5F0E0000-0000-0000-0000-00000000B0B0}"}
                hkcr.DeleteSubKeyTree(strKey, False)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub FileRulesFindMissingFilesOnly()
        Dim hkcu As RegistryKey = Registry.CurrentUser, hklm As RegistryKey = Registry.LocalMachine
        Try
            With hkcu.CreateSubKey("Software\SvTest")
                .SetValue("App", "C:\nope\app.exe")
                .SetValue("Here", strFile)
                .SetValue("HereWithArgs", strFile & " /S")
                .SetValue("Note", "hello")
            End With
            Dim rows() As String = Scan(Sub(s) s.StartScanErrorMessage(hkcu, "Software\SvTest"))
            Assert.Equal({"hkey_current_user|software\svtest|app|c:\nope\app.exe|invalid file or path"}, rows)

            With hklm.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\SvGone")
                .SetValue("InstallLocation", "C:\nope\app")
            End With
            With hklm.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\SvHere")
                .SetValue("InstallLocation", strDir)
                .SetValue("UninstallString", "MsiExec.exe /X{5F0E0000-0000-0000-0000-00000000A0A0}")
            End With
            rows = Scan(Sub(s) s.StartScanUselessUninstall())
            Assert.Contains("hkey_local_machine|software\microsoft\windows\currentversion\uninstall\svgone||c:\nope\app|invalid uninstall entry", rows)
            Assert.DoesNotContain(rows, Function(r) r.Contains("svhere"))

            With hklm.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\SharedDLLs")
                .SetValue("C:\nope\gone.dll", 1)
                .SetValue(strFile, 1)
            End With
            rows = Scan(Sub(s) s.StartScanUselessDll())
            Assert.Equal({"hkey_local_machine|software\microsoft\windows\currentversion\shareddlls|c:\nope\gone.dll|1|invalid shared dll"}, rows)

            With hklm.CreateSubKey("SOFTWARE\Microsoft\Windows\Help")
                .SetValue("gone.hlp", strDir)
                .SetValue("here.dll", strDir)
            End With
            rows = Scan(Sub(s) s.StartScanWinHelpErr())
            Assert.Equal({("hkey_local_machine|software\microsoft\windows\help|gone.hlp|" & strDir & "|invalid help file").ToLower()}, rows)

            With hklm.CreateSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Fonts")
                .SetValue("Gone (TrueType)", "svgone.ttf")
                .SetValue("Here (TrueType)", strFile)
            End With
            rows = Scan(Sub(s) s.StartScanInvalidFonts())
            Assert.Equal({"hkey_local_machine|software\microsoft\windows nt\currentversion\fonts|gone (truetype)|svgone.ttf|invalid font"}, rows)

            SetDefault(hkcu, "AppEvents\Schemes\Apps\SvApp\SvGone\.Current", "C:\nope\gone.wav")
            SetDefault(hkcu, "AppEvents\Schemes\Apps\SvApp\SvHere\.Current", strFile)
            rows = Scan(Sub(s) s.StartScanSounds())
            Assert.Equal({"hkey_current_user|appevents\schemes\apps\svapp\svgone\.current||c:\nope\gone.wav|invalid sound"}, rows)
        Finally
            hkcu.DeleteSubKeyTree("Software\SvTest", False)
            hkcu.DeleteSubKeyTree("AppEvents\Schemes\Apps\SvApp", False)
            hklm.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\SvGone", False)
            hklm.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\SvHere", False)
            hklm.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows\CurrentVersion\SharedDLLs", False)
            hklm.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows\Help", False)
            hklm.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Fonts", False)
        End Try
    End Sub

    ' Mono has no Programs folder (""), so a program folder is looked up in the current folder; the
    ' Mono registry gives key names in lower case.
    <Fact>
    Public Sub StartMenuOrderOfAMissingProgramFolderIsFound()
        Const strMenu As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\MenuOrder\Start Menu2\Programs"
        Dim strCurrent As String = Environment.CurrentDirectory
        Try
            Directory.CreateDirectory(Path.Combine(strDir, "svhere"))
            Environment.CurrentDirectory = strDir
            Registry.CurrentUser.CreateSubKey(strMenu & "\SvHere")
            Registry.CurrentUser.CreateSubKey(strMenu & "\SvGone")
            Dim rows() As String = Scan(Sub(s) s.StartScanStartMeunErr())
            Assert.Equal({("hkey_current_user|" & strMenu & "\svgone||svgone|invalid program menu").ToLower()}, rows)
        Finally
            Environment.CurrentDirectory = strCurrent
            Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Explorer\MenuOrder", False)
        End Try
    End Sub

    <Fact>
    Public Sub SchemesOtherThanTheOneInUseAreFound()
        Try
            With Registry.CurrentUser.CreateSubKey("Control Panel\Appearance")
                .SetValue("Current", "Keep")
                .CreateSubKey("Schemes").SetValue("Keep", New Byte() {1})
                .CreateSubKey("Schemes").SetValue("Spare", New Byte() {2})
            End With
            Assert.Equal({"hkey_current_user|control panel\appearance\schemes|spare||unnecessary window theme"}, Scan(Sub(s) s.StartScanUselessWinColor()))
            With Registry.CurrentUser.CreateSubKey("Control Panel\Cursors")
                .SetValue("", "KeepCursors")
                .CreateSubKey("Schemes").SetValue("KeepCursors", "a.cur")
                .CreateSubKey("Schemes").SetValue("SpareCursors", "b.cur")
            End With
            Assert.Equal({"hkey_current_user|control panel\cursors\schemes|sparecursors|b.cur|unnecessary mouse appearance"}, Scan(Sub(s) s.StartScanUselessMouseShape()))
        Finally
            Registry.CurrentUser.DeleteSubKeyTree("Control Panel\Appearance", False)
            Registry.CurrentUser.DeleteSubKeyTree("Control Panel\Cursors", False)
        End Try
    End Sub

    ' The job: Start Scan on "Search invalid path" lists the broken value, Delete removes it. The scan
    ' thread changes the window on the window's own thread (Mono fails or hangs otherwise).
    <Fact>
    Public Sub ScanThenDeleteRemovesTheInvalidValue()
        Dim frm As New RegistryCleaner.frmMain
        Dim threads As New List(Of Integer)
        AddHandler frm.StatusBar1.TextChanged, Sub() threads.Add(Threading.Thread.CurrentThread.ManagedThreadId)
        Try
            With Registry.CurrentUser.CreateSubKey("Software\SvJob")
                .SetValue("App", "C:\nope\app.exe")
                .SetValue("Here", strFile)
            End With
            frm.Show()
            For Each item As TreeListViewItem In frm.TreeListView1.Items(0).Items
                item.Checked = (item.Text = "Search invalid path")
            Next
            GetType(RegistryCleaner.frmMain).GetMethod("ToolBar1_ButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {frm.ToolBar1, New ToolBarButtonClickEventArgs(frm.TBBScan)})
            Application.DoEvents()
            Dim rows() As ListViewItem = frm.livScanReg.Items.Cast(Of ListViewItem).Where(Function(i) i.SubItems(1).Text.ToLower = "software\svjob").ToArray()
            Assert.Equal(1, rows.Length)
            Assert.Equal("App", rows(0).SubItems(2).Text)
            Assert.StartsWith("Scan completed, found ", frm.StatusBar1.Text)
            Assert.Equal({Threading.Thread.CurrentThread.ManagedThreadId}, threads.Distinct())

            rows(0).Checked = True
            frm.DelListViewItem(frm.livScanReg)
            Assert.Null(Registry.CurrentUser.OpenSubKey("Software\SvJob").GetValue("App"))
            Assert.NotNull(Registry.CurrentUser.OpenSubKey("Software\SvJob").GetValue("Here"))
        Finally
            frm.Close()
            Registry.CurrentUser.DeleteSubKeyTree("Software\SvJob", False)
        End Try
    End Sub

    ' The job: Backup Reg exports the registry through regedit (the host stand-in on PATH), Restore Reg
    ' imports the file again, which brings back a key deleted in between. The dialogs are answered
    ' by clicking their buttons: Save and Yes for the backup (its folder goes to the explorer stand-in),
    ' Open and OK for the restore; an error box
    ' gets OK, so that a failing job fails the test instead of waiting.
    <Fact>
    Public Sub BackupThenRestoreBringsADeletedKeyBack()
        Dim frm As New RegistryCleaner.frmMain
        Dim strCurrent As String = Environment.CurrentDirectory
        Dim queAnswers As New Queue(Of String)({"Save", "Yes"})
        Dim tmrAnswer As New Timer With {.Interval = 300}
        AddHandler tmrAnswer.Tick, Sub()
                                       For Each frmDialog As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                           Dim btn As Button = FindButton(frmDialog, If(queAnswers.Count > 0, queAnswers.Peek(), ""))
                                           If frmDialog IsNot frm AndAlso btn IsNot Nothing Then
                                               queAnswers.Dequeue()
                                               btn.PerformClick()
                                               Exit For
                                           ElseIf frmDialog IsNot frm AndAlso FindButton(frmDialog, "OK") IsNot Nothing Then
                                               FindButton(frmDialog, "OK").PerformClick()
                                           End If
                                       Next
                                   End Sub
        Try
            With Registry.CurrentUser.CreateSubKey("Software\SvBackup")
                .SetValue("App", "kept")
                .Close()    ' Mono writes the value out on Close (else up to 3 s later), before regedit reads it
            End With
            Environment.CurrentDirectory = strDir
            frm.Show()
            tmrAnswer.Start()
            GetType(RegistryCleaner.frmMain).GetMethod("ToolBar1_ButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {frm.ToolBar1, New ToolBarButtonClickEventArgs(frm.TBBBackupRegistry)})
            Dim strBackup As String = Path.Combine(strDir, "BackupRegistry(" & Format(Now, "yyyyMMdd") & ").reg")
            Assert.True(File.Exists(strBackup))
            Dim strLog As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "host-programs.log")
            Assert.True(Threading.SpinWait.SpinUntil(Function() File.Exists(strLog) AndAlso File.ReadAllText(strLog).Contains("explorer " & strDir & vbLf), 10000))

            Registry.CurrentUser.DeleteSubKeyTree("Software\SvBackup")
            frm.ofdResRegistry.FileName = strBackup
            queAnswers = New Queue(Of String)({"Open", "OK"})
            GetType(RegistryCleaner.frmMain).GetMethod("ToolBar1_ButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {frm.ToolBar1, New ToolBarButtonClickEventArgs(frm.TBBRestoreRegistry)})
            Assert.Equal("kept", Registry.CurrentUser.OpenSubKey("Software\SvBackup").GetValue("App"))
        Finally
            tmrAnswer.Dispose()
            Environment.CurrentDirectory = strCurrent
            frm.Close()
            Registry.CurrentUser.DeleteSubKeyTree("Software\SvBackup", False)
        End Try
    End Sub

    Private Shared Function FindButton(ByVal ctlParent As Control, ByVal strText As String) As Button
        For Each ctl As Control In ctlParent.Controls
            If TypeOf ctl Is Button AndAlso ctl.Text.Replace("&", "") = strText Then Return CType(ctl, Button)
            Dim btn As Button = FindButton(ctl, strText)
            If btn IsNot Nothing Then Return btn
        Next
        Return Nothing
    End Function
End Class
