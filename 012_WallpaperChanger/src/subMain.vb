' Starts the program behind a trial check. With no arguments it shows the main form. With any
' argument it shows the form briefly, hides it and leaves only the tray icon.
Imports System.Windows.Forms

Module subMain
    Public blnComArg As Boolean = False
    <STAThread()> _
    Public Sub Main(ByVal comArg() As String)
        If IsExpired Then
            MessageBox.Show("Trial escaped, please execute WinXP Manager to purchase software!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End
        End If
        If comArg.Length = 0 Then
            Dim mainForm As New frmMain
            mainForm.Show()
        Else
            blnComArg = True
            Dim mainForm As New frmMain
            mainForm.Show()
            ' Lets the form finish showing before it is hidden.
            System.Windows.Forms.Application.DoEvents()
            mainForm.Hide()
            mainForm.NotifyIcon1.Visible = True
        End If
        ' Runs the message loop with no main form, so closing frmMain alone does not end the
        ' process.
        Application.Run()
    End Sub
End Module
