<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSysShareSet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkNoAutoShareWks As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoAutoShareServer As System.Windows.Forms.CheckBox
    Friend WithEvents chkRestrictAnonymous As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisSharedFolder As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoRecentDocsNetHood As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.chkNoAutoShareWks = New System.Windows.Forms.CheckBox
        Me.chkNoAutoShareServer = New System.Windows.Forms.CheckBox
        Me.chkRestrictAnonymous = New System.Windows.Forms.CheckBox
        Me.chkDisSharedFolder = New System.Windows.Forms.CheckBox
        Me.chkNoRecentDocsNetHood = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'chkNoAutoShareWks
        '
        Me.chkNoAutoShareWks.Location = New System.Drawing.Point(12, 12)
        Me.chkNoAutoShareWks.Name = "chkNoAutoShareWks"
        Me.chkNoAutoShareWks.Size = New System.Drawing.Size(440, 20)
        Me.chkNoAutoShareWks.TabIndex = 0
        Me.chkNoAutoShareWks.Text = "Disable the administrative shares (C$, ADMIN$) of this workstation"
        '
        'chkNoAutoShareServer
        '
        Me.chkNoAutoShareServer.Location = New System.Drawing.Point(12, 38)
        Me.chkNoAutoShareServer.Name = "chkNoAutoShareServer"
        Me.chkNoAutoShareServer.Size = New System.Drawing.Size(440, 20)
        Me.chkNoAutoShareServer.TabIndex = 1
        Me.chkNoAutoShareServer.Text = "Disable the administrative shares of a server"
        '
        'chkRestrictAnonymous
        '
        Me.chkRestrictAnonymous.Location = New System.Drawing.Point(12, 64)
        Me.chkRestrictAnonymous.Name = "chkRestrictAnonymous"
        Me.chkRestrictAnonymous.Size = New System.Drawing.Size(440, 20)
        Me.chkRestrictAnonymous.TabIndex = 2
        Me.chkRestrictAnonymous.Text = "Restrict anonymous access (IPC$)"
        '
        'chkDisSharedFolder
        '
        Me.chkDisSharedFolder.Location = New System.Drawing.Point(12, 90)
        Me.chkDisSharedFolder.Name = "chkDisSharedFolder"
        Me.chkDisSharedFolder.Size = New System.Drawing.Size(440, 20)
        Me.chkDisSharedFolder.TabIndex = 3
        Me.chkDisSharedFolder.Text = "Remove Shared Documents from My Computer"
        '
        'chkNoRecentDocsNetHood
        '
        Me.chkNoRecentDocsNetHood.Location = New System.Drawing.Point(12, 116)
        Me.chkNoRecentDocsNetHood.Name = "chkNoRecentDocsNetHood"
        Me.chkNoRecentDocsNetHood.Size = New System.Drawing.Size(440, 20)
        Me.chkNoRecentDocsNetHood.TabIndex = 4
        Me.chkNoRecentDocsNetHood.Text = "Do not add shares of recently opened documents to My Network Places"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(286, 148)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(372, 148)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'frmSysShareSet
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(464, 183)
        Me.Controls.Add(Me.chkNoAutoShareWks)
        Me.Controls.Add(Me.chkNoAutoShareServer)
        Me.Controls.Add(Me.chkRestrictAnonymous)
        Me.Controls.Add(Me.chkDisSharedFolder)
        Me.Controls.Add(Me.chkNoRecentDocsNetHood)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSysShareSet"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tune up Share"
        Me.ResumeLayout(False)

    End Sub

End Class
