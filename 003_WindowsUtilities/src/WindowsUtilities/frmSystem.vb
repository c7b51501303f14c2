' Fills the system-tools list view when the form loads and starts whichever row the user
' double-clicks. Paths come from the system folder and, for two tools, from its parent folder.
' GetItem adds a row, plus an icon in ILSysCom, only when the file exists. Most rows start their
' stored path directly. The two shell rows set the cmd flag, so ListViewDoubleClick runs cmd.exe
' with the row's argument text instead.
#Region "Imports"

Imports System.Windows.Forms
Imports System.Runtime.InteropServices

Imports System.IO
Imports LORVARA.MyClsIcon

#End Region

Namespace WindowsUtilities
Public Class frmSystem

    Private Sub frmSystem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim stSystemDir As String '系统文件夹
        Dim stWinDir As String '  Windows文件夹

        ' Batches the additions; the EndUpdate at the end of this handler redraws the list once.
        livSystem.BeginUpdate()

        '取得文件夹
        stSystemDir = Environment.SystemDirectory
        ' This is the parent of the system folder, so C:\Windows\System32 gives C:\Windows. Only
        ' regedit and msconfig are looked up there.
        ' Under Mono the system folder reads as "" and has no parent; both folders stay empty.
        If stSystemDir <> "" Then stWinDir = Directory.GetParent(Environment.GetFolderPath(Environment.SpecialFolder.System)).ToString

        ''''''''''''''''''''''''''''''''''''''''''''''
        'GetItem
        ''''''''''''''''''''''''''''''''''''''''''''''
        GetItem(stSystemDir + "\taskmgr.exe", "Task Manager", livSystem, ILSysCom, , "Task Manager provides information about programs and processes running on your computer.")

        ''''''''''''''''''''''''''''''''''''''''''''''
        'Registry Editor
        ''''''''''''''''''''''''''''''''''''''''''''''
        GetItem(stWinDir + "\regedit.exe", "Registry Editor", livSystem, ILSysCom, , "Registry Editor is an advanced tool for viewing and changing settings in your" & vbCrLf & _
                "system registry.")
        ' regedt32.exe is looked up in the system folder, unlike regedit.exe in the Windows folder
        ' above, so each row appears only if its own file exists.
        GetItem(stSystemDir + "\regedt32.exe", "Registry Editor(32)", livSystem, ILSysCom, , "Registry Editor is an advanced tool for viewing and changing settings in your" & vbCrLf & _
                "system registry.")

        ''''''''''''''''''''''''''''''''''''''''''''''
        'Troubleshooters
        ''''''''''''''''''''''''''''''''''''''''''''''
        GetItem(stSystemDir + "\dxdiag.exe", "DirectX Diagnostic Tool", livSystem, ILSysCom, , "The Microsoft DirectX Diagnostic Tool enables you to test sound and graphics" & vbCrLf & _
                "output and Microsoft DirectPlay service providers.")

        ' Built from stWinDir; for example, a system folder of C:\Windows\System32 gives
        ' C:\Windows\pchealth\helpctr\binaries\msconfig.exe.
        GetItem(stWinDir + "\pchealth\helpctr\binaries\msconfig.exe", "System Configuration Utility", livSystem, ILSysCom, , "System Configuration Utility automates the routine troubleshooting steps that" & vbCrLf & _
                "Microsoft Product Support Services technicians use when diagnosing Windows" & vbCrLf & _
                "configuration issues.")

        ' None of these rows sets an argument or the cmd flag, so a double-click starts the stored
        ' path itself; only the name and tooltip differ.
        GetItem(stSystemDir + "\sysedit.exe", "System Configuration Editor", livSystem, ILSysCom, , "Edits AUTOEXEC.BAT、CONFIG.SYS、WIN.INI、SYSTEM.INI.")
        GetItem(stSystemDir + "\drwtsn32.exe", "Dr.Watson Debugger", livSystem, ILSysCom, , "Dr. Watson for Windows is a program error debugger.")

        ' Points into a subfolder; GetItem checks File.Exists only on the full string, so a
        ' missing folder simply drops the row.
        GetItem(stSystemDir + "\Restore\rstrui.exe", "System Restore", livSystem, ILSysCom, , "You can use System Restore to undo harmful changes to your computer and restore" & vbCrLf & _
                "its settings and performance.")
        GetItem(stSystemDir + "\ntbackup.exe", "Backup or Restore", livSystem, ILSysCom, , "Helps you back up or restore the files and settings on your computer.")
        GetItem(stSystemDir + "\syskey.exe", "Securing Account Database", livSystem, ILSysCom, , "This tool will allow you to configure the Accounts Database to enable additional" & vbCrLf & _
                "encryption, further protecting the database from compromise.")

        ''''''''''''''''''''''''''''''''''''''''''''''
        'Microsoft Management Console
        ''''''''''''''''''''''''''''''''''''''''''''''
        GetItem(stSystemDir + "\devmgmt.msc", "Device Manager", livSystem, ILSysCom, , "You can use Device Manager to view a list of hardware devices installed on your" & vbCrLf & _
                "computer and set properties for each device.")
        ' The .msc console files are launched by path through ProcessStart, like the executables.
        ' A failure to start is shown in a message box rather than raised.
        GetItem(stSystemDir + "\compmgmt.msc", "Computer Management", livSystem, ILSysCom, , "Computer management and related system tools.")
        GetItem(stSystemDir + "\services.msc", "Services", livSystem, ILSysCom, , "Starts, stops, and configures Windows services.")
        GetItem(stSystemDir + "\eventvwr.msc", "Event Viewer", livSystem, ILSysCom, , "With Event Viewer, users can monitor events recorded in the Application, Security" & vbCrLf & _
                ", and System logs.")

        GetItem(stSystemDir + "\gpedit.msc", "Group Policy", livSystem, ILSysCom, , "This snap-in allows you to edit Group Policy Objects which can be linked to a" & vbCrLf & _
                "Site, Domain, or Organizational Unit in the Active Directory or stored on a computer.")
        GetItem(stSystemDir + "\lusrmgr.msc", "Local Users and Groups", livSystem, ILSysCom, , "Manages Local Users and Groups.")
        GetItem(stSystemDir + "\secpol.msc", "Local Security Settings", livSystem, ILSysCom, , "The Security Settings Extension snap-in extends the Group Policy snap-in and helps" & vbCrLf & _
                "you define security policies for computers in your domain.")

        ''''''''''''''''''''''''''''''''''''''''''''''
        'Shell
        ''''''''''''''''''''''''''''''''''''''''''''''
        GetItem(stSystemDir + "\cmd.exe", "Command Prompt", livSystem, ILSysCom, , , True)

        ''''''''''''''''''''''''''''''''''''''''''''''
        'MS-DOS Screen
        ''''''''''''''''''''''''''''''''''''''''''''''
        GetItem(stSystemDir + "\systeminfo.exe", "SystemInfo", livSystem, ILSysCom, "/k systeminfo.exe", , True)

        ''''''''''''''''''''''''''''''''''''''''''''''
        'End
        ''''''''''''''''''''''''''''''''''''''''''''''
        livSystem.EndUpdate()
        ' Sets the normal cursor once all rows are in.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Casts sender back to the list view so the shared ListViewDoubleClick reads the selected
    ''' row's columns. For the Command Prompt row, that means cmd.exe with an empty argument string;
    ''' for SystemInfo, it means cmd.exe "/k systeminfo.exe".
    ''' </summary>
    Private Sub ListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles livSystem.DoubleClick
        ' Stays a wait cursor only until Process.Start returns, not until the started tool exits.
        Me.Cursor = Cursors.WaitCursor
        Call ListViewDoubleClick(DirectCast(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

End Class
End Namespace
