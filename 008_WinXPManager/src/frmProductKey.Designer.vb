<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductKey
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tvProductKey As System.Windows.Forms.TreeView
    Friend WithEvents btnCollapseAll As System.Windows.Forms.Button
    Friend WithEvents btnCopyAll As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProductKey))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tvProductKey = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCollapseAll = New System.Windows.Forms.Button
        Me.btnCopyAll = New System.Windows.Forms.Button
        Me.btnCopy = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(11, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(56, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(317, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "忘了你的微软产品注册码？没关系，下面已为您列出来了！"
        '
        'tvProductKey
        '
        Me.tvProductKey.ImageIndex = 0
        Me.tvProductKey.ImageList = Me.ImageList1
        Me.tvProductKey.ItemHeight = 24
        Me.tvProductKey.Location = New System.Drawing.Point(14, 44)
        Me.tvProductKey.Name = "tvProductKey"
        Me.tvProductKey.SelectedImageIndex = 0
        Me.tvProductKey.Size = New System.Drawing.Size(501, 338)
        Me.tvProductKey.TabIndex = 9
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "Office2007-16.png")
        Me.ImageList1.Images.SetKeyName(6, "SharePointDesigner16.png")
        '
        'btnCollapseAll
        '
        Me.btnCollapseAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCollapseAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCollapseAll.Location = New System.Drawing.Point(14, 392)
        Me.btnCollapseAll.Name = "btnCollapseAll"
        Me.btnCollapseAll.Size = New System.Drawing.Size(103, 24)
        Me.btnCollapseAll.TabIndex = 14
        Me.btnCollapseAll.Text = "折叠所有节点"
        '
        'btnCopyAll
        '
        Me.btnCopyAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopyAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyAll.Location = New System.Drawing.Point(229, 392)
        Me.btnCopyAll.Name = "btnCopyAll"
        Me.btnCopyAll.Size = New System.Drawing.Size(135, 24)
        Me.btnCopyAll.TabIndex = 13
        Me.btnCopyAll.Text = "复制所有到剪贴板"
        '
        'btnCopy
        '
        Me.btnCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopy.Enabled = False
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopy.Location = New System.Drawing.Point(370, 392)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(135, 24)
        Me.btnCopy.TabIndex = 12
        Me.btnCopy.Text = "复制选择的到剪贴板"
        '
        'frmProductKey
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.Add(Me.btnCollapseAll)
        Me.Controls.Add(Me.btnCopyAll)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.tvProductKey)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("宋体", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProductKey"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmProductKey"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
