' Fills the list view of miscellaneous Windows tools when the form loads and starts whichever row
' the user double-clicks. Every path is built from Environment.SystemDirectory, including tools in
' subfolders such as ime\tintlgnt and Com. Each path goes through GetItem, which adds a row only
' when the file exists. None of these rows passes an argument or sets the cmd flag, so each
' double-click starts the stored path itself through ProcessStart. Icons are appended to ILOther
' in row order, one per row.
#Region "Imports"

Imports System.Windows.Forms
Imports System.Runtime.InteropServices

Imports System.IO

#End Region

Namespace WindowsUtilities
Public Class frmOther

    Private Sub frmOther_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the system folder is needed here, because every entry below is built from it.
        Dim stSystemDir As String ' 系统文件夹

        ' Held with BeginUpdate until the EndUpdate at the end of this handler, so the list is
        ' repainted once instead of once per row.
        livOther.BeginUpdate()

        '取得文件夹
        stSystemDir = Environment.SystemDirectory

        ' The cursor is reset here before loading as well as at the end. If the system folder read
        ' as empty, every path below would start at a bare backslash, and File.Exists alone would
        ' decide which rows appear.
        Me.Cursor = Cursors.Default

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Root level
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        GetItem(stSystemDir + "\mspaint.exe", "Paint", livOther, ILOther, , "Paint is a drawing tool you can use to create simple or elaborate drawings.")
        ' A missing tool leaves neither a row nor an icon. Later rows still match their icons,
        ' because each index is taken from the image count at the moment the row is added.
        GetItem(stSystemDir + "\calc.exe", "Calculator", livOther, ILOther, , "You can use Calculator to perform any of the standard operations for which you" & vbCrLf & _
                "would normally use a handheld calculator.")
        GetItem(stSystemDir + "\clipbrd.exe", "ClipBook Viewer", livOther, ILOther, , "The Clipboard window in ClipBook Viewer shows the contents of the Clipboard. You" & vbCrLf & _
                "can paste the information from the Clipboard into any file as often as you like.")
        GetItem(stSystemDir + "\magnify.exe", "Magnifier", livOther, ILOther, , "Magnifier is a display utility that makes the screen more readable for users who have impaired vision.")
        GetItem(stSystemDir + "\sndrec32.exe", "Sound Recorder", livOther, ILOther, , "Using Sound Recorder, you can record, mix, play, and edit sounds. You can also" & vbCrLf & _
                "link or insert sounds into another document.")

        GetItem(stSystemDir + "\osk.exe", "On-Screen Keyboard", livOther, ILOther, , "On-Screen Keyboard is a utility that displays a virtual keyboard on the screen" & vbCrLf & _
                "and allows users with mobility impairments to type data using a pointing device" & vbCrLf & _
                "or joystick.")
        GetItem(stSystemDir + "\narrator.exe", "Microsoft Narrator", livOther, ILOther, , "Narrator is a text-to-speech program that can help people with low vision set up" & vbCrLf & _
                "their own computers or use other people's computers.")
        GetItem(stSystemDir + "\eudcedit.exe", "Private Character Editor", livOther, ILOther, , "Using Private Character Editor (PCE), you can create up to 6,400 unique characters" & vbCrLf & _
                "(such as special letters and logos) for use in your font library.")
        ' Lives in a subfolder of the system folder; like every entry, it is listed only where
        ' that exact file is present.
        GetItem(stSystemDir + "\ime\tintlgnt\TINTLPHR.EXE", "IME User Define", livOther, ILOther, , "Converts the phonetic symbols you enter into appropriate Chinese characters" & vbCrLf & _
                "according to the context and your preference.")
        GetItem(stSystemDir + "\tourstart.exe", "Windows XP Tour", livOther, ILOther, , "Windows XP Tour.")

        ''''''''''''''''''''''''''''''''''''''''''''''
        'System Tools
        ''''''''''''''''''''''''''''''''''''''''''''''
        GetItem(stSystemDir + "\charmap.exe", "Character Map", livOther, ILOther, , "You can use Character Map to view the characters that are available in a selected font.")
        GetItem(stSystemDir + "\odbcad32.exe", "ODBC Data Source Administrator", livOther, ILOther, , "Adds, deletes, or sets up data sources with user data source names.")

        GetItem(stSystemDir + "\sigverif.exe", "File Signature Verification", livOther, ILOther, , "Using File Signature Verification, you can identify unsigned files on" & vbCrLf & _
                "your computer and view the information about them.")
        GetItem(stSystemDir + "\wscript.exe", "Windows Script Host Settings", livOther, ILOther, , "Set global properties for all scripts that are run with the Windows-based script host.")
        GetItem(stSystemDir + "\iexpress.exe", "Create self-extracting package", livOther, ILOther, , "Help you create a self-extracting/self-installing package.")

        ''''''''''''''''''''''''''''''''''''''''''''''
        'Microsoft Management Console
        ''''''''''''''''''''''''''''''''''''''''''''''
        GetItem(stSystemDir + "\certmgr.msc", "Certificates", livOther, ILOther, , "The Certificates snap-in allows you to browse the contents of the certificate" & vbCrLf & _
                "stores for yourself, a service, or a computer.")
        ' The .msc console files are stored and started by their file path, just like the
        ' programs. If starting one fails, ProcessStart shows the error text in a message box
        ' instead of letting it propagate.
        GetItem(stSystemDir + "\perfmon.msc", "Performance", livOther, ILOther, , "Performance Logs and Alerts supports detailed monitoring of the utilization of" & vbCrLf & _
                "operating system resources.")
        GetItem(stSystemDir + "\rsop.msc", "Resultant Set of Policy", livOther, ILOther, , "This snap-in allows you to view the Resultant Set of Policy for a user on a machine." & vbCrLf & _
                "The snap-in can be used to view policy that has been applied as well as predict" & vbCrLf & _
                "what policy would be applied to a user on a machine.")
        GetItem(stSystemDir + "\wmimgmt.msc", "Windows Management Infrastructure(WMI)", livOther, ILOther, , "Allows configuration and control of the Windows Management Instrumentation (WMI)" & vbCrLf & _
                "service.")
        GetItem(stSystemDir + "\Com\comexp.msc", "Component Services", livOther, ILOther, , "The Component Services administrative tool enables you to configure and administer" & vbCrLf & _
                "COM components and COM+ applications.")

        GetItem(stSystemDir + "\accwiz.exe", "Accessibility Wizard", livOther, ILOther, , "Helps you configure Windows for your vision, hearing, and mobility needs.")

        ' Ends the update begun at the start of the load, so the finished list is drawn in one
        ' pass.
        livOther.EndUpdate()
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Casts sender instead of naming livOther, so the shared ListViewDoubleClick gets the list
    ''' that raised the event. The cursor is reset once the launch call returns, whether or not the
    ''' start succeeded.
    ''' </summary>
    Private Sub ListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles livOther.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        Call ListViewDoubleClick(DirectCast(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

End Class
End Namespace
