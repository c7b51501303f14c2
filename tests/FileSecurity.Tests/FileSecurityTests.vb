Imports System.IO
Imports Xunit
Imports FileSecurity.Module2

Public Class FileSecurityTests
    Private WithEvents tmrAnswer As New Timer With {.Interval = 100}
    Private strAnswer As String

    ' Answers the password dialog with strAnswer, and a message box with Yes or OK.
    Private Sub tmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrAnswer.Tick
        For Each frm As Form In Application.OpenForms
            If TypeOf frm Is FileSecurity.frmPWD Then
                CType(frm, FileSecurity.frmPWD).txtPWD.Text = strAnswer
                CType(frm, FileSecurity.frmPWD).btnOK.PerformClick()
                Exit Sub
            ElseIf frm.GetType.Name.Contains("MessageBox") Then
                For Each ctl As Control In frm.Controls
                    If TypeOf ctl Is Button AndAlso (ctl.Text.Replace("&", "") = "Yes" OrElse ctl.Text.Replace("&", "") = "OK") Then
                        CType(ctl, Button).PerformClick()
                        Exit Sub
                    End If
                Next
            End If
        Next
    End Sub

    Private Function OpenTool(ByVal frm As Form, ByVal ParamArray paths() As String) As Form
        haveComArg = True
        SelectedFileOrDir = paths
        frm.Show()
        CType(frm.Controls.Find(If(TypeOf frm Is FileSecurity.frmShred, "chkDoneClose", "chkAutoClose"), True)(0), CheckBox).Checked = False
        Return frm
    End Function

    Private Shared Function NewFolder() As String
        Dim strDir As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName)
        Directory.CreateDirectory(strDir)
        Return strDir
    End Function

    <Fact>
    Public Sub EncryptThenDecryptRestoresTheFileAndAWrongPasswordIsRefused()
        Dim strDir As String = NewFolder()
        Dim strFile As String = Path.Combine(strDir, "a.txt")
        Dim bytData() As Byte = System.Text.Encoding.UTF8.GetBytes("secret contents " & New String("x"c, 5000))
        File.WriteAllBytes(strFile, bytData)
        tmrAnswer.Start()

        strAnswer = "abc"
        Dim frmEN As FileSecurity.frmEncrypt = OpenTool(New FileSecurity.frmEncrypt, strFile)
        frmEN.btnEncryptData.PerformClick()
        Assert.True(frmEN.btnEncryptData.Enabled)
        frmEN.Dispose()
        Assert.False(File.Exists(strFile))
        Assert.StartsWith("!@#", File.ReadAllText(strFile & ".lock"))

        strAnswer = "wrong"
        frmEN = OpenTool(New FileSecurity.frmEncrypt, strFile & ".lock")
        frmEN.btnDecryptData.PerformClick()
        Assert.Equal("Password Error", frmEN.livSelFile.Items(0).SubItems(1).Text)
        Assert.True(File.Exists(strFile & ".lock"))
        Assert.False(File.Exists(strFile))

        strAnswer = "abc"
        frmEN.btnDecryptData.PerformClick()
        frmEN.Dispose()
        tmrAnswer.Stop()
        Assert.Equal(bytData, File.ReadAllBytes(strFile))
        Assert.False(File.Exists(strFile & ".lock"))
    End Sub

    <Fact>
    Public Sub ShredRemovesEveryFileAndTheFolder()
        Dim strDir As String = NewFolder()
        For i As Integer = 1 To 5
            File.WriteAllText(Path.Combine(strDir, i & ".txt"), New String("y"c, i * 1000))
        Next
        File.SetAttributes(Path.Combine(strDir, "3.txt"), FileAttributes.ReadOnly)
        tmrAnswer.Start()
        Dim frmSH As FileSecurity.frmShred = OpenTool(New FileSecurity.frmShred, strDir)
        Assert.Equal(5, frmSH.livSelFile.Items.Count)
        frmSH.btnShred.PerformClick()
        tmrAnswer.Stop()
        Assert.Equal(0, frmSH.livSelFile.Items.Count)
        Assert.False(Directory.Exists(strDir))
        frmSH.Dispose()
    End Sub
End Class
