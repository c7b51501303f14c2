<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnalyze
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAnalyze))
        Me.livSummary = New System.Windows.Forms.ListView
        Me.CHItem = New System.Windows.Forms.ColumnHeader
        Me.CHSearch = New System.Windows.Forms.ColumnHeader
        Me.CHDesc = New System.Windows.Forms.ColumnHeader
        Me.ILAnalyze = New System.Windows.Forms.ImageList(Me.components)
        Me.statusBar1 = New DevComponents.DotNetBar.Bar
        Me.LIStatus = New DevComponents.DotNetBar.LabelItem
        Me.DotNetBarManager1 = New DevComponents.DotNetBar.DotNetBarManager(Me.components)
        Me.SuspendLayout()
        '
        'livSummary
        '
        Me.livSummary.CheckBoxes = True
        Me.livSummary.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHItem, Me.CHSearch, Me.CHDesc})
        Me.livSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livSummary.FullRowSelect = True
        Me.livSummary.Location = New System.Drawing.Point(0, 0)
        Me.livSummary.Name = "livSummary"
        Me.livSummary.Size = New System.Drawing.Size(584, 377)
        Me.livSummary.SmallImageList = Me.ILAnalyze
        Me.livSummary.TabIndex = 0
        Me.livSummary.UseCompatibleStateImageBehavior = False
        Me.livSummary.View = System.Windows.Forms.View.Details
        '
        'CHItem
        '
        Me.CHItem.Text = "项目"
        Me.CHItem.Width = 360
        '
        'CHSearch
        '
        Me.CHSearch.Text = "搜索项"
        Me.CHSearch.Width = 110
        '
        'CHDesc
        '
        Me.CHDesc.Text = "说明"
        Me.CHDesc.Width = 90
        '
        'ILAnalyze
        '
        Me.ILAnalyze.ImageStream = CType(resources.GetObject("ILAnalyze.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILAnalyze.TransparentColor = System.Drawing.Color.Transparent
        Me.ILAnalyze.Images.SetKeyName(0, "")
        Me.ILAnalyze.Images.SetKeyName(1, "")
        Me.ILAnalyze.Images.SetKeyName(2, "")
        Me.ILAnalyze.Images.SetKeyName(3, "")
        '
        'statusBar1
        '
        Me.statusBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.statusBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LIStatus})
        Me.statusBar1.Location = New System.Drawing.Point(0, 377)
        Me.statusBar1.Name = "statusBar1"
        Me.statusBar1.Size = New System.Drawing.Size(584, 24)
        Me.statusBar1.TabIndex = 1
        '
        'LIStatus
        '
        Me.LIStatus.Name = "LIStatus"
        Me.LIStatus.Stretch = True
        '
        'DotNetBarManager1
        '
        Me.DotNetBarManager1.Bars.Add(Me.statusBar1)
        '
        'frmAnalyze
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 401)
        Me.Controls.Add(Me.livSummary)
        Me.Controls.Add(Me.statusBar1)
        Me.Font = New System.Drawing.Font("宋体", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Name = "frmAnalyze"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "分析"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents livSummary As System.Windows.Forms.ListView
    Friend WithEvents CHItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHSearch As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents ILAnalyze As System.Windows.Forms.ImageList
    Friend WithEvents statusBar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents LIStatus As DevComponents.DotNetBar.LabelItem
    Friend WithEvents DotNetBarManager1 As DevComponents.DotNetBar.DotNetBarManager
End Class
