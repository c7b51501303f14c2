Namespace WindowsUtilities
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNetwork
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.livNetwork = New System.Windows.Forms.ListView
        Me.ILNetwork = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'livNetwork
        '
        Me.livNetwork.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livNetwork.LargeImageList = Me.ILNetwork
        Me.livNetwork.Location = New System.Drawing.Point(0, 0)
        Me.livNetwork.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.livNetwork.Name = "livNetwork"
        Me.livNetwork.ShowItemToolTips = True
        Me.livNetwork.Size = New System.Drawing.Size(514, 416)
        Me.livNetwork.TabIndex = 0
        Me.livNetwork.UseCompatibleStateImageBehavior = False
        '
        'ILNetwork
        '
        Me.ILNetwork.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILNetwork.ImageSize = New System.Drawing.Size(32, 32)
        Me.ILNetwork.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 200
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 40
        '
        'frmNetwork
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(514, 416)
        Me.Controls.Add(Me.livNetwork)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmNetwork"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents livNetwork As System.Windows.Forms.ListView
    Friend WithEvents ILNetwork As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
End Namespace
