' Builds a launcher window that lists operating-system tools in three list views (general
' programs, management console snap-ins and command-line tools) and starts the one the user
' double-clicks. Before the form shows, the constructor runs a registration and login check that
' can end the process at once. Load only enables a timer, and its first tick fills all three lists
' through GetItem, which shares a row buffer and per-list image lists with the rest of the form.
' Each row keeps name, description, path and argument in fixed columns that the double-click and
' tooltip handlers read back by index.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Diagnostics.Process

Namespace WinUtilities
    Partial Public Class frmMain
        ''' <summary>
        ''' Windows Forms needs a single-threaded apartment on the UI thread for OLE-based features
        ''' such as the clipboard and drag and drop.
        ''' </summary>
        <STAThread()> Public Shared Sub Main()

            ' Runs the message loop until the main form closes, so the process exits when the
            ' window does.
            Application.Run(New frmMain)
        End Sub

        ''' <summary>
        ''' The check runs after InitializeComponent, so the title it sets replaces any title the
        ''' designer assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            InitializeComponent()
            InitRegisterPWD()
        End Sub

#Region "初始化"
        '初始注册连接
        Private Sub InitRegisterPWD()
            Me.Text = Application.ProductName & " " & Application.ProductVersion.Remove(Application.ProductVersion.Length - 4, 4)
            Try
                ' The flag is a plain string: "Registered" and "Expired" are handled by name, and
                ' any other value is shown in the title as the number of days left.
                Dim DetermineRegisteredFlag As String = LORVARA.MyClsDetermineRegister.DetermineRegistered
                Select Case DetermineRegisteredFlag
                    Case "Registered"
                        '已注册授权,无访问限制
                    Case "Expired"
                        '越权使用,没有访问权限
                        End
                    ' For a flag such as "12", the title becomes "<ProductName> 1.2 (Unregistered
                    ' - 12 days left)".
                    Case Else
                        '未注册,试用期内...剩余访问时间
                        Me.Text = "" & Me.Text & " (Unregistered - " & DetermineRegisteredFlag & " days left)"
                End Select
                ' Reached only when the flag is not "Expired", because End has already stopped the
                ' process in that case. A False result ends the process before the form appears.
                If LORVARA.DeterminePassword.DeterminePWD = False Then
                    '登录ID和密码验证失败,没有访问权限
                    End
                End If
            Catch ex As Exception
                ' Any failure in either check is treated like a denial: the message is shown and
                ' End stops the process.
                MessageBox.Show(ex.Message())
                End
            End Try
        End Sub

#End Region

#Region "事件处理"

        ''' <summary>
        ''' These three fields are scratch state shared by every GetItem call and reused for each
        ''' row, so GetItem must not run on two threads at once.
        ''' </summary>
        Dim ico As Icon
        ''' <summary>
        ''' Columns by index: 0 name, 1 description, 2 path, 3 argument. ListView_DoubleClick and
        ''' the tooltip handler read columns 1 to 3 by these positions.
        ''' </summary>
        Dim arrItem(3) As String         '缓冲数组
        Dim ObjLVI As ListViewItem       '声明一数据项对象
        ''' <summary>
        ''' Last item under the mouse, kept so the tooltip is set only when the hovered item
        ''' changes.
        ''' </summary>
        Private m_HoveredItem As ListViewItem
        ''' <summary>
        ''' Filling the lists is left to the timer tick rather than done here, so Load returns
        ''' before the slow icon and file lookups start.
        ''' </summary>
        Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Timer1.Enabled = True
        End Sub

        ''' <summary>
        ''' Adds a row only when the file exists, so tools missing on a given machine are silently
        ''' skipped. The icon is added to the ImageList passed in, and the row takes the last index.
        ''' Each list view must be given its own ImageList, or the indexes would point at another
        ''' list's icons.
        ''' </summary>
        Private Sub GetItem(ByVal Path As String, ByVal Name As String, ByVal listViewName As ListView, ByVal ILName As ImageList, Optional ByVal Arg As String = "", Optional ByVal Explain As String = "")
            If System.IO.File.Exists(Path) Then
                arrItem(0) = Name       '程序文件名
                arrItem(1) = Explain    '程序说明
                arrItem(2) = Path       '路径
                arrItem(3) = Arg        '参数
                ObjLVI = New ListViewItem(arrItem)

                ' Small icon for the file's type, so .exe rows show program icons and .msc rows
                ' show snap-in icons.
                ico = LORVARA.MyClsIcon.GetDefaultIcon(Path, LORVARA.MyClsIcon.IconSize.idxSmall, "")
                ILName.Images.Add(ico)
                ObjLVI.ImageIndex = ILName.Images.Count - 1
                listViewName.Items.Add(ObjLVI)   '将数据项对象添加到 ListView 中
            End If
            ' Lets the form repaint and handle input between the many file checks. It runs even
            ' when the file is skipped.
            Application.DoEvents()
        End Sub

        Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
            ' Disposing the timer stops further ticks, so the lists are filled only once.
            Timer1.Dispose()

            ' Repainting of all three lists is held until the matching EndUpdate calls at the end
            ' of this method.
            livGeneral.BeginUpdate()
            livMCC.BeginUpdate()
            livCMD.BeginUpdate()
            Dim strSysPath As String = System.Environment.SystemDirectory

            ' The parent of the system folder is the Windows folder, so C:\Windows\System32 gives
            ' C:\Windows\regedit.exe.
            GetItem(System.IO.Directory.GetParent(Environment.GetFolderPath(Environment.SpecialFolder.System)).ToString & "\regedit.exe", "Registry Editor", livGeneral, ILSysCom, , "Registry Editor is an advanced tool for viewing and changing settings in your" + vbCrLf + "system registry.")
            GetItem(strSysPath & "\dxdiag.exe", "DirectX Diagnostic Tool", livGeneral, ILSysCom, , "The Microsoft DirectX Diagnostic Tool enables you to test sound and graphics" + vbCrLf + "output and Microsoft DirectPlay service providers.")
            GetItem(System.IO.Directory.GetParent(Environment.GetFolderPath(Environment.SpecialFolder.System)).ToString & "\pchealth\helpctr\binaries\msconfig.exe", "System Configuration Utility", livGeneral, ILSysCom, , "System Configuration Utility automates the routine troubleshooting steps that" + vbCrLf + "Microsoft Product Support Services technicians use when diagnosing Windows" + vbCrLf + "configuration issues.")
            GetItem(strSysPath & "\sysedit.exe", "System Configuration Editor", livGeneral, ILSysCom, , "Edits AUTOEXEC.BAT、CONFIG.SYS、WIN.INI、SYSTEM.INI")
            GetItem(strSysPath & "\drwtsn32.exe", "Dr.Watson Debugger", livGeneral, ILSysCom, , "Dr. Watson for Windows is a program error debugger.")
            GetItem(strSysPath & "\Restore\rstrui.exe", "System Restore", livGeneral, ILSysCom, , "You can use System Restore to undo harmful changes to your computer and restore" + vbCrLf + "its settings and performance.")
            GetItem(strSysPath & "\cleanmgr.exe", "Clean up Drive", livGeneral, ILSysCom, , "Removes some files to clear space on your hard disk.")
            GetItem(strSysPath & "\ntbackup.exe", "Backup or Restore", livGeneral, ILSysCom, , "Helps you back up or restore the files and settings on your computer.")
            GetItem(strSysPath & "\calc.exe", "Calculator", livGeneral, ILSysCom, , "You can use Calculator to perform any of the standard operations for which you would normally use a handheld calculator.")
            GetItem(strSysPath & "\clipbrd.exe", "ClipBook Viewer", livGeneral, ILSysCom, , "The Clipboard window in ClipBook Viewer shows the contents of the Clipboard. You" + vbCrLf + "can paste the information from the Clipboard into any file as often as you like.")
            GetItem(strSysPath & "\magnify.exe", "Magnifier", livGeneral, ILSysCom, , "Magnifier is a display utility that makes the screen more readable for users who have impaired vision.")
            GetItem(strSysPath & "\sndrec32.exe", "Sound Recorder", livGeneral, ILSysCom, , "Using Sound Recorder, you can record, mix, play, and edit sounds. You can also" + vbCrLf + "link or insert sounds into another document.")
            GetItem(strSysPath & "\osk.exe", "On-Screen Keyboard", livGeneral, ILSysCom, , "On-Screen Keyboard is a utility that displays a virtual keyboard on the screen" + vbCrLf + "and allows users with mobility impairments to type data using a pointing device" + vbCrLf + "or joystick.")
            GetItem(strSysPath & "\narrator.exe", "Microsoft Narrator", livGeneral, ILSysCom, , "Narrator is a text-to-speech program that can help people with low vision set up" + vbCrLf + "their own computers or use other people's computers.")
            GetItem(strSysPath & "\sigverif.exe", "File Signature Verification", livGeneral, ILSysCom, , "Using File Signature Verification, you can identify unsigned files on" + vbCrLf + "your computer and view the information about them.")
            GetItem(strSysPath & "\wscript.exe", "Windows Script Host Settings", livGeneral, ILSysCom, , "Set global properties for all scripts that are run with the Windows-based script host.")
            GetItem(strSysPath & "\syskey.exe", "Securing Account Database", livGeneral, ILSysCom, , "This tool will allow you to configure the Accounts Database to enable additional" + vbCrLf + "encryption, further protecting the database from compromise.")
            GetItem(strSysPath & "\ime\tintlgnt\TINTLPHR.EXE", "IME User Define", livGeneral, ILSysCom, , "Converts the phonetic symbols you enter into appropriate Chinese characters" + vbCrLf + "according to the context and your preference.")
            GetItem(strSysPath & "\tourstart.exe", "Windows XP Tour", livGeneral, ILSysCom, , "Windows XP Tour.")
            GetItem(strSysPath & "\iexpress.exe", "Create self-extracting package", livGeneral, ILSysCom, , "Help you create a self-extracting/self-installing package.")
            GetItem(strSysPath & "\charmap.exe", "Character Map", livGeneral, ILSysCom, , "You can use Character Map to view the characters that are available in a selected font.")
            GetItem(strSysPath & "\odbcad32.exe", "ODBC Data Source Administrator", livGeneral, ILSysCom, , "Adds, deletes, or sets up data sources with user data source names.")
            GetItem(strSysPath & "\shrpubw.exe", "Create Shared Folder", livGeneral, ILSysCom, , "Helps you share a computer folder so that it can be accessed by people on other" + vbCrLf + "computers in your network.")
            GetItem(strSysPath & "\mstsc.exe", "Remote Desktop Connection", livGeneral, ILSysCom, , "With Remote Desktop Connection, you can easily connect to a terminal server or" + vbCrLf + "to another computer running Windows.")
            GetItem(strSysPath & "\winchat.exe", "Chat", livGeneral, ILSysCom, , "You can use Chat on your computer to communicate with someone on another computer.")
            ' The parent of the common files folder is the program files folder, so C:\Program
            ' Files\Common Files gives C:\Program Files\NetMeeting\conf.exe.
            GetItem(System.IO.Directory.GetParent(Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles)).ToString & "\NetMeeting\conf.exe", "NetMeeting", livGeneral, ILSysCom, , "You can have virtual meetings with anyone in the world. With NetMeeting, you can" + vbCrLf + "actively participate in discussions, work in shared programs with NetMeeting" + vbCrLf + "features like a whiteboard, and share data over the Internet. You can also talk" + vbCrLf + "to people by using audio, video, or chat.")
            GetItem(strSysPath & "\wupdmgr.exe", "Automatic Updates", livGeneral, ILSysCom, , "Windows Update is a catalog of items such as drivers, security fixes, critical" + vbCrLf + "updates, the latest Help files, and Internet products that you can download to" + vbCrLf + "keep your computer up-to-date.")

            ' Snap-in files are not programs. On the .NET Framework, Process.Start with a file
            ' name goes through the shell, which opens them with the program linked to the .msc
            ' extension.
            GetItem(strSysPath & "\certmgr.msc", "Certificates", livMCC, ILMMC, , "The Certificates snap-in allows you to browse the contents of the certificate" + vbCrLf + "stores for yourself, a service, or a computer.")
            GetItem(strSysPath & "\ciadv.msc", "Indexing Service", livMCC, ILMMC, , "Provides fast and flexible searching on file contents and properties.")
            GetItem(strSysPath & "\compmgmt.msc", "Computer Management", livMCC, ILMMC, , "Computer management and related system tools.")
            GetItem(strSysPath & "\devmgmt.msc", "Device Manager", livMCC, ILMMC, , "You can use Device Manager to view a list of hardware devices installed on your" + vbCrLf + "computer and set properties for each device.")
            GetItem(strSysPath & "\dfrg.msc", "Disk Defragmenter", livMCC, ILMMC, , "Disk Defragmenter is a system utility for analyzing local volumes and locating" + vbCrLf + "and consolidating fragmented files and folders.")
            GetItem(strSysPath & "\diskmgmt.msc", "Disk Management", livMCC, ILMMC, , "You use Disk Management to perform disk-related tasks, such as creating partitions" + vbCrLf + "and volumes, formatting them, and assigning drive letters.")
            GetItem(strSysPath & "\eventvwr.msc", "Event Viewer", livMCC, ILMMC, , "With Event Viewer, users can monitor events recorded in the Application, Security" + vbCrLf + ", and System logs.")
            GetItem(strSysPath & "\fsmgmt.msc", "Shared Folders", livMCC, ILMMC, , "Displays shared folders, current sessions, and open files.")
            GetItem(strSysPath & "\gpedit.msc", "Group Policy", livMCC, ILMMC, , "This snap-in allows you to edit Group Policy Objects which can be linked to a" + vbCrLf + "Site, Domain, or Organizational Unit in the Active Directory or stored on a computer.")
            GetItem(strSysPath & "\lusrmgr.msc", "Local Users and Groups", livMCC, ILMMC, , "Manages Local Users and Groups.")
            GetItem(strSysPath & "\ntmsmgr.msc", "Removable Storage", livMCC, ILMMC, , "Catalogs removable media and manages automated libraries.")
            GetItem(strSysPath & "\ntmsoprq.msc", "Removable Storage Operator Requests", livMCC, ILMMC, , "Catalogs removable media and manages automated libraries.")
            GetItem(strSysPath & "\perfmon.msc", "Performance", livMCC, ILMMC, , "Performance Logs and Alerts supports detailed monitoring of the utilization of" + vbCrLf + "operating system resources.")
            GetItem(strSysPath & "\rsop.msc", "Resultant Set of Policy", livMCC, ILMMC, , "This snap-in allows you to view the Resultant Set of Policy for a user on a machine." + vbCrLf + "The snap-in can be used to view policy that has been applied as well as predict" + vbCrLf + "what policy would be applied to a user on a machine.")
            GetItem(strSysPath & "\secpol.msc", "Local Security Settings", livMCC, ILMMC, , "The Security Settings Extension snap-in extends the Group Policy snap-in and helps" + vbCrLf + "you define security policies for computers in your domain.")
            GetItem(strSysPath & "\services.msc", "Services", livMCC, ILMMC, , "Starts, stops, and configures Windows services.")
            GetItem(strSysPath & "\wmimgmt.msc", "Windows Management Infrastructure(WMI)", livMCC, ILMMC, , "Allows configuration and control of the Windows Management Instrumentation (WMI)" + vbCrLf + "service.")
            GetItem(strSysPath & "\Com\comexp.msc", "Component Services", livMCC, ILMMC, , "The Component Services administrative tool enables you to configure and administer" + vbCrLf + "COM components and COM+ applications.")

            ' For command rows the path is used only to test that the tool exists. A double-click
            ' runs cmd.exe with column 3, and an empty argument opens a plain prompt.
            GetItem(strSysPath & "\cmd.exe", "Command Prompt", livCMD, ILCMD, "", "")
            ' "/k" makes cmd.exe run the command and then stay open, so its output stays visible.
            GetItem(strSysPath & "\systeminfo.exe", "SystemInfo", livCMD, ILCMD, "/k systeminfo.exe", "")
            GetItem(strSysPath & "\chkdsk.exe", "Chkdsk", livCMD, ILCMD, "/k chkdsk.exe", "")
            ' Chr(47) is "/", so the argument becomes "/k sfc.exe/scannow".
            GetItem(strSysPath & "\sfc.exe", "Windows File Protection", livCMD, ILCMD, "/k sfc.exe" & Chr(47) & "scannow", "")
            GetItem(strSysPath & "\diskpart.exe", "Diskpart", livCMD, ILCMD, "/k diskpart.exe", "")
            GetItem(strSysPath & "\mem.exe", "Memory", livCMD, ILCMD, "/k mem.exe", "")
            GetItem(strSysPath & "\net.exe", "Net", livCMD, ILCMD, "/k net.exe", "")
            GetItem(strSysPath & "\at.exe", "At", livCMD, ILCMD, "/k at.exe" & Chr(47) & "?", "")
            GetItem(strSysPath & "\w32tm.exe", "w32tm", livCMD, ILCMD, "/k w32tm.exe", "")
            GetItem(strSysPath & "\makecab.exe", "Makecab", livCMD, ILCMD, "/k makecab.exe", "")
            GetItem(strSysPath & "\cacls.exe", "acls", livCMD, ILCMD, "/k cacls.exe", "")
            GetItem(strSysPath & "\fc.exe", "File Compare", livCMD, ILCMD, "/k fc.exe" & Chr(47) & "?", "")
            GetItem(strSysPath & "\convert.exe", "FAT To NTFS(Without data loss)", livCMD, ILCMD, "/k convert.exe" & Chr(47) & "?", "")
            GetItem(strSysPath & "\ping.exe", "ping", livCMD, ILCMD, "/k ping.exe", "")
            GetItem(strSysPath & "\route.exe", "Route", livCMD, ILCMD, "/k route.exe", "")
            GetItem(strSysPath & "\nslookup.exe", "nslookup", livCMD, ILCMD, "/k nslookup.exe", "")
            GetItem(strSysPath & "\Finger.exe", "finger", livCMD, ILCMD, "/k finger.exe", "")
            livGeneral.EndUpdate()
            livMCC.EndUpdate()
            livCMD.EndUpdate()
        End Sub
        ''' <summary>
        ''' Shared by all three lists and assumes a row is selected, since it reads
        ''' SelectedItems(0). Command rows start cmd.exe with the stored argument, and other rows
        ''' start the stored path directly.
        ''' </summary>
        Private Sub ListView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livGeneral.DoubleClick, livMCC.DoubleClick, livCMD.DoubleClick
            If sender Is livCMD Then
                ProcessStart("cmd.exe", DirectCast(sender, ListView).SelectedItems(0).SubItems(3).Text)
            Else
                ProcessStart(DirectCast(sender, ListView).SelectedItems(0).SubItems(2).Text)
            End If
        End Sub
        ''' <summary>
        ''' Wired only to the general and snap-in lists, whose rows carry descriptions. Command rows
        ''' are added with an empty description.
        ''' </summary>
        Private Sub livSerivces_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles livGeneral.MouseMove, livMCC.MouseMove
            Dim senderListView As ListView = sender
            Dim item As ListViewItem = senderListView.GetItemAt(e.X, e.Y)
            ' Leaving the handler when the item under the pointer has not changed stops the
            ' tooltip from being reset, and flickering, on every mouse move.
            If item Is m_HoveredItem Then
                Return
            End If
            m_HoveredItem = item
            If (item Is Nothing) Then
                ' An empty string removes the tooltip while the pointer is over blank space.
                Me.ToolTip1.SetToolTip(senderListView, "")
                Return
            End If
            Me.ToolTip1.SetToolTip(senderListView, item.SubItems(1).Text)
        End Sub
#End Region

#Region "自行定义程序"
        ''' <summary>
        ''' Shows a wait cursor while the process starts. Start errors, such as a missing file or a
        ''' cancelled elevation prompt, are caught and shown in a message box, so the cursor reset
        ''' below always runs.
        ''' </summary>
        Private Sub ProcessStart(ByVal FileName As String, Optional ByVal Arg As String = "")
            Me.Cursor = Cursors.WaitCursor
            Try
                Process.Start(FileName, Arg)
            Catch ex As Exception
                MessageBox.Show(ex.Message())
            End Try
            Me.Cursor = Cursors.Default
        End Sub

#End Region

    End Class


End Namespace
