Public Class frmSysShareSet

    Private Sub frmSysShareSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkNoAutoShareWks.Checked = NoAutoShareWks
        chkNoAutoShareServer.Checked = NoAutoShareServer
        chkRestrictAnonymous.Checked = RestrictAnonymous
        chkDisSharedFolder.Checked = DisSharedFolder
        chkNoRecentDocsNetHood.Checked = NoRecentDocsNetHood
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        NoAutoShareWks = chkNoAutoShareWks.Checked
        NoAutoShareServer = chkNoAutoShareServer.Checked
        RestrictAnonymous = chkRestrictAnonymous.Checked
        DisSharedFolder = chkDisSharedFolder.Checked
        NoRecentDocsNetHood = chkNoRecentDocsNetHood.Checked
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
