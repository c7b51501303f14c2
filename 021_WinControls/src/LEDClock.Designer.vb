Partial Class LEDClock
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents LedControl6 As LEDControl
    Friend WithEvents LedControl5 As LEDControl
    Friend WithEvents LedControl7 As LEDControl
    Friend WithEvents LedControl8 As LEDControl
    Friend WithEvents LedControl1 As LEDControl
    Friend WithEvents LedControl4 As LEDControl
    Friend WithEvents LedControl2 As LEDControl
    Friend WithEvents LedControl3 As LEDControl

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        Me.flag = True
        If CountThread IsNot Nothing Then
            CountThread.Abort()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LedControl1 = New LEDControl
        Me.LedControl2 = New LEDControl
        Me.LedControl3 = New LEDControl
        Me.LedControl4 = New LEDControl
        Me.LedControl5 = New LEDControl
        Me.LedControl6 = New LEDControl
        Me.LedControl7 = New LEDControl
        Me.LedControl8 = New LEDControl
        Me.SuspendLayout()
        '
        'LedControl1
        '
        Me.LedControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LedControl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LedControl1.Name = "LedControl1"
        Me.LedControl1.Number = 0
        Me.LedControl1.TabIndex = 0
        Me.LedControl1.TabStop = False
        Me.LedControl1.Text = "LedControl1"
        '
        'LedControl2
        '
        Me.LedControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LedControl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LedControl2.Location = New System.Drawing.Point(32, 0)
        Me.LedControl2.Name = "LedControl2"
        Me.LedControl2.Number = 0
        Me.LedControl2.TabIndex = 1
        Me.LedControl2.TabStop = False
        Me.LedControl2.Text = "LedControl2"
        '
        'LedControl3
        '
        Me.LedControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LedControl3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LedControl3.Location = New System.Drawing.Point(64, 0)
        Me.LedControl3.Name = "LedControl3"
        Me.LedControl3.Number = 10
        Me.LedControl3.TabIndex = 2
        Me.LedControl3.TabStop = False
        Me.LedControl3.Text = "LedControl3"
        '
        'LedControl4
        '
        Me.LedControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LedControl4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LedControl4.Location = New System.Drawing.Point(96, 0)
        Me.LedControl4.Name = "LedControl4"
        Me.LedControl4.Number = 0
        Me.LedControl4.TabIndex = 3
        Me.LedControl4.TabStop = False
        Me.LedControl4.Text = "LedControl4"
        '
        'LedControl5
        '
        Me.LedControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LedControl5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LedControl5.Location = New System.Drawing.Point(128, 0)
        Me.LedControl5.Name = "LedControl5"
        Me.LedControl5.Number = 0
        Me.LedControl5.TabIndex = 4
        Me.LedControl5.TabStop = False
        Me.LedControl5.Text = "LedControl5"
        '
        'LedControl6
        '
        Me.LedControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.LedControl6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LedControl6.Location = New System.Drawing.Point(160, 0)
        Me.LedControl6.Name = "LedControl6"
        Me.LedControl6.Number = 10
        Me.LedControl6.TabIndex = 5
        Me.LedControl6.TabStop = False
        Me.LedControl6.Text = "LedControl6"
        '
        'LedControl7
        '
        Me.LedControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LedControl7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LedControl7.Location = New System.Drawing.Point(192, 0)
        Me.LedControl7.Name = "LedControl7"
        Me.LedControl7.Number = 0
        Me.LedControl7.TabIndex = 6
        Me.LedControl7.TabStop = False
        Me.LedControl7.Text = "LedControl7"
        '
        'LedControl8
        '
        Me.LedControl8.Dock = System.Windows.Forms.DockStyle.Left
        Me.LedControl8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LedControl8.Location = New System.Drawing.Point(224, 0)
        Me.LedControl8.Name = "LedControl8"
        Me.LedControl8.Number = 0
        Me.LedControl8.TabIndex = 7
        Me.LedControl8.TabStop = False
        Me.LedControl8.Text = "LedControl8"
        '
        'LEDClock
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LedControl8, Me.LedControl7, Me.LedControl6, Me.LedControl5, Me.LedControl4, Me.LedControl3, Me.LedControl2, Me.LedControl1})
        Me.Name = "LEDClock"
        Me.Size = New System.Drawing.Size(256, 32)
        Me.ResumeLayout(False)

    End Sub

End Class
