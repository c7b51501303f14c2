' Implements a Windows Forms window for viewing and editing Explorer context-menu entries for
' files (the "*" key), Folder, Directory and Drive, plus the Internet Explorer menu, the New
' submenu, Send To, and the Copy To / Move To Folder items. All reading and writing of menu keys
' goes through one shared helper object, and this form only fills, moves and removes ListView rows
' to match. Menu lists hold rows of name, type ("Original Item" or "User-Defined"), key path such
' as "*\Shell\Notepad", and command. The Folder and Drive tabs also have candidate lists loaded
' from Config.ini sections. Moving a candidate writes the key, adds the menu row, and deletes that
' INI entry. The constructor fills every tab once through Initfrm, after InitializeComponent has
' created the controls.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Threading

Public Class frmMouseRight


#Region "变量定义"

    ''' <summary>
    ''' One helper instance shared by every tab, so every handler reads and writes menu entries
    ''' through the same object.
    ''' </summary>
    Dim ObjMyClsMouseRight As New MyCls.MyClsMouseRight

#End Region

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
        Initfrm()
    End Sub

#Region "公共过程、函数"

    '公共过程1：Initfrm
    '输入参数：无
    '说明：第一次加载窗体
    Private Sub Initfrm()

        '设置背景
        With Me.TabControl1
            .TabPages(0).BackgroundImage = BG
            .TabPages(1).BackgroundImage = BG
            .TabPages(2).BackgroundImage = BG
            .TabPages(3).BackgroundImage = BG
        End With

        '设置支持透明背景色
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.Panel1.BackColor = Color.Transparent
        Me.Panel2.BackColor = Color.Transparent
        Me.Panel3.BackColor = Color.Transparent
        Me.Panel4.BackColor = Color.Transparent

        '初始化各标签页
        InitFileMR()
        InitFolderMR()
        InitDirMR()
        InitDriverMR()
        InitShellNewMR()
        InitSendTo()
        InitIEMR()

    End Sub

    '公共过程2：FromINIGetMRItem
    '输入参数：SectionName(节名称)、ListViewName（ListView名称）
    '说明：从INI文件中获得ListView两默认新建列表项
    Private Sub FromINIGetMRItem(ByVal SectionName As String, ByVal ListViewName As ListView)

        Try
            Dim StrTemp As String
            Dim ReadINI As New MyClsOther.MyClsAccessINI
            ' The section's contents come back as one string and are split on null characters;
            ' empty pieces are skipped.
            StrTemp = ReadINI.INIRead(Application.StartupPath & "\Config.ini", SectionName)

            Dim ArrTemp1() As String = StrTemp.Split(Chr(0))
            Dim ArrTemp() As String
            ' One 4-slot row buffer is reused for every name: slot 0 is the display name, slot 1
            ' the key name, slot 2 the command, and slot 3 is never set here.
            ReDim ArrTemp(3)
            Dim TempStr1 As String
            For Each TempStr1 In ArrTemp1
                If Not TempStr1 = "" Then
                    ArrTemp(0) = TempStr1
                    ' Only the names listed here get a key name and command. For example,
                    ' "Restart" gives the row {"Restart", "Restart", "ShutDown.exe -r"}, whose
                    ' slots 1 and 2 FromLivAddShellToLiv later reads as the key name and command.
                    Select Case TempStr1
                        Case "Command Prompt"
                            ArrTemp(1) = "OpenDOSBox"
                            ArrTemp(2) = "CMD.EXE /K CD %1"
                        Case "Logoff"
                            ArrTemp(1) = "Logoff"
                            ArrTemp(2) = "ShutDown.exe -l"
                        Case "Restart"
                            ArrTemp(1) = "Restart"
                            ArrTemp(2) = "ShutDown.exe -r"
                        Case "ShutDown"
                            ArrTemp(1) = "Close"
                            ArrTemp(2) = "ShutDown.exe -s"
                        Case "Auto-ShutDown"
                            ArrTemp(1) = "AutoClose"
                            ArrTemp(2) = "ShutDown.exe -i"
                        Case "Lock Computer Now"
                            ArrTemp(1) = "LockWorkStation"
                            ArrTemp(2) = "rundll32.exe user32.dll,LockWorkStation"
                        Case "Defrag"
                            ArrTemp(1) = "Defrag"
                            ArrTemp(2) = "%SystemRoot%\System32\dfrg.msc %1"
                        Case "Scan Disk"
                            ArrTemp(1) = ""
                            ArrTemp(2) = ""
                        Case "Backup"
                            ArrTemp(1) = ""
                            ArrTemp(2) = ""
                    End Select
                    Dim LVI As New ListViewItem(ArrTemp)
                    ListViewName.Items.Add(LVI)
                End If
            Next
        Catch
        End Try
    End Sub

    '公共过程3：FromLivAddShellToLiv
    '输入参数：FromListViewName（被添加ListView）、ToListViewName（添加入ListView）、SubKeyName（添加入子键名）
    '说明：从一ListView中往另一ListView中添加一个子项
    Private Sub FromLivAddShellToLiv(ByVal FromListViewName As ListView, ByVal ToListViewName As ListView, ByVal SubKeyName As String)

        Try
            ' This needs a selected row in the source list. Without one, SelectedItems(0) throws
            ' and the Catch below ends the move with an error message.
            Dim StrName As String = FromListViewName.SelectedItems(0).Text
            Dim StrEngName As String = FromListViewName.SelectedItems(0).SubItems(1).Text
            Dim StrKeyPath As String = FromListViewName.SelectedItems(0).SubItems(2).Text

            ' Duplicates are judged by command text against the target's fourth column, not by
            ' name, so the same command under another name is still refused.
            If AddedKeyIsExist(StrKeyPath, ToListViewName) = True Then
                MessageBox.Show("The entry existed!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The steps run in this sequence: write the key, show the row, drop the INI entry,
            ' then remove the source row. An exception at any step stops the rest and leaves the
            ' candidate row in place, which the Add handlers detect by its unchanged count.
            ObjMyClsMouseRight.AddRegShellSubKey(SubKeyName, StrName, StrEngName, StrKeyPath)
            ' DoEvents lets the window process pending messages so it repaints between the slower
            ' key writes.
            Application.DoEvents()
            ' Dim ArrTemp(4) makes five slots; only the first four are filled, matching the four
            ' menu-list columns.
            Dim ArrTemp(4) As String
            ArrTemp(0) = StrName
            ArrTemp(1) = "User-Defined"
            ArrTemp(2) = SubKeyName & "\Shell\" & StrEngName
            ArrTemp(3) = StrKeyPath
            Dim LV As New ListViewItem(ArrTemp)
            ToListViewName.Items.Add(LV)
            Application.DoEvents()

            Dim INIDelete As New MyClsOther.MyClsAccessINI
            ' Removing the name from Config.ini keeps it from reappearing as a candidate on the
            ' next load, until the section is rewritten by RecoverWriteAddedMR.
            INIDelete.INIDelete(Application.StartupPath & "\Config.ini", "AddedMR" & SubKeyName, StrName)
            FromListViewName.SelectedItems(0).Remove()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    '公共过程4：AddedKeyIsExist
    '输入参数：FromKeyPath(从注册表中所检测的项)、TempListViewName（所检测的ListView）
    '输出参数：布尔值
    '说明：判断所添加项是否已添加
    Private Function AddedKeyIsExist(ByVal FromKeyPath As String, ByVal ToListViewName As ListView) As Boolean

        ' Linear scan over the fourth column (command) of every row; it returns True on the first
        ' exact, case-sensitive match. The Short counter holds indexes up to 32767.
        Dim i As Short
        For i = 0 To ToListViewName.Items.Count - 1
            If ToListViewName.Items(i).SubItems(3).Text = FromKeyPath Then
                Return True
            End If
        Next
        Return False
    End Function

    '公共过程5:DelMRItem
    '输入参数：ListViewName(ListView名称)
    '说明：删除对应ListView中所选项
    Private Sub DelMRItem(ByVal ListViewName As ListView)

        Dim StrKeypath As String = ListViewName.SelectedItems(0).SubItems(2).Text
        Dim StrType As String = ListViewName.SelectedItems(0).SubItems(1).Text
        ' "Original Item" rows are removed with the Shellex deletion and "User-Defined" rows with
        ' the Shell deletion. Any other type text deletes no key, but the row is still removed
        ' from the list.
        If StrType = "Original Item" Then
            ObjMyClsMouseRight.DelRegShellexSubKey(StrKeypath)
        ElseIf StrType = "User-Defined" Then
            ObjMyClsMouseRight.DelRegShellSubKey(StrKeypath)
        End If
        Application.DoEvents()
        ListViewName.SelectedItems(0).Remove()
        MessageBox.Show("The selected entry has been deleted and taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "File Context Menu"
    Private Sub InitFileMR()

        picOpen.Image = [OF]

        ' Clearing first lets btnRestoreSys_Click call this again to reload after a restore
        ' without duplicating rows; Shellex entries are listed before Shell entries.
        livMRFile.Items.Clear()
        ObjMyClsMouseRight.GetRegShellexMR("*", livMRFile)
        Application.DoEvents()

        ObjMyClsMouseRight.GetRegShellMR("*", livMRFile)
        Application.DoEvents()

    End Sub

    '删除
    Private Sub BtnDelMRFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelMRFile.Click

        ' The prompt reads the first selected row, so this handler needs a selection, just as
        ' DelMRItem does.
        If MessageBox.Show("Are you sure to delete the menu '" & livMRFile.SelectedItems(0).Text & "'?", "Confirm Deleting", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        DelMRItem(livMRFile)
        BtnDelMRFile.Enabled = False

    End Sub

    Private Sub btnRestoreSys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreSys.Click

        ' The restore runs first, then InitFileMR clears and rebuilds the list from the current
        ' entries.
        ObjMyClsMouseRight.RestoreMRFileSys()
        Application.DoEvents()
        InitFileMR()
        MessageBox.Show("The default Context Menu of Right-Clicking 'file' has restored and taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub BtnNotepad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNotepad.Click

        ' The command "notepad %1" is the duplicate key, so a row with that command under any name
        ' blocks this add.
        If AddedKeyIsExist("notepad %1", livMRFile) = True Then
            MessageBox.Show("The entry existed!", "Infomation", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The display name and key name differ here ("Opened With Notepad" versus "Notepad"), so
        ' the row's key path uses "Notepad".
        ObjMyClsMouseRight.AddRegShellSubKey("*", "Opened With Notepad", "Notepad", "notepad %1")
        Dim ArrTemp(3) As String
        ArrTemp(0) = "Opened With Notepad"
        ArrTemp(1) = "User-Defined"
        ArrTemp(2) = "*\Shell\Notepad"
        ArrTemp(3) = "notepad %1"
        Dim LVI As New ListViewItem(ArrTemp)
        livMRFile.Items.Add(LVI)
        MessageBox.Show("Settings has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
    Private Sub livMRFile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livMRFile.SelectedIndexChanged

        MyClsOther.MyClsListViewSet.EnableBTN(livMRFile, BtnDelMRFile)

    End Sub

    Private Sub BtnCustomAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCustomAdd.Click
        If AddedKeyIsExist(txtCustomPath.Text, livMRFile) = True Then
            MessageBox.Show("The entry existed!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The typed name serves as both display text and key name, so the row's key path becomes
        ' "*\Shell\" followed by that name.
        ObjMyClsMouseRight.AddRegShellSubKey("*", txtCustomName.Text, txtCustomName.Text, txtCustomPath.Text)
        Dim ArrTemp(3) As String
        ArrTemp(0) = txtCustomName.Text
        ArrTemp(1) = "User-Defined"
        ArrTemp(2) = "*\Shell\" & txtCustomName.Text
        ArrTemp(3) = txtCustomPath.Text
        Dim LVI As New ListViewItem(ArrTemp)
        livMRFile.Items.Add(LVI)
        txtCustomName.Text = ""
        txtCustomPath.Text = ""
        ' The text boxes are emptied and the button disabled until both fields are filled again.
        BtnCustomAdd.Enabled = False

    End Sub

    Private Sub txtCustomPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCustomPath.TextChanged

        ' The add button is enabled only when both name and path are non-empty; the same check
        ' runs from both TextChanged handlers, so editing either box updates it.
        If txtCustomName.Text <> "" And txtCustomPath.Text <> "" Then
            BtnCustomAdd.Enabled = True
        Else
            BtnCustomAdd.Enabled = False
        End If

    End Sub

    Private Sub txtCustomName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCustomName.TextChanged

        If txtCustomName.Text <> "" And txtCustomPath.Text <> "" Then
            BtnCustomAdd.Enabled = True
        Else
            BtnCustomAdd.Enabled = False
        End If

    End Sub
#End Region

#Region "Folder Context Menu"
    Private Sub InitFolderMR()

        ' InitFolderMR runs only once, from Initfrm, and appends without clearing, unlike the
        ' file, directory and drive initializers.
        ObjMyClsMouseRight.GetRegShellexMR("Folder", livMRFolder)
        Application.DoEvents()

        ObjMyClsMouseRight.GetRegShellMR("Folder", livMRFolder)
        Application.DoEvents()

        FromINIGetMRItem("AddedMRFolder", livAddedFolderItem)
        Application.DoEvents()

    End Sub

    '添加
    '默认禁用,单击即激活
    Private Sub BtnFolderAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFolderAdd.Click

        ' FromLivAddShellToLiv shows its own messages and removes the candidate row only on
        ' success, so an unchanged count means a duplicate or an error; the handler then returns
        ' without the success message and keeps the button enabled.
        Dim CountBefore As Integer = livAddedFolderItem.Items.Count
        FromLivAddShellToLiv(livAddedFolderItem, livMRFolder, "Folder")
        Application.DoEvents()
        If livAddedFolderItem.Items.Count = CountBefore Then Exit Sub
        MessageBox.Show("Settings has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
        BtnFolderAdd.Enabled = False
    End Sub

    Private Sub BtnDelMRFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelMRFolder.Click

        If MessageBox.Show("Are you sure to delete the menu '" & livMRFolder.SelectedItems(0).Text & "'?", "Confirm Deleting", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        DelMRItem(livMRFolder)
        BtnDelMRFolder.Enabled = False

    End Sub

    Private Sub BtnRecFolAdded_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRecFolAdded.Click
        ' Rewrites the candidate section, then clears and reloads the candidate list from it. The
        ' clear is needed because FromINIGetMRItem only appends.
        ObjMyClsMouseRight.RecoverWriteAddedMR("AddedMRFolder")
        Application.DoEvents()
        livAddedFolderItem.Items.Clear()
        Application.DoEvents()
        FromINIGetMRItem("AddedMRFolder", livAddedFolderItem)

    End Sub

    Private Sub livAddedFolderItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livAddedFolderItem.SelectedIndexChanged

        MyClsOther.MyClsListViewSet.EnableBTN(livAddedFolderItem, BtnFolderAdd)

    End Sub

    Private Sub livMRFolder_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livMRFolder.SelectedIndexChanged

        MyClsOther.MyClsListViewSet.EnableBTN(livMRFolder, BtnDelMRFolder)

    End Sub

#End Region

#Region "Directory Context Menu"
    Private Sub InitDirMR()

        ' Cleared first so btnRestoreDir_Click can rebuild the list after a restore.
        LivMRDir.Items.Clear()
        ObjMyClsMouseRight.GetRegShellexMR("Directory", LivMRDir)
        Application.DoEvents()
        ObjMyClsMouseRight.GetRegShellMR("Directory", LivMRDir)
        Application.DoEvents()

    End Sub

    Private Sub BtnDelMRDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelMRDir.Click

        If MessageBox.Show("Are you sure to delete the menu '" & LivMRDir.SelectedItems(0).Text & "'?", "Confirm Deleting", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        DelMRItem(LivMRDir)
        BtnDelMRDir.Enabled = False

    End Sub

    Private Sub LivMRDir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LivMRDir.SelectedIndexChanged

        MyClsOther.MyClsListViewSet.EnableBTN(LivMRDir, BtnDelMRDir)

    End Sub

    Private Sub btnRestoreDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreDir.Click

        ObjMyClsMouseRight.RestoreMRDirSys()

        Application.DoEvents()
        InitDirMR()
        MessageBox.Show("The default Context Menu of Right-Clicking 'Directory' has restored and taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Drive Context Menu"
    Private Sub InitDriverMR()

        ' Both the menu list and the candidate list are cleared, so this can be called again after
        ' btnRestoreDrive_Click without duplicating rows.
        livMRDrive.Items.Clear()
        livAddedDriveItem.Items.Clear()
        ObjMyClsMouseRight.GetRegShellexMR("Drive", livMRDrive)
        Application.DoEvents()
        ObjMyClsMouseRight.GetRegShellMR("Drive", livMRDrive)
        Application.DoEvents()

        FromINIGetMRItem("AddedMRDrive", livAddedDriveItem)
        Application.DoEvents()

    End Sub

    Private Sub BtnDelDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelDriver.Click

        If MessageBox.Show("Are you sure to delete the menu '" & livMRDrive.SelectedItems(0).Text & "'?", "Confirm Deleting", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        DelMRItem(livMRDrive)
        BtnDelDriver.Enabled = False

    End Sub

    Private Sub BtnDriveAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDriveAdd.Click

        ' Same count-based success check as the folder tab: no candidate removed means no success
        ' message and the button stays enabled.
        Dim CountBefore As Integer = livAddedDriveItem.Items.Count
        FromLivAddShellToLiv(livAddedDriveItem, livMRDrive, "Drive")
        Application.DoEvents()
        If livAddedDriveItem.Items.Count = CountBefore Then Exit Sub
        MessageBox.Show("Settings has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
        BtnDriveAdd.Enabled = False

    End Sub

    Private Sub BtnRecDrvAdded_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRecDrvAdded.Click
        ' Same rewrite, clear and reload sequence as BtnRecFolAdded_Click, on the "AddedMRDrive"
        ' section.
        ObjMyClsMouseRight.RecoverWriteAddedMR("AddedMRDrive")
        Application.DoEvents()
        livAddedDriveItem.Items.Clear()
        Application.DoEvents()
        FromINIGetMRItem("AddedMRDrive", livAddedDriveItem)

    End Sub

    Private Sub livMRDrive_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livMRDrive.SelectedIndexChanged

        MyClsOther.MyClsListViewSet.EnableBTN(livMRDrive, BtnDelDriver)

    End Sub

    Private Sub livAddedDriveItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livAddedDriveItem.SelectedIndexChanged

        MyClsOther.MyClsListViewSet.EnableBTN(livAddedDriveItem, BtnDriveAdd)

    End Sub

    Private Sub btnRestoreDrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreDrive.Click
        ' Restores the drive entries, then InitDriverMR reloads both the menu and candidate lists.
        ObjMyClsMouseRight.RestoreMRDriveSys()
        Application.DoEvents()
        InitDriverMR()
        MessageBox.Show("The default Context Menu of Right-Clicking 'Drive' has restored and taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
#End Region

#Region "Internet Explorer Context Menu"

    Private Sub InitIEMR()

        ' Only fills livIE; callers that reload must clear it first, as BtnDelIE_Click does.
        ObjMyClsMouseRight.GetMRIE(livIE)

    End Sub

    Private Sub BtnDelIE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelIE.Click

        If MessageBox.Show("Are you sure to delete the IE menu '" & livIE.SelectedItems(0).Text & "'?", "Confirm Deleting", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If
        ' Entries are deleted by their displayed name, and the whole list is then cleared and
        ' reloaded rather than removing only the one row.
        ObjMyClsMouseRight.DelMRIE(livIE.SelectedItems(0).Text)
        livIE.Items.Clear()
        InitIEMR()
        MessageBox.Show("Restart IE to take effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
        BtnDelIE.Enabled = False

    End Sub

    Private Sub livIE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livIE.SelectedIndexChanged

        MyClsOther.MyClsListViewSet.EnableBTN(livIE, BtnDelIE)

    End Sub


#End Region

#Region "New and Send To"

    Private Sub InitShellNewMR()

        ObjMyClsMouseRight.GetShellNew(livShellNew)
        ' The button captions record the current state. Their exact text, including the double
        ' space, is compared in btnCopyTo_Click and btnMoveTo_Click to decide between adding and
        ' deleting.
        If Not ObjMyClsMouseRight.HaveCopyTo() Then
            btnCopyTo.Text = "Add  'Copy To Folder'"
        Else
            btnCopyTo.Text = "Delete  'Copy To Folder'"
        End If
        If Not ObjMyClsMouseRight.HaveMoveTo() Then
            btnMoveTo.Text = "Add  'Move To Folder'"
        Else
            btnMoveTo.Text = "Delete  'Move To Folder'"
        End If

    End Sub

    Private Sub BtnDelShellNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelShellNew.Click
        If MessageBox.Show("Are you sure to delete the menu 'New-->" & livShellNew.SelectedItems(0).Text & "'?", "Confirm Deleting", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        ' Deletion uses the second column of the selected row, not the displayed name.
        ObjMyClsMouseRight.DelKeyShellNew(livShellNew.SelectedItems(0).SubItems(1).Text)
        Application.DoEvents()
        livShellNew.SelectedItems(0).Remove()
        MessageBox.Show("Settings has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
        BtnDelShellNew.Enabled = False
    End Sub

    Private Sub picOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOpen.Click
        ' Only .exe files can be picked; the chosen path goes into txtCustomPath, whose
        ' TextChanged handler then enables the custom add button if a name is also present.
        OpenFileDialog1.Filter = "execute file(*.exe)|*.exe"
        Dim DailogResult As DialogResult
        With OpenFileDialog1
            DailogResult = .ShowDialog
            If DailogResult = DialogResult.OK Then
                txtCustomPath.Text = .FileName
            End If
        End With
    End Sub

    Private Sub livShellNew_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livShellNew.SelectedIndexChanged
        MyClsOther.MyClsListViewSet.EnableBTN(livShellNew, BtnDelShellNew)
    End Sub

    Private Sub InitSendTo()

        ObjMyClsMouseRight.GetFileSendTo(livFileSendTo)

    End Sub

    Private Sub BtnDelSendTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelSendTo.Click
        If MessageBox.Show("Are you sure to delete the menu 'Send To-->" & livFileSendTo.SelectedItems(0).Text & "'?", "Confirm Deleting", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        ' Like the New tab, this deletes by the row's second column; afterwards Recover is enabled
        ' so the removed entry can be recreated.
        ObjMyClsMouseRight.DelFileSendTo(livFileSendTo.SelectedItems(0).SubItems(1).Text)
        Application.DoEvents()
        livFileSendTo.SelectedItems(0).Remove()
        MessageBox.Show("Settings has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
        BtnDelSendTo.Enabled = False
        BtnRecoverSendTo.Enabled = True

    End Sub


    Private Sub BtnRecoverSendTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRecoverSendTo.Click
        ' The helper receives the Send To list itself; the Recover button is then disabled until
        ' another deletion.
        ObjMyClsMouseRight.CreatSendToAllFiles(livFileSendTo)
        MessageBox.Show("Settings has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
        BtnRecoverSendTo.Enabled = False

    End Sub

    Private Sub livFileSendTo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livFileSendTo.SelectedIndexChanged
        MyClsOther.MyClsListViewSet.EnableBTN(livFileSendTo, BtnDelSendTo)

    End Sub

    Private Sub btnCopyTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyTo.Click
        ' The caption string decides the action. "Add" calls CopyTo(True, False) and "Delete"
        ' calls CopyTo(False, True), and the caption is flipped after each call so the next click
        ' does the opposite.
        If btnCopyTo.Text = "Add  'Copy To Folder'" Then
            ObjMyClsMouseRight.CopyTo(True, False)
            btnCopyTo.Text = "Delete  'Copy To Folder'"
        Else
            ObjMyClsMouseRight.CopyTo(False, True)
            btnCopyTo.Text = "Add  'Copy To Folder'"
        End If
        MessageBox.Show("Settings has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnMoveTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveTo.Click
        ' Same caption-driven toggle as btnCopyTo_Click, applied to MoveTo.
        If btnMoveTo.Text = "Add  'Move To Folder'" Then
            ObjMyClsMouseRight.MoveTo(True, False)
            btnMoveTo.Text = "Delete  'Move To Folder'"
        Else
            ObjMyClsMouseRight.MoveTo(False, True)
            btnMoveTo.Text = "Add  'Move To Folder'"
        End If
        MessageBox.Show("Settings has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
#End Region

End Class
