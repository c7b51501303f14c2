' Fills three icon views with Windows tools found on this machine: graphical utilities, management
' console snap-ins and command-line programs. Each entry is added only if its file exists, and its
' display name is the key the double-click handlers later match to choose what to launch. initFrm
' runs from the constructor and calls GetItem once per candidate tool, and GetItem appends an icon
' to the view's image list and an item that points at that icon. Launching goes through the two
' ProcessStart overloads, which show a wait cursor and report any start failure in a message box.
' Command-line tools are started inside cmd.exe so their console stays open.
Imports System
Imports System.IO
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Management
Public Class frmXPSysCom
    ''' <summary>
    ''' Scratch field that GetItem overwrites on every call with the icon of the file it is adding.
    ''' </summary>
    Private ico As System.Drawing.Icon
    ''' <summary>
    ''' Two-slot array reused for every new item; GetItem writes the name into slot 0 only.
    ''' </summary>
    Private arrItem(1) As String
    ''' <summary>
    ''' Scratch field holding the item GetItem has just built, before it is added to a view.
    ''' </summary>
    Private ObjLVI As System.Windows.Forms.ListViewItem
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent because it assigns image lists to the list views and
        ' fills them, so those controls must already exist.
        initFrm()
        'Add any initialization after the InitializeComponent() call

    End Sub

    '初始化ListView
    Private Sub initFrm()
        ' Most tools are looked up under the system directory; regedit and msconfig are looked up
        ' under the Windows path instead.
        Dim PathStr As String = System.Environment.SystemDirectory
        Dim s32 As New Size(32, 32)
        ' Each list view gets its own 32x32, 32-bit image list, so the icon indices in one view
        ' never count icons added to another.
        Dim ilcmd32 As New ImageList
        ilcmd32.ColorDepth = ColorDepth.Depth32Bit
        ilcmd32.ImageSize = s32
        livSysCom.LargeImageList = ilcmd32
        Dim ilmmc32 As New ImageList
        ilmmc32.ColorDepth = ColorDepth.Depth32Bit
        ilmmc32.ImageSize = s32
        livMMC.LargeImageList = ilmmc32
        Dim ilcmd32L As New ImageList
        ilcmd32L.ColorDepth = ColorDepth.Depth32Bit
        ilcmd32L.ImageSize = s32
        LivCmd.LargeImageList = ilcmd32L
        '系统实用工具
        GetItem(MyCls.MyClsSysInfo.GetWinPath & "\regedit.exe", "Registry Editor", livSysCom, ilcmd32)
        GetItem(PathStr & "\dxdiag.exe", "DirectX Diagnostic Tool", livSysCom, ilcmd32)
        GetItem(MyCls.MyClsSysInfo.GetWinPath & "\pchealth\helpctr\binaries\msconfig.exe", "System Configuration Utility", livSysCom, ilcmd32)
        GetItem(PathStr & "\sysedit.exe", "System Configuration Editor", livSysCom, ilcmd32)
        GetItem(PathStr & "\Restore\rstrui.exe", "System Restore", livSysCom, ilcmd32)
        GetItem(PathStr & "\cleanmgr.exe", "Clean up Drive", livSysCom, ilcmd32)
        GetItem(PathStr & "\shrpubw.exe", "Create Shared Folder", livSysCom, ilcmd32)
        GetItem(PathStr & "\winchat.exe", "Chat", livSysCom, ilcmd32)
        GetItem(PathStr & "\clipbrd.exe", "ClipBook Viewer", livSysCom, ilcmd32)
        GetItem(PathStr & "\narrator.exe", "Microsoft Narrator", livSysCom, ilcmd32)
        GetItem(PathStr & "\sigverif.exe", "File Signature Verification", livSysCom, ilcmd32)
        GetItem(PathStr & "\wscript.exe", "Windows Script Host Settings", livSysCom, ilcmd32)
        GetItem(PathStr & "\syskey.exe", "Securing Account Database", livSysCom, ilcmd32)
        GetItem(PathStr & "\ime\tintlgnt\TINTLPHR.EXE", "IME User Define", livSysCom, ilcmd32)
        ' Snap-in files go to the MMC view with its own image list.
        GetItem(PathStr & "\certmgr.msc", "Certificates", livMMC, ilmmc32)
        GetItem(PathStr & "\ciadv.msc", "Indexing Service", livMMC, ilmmc32)
        GetItem(PathStr & "\compmgmt.msc", "Computer Management", livMMC, ilmmc32)
        GetItem(PathStr & "\devmgmt.msc", "Device Manager", livMMC, ilmmc32)
        GetItem(PathStr & "\dfrg.msc", "Disk Defragmenter", livMMC, ilmmc32)
        GetItem(PathStr & "\diskmgmt.msc", "Disk Management", livMMC, ilmmc32)
        GetItem(PathStr & "\eventvwr.msc", "Event Viewer", livMMC, ilmmc32)
        GetItem(PathStr & "\fsmgmt.msc", "Shared Folders", livMMC, ilmmc32)
        GetItem(PathStr & "\gpedit.msc", "Group Pocicy", livMMC, ilmmc32)
        GetItem(PathStr & "\lusrmgr.msc", "Local Users and Groups", livMMC, ilmmc32)
        GetItem(PathStr & "\ntmsmgr.msc", "Removable Storage", livMMC, ilmmc32)
        GetItem(PathStr & "\ntmsoprq.msc", "Removable Storage Operator Requests", livMMC, ilmmc32)
        GetItem(PathStr & "\perfmon.msc", "Performance", livMMC, ilmmc32)
        GetItem(PathStr & "\rsop.msc", "Resultant Set of Policy", livMMC, ilmmc32)
        GetItem(PathStr & "\secpol.msc", "Local Security Settings", livMMC, ilmmc32)
        GetItem(PathStr & "\services.msc", "Services", livMMC, ilmmc32)
        GetItem(PathStr & "\wmimgmt.msc", "Windows Management Infrastructure(WMI)", livMMC, ilmmc32)
        GetItem(PathStr & "\Com\comexp.msc", "Component Services", livMMC, ilmmc32)

        '命令提示符
        GetItem(PathStr & "\systeminfo.exe", "SystemInfo", LivCmd, ilcmd32L)
        GetItem(PathStr & "\chkdsk.exe", "Chkdsk", LivCmd, ilcmd32L)
        GetItem(PathStr & "\sfc.exe", "Windows File Protection", LivCmd, ilcmd32L)
        GetItem(PathStr & "\diskpart.exe", "Diskpart", LivCmd, ilcmd32L)
        GetItem(PathStr & "\net.exe", "Net", LivCmd, ilcmd32L)
        GetItem(PathStr & "\at.exe", "At", LivCmd, ilcmd32L)
        GetItem(PathStr & "\w32tm.exe", "w32tm", LivCmd, ilcmd32L)
        GetItem(PathStr & "\makecab.exe", "Makecab", LivCmd, ilcmd32L)
        GetItem(PathStr & "\cacls.exe", "cacls", LivCmd, ilcmd32L)
        GetItem(PathStr & "\fc.exe", "File Compare", LivCmd, ilcmd32L)
        GetItem(PathStr & "\convert.exe", "FAT To NTFS(Without data loss)", LivCmd, ilcmd32L)
        GetItem(PathStr & "\ping.exe", "Ping", LivCmd, ilcmd32L)
        GetItem(PathStr & "\route.exe", "Route", LivCmd, ilcmd32L)
        GetItem(PathStr & "\nslookup.exe", "nslookup", LivCmd, ilcmd32L)
        GetItem(PathStr & "\Finger.exe", "Finger", LivCmd, ilcmd32L)

    End Sub
    Private Sub GetItem(ByVal Path As String, ByVal Name As String, ByVal listViewName As ListView, ByVal ILName As ImageList)
        ' A missing file is skipped without any message, so the views only list tools present on
        ' this system.
        If IO.File.Exists(Path) = True Then
            ' Fetches the file's large icon. The returned icon goes straight into the caller's
            ' image list.
            ico = MyClsIcon.GetDefaultIcon(Path, MyClsIcon.IconSize.LargeIcon, "")
            ILName.Images.Add(ico)  '加入List
            arrItem(0) = Name
            ObjLVI = New ListViewItem(arrItem)
            ' The icon just added is the last one in the list. For example, when a third tool is
            ' found, Count is 3 and the item gets index 2, which stays in step because this view's
            ' icons are added only here.
            ObjLVI.ImageIndex = ILName.Images.Count - 1
            listViewName.Items.Add(ObjLVI)
        End If
        ' Runs for every candidate, found or not, so the form keeps processing messages during the
        ' long chain of calls in initFrm.
        Application.DoEvents()
    End Sub

    '打开进程Path
    Private Sub ProcessStart(ByVal FileName As String)
        ' The wait cursor is reset after the Try block, and because the Catch handles every
        ' exception, it is restored even when the launch fails.
        Me.Cursor = Cursors.WaitCursor
        Try
            ' A bare file name is resolved by the shell at launch, so it does not depend on the
            ' paths checked in initFrm.
            Process.Start(FileName)
        Catch
            ' Any failure to start is reported as "Not found!", whatever its real cause.
            MessageBox.Show("Not found!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub livSysCom_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livSysCom.DoubleClick
        ' The item's text must equal the Name given to GetItem exactly, because a name with no
        ' matching Case does nothing. Only the first selected item is used.
        Select Case livSysCom.SelectedItems.Item(0).Text
            Case "Registry Editor"
                ProcessStart("regedit.exe")
            Case "DirectX Diagnostic Tool"
                ProcessStart("dxdiag.exe")
            Case "System Configuration Utility"
                ProcessStart("msconfig.exe")
            Case "System Configuration Editor"
                ProcessStart("sysedit.exe")
            Case "System Restore"
                ' System Restore is in a subfolder, so it is launched by its full path rather than
                ' a bare name.
                ProcessStart(MyCls.MyClsSysInfo.GetSysDirectory & "\Restore\rstrui.exe")
            Case "Clean up Drive"
                ProcessStart("cleanmgr.exe")
            Case "Create Shared Folder"
                ProcessStart("shrpubw.exe")
            Case "Chat"
                ProcessStart("winchat.exe")
            Case "ClipBook Viewer"
                ProcessStart("clipbrd.exe")
            Case "Microsoft Narrator"
                ProcessStart("narrator.exe")
            Case "File Signature Verification"
                ProcessStart("sigverif.exe")
            Case "Windows Script Host Settings"
                ProcessStart("wscript.exe")
            Case "Securing Account Database"
                ProcessStart("syskey.exe")
            Case "IME User Define"
                ' This tool is also launched by full path under the system directory, matching the
                ' path that was checked when the item was added.
                ProcessStart(System.Environment.SystemDirectory & "\ime\tintlgnt\TINTLPHR.EXE")

        End Select
    End Sub

    Private Sub livMMC_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livMMC.DoubleClick
        ' Matching works the same way as for the utilities view: the exact display text chooses
        ' the .msc file to open.
        Select Case livMMC.SelectedItems.Item(0).Text
            Case "Certificates"
                ProcessStart("certmgr.msc")
            Case "Indexing Service"
                ProcessStart("ciadv.msc")
            Case "Computer Management"
                ProcessStart("compmgmt.msc")
            Case "Device Manager"
                ProcessStart("devmgmt.msc")
            Case "Disk Defragmenter"
                ProcessStart("dfrg.msc")
            Case "Disk Management"
                ProcessStart("diskmgmt.msc")
            Case "Event Viewer"
                ProcessStart("eventvwr.msc")
            Case "Shared Folders"
                ProcessStart("fsmgmt.msc")
            Case "Group Pocicy"
                ProcessStart("gpedit.msc")
            Case "Local Users and Groups"
                ProcessStart("lusrmgr.msc")
            Case "Removable Storage"
                ProcessStart("ntmsmgr.msc")
            Case "Removable Storage Operator Requests"
                ProcessStart("ntmsoprq.msc")
            Case "Performance"
                ProcessStart("perfmon.msc")
            Case "Resultant Set of Policy"
                ProcessStart("rsop.msc")
            Case "Local Security Settings"
                ProcessStart("secpol.msc")
            Case "Services"
                ProcessStart("services.msc")
            Case "Windows Management Infrastructure(WMI)"
                ProcessStart("wmimgmt.msc")
            Case "Component Services"
                ' Component Services sits in a subfolder, so it is opened by its full path like
                ' the other subfolder tools.
                ProcessStart(System.Environment.SystemDirectory & "\Com\comexp.msc")
        End Select
    End Sub
    ''' <summary>
    ''' An overload that also passes an argument string. It has the same cursor and error handling
    ''' as the single-argument version and is used for the cmd.exe launches.
    ''' </summary>
    Private Sub ProcessStart(ByVal FileName As String, ByVal Arg As String)
        Me.Cursor = Cursors.WaitCursor
        Try
            Process.Start(FileName, Arg)
        Catch
            MessageBox.Show("Not found!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub LivCmd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LivCmd.DoubleClick
        Dim Msg As DialogResult
        ' The selected item's text is read once and compared in the chain below, so every branch
        ' must use the exact name given in initFrm.
        Dim listCMD As String = LivCmd.SelectedItems.Item(0).Text
        If listCMD = "SystemInfo" Then
            ' The /k switch keeps the console open after the command finishes, so its output stays
            ' readable.
            ProcessStart("cmd.exe", "/k systeminfo.exe")
        ElseIf listCMD = "Chkdsk" Then
            ProcessStart("cmd.exe", "/k chkdsk.exe")
        ElseIf listCMD = "Windows File Protection" Then
            ' The file check asks for confirmation first. Answering No returns without starting
            ' anything.
            Msg = MessageBox.Show("If deleted much system files, recommend to not run this command! Are you sure to run it?", "Warnning", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Msg = DialogResult.Yes Then
                ProcessStart("cmd.exe", "/k sfc.exe/scannow")
            Else : Return
            End If

        ElseIf listCMD = "Diskpart" Then
            ProcessStart("cmd.exe", "/k diskpart.exe")
        ElseIf listCMD = "Net" Then
            ProcessStart("cmd.exe", "/k net.exe")
        ElseIf listCMD = "At" Then
            ' Some tools are started with /? so the console shows their usage text instead of
            ' running them with no arguments.
            ProcessStart("cmd.exe", "/k at.exe/?")
        ElseIf listCMD = "w32tm" Then
            ProcessStart("cmd.exe", "/k w32tm.exe")
        ElseIf listCMD = "Makecab" Then
            ProcessStart("cmd.exe", "/k makecab.exe")
        ElseIf listCMD = "cacls" Then
            ProcessStart("cmd.exe", "/k cacls.exe")
        ElseIf listCMD = "File Compare" Then
            ProcessStart("cmd.exe", "/k fc.exe/?")
        ElseIf listCMD = "FAT To NTFS(Without data loss)" Then
            ProcessStart("cmd.exe", "/k convert.exe/?")
        ElseIf listCMD = "Ping" Then
            ProcessStart("cmd.exe", "/k ping.exe")
        ElseIf listCMD = "Route" Then
            ProcessStart("cmd.exe", "/k route.exe")
        ElseIf listCMD = "nslookup" Then
            ProcessStart("cmd.exe", "/k nslookup.exe")
        ElseIf listCMD = "Finger" Then
            ProcessStart("cmd.exe", "/k finger.exe")
        End If
    End Sub

End Class
