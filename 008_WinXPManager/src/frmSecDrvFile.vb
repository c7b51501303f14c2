Public Class frmSecDrvFile
    Private ObjMyClsSysSecurity As New MyCls.MyClsSysSecurity

    Private Sub InitSecDrvFile()
        '隐藏的驱动器:A: 至 Z: 各占 NoDrives 的一位
        Dim intNoDrives As Integer = ObjMyClsSysSecurity.NoDrives
        For i As Integer = 0 To 25
            clbDrives.Items.Add(Chr(65 + i) & ":", (intNoDrives And (1 << i)) <> 0)
        Next
        lstDisallowRun.Items.AddRange(ObjMyClsSysSecurity.DisallowRun)
    End Sub

    Private Sub btnAddProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProgram.Click
        If txtProgram.Text.Trim <> "" AndAlso Not lstDisallowRun.Items.Contains(txtProgram.Text.Trim) Then lstDisallowRun.Items.Add(txtProgram.Text.Trim)
        txtProgram.Text = ""
    End Sub

    Private Sub btnDelProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelProgram.Click
        If lstDisallowRun.SelectedIndex >= 0 Then lstDisallowRun.Items.RemoveAt(lstDisallowRun.SelectedIndex)
    End Sub

    Private Sub BtnSaveSecDrvFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveSecDrvFile.Click
        Dim intNoDrives As Integer = 0
        For Each i As Integer In clbDrives.CheckedIndices
            intNoDrives = intNoDrives Or (1 << i)
        Next
        With ObjMyClsSysSecurity
            .NoDrives = intNoDrives
            Dim arrProgram(lstDisallowRun.Items.Count - 1) As String
            lstDisallowRun.Items.CopyTo(arrProgram, 0)
            .DisallowRun = arrProgram
        End With
        publicVarFun.SaveAsk()
    End Sub
End Class
