Partial Class frmReminderPopWindow
    Inherits DevComponents.DotNetBar.Balloon

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
   Private components As System.ComponentModel.IContainer
    Friend WithEvents txtTip As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReminderPopWindow))
        Me.txtTip = New System.Windows.Forms.TextBox()
        Me.llOK = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'txtTip
        '
        Me.txtTip.BackColor = System.Drawing.Color.White
        Me.txtTip.Location = New System.Drawing.Point(16, 32)
        Me.txtTip.Multiline = True
        Me.txtTip.Name = "txtTip"
        Me.txtTip.ReadOnly = True
        Me.txtTip.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTip.Size = New System.Drawing.Size(238, 118)
        Me.txtTip.TabIndex = 3
        Me.txtTip.Text = ""
        Me.txtTip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'llOK
        '
        Me.llOK.BackColor = System.Drawing.Color.Transparent
        Me.llOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.llOK.Image = CType(resources.GetObject("llOK.Image"), System.Drawing.Image)
        Me.llOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.llOK.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llOK.LinkColor = System.Drawing.SystemColors.ControlText
        Me.llOK.Location = New System.Drawing.Point(168, 152)
        Me.llOK.Name = "llOK"
        Me.llOK.Size = New System.Drawing.Size(72, 24)
        Me.llOK.TabIndex = 17
        Me.llOK.TabStop = True
        Me.llOK.Text = "I Known!"
        Me.llOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmReminderPopWindow
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.BackColor2 = System.Drawing.Color.White
        Me.CaptionFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.CaptionImage = CType(resources.GetObject("$this.CaptionImage"), System.Drawing.Image)
        Me.CaptionText = "WinXP Manager Auto Reminder"
        Me.ClientSize = New System.Drawing.Size(270, 186)
        Me.Controls.Add(Me.llOK)
        Me.Controls.Add(Me.txtTip)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "frmReminderPopWindow"
        Me.Style = DevComponents.DotNetBar.eBallonStyle.Alert
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents llOK As System.Windows.Forms.LinkLabel
End Class
