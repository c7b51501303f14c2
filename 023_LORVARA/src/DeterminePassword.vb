''' <summary>
''' The start-up password (Encrypt.startUpPwd): set, removed and checked by the programs.
''' </summary>
Public Class DeterminePassword
    ''' <summary>
    ''' True when no password is set; otherwise asks for it and gives whether the one typed is right
    ''' (False also when the prompt is cancelled).
    ''' </summary>
    Public Shared Function DeterminePWD() As Boolean
        If Not Encrypt.startUpPwd.IsSetedPwd Then Return True
        Dim frmPwd As New Form With {.Text = SoftwareInfo.ProductName, .FormBorderStyle = FormBorderStyle.FixedDialog, _
            .MaximizeBox = False, .MinimizeBox = False, .StartPosition = FormStartPosition.CenterScreen, .ClientSize = New Size(260, 92)}
        Dim txtPwd As New TextBox With {.PasswordChar = "*"c, .Location = New Point(12, 30), .Size = New Size(236, 20)}
        Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(92, 60)}
        Dim btnCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(173, 60)}
        frmPwd.Controls.AddRange(New Control() {New Label With {.Text = "Password:", .Location = New Point(12, 10), .AutoSize = True}, txtPwd, btnOK, btnCancel})
        frmPwd.AcceptButton = btnOK
        frmPwd.CancelButton = btnCancel
        Dim blnRight As Boolean = frmPwd.ShowDialog() = DialogResult.OK AndAlso Encrypt.startUpPwd.IsRight(txtPwd.Text)
        frmPwd.Dispose()
        Return blnRight
    End Function

    Public Shared Function PwdIsRight(ByVal strPwd As String) As Boolean
        Return Encrypt.startUpPwd.IsRight(strPwd)
    End Function

    Public Shared Sub WriteRegPwd(ByVal strPwd As String)
        Encrypt.startUpPwd.WriteRegPwd(strPwd)
    End Sub

    Public Shared Sub RemoveRegPwd()
        Encrypt.startUpPwd.RemoveRegPwd()
    End Sub
End Class
