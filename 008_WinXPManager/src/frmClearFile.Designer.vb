Partial Class frmClearFile
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents picSearchFile As System.Windows.Forms.PictureBox
    Friend WithEvents BtnStartStop As System.Windows.Forms.Button
    Friend WithEvents BtnUnSelectAll As System.Windows.Forms.Button
    Friend WithEvents BtnSelectAll As System.Windows.Forms.Button
    Friend WithEvents BtnDel As System.Windows.Forms.Button
    Friend WithEvents BtnChangeSet As System.Windows.Forms.Button
    Friend WithEvents livScanFile As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderLength As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CHDrv As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents ILDrv As System.Windows.Forms.ImageList
    Friend WithEvents LivDrv As System.Windows.Forms.ListView
    Friend WithEvents CHSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents panPieChart As System.Windows.Forms.Panel
    Friend WithEvents PieChartControl1 As System.Drawing.PieChart.PieChartControl
    Friend WithEvents lblSaved As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblOldFree As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblUsed As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CHFree As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmClearFile))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.panPieChart = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblSaved = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblOldFree = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblUsed = New System.Windows.Forms.Label
        Me.PieChartControl1 = New System.Drawing.PieChart.PieChartControl
        Me.picSearchFile = New System.Windows.Forms.PictureBox
        Me.BtnStartStop = New System.Windows.Forms.Button
        Me.BtnUnSelectAll = New System.Windows.Forms.Button
        Me.BtnSelectAll = New System.Windows.Forms.Button
        Me.BtnDel = New System.Windows.Forms.Button
        Me.BtnChangeSet = New System.Windows.Forms.Button
        Me.livScanFile = New System.Windows.Forms.ListView
        Me.ColumnHeaderFileName = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeaderLength = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LivDrv = New System.Windows.Forms.ListView
        Me.CHDrv = New System.Windows.Forms.ColumnHeader
        Me.CHDescription = New System.Windows.Forms.ColumnHeader
        Me.CHSize = New System.Windows.Forms.ColumnHeader
        Me.CHFree = New System.Windows.Forms.ColumnHeader
        Me.ILDrv = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        Me.panPieChart.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.panPieChart, Me.picSearchFile, Me.BtnStartStop, Me.BtnUnSelectAll, Me.BtnSelectAll, Me.BtnDel, Me.BtnChangeSet, Me.livScanFile, Me.GroupBox1})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 428)
        Me.Panel1.TabIndex = 0
        '
        'panPieChart
        '
        Me.panPieChart.BackColor = System.Drawing.Color.Transparent
        Me.panPieChart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panPieChart.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox2, Me.PieChartControl1})
        Me.panPieChart.Location = New System.Drawing.Point(75, 163)
        Me.panPieChart.Name = "panPieChart"
        Me.panPieChart.Size = New System.Drawing.Size(440, 224)
        Me.panPieChart.TabIndex = 22
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label7, Me.Label4, Me.lblSaved, Me.Label6, Me.Label5, Me.lblOldFree, Me.Label2, Me.Label3, Me.lblUsed})
        Me.GroupBox2.Location = New System.Drawing.Point(337, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(158, 210)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Local Disk Space"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Green
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(14, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 16)
        Me.Label7.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(38, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 14)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Saved"
        '
        'lblSaved
        '
        Me.lblSaved.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSaved.Location = New System.Drawing.Point(13, 170)
        Me.lblSaved.Name = "lblSaved"
        Me.lblSaved.Size = New System.Drawing.Size(134, 20)
        Me.lblSaved.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.Blue
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(14, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 16)
        Me.Label6.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(38, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 14)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Free"
        '
        'lblOldFree
        '
        Me.lblOldFree.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOldFree.Location = New System.Drawing.Point(13, 108)
        Me.lblOldFree.Name = "lblOldFree"
        Me.lblOldFree.Size = New System.Drawing.Size(134, 20)
        Me.lblOldFree.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Red
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(14, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 16)
        Me.Label2.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(38, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 14)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Used"
        '
        'lblUsed
        '
        Me.lblUsed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUsed.Location = New System.Drawing.Point(13, 46)
        Me.lblUsed.Name = "lblUsed"
        Me.lblUsed.Size = New System.Drawing.Size(134, 20)
        Me.lblUsed.TabIndex = 18
        '
        'PieChartControl1
        '
        Me.PieChartControl1.Location = New System.Drawing.Point(10, 18)
        Me.PieChartControl1.Name = "PieChartControl1"
        Me.PieChartControl1.Size = New System.Drawing.Size(318, 203)
        Me.PieChartControl1.TabIndex = 0
        '
        'picSearchFile
        '
        Me.picSearchFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSearchFile.Image = CType(resources.GetObject("picSearchFile.Image"), System.Drawing.Bitmap)
        Me.picSearchFile.Location = New System.Drawing.Point(414, 88)
        Me.picSearchFile.Name = "picSearchFile"
        Me.picSearchFile.Size = New System.Drawing.Size(73, 43)
        Me.picSearchFile.TabIndex = 21
        Me.picSearchFile.TabStop = False
        Me.picSearchFile.Visible = False
        '
        'BtnStartStop
        '
        Me.BtnStartStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnStartStop.Enabled = False
        Me.BtnStartStop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnStartStop.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnStartStop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnStartStop.Location = New System.Drawing.Point(390, 21)
        Me.BtnStartStop.Name = "BtnStartStop"
        Me.BtnStartStop.Size = New System.Drawing.Size(120, 23)
        Me.BtnStartStop.TabIndex = 1
        Me.BtnStartStop.Text = "Start Search"
        '
        'BtnUnSelectAll
        '
        Me.BtnUnSelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnUnSelectAll.Enabled = False
        Me.BtnUnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnUnSelectAll.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnUnSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnUnSelectAll.Location = New System.Drawing.Point(218, 397)
        Me.BtnUnSelectAll.Name = "BtnUnSelectAll"
        Me.BtnUnSelectAll.Size = New System.Drawing.Size(111, 23)
        Me.BtnUnSelectAll.TabIndex = 5
        Me.BtnUnSelectAll.Text = "UnSelect All"
        '
        'BtnSelectAll
        '
        Me.BtnSelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSelectAll.Enabled = False
        Me.BtnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSelectAll.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSelectAll.Location = New System.Drawing.Point(84, 397)
        Me.BtnSelectAll.Name = "BtnSelectAll"
        Me.BtnSelectAll.Size = New System.Drawing.Size(111, 23)
        Me.BtnSelectAll.TabIndex = 4
        Me.BtnSelectAll.Text = "Select All"
        '
        'BtnDel
        '
        Me.BtnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDel.Enabled = False
        Me.BtnDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDel.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDel.Location = New System.Drawing.Point(351, 397)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(110, 23)
        Me.BtnDel.TabIndex = 6
        Me.BtnDel.Text = "Delete files"
        '
        'BtnChangeSet
        '
        Me.BtnChangeSet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnChangeSet.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnChangeSet.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnChangeSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnChangeSet.Location = New System.Drawing.Point(390, 55)
        Me.BtnChangeSet.Name = "BtnChangeSet"
        Me.BtnChangeSet.Size = New System.Drawing.Size(120, 23)
        Me.BtnChangeSet.TabIndex = 2
        Me.BtnChangeSet.Text = "Settings..."
        '
        'livScanFile
        '
        Me.livScanFile.AllowColumnReorder = True
        Me.livScanFile.CheckBoxes = True
        Me.livScanFile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderFileName, Me.ColumnHeaderLength})
        Me.livScanFile.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.livScanFile.FullRowSelect = True
        Me.livScanFile.GridLines = True
        Me.livScanFile.Location = New System.Drawing.Point(12, 146)
        Me.livScanFile.MultiSelect = False
        Me.livScanFile.Name = "livScanFile"
        Me.livScanFile.Size = New System.Drawing.Size(502, 244)
        Me.livScanFile.TabIndex = 3
        Me.livScanFile.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderFileName
        '
        Me.ColumnHeaderFileName.Text = "Files Name"
        Me.ColumnHeaderFileName.Width = 390
        '
        'ColumnHeaderLength
        '
        Me.ColumnHeaderLength.Text = "Size(KB)"
        Me.ColumnHeaderLength.Width = 85
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.LivDrv})
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(11, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(367, 126)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Drives from the list box below and click 'Start Search'"
        '
        'LivDrv
        '
        Me.LivDrv.CheckBoxes = True
        Me.LivDrv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHDrv, Me.CHDescription, Me.CHSize, Me.CHFree})
        Me.LivDrv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LivDrv.FullRowSelect = True
        Me.LivDrv.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LivDrv.Location = New System.Drawing.Point(3, 17)
        Me.LivDrv.Name = "LivDrv"
        Me.LivDrv.Size = New System.Drawing.Size(361, 106)
        Me.LivDrv.SmallImageList = Me.ILDrv
        Me.LivDrv.TabIndex = 0
        Me.LivDrv.View = System.Windows.Forms.View.Details
        '
        'CHDrv
        '
        Me.CHDrv.Text = "Drive"
        '
        'CHDescription
        '
        Me.CHDescription.Text = "Type"
        Me.CHDescription.Width = 120
        '
        'CHSize
        '
        Me.CHSize.Text = "Size(GB)"
        Me.CHSize.Width = 80
        '
        'CHFree
        '
        Me.CHFree.Text = "Free(GB)"
        Me.CHFree.Width = 80
        '
        'ILDrv
        '
        Me.ILDrv.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILDrv.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILDrv.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmClearFile
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmClearFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.panPieChart.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
