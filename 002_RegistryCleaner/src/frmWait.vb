''' <summary>
''' Modal "please wait" dialog of Start Scan: it starts the scan once it is on screen, its Stop
''' button stops it, and the scan thread closes it when the scan completes.
''' </summary>
Public Class frmWait
    Public Shared objFrmMain As frmMain

    Private Sub frmWait_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        objFrmMain.startScan()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        objFrmMain.stopScan()
        Me.Close()
    End Sub
End Class
