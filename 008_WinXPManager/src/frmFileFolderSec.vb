Public Class frmFileFolderSec
    Public Shared ObjfrmMain As frmMain
    Private ObjMyClsSysSecurity As New MyCls.MyClsSysSecurity

    Private Sub InitFileFolderSec()
        With ObjMyClsSysSecurity
            chkEncryptionContextMenu.Checked = .EncryptionContextMenu
            chkEfsConfiguration.Checked = .EfsConfiguration
            chkForceGuest.Checked = .ForceGuest
        End With
    End Sub

    Private Sub BtnSaveFileFolderSec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveFileFolderSec.Click
        With ObjMyClsSysSecurity
            .EncryptionContextMenu = chkEncryptionContextMenu.Checked
            .EfsConfiguration = chkEfsConfiguration.Checked
            .ForceGuest = chkForceGuest.Checked
        End With
        publicVarFun.SaveAsk()
    End Sub
End Class
