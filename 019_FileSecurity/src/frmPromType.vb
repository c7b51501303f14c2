''' <summary>
''' First wizard step: either button stores the chosen mode in the shared PromType and opens the
''' next form. When haveComArg is False the user goes on to pick files or a folder; otherwise that
''' step is skipped. Closing this window ends the application.
''' </summary>
Public Class frmPromType
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmPromType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DrawShadeColor(lblTip, SystemColors.InactiveCaption, SystemColors.Highlight)
    End Sub

    Private Sub btnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncrypt.Click, btnShredder.Click
        ' One handler serves both buttons, so the sender decides the mode; frmFileOrFolder tests
        ' only for "Encrypt".
        If sender Is btnEncrypt Then
            PromType = "Encrypt"
        Else
            PromType = "Shredder"
        End If

        ' With haveComArg True, the selection step is bypassed and the encrypt or shred form opens
        ' directly.
        If Not haveComArg Then
            Dim frmFD As New frmFileOrFolder
            frmFD.Show()
        ElseIf PromType = "Encrypt" Then
            Dim frmEN As New frmEncrypt
            frmEN.Show()
        Else
            Dim frmSH As New frmShred
            frmSH.Show()
        End If

        Me.Dispose()

    End Sub

    Private Sub frmPromType_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Application.Exit()
    End Sub

End Class
