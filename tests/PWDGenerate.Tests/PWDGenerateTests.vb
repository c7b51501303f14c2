Imports Xunit

Public Class PWDGenerateTests
    <Fact>
    Public Sub GenerateWithOnlyDigitsGivesDigits()
        Dim frm As New PWDGenerate.frmMain
        frm.Show()
        frm.chkUCAZ.Checked = False
        frm.chkLCAZ.Checked = False
        frm.chk09.Checked = True
        frm.numLen.Value = 8
        frm.nudCount.Value = 4
        frm.cmdGenerate.PerformClick()
        Assert.Equal(4, frm.libPassword.Items.Count)
        For Each pwd As String In frm.libPassword.Items
            Assert.Matches("^[0-9]{8}$", pwd)
        Next
        frm.Close()
    End Sub
End Class
