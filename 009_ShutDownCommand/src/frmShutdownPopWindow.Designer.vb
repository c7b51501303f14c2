Partial Class frmShutdownPopWindow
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

    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents lblRemainSec As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmShutdownPopWindow))
        Me.lblTip = New System.Windows.Forms.Label()
        Me.lblRemainSec = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.llCancel = New System.Windows.Forms.LinkLabel()
        Me.llOK = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'lblTip
        '
        Me.lblTip.BackColor = System.Drawing.Color.Transparent
        Me.lblTip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTip.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.lblTip.Location = New System.Drawing.Point(12, 30)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(214, 17)
        Me.lblTip.TabIndex = 11
        Me.lblTip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemainSec
        '
        Me.lblRemainSec.BackColor = System.Drawing.Color.Transparent
        Me.lblRemainSec.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.lblRemainSec.ForeColor = System.Drawing.Color.Chocolate
        Me.lblRemainSec.Location = New System.Drawing.Point(12, 58)
        Me.lblRemainSec.Name = "lblRemainSec"
        Me.lblRemainSec.Size = New System.Drawing.Size(210, 26)
        Me.lblRemainSec.TabIndex = 12
        Me.lblRemainSec.Text = "Remain"
        Me.lblRemainSec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'llCancel
        '
        Me.llCancel.BackColor = System.Drawing.Color.Transparent
        Me.llCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.llCancel.Image = CType(resources.GetObject("llCancel.Image"), System.Drawing.Image)
        Me.llCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.llCancel.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llCancel.LinkColor = System.Drawing.SystemColors.ControlText
        Me.llCancel.Location = New System.Drawing.Point(15, 94)
        Me.llCancel.Name = "llCancel"
        Me.llCancel.Size = New System.Drawing.Size(105, 26)
        Me.llCancel.TabIndex = 15
        Me.llCancel.TabStop = True
        Me.llCancel.Text = "Abort Shutdown"
        Me.llCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'llOK
        '
        Me.llOK.BackColor = System.Drawing.Color.Transparent
        Me.llOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.llOK.Image = CType(resources.GetObject("llOK.Image"), System.Drawing.Image)
        Me.llOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.llOK.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llOK.LinkColor = System.Drawing.SystemColors.ControlText
        Me.llOK.Location = New System.Drawing.Point(145, 94)
        Me.llOK.Name = "llOK"
        Me.llOK.Size = New System.Drawing.Size(70, 26)
        Me.llOK.TabIndex = 16
        Me.llOK.TabStop = True
        Me.llOK.Text = "I Known"
        Me.llOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmShutdownPopWindow
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.BackColor2 = System.Drawing.Color.White
        Me.CaptionFont = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.CaptionImage = CType(resources.GetObject("$this.CaptionImage"), System.Drawing.Image)
        Me.CaptionText = "WinXP Manager Shutdown"
        Me.ClientSize = New System.Drawing.Size(234, 134)
        Me.Controls.Add(Me.llOK)
        Me.Controls.Add(Me.llCancel)
        Me.Controls.Add(Me.lblRemainSec)
        Me.Controls.Add(Me.lblTip)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "frmShutdownPopWindow"
        Me.Style = DevComponents.DotNetBar.eBallonStyle.Alert
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents llCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents llOK As System.Windows.Forms.LinkLabel
End Class
