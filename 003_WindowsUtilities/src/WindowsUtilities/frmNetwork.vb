' Fills the network list view when the form loads and launches whichever row the user
' double-clicks. Each entry goes through GetItem, which skips files that do not exist, so the list
' shows only the tools found on this machine. Entries under the cmd heading carry a /k argument
' and run inside cmd.exe when their flag is True; the rest start their own path. Icons are added
' to ILNetwork in the same order as the rows.
#Region "Imports"

Imports System.Windows.Forms
Imports System.Runtime.InteropServices

Imports System.IO

#End Region

Namespace WindowsUtilities
Public Class frmNetwork

    Private Sub frmNetwork_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim stSystemDir As String ' 系统文件夹
        Dim stWinDir As String ' Windows文件夹
        Dim stProDir As String ' Program文件夹

        ' Holds off painting until EndUpdate, so the rows added one by one appear together.
        livNetwork.BeginUpdate()

        '取得文件夹
        stSystemDir = Environment.SystemDirectory
        ' Under Mono these folders read as "" and have no parent; the paths below then start at "\".
        If stSystemDir <> "" Then stWinDir = Directory.GetParent(Environment.GetFolderPath(Environment.SpecialFolder.System)).ToString
        ' Takes the parent of the common program files folder as the base for NetMeeting; for
        ' example, C:\Program Files\Common Files gives C:\Program Files.
        If Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles) <> "" Then stProDir = Directory.GetParent(Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles)).ToString

        ''''''''''''''''''''''''''''''''''''''''''''''
        'Root level
        ''''''''''''''''''''''''''''''''''''''''''''''
        GetItem(stSystemDir + "\shrpubw.exe", "Create Shared Folder", livNetwork, ILNetwork, , "Helps you share a computer folder so that it can be accessed by people on other" & vbCrLf & _
                "computers in your network.")
        GetItem(stSystemDir + "\winchat.exe", "Chat", livNetwork, ILNetwork, , "You can use Chat on your computer to communicate with someone on another computer.")

        GetItem(stSystemDir + "\mstsc.exe", "Remote Desktop Connection", livNetwork, ILNetwork, , "With Remote Desktop Connection, you can easily connect to a terminal server or" & vbCrLf & _
                "to another computer running Windows.")
        GetItem(stProDir + "\NetMeeting\conf.exe", "NetMeeting", livNetwork, ILNetwork, , "You can have virtual meetings with anyone in the world. With NetMeeting, you can" & vbCrLf & _
                "actively participate in discussions, work in shared programs with NetMeeting" & vbCrLf & _
                "features like a whiteboard, and share data over the Internet. You can also talk" & vbCrLf & _
                "to people by using audio, video, or chat.")
        GetItem(stSystemDir + "\wupdmgr.exe", "Automatic Updates", livNetwork, ILNetwork, , "Windows Update is a catalog of items such as drivers, security fixes, critical" & vbCrLf & _
                "updates, the latest Help files, and Internet products that you can download to" & vbCrLf & _
                "keep your computer up-to-date.")
        GetItem(stSystemDir + "\fsmgmt.msc", "Shared Folders", livNetwork, ILNetwork, , "Displays shared folders, current sessions, and open files.")
        GetItem(stSystemDir + "\ddeshare.exe", "DDE Share", livNetwork, ILNetwork, , "DDE Share is a tool for managing dynamic data exchange (DDE) conversations over a network.")

        ''''''''''''''''''''''''''''''''''''''''''''''
        'cmd
        ''''''''''''''''''''''''''''''''''''''''''''''
        GetItem(stSystemDir + "\telnet.exe", "Telnet", livNetwork, ILNetwork, "/k telnet.exe", , False)
        ' The Telnet row above has its flag set to False, so a double-click starts telnet.exe
        ' itself and ignores its argument; this row's True flag makes a double-click run cmd.exe
        ' "/k ping.exe", and /k keeps the console open after the tool finishes so its output stays
        ' readable.
        GetItem(stSystemDir + "\ping.exe", "ping", livNetwork, ILNetwork, "/k ping.exe", , True)
        GetItem(stSystemDir + "\route.exe", "Route", livNetwork, ILNetwork, "/k route.exe", , True)
        GetItem(stSystemDir + "\nslookup.exe", "nslookup", livNetwork, ILNetwork, "/k nslookup.exe", , True)
        GetItem(stSystemDir + "\Finger.exe", "finger", livNetwork, ILNetwork, "/k finger.exe", , True)
        GetItem(stSystemDir + "\netstat.exe", "Netstat", livNetwork, ILNetwork, "/k netstat.exe/?", , True)
        GetItem(stSystemDir + "\at.exe", "At命令", livNetwork, ILNetwork, "/k at.exe/?", , True)
        GetItem(stSystemDir + "\net.exe", "Net命令", livNetwork, ILNetwork, "/k net.exe", , True)

        ''''''''''''''''''''''''''''''''''''''''''''''
        'End
        ''''''''''''''''''''''''''''''''''''''''''''''
        livNetwork.EndUpdate()
        ' Ends the load with the normal cursor once every row and icon is in place.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Casts sender back to the list view so the shared ListViewDoubleClick reads the selected
    ''' row's columns. The wait cursor lasts only until ProcessStart returns, which also covers a
    ''' failed start because ProcessStart shows the error itself.
    ''' </summary>
    Private Sub ListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles livNetwork.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        Call ListViewDoubleClick(DirectCast(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

End Class
End Namespace
