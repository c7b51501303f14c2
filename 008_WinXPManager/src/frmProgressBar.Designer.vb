Partial Class frmProgressBar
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnFinish As System.Windows.Forms.Button
    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents pbAutoOP As System.Windows.Forms.ProgressBar
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pbAutoOP = New System.Windows.Forms.ProgressBar
        Me.lblTip = New System.Windows.Forms.Label
        Me.btnFinish = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'pbAutoOP
        '
        Me.pbAutoOP.Location = New System.Drawing.Point(10, 41)
        Me.pbAutoOP.Name = "pbAutoOP"
        Me.pbAutoOP.Size = New System.Drawing.Size(387, 15)
        Me.pbAutoOP.TabIndex = 0
        '
        'lblTip
        '
        Me.lblTip.AutoSize = True
        Me.lblTip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTip.ForeColor = System.Drawing.Color.Navy
        Me.lblTip.Location = New System.Drawing.Point(187, 17)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(37, 14)
        Me.lblTip.TabIndex = 1
        Me.lblTip.Text = "Label1"
        Me.lblTip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFinish
        '
        Me.btnFinish.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFinish.Location = New System.Drawing.Point(313, 78)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(78, 23)
        Me.btnFinish.TabIndex = 2
        Me.btnFinish.Text = "Finish"
        '
        'frmProgressBar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(412, 109)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnFinish, Me.lblTip, Me.pbAutoOP})
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmProgressBar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Optimizing System..."
        Me.ResumeLayout(False)

    End Sub

End Class
