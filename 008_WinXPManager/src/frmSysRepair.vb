' Repairs Windows settings in three ways: direct registry edits for single fixes, re-registering
' COM DLLs by running regsvr32 hidden, and a file-association list. On construction, initFrm calls
' initFileAssociation, which calls GetFileType, which calls AddListView once per file type;
' AddListView checks each association against expected values and marks mismatched rows red and
' checked. btnFix_Click rewrites the checked rows through the setters of FileAssociationIsValid
' and LNKValid, then clears and rebuilds the list. Progress and status text go to the shared
' ObjfrmMain, which must be assigned before any repair button is clicked.
Imports Microsoft.Win32
Imports System.IO
Partial Public Class frmSysRepair
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Main window whose BIStatus and ProgressBarItem1 show progress. It is assigned outside this
    ''' class; the handlers that use it raise NullReferenceException if it is still Nothing.
    ''' </summary>
    Public Shared ObjfrmMain As frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call
        initFrm()
        ' btnFix has no Handles clause, so this line is the only link to btnFix_Click. It comes
        ' after InitializeComponent because the button must exist first.
        AddHandler btnFix.Click, AddressOf btnFix_Click
    End Sub

    Private Sub initFrm()
        ' The panels take the system window colour at run time, overriding whatever the designer
        ' set.
        Me.Panel1.BackColor = Color.FromKnownColor(KnownColor.Window)
        Me.Panel2.BackColor = Color.FromKnownColor(KnownColor.Window)
        Me.Panel3.BackColor = Color.FromKnownColor(KnownColor.Window)
        ' The list view is filled once here; after that, only btnFix_Click rebuilds it.
        initFileAssociation()
    End Sub

    Private Sub btnFixAMDAGP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFixAMDAGP.Click
        Try
            ' The key is opened writable under HKLM. A missing key (Nothing) or denied access is
            ' swallowed by the empty Catch, and the finish message below still appears.
            Dim lngVMM As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", True)
            ' An Integer argument makes SetValue write a DWORD value.
            lngVMM.SetValue("LargePageMinimum", -1)
        Catch
        End Try
        MessageBox.Show("Repair completed, please restart computer!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnRestoreCDROM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreCDROM.Click
        Dim regKey As RegistryKey
        ' This handler has no Try, so a missing key or denied access propagates out of the click
        ' handler.
        regKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Class\{4D36E965-E325-11CE-BFC1-08002BE10318}", True)
        ' Passing False means a value that is already absent is skipped without an exception. Both
        ' filter values are removed in turn.
        regKey.DeleteValue("UpperFilters", False)
        Application.DoEvents()
        regKey.DeleteValue("LowerFilters", False)
        MessageBox.Show("Repair completed, please restart computer!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnServices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServices.Click
        Try
            Dim regKey As RegistryKey
            regKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Applets\SysTray", True)
            ' The value 30 is written as a DWORD under the current user. SaveAsk runs only if this
            ' write succeeds, because an exception jumps straight to the Catch.
            regKey.SetValue("Services", 30)
            publicVarFun.SaveAsk()
        Catch ex As Exception

        End Try
    End Sub


    'Scan and recover Windows System Files by using System File Checker or SFC.EXE
    Private Sub btnScanSysFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScanSysFiles.Click
        Try
            ' sfc is started through cmd /c and not waited on, so the handler returns at once.
            Process.Start("cmd.exe", "/c sfc.exe/scannow")
        Catch
        End Try
    End Sub

    'The process of registering the dll components using the Regsvr32 Command
    Private Sub ProcessRegsvrS(ByVal arg As String)
        Try
            ' Shell waits at most 1000 ms for regsvr32 and then moves on. /s suppresses dialogs.
            ' The argument is quoted so that paths with spaces, such as the Common Files paths,
            ' pass as one argument.
            Shell("regsvr32.exe /s """ & arg & """", AppWinStyle.Hide, True, 1000)
        Catch ex As Exception

        End Try
    End Sub

    'The process of registering the dll components using the Regsvr32 Command /i
    Private Sub ProcessRegsvrI(ByVal arg As String)
        Try
            ' The quoted argument follows /i directly, e.g. arg shell32.dll gives regsvr32.exe /s
            ' /i"shell32.dll".
            Shell("regsvr32.exe /s /i""" & arg & """", AppWinStyle.Hide, True, 1000)
        Catch ex As Exception

        End Try
    End Sub


    'Repair some familiar system components
    Private Sub btnFixSystemComponent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFixSystemComponent.Click
        ' All work runs on the UI thread. DoEvents lets the wait cursor and status text repaint
        ' before the blocking calls begin.
        Me.Cursor = Cursors.WaitCursor
        ObjfrmMain.BIStatus.Text = "Repairing System Components, please wait..."
        Application.DoEvents()
        ' Each checkbox group runs on its own, in this fixed order. DLLs shared between groups,
        ' such as mshtml, jscript and msi, are registered again when several groups are checked,
        ' and each call can block for up to a second.
        If chkFixMyComputer.Checked Then
            ProcessRegsvrS("appwiz.cpl")
            ProcessRegsvrS("mshtml.dll")
            ProcessRegsvrS("jscript.dll")
            ProcessRegsvrS("msi.dll")
            ' The path is built from the CommonProgramFiles folder, e.g. C:\Program Files\Common
            ' Files becomes C:\Program Files\Common Files\System\Ole DB\Oledb32.dll.
            ProcessRegsvrS(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles).ToString() & "\System\Ole DB\Oledb32.dll")
            ProcessRegsvrS(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles).ToString() & "\System\Ado\Msado15.dll")
            ProcessRegsvrS("mshtmled.dll")
            ProcessRegsvrI("shdocvw.dll")
            ProcessRegsvrI("shell32.dll")
            Try
                ' Restores the exe open command. If the key is missing, OpenSubKey returns
                ' Nothing, and the resulting NullReferenceException is caught.
                Registry.ClassesRoot.OpenSubKey("exefile\shell\open\command", True).SetValue("", """%1"" %*")
            Catch ex As Exception

            End Try
        End If

        If chkFixAddRemove.Checked Then
            ProcessRegsvrS("Appwiz.cpl")
            ProcessRegsvrS("Jscript.dll")
            ProcessRegsvrS("Mshtml.dll")
            ProcessRegsvrS("Msi.dll")
            ProcessRegsvrS("Mshtmled.dll")
            ProcessRegsvrS(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles).ToString() & "\System\Ado\Msado15.dll")
            ProcessRegsvrS(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles).ToString() & "\System\Ole DB\Oledb32.dll")
        End If

        If chkFixSearch.Checked Then
            ProcessRegsvrS("msxml3.dll")
        End If

        If chkFixIE.Checked Then
            ProcessRegsvrS("mshtml.dll")
            ProcessRegsvrS("urlmon.dll")
            ProcessRegsvrS("msjava.dll")
            ProcessRegsvrS("shdocvw.dll")
            ProcessRegsvrS("browseui.dll")
            ProcessRegsvrS("actxprxy.dll")
            ProcessRegsvrS("oleaut32.dll")
            ProcessRegsvrS("shell32.dll")
        End If

        If chkRestoreQuickLaunchDesktop.Checked Then
            Try
                Dim proRegsvr As System.Diagnostics.Process
                ' Unlike the Shell path, WaitForExit has no timeout, so the UI blocks until
                ' regsvr32 exits.
                proRegsvr = Process.Start("regsvr32", "/n /s /i:u shell32")
                proRegsvr.WaitForExit()
            Catch ex As Exception

            End Try
        End If

        If chkPowerdownAfterShoutdown.Checked Then
            Try
                Dim regKey As RegistryKey
                regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", True)
                ' A String argument makes this a string value, not a DWORD.
                regKey.SetValue("PowerdownAfterShutdown", "1")
            Catch ex As Exception

            End Try
        End If


        If chkFixMSI.Checked Then
            Try
                ' msiexec is not waited on, so the completion message can appear before it
                ' finishes.
                Process.Start("msiexec.exe", "/regserver")
            Catch ex As Exception

            End Try
        End If
        ' The completion status and message appear whichever boxes were checked, including none,
        ' and whether or not any step failed.
        ObjfrmMain.BIStatus.Text = "Repair completed."
        Me.Cursor = Cursors.Default
        MessageBox.Show("Repair completed, please restart computer!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    'Repair all system components
    Private Sub btnRepairSysCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepairSysCom.Click
        Me.Cursor = Cursors.WaitCursor
        ' The button is disabled because the DoEvents calls inside the loop would otherwise let a
        ' second click re-enter this handler.
        Me.btnRepairSysCom.Enabled = False
        Try
            ' Lists only the .dll files directly in the folder returned by GetSysDirectory,
            ' without subfolders. The file count becomes the progress maximum.
            Dim files As String() = System.IO.Directory.GetFiles(MyCls.MyClsSysInfo.GetSysDirectory, "*.dll")
            MainStatus(True, "Repairing System Components...", "", files.Length)
            For Each file As String In files
                ObjfrmMain.BIStatus.Text = "Repairing Component " & Path.GetFileNameWithoutExtension(file) & "..."
                Application.DoEvents()
                Try
                    Dim vi As FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(file)
                    ' CompanyName can be Nothing for a file with no version resource. ToLower then
                    ' throws, the inner Catch skips that file, and progress still advances. Each
                    ' matching file gets both registrations, which can take about two seconds per
                    ' file.
                    If vi.CompanyName.ToLower = "microsoft corporation" Then
                        ProcessRegsvrS(file)
                        ProcessRegsvrI(file)
                    End If
                Catch ex2 As Exception

                End Try
                ' The bar advances once per file, so it ends at files.Length, the Maximum set
                ' above.
                ObjfrmMain.ProgressBarItem1.Value += 1
                Application.DoEvents()
            Next
        Catch ex As Exception

        End Try

        ' The outer Catch is empty, so the cursor and button are restored whether or not the
        ' listing or the loop failed.
        Me.Cursor = Cursors.Default
        Me.btnRepairSysCom.Enabled = True
        MainStatus(False, "", "System Components repaired, please restart your PC!", 0)
    End Sub

    ''' <summary>
    ''' Start mode shrinks BIStatus, stretches and shows the progress bar, and sets its Maximum. End
    ''' mode hides the bar, resets Value to 0 so the next run starts from zero, and gives the
    ''' stretch back to BIStatus. startTip and maximum are used only in start mode, endTip only in
    ''' end mode.
    ''' </summary>
    Private Sub MainStatus(ByVal blnStart As Boolean, ByVal startTip As String, ByVal endTip As String, ByVal maximum As Integer)
        If blnStart Then
            'Start
            ObjfrmMain.BIStatus.Stretch = False
            ObjfrmMain.ProgressBarItem1.Maximum = maximum
            ObjfrmMain.ProgressBarItem1.Stretch = True
            ObjfrmMain.ProgressBarItem1.Visible = True
            ObjfrmMain.ProgressBarItem1.Displayed = True
            ' Pumps messages so the new bar layout is drawn before the status text changes.
            Application.DoEvents()
            ObjfrmMain.BIStatus.Text = startTip
        Else
            'end
            ObjfrmMain.ProgressBarItem1.Visible = False
            ObjfrmMain.ProgressBarItem1.Value = 0
            ObjfrmMain.BIStatus.Stretch = True
            ObjfrmMain.BIStatus.Text = endTip
        End If
    End Sub

#Region "File Association"
    Private Sub initFileAssociation()
        GetFileType()
    End Sub

    Private Sub GetFileType()
        ' Each call passes the extension, the class key under HKCR, the expected open command and
        ' the expected DefaultIcon. An empty icon means the icon is not compared, and LNK uses its
        ' own check.
        AddListView("EXE", "exefile", """%1"" %*", "%1")
        AddListView("BAT", "batfile", """%1"" %*", "%SystemRoot%\System32\shell32.dll,-153")
        AddListView("COM", "comfile", """%1"" %*", "%SystemRoot%\System32\shell32.dll,2")
        AddListView("SCR", "scrfile", """%1"" /S", "")
        AddListView("REG", "regfile", "regedit.exe ""%1""", "%SystemRoot%\regedit.exe,1")
        AddListView("TXT", "txtfile", "%SystemRoot%\system32\NOTEPAD.EXE %1", "%SystemRoot%\system32\shell32.dll,-152")
        AddListView("INI", "inifile", "%SystemRoot%\system32\NOTEPAD.EXE %1", "%SystemRoot%\System32\shell32.dll,-151")
        AddListView("INF", "inffile", "%SystemRoot%\system32\NOTEPAD.EXE %1", "%SystemRoot%\System32\shell32.dll,-151")
        ' The Windows folder (C:\Windows) gives C:\Windows\hh.exe.
        AddListView("CHM", "chm.file", """" & MyCls.MyClsSysInfo.GetWinPath() & "\hh.exe"" %1", MyCls.MyClsSysInfo.GetWinPath() & "\hh.exe,0")
        AddListView("HLP", "hlpfile", "%SystemRoot%\System32\winhlp32.exe %1", "%SystemRoot%\System32\shell32.dll,23")
        AddListView("LNK", "lnkfile", "", "")
        ' The expected command points to Iexplore.exe under the ProgramFiles folder.
        AddListView("HTML", "htmlfile", """" & Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles).ToString() & "\Internet Explorer\Iexplore.exe"" -nohome", """%1""")
        AddListView("PIF", "piffile", """%1"" %*", "")
        AddListView("VBS", "vbsfile", "%SystemRoot%\System32\WScript.exe ""%1"" %*", "%SystemRoot%\System32\WScript.exe,2")
        AddListView("JS", "jsfile", "%SystemRoot%\System32\WScript.exe ""%1"" %*", "%SystemRoot%\System32\WScript.exe,3")
    End Sub

    Private Sub AddListView(ByVal FileType As String, ByVal TypeFile As String, ByVal CommandLine As String, ByVal DefaultIcon As String)
        Try
            ' The six columns are 0 extension, 1 friendly name, 2 status, 3 class key, 4 command,
            ' 5 icon. btnFix_Click reads columns 3 to 5 back, so this order must be kept. They
            ' hold the unexpanded values, so a repair writes the variables intact.
            Dim data As String() = New String(5) {}
            data(0) = FileType
            data(1) = GetRegistryFriendlyTypeName(TypeFile)
            data(3) = TypeFile
            data(4) = CommandLine
            data(5) = DefaultIcon


            ' Expansion happens after the columns are filled, so only the comparison and icon
            ' lookup see expanded text, e.g. %SystemRoot% becomes C:\Windows.
            CommandLine = System.Environment.ExpandEnvironmentVariables(CommandLine)
            DefaultIcon = System.Environment.ExpandEnvironmentVariables(DefaultIcon)

            If FileType <> "LNK" Then
                If Not FileAssociationIsValid(FileType, TypeFile, CommandLine, DefaultIcon) = True Then
                    data(2) = "Unavailable"
                Else
                    data(2) = "Available"
                End If
            Else
                If Not LNKValid = True Then
                    data(2) = "Unavailable"
                Else
                    data(2) = "Available"
                End If
            End If

            Dim lvItem As New ListViewItem(data)

            Dim Bmp As Bitmap = Nothing


            ' Some types use images 0 to 3 already in the image list. The rest extract an icon
            ' from DefaultIcon, split into a path and an index that CShort must accept. Any
            ' exception here drops the row, because the outer Catch skips Items.Add.
            Select Case FileType
                Case "EXE", "BAT", "SCR"
                    lvItem.ImageIndex = 0
                Case "INI", "INF"
                    lvItem.ImageIndex = 1
                Case "TXT"
                    lvItem.ImageIndex = 2
                Case "LNK", "PIF"
                    lvItem.ImageIndex = 3
                Case Else
                    Dim tmp As String() = New String(1) {}
                    tmp = LORVARA.MyClsIcon.splitPathIndex(DefaultIcon)
                    Bmp = LORVARA.MyClsIcon.GetIconFromFilename(tmp(0), CShort(tmp(1)), False)
            End Select

            If Not Bmp Is Nothing Then
                ILFileAssociation.Images.Add(Bmp)
                ' Each extracted icon is appended and takes index Count - 1, so the image list
                ' grows every time the list is rebuilt.
                lvItem.ImageIndex = ILFileAssociation.Images.Count - 1
            End If

            ' Unavailable rows are shown red and pre-checked, so Fix targets them by default.
            If data(2) = "Unavailable" Then
                lvItem.ForeColor = Color.Red
                lvItem.Checked = True
            End If

            Me.livFileAssociation.Items.Add(lvItem)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads FriendlyTypeName from the class key, resolves it through GetFriendlyTypeName, and
    ''' falls back to the key's default value. If the key is missing, the exception is caught and an
    ''' empty name is returned.
    ''' </summary>
    Function GetRegistryFriendlyTypeName(ByVal FileTypeFile As String) As String
        Dim FriendlyTypeName As String = ""
        Try
            Dim binaryTypeKey As RegistryKey
            binaryTypeKey = Registry.ClassesRoot.OpenSubKey(FileTypeFile)
            Dim tmpName As String = binaryTypeKey.GetValue("FriendlyTypeName", "").ToString()
            FriendlyTypeName = LORVARA.GetResourceStringFromFile.GetFriendlyTypeName(tmpName)
            If FriendlyTypeName = "" Then FriendlyTypeName = binaryTypeKey.GetValue("", "").ToString
        Catch ex As Exception
        End Try
        Return FriendlyTypeName
    End Function


    ''' <summary>
    ''' A parameterised property: Get checks an association and Set repairs it. Get follows .ext to
    ''' its class key, compares the expanded stored command case-insensitively with CommandLine,
    ''' then compares the icon when one is expected. The caller must pass DefaultIcon already
    ''' expanded, as AddListView does.
    ''' </summary>
    Private Property FileAssociationIsValid(ByVal FileType As String, ByVal DefaultValue As String, ByVal CommandLine As String, ByVal DefaultIcon As String) As Boolean
        Get
            ' Any unexpected exception falls through to End Get, which returns the Boolean
            ' default, False.
            Try
                Dim TypeFile As String = ""
                Try
                    ' A missing .ext key makes OpenSubKey return Nothing, so GetValue throws.
                    ' TypeFile then stays empty and the result is False.
                    TypeFile = CType(Registry.ClassesRoot.OpenSubKey("." & FileType).GetValue("", ""), String)
                Catch ex As Exception
                End Try

                If TypeFile <> "" Then
                    Dim FileExt As String = ""
                    Dim FileCommand As String = ""

                    Try
                        FileExt = CType(Registry.ClassesRoot.OpenSubKey(TypeFile + "\DefaultIcon").GetValue("", ""), String)
                    Catch ex As Exception
                    End Try

                    Try
                        FileCommand = Registry.ClassesRoot.OpenSubKey(TypeFile + "\shell\open\command").GetValue("", "").ToString
                    Catch ex As Exception
                    End Try

                    If FileCommand <> "" Then
                        ' Example: a stored %SystemRoot%\system32\NOTEPAD.EXE %1 and the expected
                        ' text both expand to c:\windows\system32\notepad.exe %1. Case differences
                        ' therefore match, but extra quotes or spaces do not.
                        If System.Environment.ExpandEnvironmentVariables(FileCommand).ToLower = System.Environment.ExpandEnvironmentVariables(CommandLine).ToLower Then
                            ' SCR, PIF and any other type with no expected icon pass on the
                            ' command alone.
                            If DefaultIcon <> "" Then
                                If FileExt = "" Then
                                    Return False
                                ElseIf System.Environment.ExpandEnvironmentVariables(FileExt).ToLower = DefaultIcon.ToLower Then
                                    Return True
                                Else
                                    Return False
                                End If
                            Else
                                Return True
                            End If
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Catch
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                ' Setting False does nothing. CreateSubKey opens or creates each key. The command
                ' is written as ExpandString, so variables such as %SystemRoot% stay unexpanded in
                ' the registry. An empty command or icon leaves the existing value untouched.
                If Value = True Then
                    Try
                        Registry.ClassesRoot.CreateSubKey("." & FileType).SetValue("", DefaultValue)
                    Catch ex As Exception
                    End Try
                    Application.DoEvents()
                    If CommandLine <> "" Then
                        Try
                            Registry.ClassesRoot.CreateSubKey(DefaultValue + "\shell\open\command").SetValue("", CommandLine, RegistryValueKind.ExpandString)
                        Catch ex As Exception
                        End Try
                    End If
                    Application.DoEvents()
                    If DefaultIcon <> "" Then
                        Try
                            Registry.ClassesRoot.CreateSubKey(DefaultValue + "\DefaultIcon").SetValue("", DefaultIcon)
                        Catch ex As Exception
                        End Try
                    End If
                End If
            Catch
            End Try
        End Set
    End Property

    'Fix the checked file types, then check them all again
    Private Sub btnFix_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the check state is read, not the status column, so checked rows that are already
        ' available are rewritten too.
        For Each lvItem As ListViewItem In livFileAssociation.CheckedItems
            If lvItem.Text = "LNK" Then
                LNKValid = True
            Else
                FileAssociationIsValid(lvItem.Text, lvItem.SubItems(3).Text, lvItem.SubItems(4).Text, lvItem.SubItems(5).Text) = True
            End If
        Next
        ' Rebuilding re-reads the registry, so statuses and check marks show the result of the
        ' writes above.
        livFileAssociation.Items.Clear()
        GetFileType()
    End Sub

    ''' <summary>
    ''' Get follows .lnk to whatever class key it names and requires that key's CLSID default to
    ''' equal the fixed CLSID. Set points .lnk back to lnkfile and writes that CLSID.
    ''' </summary>
    Private Property LNKValid() As Boolean
        Get
            Try
                Dim LNKKey As String = ""
                Dim LNKCLSID As String

                Try
                    LNKKey = CType(Registry.ClassesRoot.OpenSubKey(".lnk").GetValue("", ""), String)
                Catch ex As Exception
                End Try

                If LNKKey <> "" Then
                    ' This read has no inner Try. A missing CLSID key throws, the outer Catch
                    ' catches it, and Get returns the default, False.
                    LNKCLSID = CType(Registry.ClassesRoot.OpenSubKey(LNKKey & "\CLSID").GetValue("", ""), String)
                    If LNKCLSID = "" Then
                        Return False
                    ElseIf LNKCLSID = "{00021401-0000-0000-C000-000000000046}" Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Catch
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If Value = True Then
                    Registry.ClassesRoot.CreateSubKey(".lnk").SetValue("", "lnkfile")
                    Registry.ClassesRoot.CreateSubKey("lnkfile\CLSID").SetValue("", "{00021401-0000-0000-C000-000000000046}")
                End If
            Catch ex As Exception
            End Try
        End Set
    End Property

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        ' Sets every row's check to match, so unticking also clears the checks placed on
        ' unavailable rows.
        If chkSelectAll.Checked = True Then
            For Each livFrom As ListViewItem In livFileAssociation.Items
                livFrom.Checked = True
            Next
        Else
            For Each livFrom As ListViewItem In livFileAssociation.Items
                livFrom.Checked = False
            Next
        End If
    End Sub

#End Region

End Class
