<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblFileType As System.Windows.Forms.Label
    Friend WithEvents clbFileType As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblOtherSet As System.Windows.Forms.Label
    Friend WithEvents clbOtherSet As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkSkipSysFiles As System.Windows.Forms.CheckBox
    Friend WithEvents chkSkipReadOnly As System.Windows.Forms.CheckBox
    Friend WithEvents lblSkipFolder As System.Windows.Forms.Label
    Friend WithEvents txtSkipFolder As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radDel As System.Windows.Forms.RadioButton
    Friend WithEvents radMoveToRecyle As System.Windows.Forms.RadioButton
    Friend WithEvents radMovedir As System.Windows.Forms.RadioButton
    Friend WithEvents txtMoveDir As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblFileType = New System.Windows.Forms.Label
        Me.clbFileType = New System.Windows.Forms.CheckedListBox
        Me.lblOtherSet = New System.Windows.Forms.Label
        Me.clbOtherSet = New System.Windows.Forms.CheckedListBox
        Me.chkSkipSysFiles = New System.Windows.Forms.CheckBox
        Me.chkSkipReadOnly = New System.Windows.Forms.CheckBox
        Me.lblSkipFolder = New System.Windows.Forms.Label
        Me.txtSkipFolder = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.radDel = New System.Windows.Forms.RadioButton
        Me.radMoveToRecyle = New System.Windows.Forms.RadioButton
        Me.radMovedir = New System.Windows.Forms.RadioButton
        Me.txtMoveDir = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblFileType
        '
        Me.lblFileType.Location = New System.Drawing.Point(8, 8)
        Me.lblFileType.Name = "lblFileType"
        Me.lblFileType.Size = New System.Drawing.Size(190, 16)
        Me.lblFileType.TabIndex = 0
        Me.lblFileType.Text = "File types:"
        '
        'clbFileType
        '
        Me.clbFileType.CheckOnClick = True
        Me.clbFileType.Items.AddRange(New Object() {"*.tmp", "*.~*", "~*.*", "*.bak", "*.old", "*.chk", "*.gid", "*.dmp"})
        Me.clbFileType.Location = New System.Drawing.Point(8, 26)
        Me.clbFileType.Name = "clbFileType"
        Me.clbFileType.Size = New System.Drawing.Size(190, 148)
        Me.clbFileType.TabIndex = 1
        '
        'lblOtherSet
        '
        Me.lblOtherSet.Location = New System.Drawing.Point(210, 8)
        Me.lblOtherSet.Name = "lblOtherSet"
        Me.lblOtherSet.Size = New System.Drawing.Size(300, 16)
        Me.lblOtherSet.TabIndex = 2
        Me.lblOtherSet.Text = "Other options:"
        '
        'clbOtherSet
        '
        Me.clbOtherSet.CheckOnClick = True
        Me.clbOtherSet.Items.AddRange(New Object() {"Find shortcuts that do not point to valid target", "Find Zero length(empty) files", "Find files in temporary folder", "Find invalid folder", "Find empty folder"})
        Me.clbOtherSet.Location = New System.Drawing.Point(210, 26)
        Me.clbOtherSet.Name = "clbOtherSet"
        Me.clbOtherSet.Size = New System.Drawing.Size(300, 148)
        Me.clbOtherSet.TabIndex = 3
        '
        'chkSkipSysFiles
        '
        Me.chkSkipSysFiles.Checked = True
        Me.chkSkipSysFiles.Location = New System.Drawing.Point(8, 182)
        Me.chkSkipSysFiles.Name = "chkSkipSysFiles"
        Me.chkSkipSysFiles.Size = New System.Drawing.Size(190, 20)
        Me.chkSkipSysFiles.TabIndex = 4
        Me.chkSkipSysFiles.Text = "Skip system files"
        '
        'chkSkipReadOnly
        '
        Me.chkSkipReadOnly.Checked = True
        Me.chkSkipReadOnly.Location = New System.Drawing.Point(210, 182)
        Me.chkSkipReadOnly.Name = "chkSkipReadOnly"
        Me.chkSkipReadOnly.Size = New System.Drawing.Size(300, 20)
        Me.chkSkipReadOnly.TabIndex = 5
        Me.chkSkipReadOnly.Text = "Skip read-only files"
        '
        'lblSkipFolder
        '
        Me.lblSkipFolder.Location = New System.Drawing.Point(8, 210)
        Me.lblSkipFolder.Name = "lblSkipFolder"
        Me.lblSkipFolder.Size = New System.Drawing.Size(502, 16)
        Me.lblSkipFolder.TabIndex = 6
        Me.lblSkipFolder.Text = "Skip folders (one full path a line):"
        '
        'txtSkipFolder
        '
        Me.txtSkipFolder.Location = New System.Drawing.Point(8, 228)
        Me.txtSkipFolder.Multiline = True
        Me.txtSkipFolder.Name = "txtSkipFolder"
        Me.txtSkipFolder.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSkipFolder.Size = New System.Drawing.Size(502, 60)
        Me.txtSkipFolder.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radDel)
        Me.GroupBox1.Controls.Add(Me.radMoveToRecyle)
        Me.GroupBox1.Controls.Add(Me.radMovedir)
        Me.GroupBox1.Controls.Add(Me.txtMoveDir)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 296)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(502, 92)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Delete Way"
        '
        'radDel
        '
        Me.radDel.Location = New System.Drawing.Point(10, 18)
        Me.radDel.Name = "radDel"
        Me.radDel.Size = New System.Drawing.Size(300, 20)
        Me.radDel.TabIndex = 0
        Me.radDel.Text = "Delete invalid files directly"
        '
        'radMoveToRecyle
        '
        Me.radMoveToRecyle.Checked = True
        Me.radMoveToRecyle.Location = New System.Drawing.Point(10, 40)
        Me.radMoveToRecyle.Name = "radMoveToRecyle"
        Me.radMoveToRecyle.Size = New System.Drawing.Size(300, 20)
        Me.radMoveToRecyle.TabIndex = 1
        Me.radMoveToRecyle.TabStop = True
        Me.radMoveToRecyle.Text = "Move invalid files to Recycle Bin"
        '
        'radMovedir
        '
        Me.radMovedir.Location = New System.Drawing.Point(10, 62)
        Me.radMovedir.Name = "radMovedir"
        Me.radMovedir.Size = New System.Drawing.Size(240, 20)
        Me.radMovedir.TabIndex = 2
        Me.radMovedir.Text = "Move invalid files to specified folder"
        '
        'txtMoveDir
        '
        Me.txtMoveDir.Enabled = False
        Me.txtMoveDir.Location = New System.Drawing.Point(256, 62)
        Me.txtMoveDir.Name = "txtMoveDir"
        Me.txtMoveDir.Size = New System.Drawing.Size(236, 20)
        Me.txtMoveDir.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(435, 396)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        '
        'frmOptions
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(518, 428)
        Me.Controls.Add(Me.lblFileType)
        Me.Controls.Add(Me.clbFileType)
        Me.Controls.Add(Me.lblOtherSet)
        Me.Controls.Add(Me.clbOtherSet)
        Me.Controls.Add(Me.chkSkipSysFiles)
        Me.Controls.Add(Me.chkSkipReadOnly)
        Me.Controls.Add(Me.lblSkipFolder)
        Me.Controls.Add(Me.txtSkipFolder)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
