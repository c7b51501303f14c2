''' <summary>
''' Asks for the password of an encryption or decryption run: OK sets strPWD, Cancel clears it.
''' </summary>
Public Class frmPWD
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPWD As New Label
    Friend WithEvents txtPWD As New TextBox
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        MyBase.New()
        Me.Text = "Password"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.ClientSize = New Size(280, 96)
        lblPWD.Text = "Please input the password:"
        lblPWD.SetBounds(12, 12, 256, 16)
        txtPWD.SetBounds(12, 32, 256, 20)
        TextboxXPPWD(txtPWD)
        btnOK.Text = "OK"
        btnOK.SetBounds(112, 62, 75, 24)
        btnCancel.Text = "Cancel"
        btnCancel.SetBounds(193, 62, 75, 24)
        Me.Controls.AddRange(New Control() {lblPWD, txtPWD, btnOK, btnCancel})
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        strPWD = txtPWD.Text
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        strPWD = ""
        Me.Close()
    End Sub
End Class
