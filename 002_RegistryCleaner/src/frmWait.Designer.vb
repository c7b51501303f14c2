<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWait
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblWait As System.Windows.Forms.Label
    Friend WithEvents btnStop As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblWait = New System.Windows.Forms.Label
        Me.btnStop = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblWait
        '
        Me.lblWait.Location = New System.Drawing.Point(12, 15)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(266, 20)
        Me.lblWait.TabIndex = 0
        Me.lblWait.Text = "Scanning Registry, please wait..."
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(108, 45)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(75, 23)
        Me.btnStop.TabIndex = 1
        Me.btnStop.Text = "Stop"
        '
        'frmWait
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(290, 80)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.lblWait)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmWait"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Registry Cleaner"
        Me.ResumeLayout(False)
    End Sub
End Class
