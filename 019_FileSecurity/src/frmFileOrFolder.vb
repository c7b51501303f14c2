' Second step of a wizard: the user picks either files or one folder, the chosen paths are stored
' in the shared SelectedFileOrDir array, and the next form is chosen from the shared PromType
' value set by frmPromType. Back reopens frmPromType, and closing this window ends the
' application.
Option Strict On

Public Class frmFileOrFolder
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmFileOrFolder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DrawShadeColor(lblTip, SystemColors.InactiveCaption, SystemColors.Highlight)
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The notice appears only while regShellExt reads False; once True is assigned, later
        ' clicks skip this block.
        If Not MyClsRegShellExtension.regShellExt Then
            MyClsRegShellExtension.regShellExt = True
            MessageBox.Show("The menu item of <File Security (WinXP Manager)> has added to shell Context Menu!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        If radFile.Checked Then
            If ofdFind.ShowDialog = DialogResult.OK Then
                ' FileNames holds every file picked in the dialog, so the array can have more than
                ' one entry.
                SelectedFileOrDir = ofdFind.FileNames
            Else
                Exit Sub
            End If
        Else
            ' ReDim without Preserve discards any earlier selection, so a cancelled folder dialog
            ' still leaves a one-element array holding Nothing.
            ReDim SelectedFileOrDir(0)
            FolderBrowserDialog1.ShowNewFolderButton = True
            FolderBrowserDialog1.Description = "Please choose a folder to encrypt or decrypt"
            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
                SelectedFileOrDir(0) = FolderBrowserDialog1.SelectedPath
            Else
                Exit Sub
            End If
        End If

        ' Any PromType other than "Encrypt", such as "Shredder", leads to the shred form.
        If PromType = "Encrypt" Then
            Dim frmEN As New frmEncrypt
            frmEN.Show()
        Else
            Dim frmSH As New frmShred
            frmSH.Show()
        End If

        ' The next form is shown before this one is disposed.
        Me.Dispose()

    End Sub

    Private Sub frmFileOrFolder_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Dim frmPT As New frmPromType
        frmPT.Show()
        Me.Dispose()
    End Sub

End Class
