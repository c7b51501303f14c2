<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmClearFileSet
    Inherits System.Windows.Forms.Form

    '清理正在使用的资源
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.Container

    '注意 : 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnRecommend = New System.Windows.Forms.Button
        Me.BtnDel = New System.Windows.Forms.Button
        Me.BtnAddItem = New System.Windows.Forms.Button
        Me.BtnSelect = New System.Windows.Forms.Button
        Me.livFileType = New System.Windows.Forms.ListView
        Me.CHFileType = New System.Windows.Forms.ColumnHeader
        Me.CHExplain = New System.Windows.Forms.ColumnHeader
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnAdvoidOther = New System.Windows.Forms.Button
        Me.BtnOtherSelect = New System.Windows.Forms.Button
        Me.clbOtherSet = New System.Windows.Forms.CheckedListBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.picMoveDir = New System.Windows.Forms.PictureBox
        Me.txtMoveDir = New System.Windows.Forms.TextBox
        Me.radMovedir = New System.Windows.Forms.RadioButton
        Me.radDel = New System.Windows.Forms.RadioButton
        Me.radMoveToRecyle = New System.Windows.Forms.RadioButton
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.BtnSaveToDisk = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkAllowScanReadOnlyFile = New System.Windows.Forms.CheckBox
        Me.chkAllowScanSysFile = New System.Windows.Forms.CheckBox
        Me.BtnReturn = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.picMyXP1)
        Me.Panel1.Controls.Add(Me.BtnSaveToDisk)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.BtnReturn)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(549, 408)
        Me.Panel1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 71)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(526, 299)
        Me.TabControl1.TabIndex = 31
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(518, 273)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "File Type"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnRecommend)
        Me.Panel2.Controls.Add(Me.BtnDel)
        Me.Panel2.Controls.Add(Me.BtnAddItem)
        Me.Panel2.Controls.Add(Me.BtnSelect)
        Me.Panel2.Controls.Add(Me.livFileType)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(518, 273)
        Me.Panel2.TabIndex = 0
        '
        'btnRecommend
        '
        Me.btnRecommend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecommend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRecommend.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnRecommend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRecommend.Location = New System.Drawing.Point(431, 113)
        Me.btnRecommend.Name = "btnRecommend"
        Me.btnRecommend.Size = New System.Drawing.Size(81, 23)
        Me.btnRecommend.TabIndex = 16
        Me.btnRecommend.Text = "Recommend"
        '
        'BtnDel
        '
        Me.BtnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDel.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDel.Location = New System.Drawing.Point(431, 237)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(81, 23)
        Me.BtnDel.TabIndex = 19
        Me.BtnDel.Text = "Delete"
        '
        'BtnAddItem
        '
        Me.BtnAddItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAddItem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnAddItem.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnAddItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAddItem.Location = New System.Drawing.Point(431, 211)
        Me.BtnAddItem.Name = "BtnAddItem"
        Me.BtnAddItem.Size = New System.Drawing.Size(81, 23)
        Me.BtnAddItem.TabIndex = 18
        Me.BtnAddItem.Text = "Add..."
        '
        'BtnSelect
        '
        Me.BtnSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSelect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSelect.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSelect.Location = New System.Drawing.Point(431, 140)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(81, 23)
        Me.BtnSelect.TabIndex = 17
        Me.BtnSelect.Text = "Select All"
        '
        'livFileType
        '
        Me.livFileType.CheckBoxes = True
        Me.livFileType.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHFileType, Me.CHExplain})
        Me.livFileType.FullRowSelect = True
        Me.livFileType.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livFileType.Location = New System.Drawing.Point(6, 10)
        Me.livFileType.Name = "livFileType"
        Me.livFileType.Size = New System.Drawing.Size(415, 253)
        Me.livFileType.TabIndex = 15
        Me.livFileType.View = System.Windows.Forms.View.Details
        '
        'CHFileType
        '
        Me.CHFileType.Text = "File Type"
        Me.CHFileType.Width = 125
        '
        'CHExplain
        '
        Me.CHExplain.Text = "Description"
        Me.CHExplain.Width = 268
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(518, 273)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Other Options"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnAdvoidOther)
        Me.Panel3.Controls.Add(Me.BtnOtherSelect)
        Me.Panel3.Controls.Add(Me.clbOtherSet)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(518, 273)
        Me.Panel3.TabIndex = 0
        '
        'btnAdvoidOther
        '
        Me.btnAdvoidOther.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdvoidOther.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAdvoidOther.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnAdvoidOther.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAdvoidOther.Location = New System.Drawing.Point(415, 232)
        Me.btnAdvoidOther.Name = "btnAdvoidOther"
        Me.btnAdvoidOther.Size = New System.Drawing.Size(90, 23)
        Me.btnAdvoidOther.TabIndex = 14
        Me.btnAdvoidOther.Text = "Recommend"
        '
        'BtnOtherSelect
        '
        Me.BtnOtherSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnOtherSelect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnOtherSelect.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnOtherSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOtherSelect.Location = New System.Drawing.Point(415, 201)
        Me.BtnOtherSelect.Name = "BtnOtherSelect"
        Me.BtnOtherSelect.Size = New System.Drawing.Size(90, 23)
        Me.BtnOtherSelect.TabIndex = 13
        Me.BtnOtherSelect.Text = "Select All"
        '
        'clbOtherSet
        '
        Me.clbOtherSet.CheckOnClick = True
        Me.clbOtherSet.Location = New System.Drawing.Point(13, 14)
        Me.clbOtherSet.Name = "clbOtherSet"
        Me.clbOtherSet.Size = New System.Drawing.Size(388, 244)
        Me.clbOtherSet.TabIndex = 12
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(518, 273)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Delete Way"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.picMoveDir)
        Me.Panel4.Controls.Add(Me.txtMoveDir)
        Me.Panel4.Controls.Add(Me.radMovedir)
        Me.Panel4.Controls.Add(Me.radDel)
        Me.Panel4.Controls.Add(Me.radMoveToRecyle)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(518, 273)
        Me.Panel4.TabIndex = 0
        '
        'picMoveDir
        '
        Me.picMoveDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMoveDir.Enabled = False
        Me.picMoveDir.Location = New System.Drawing.Point(446, 153)
        Me.picMoveDir.Name = "picMoveDir"
        Me.picMoveDir.Size = New System.Drawing.Size(19, 19)
        Me.picMoveDir.TabIndex = 27
        Me.picMoveDir.TabStop = False
        '
        'txtMoveDir
        '
        Me.txtMoveDir.Enabled = False
        Me.txtMoveDir.Location = New System.Drawing.Point(91, 152)
        Me.txtMoveDir.Name = "txtMoveDir"
        Me.txtMoveDir.Size = New System.Drawing.Size(351, 21)
        Me.txtMoveDir.TabIndex = 26
        Me.txtMoveDir.Text = ""
        '
        'radMovedir
        '
        Me.radMovedir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radMovedir.ForeColor = System.Drawing.SystemColors.WindowText
        Me.radMovedir.Location = New System.Drawing.Point(54, 125)
        Me.radMovedir.Name = "radMovedir"
        Me.radMovedir.Size = New System.Drawing.Size(247, 22)
        Me.radMovedir.TabIndex = 25
        Me.radMovedir.Text = "Move invalid files to specified folder"
        '
        'radDel
        '
        Me.radDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radDel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.radDel.Location = New System.Drawing.Point(54, 199)
        Me.radDel.Name = "radDel"
        Me.radDel.Size = New System.Drawing.Size(195, 22)
        Me.radDel.TabIndex = 24
        Me.radDel.Text = "Delete invalid files directly"
        '
        'radMoveToRecyle
        '
        Me.radMoveToRecyle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radMoveToRecyle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.radMoveToRecyle.Location = New System.Drawing.Point(54, 51)
        Me.radMoveToRecyle.Name = "radMoveToRecyle"
        Me.radMoveToRecyle.Size = New System.Drawing.Size(218, 22)
        Me.radMoveToRecyle.TabIndex = 23
        Me.radMoveToRecyle.Text = "Move invalid files to Recycle Bin"
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(24, 375)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 26)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 30
        Me.picMyXP1.TabStop = False
        '
        'BtnSaveToDisk
        '
        Me.BtnSaveToDisk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveToDisk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveToDisk.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnSaveToDisk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveToDisk.Location = New System.Drawing.Point(341, 377)
        Me.BtnSaveToDisk.Name = "BtnSaveToDisk"
        Me.BtnSaveToDisk.Size = New System.Drawing.Size(92, 23)
        Me.BtnSaveToDisk.TabIndex = 10
        Me.BtnSaveToDisk.Text = "Save to Disk"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkAllowScanReadOnlyFile)
        Me.GroupBox3.Controls.Add(Me.chkAllowScanSysFile)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(527, 48)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "The Restriction of Scaning files and directory"
        '
        'chkAllowScanReadOnlyFile
        '
        Me.chkAllowScanReadOnlyFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAllowScanReadOnlyFile.Location = New System.Drawing.Point(277, 16)
        Me.chkAllowScanReadOnlyFile.Name = "chkAllowScanReadOnlyFile"
        Me.chkAllowScanReadOnlyFile.Size = New System.Drawing.Size(204, 24)
        Me.chkAllowScanReadOnlyFile.TabIndex = 3
        Me.chkAllowScanReadOnlyFile.Text = "Allow to scan ReadOnly attribute files"
        '
        'chkAllowScanSysFile
        '
        Me.chkAllowScanSysFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAllowScanSysFile.Location = New System.Drawing.Point(40, 17)
        Me.chkAllowScanSysFile.Name = "chkAllowScanSysFile"
        Me.chkAllowScanSysFile.Size = New System.Drawing.Size(193, 24)
        Me.chkAllowScanSysFile.TabIndex = 2
        Me.chkAllowScanSysFile.Text = "Allow to scan System attribute files"
        '
        'BtnReturn
        '
        Me.BtnReturn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnReturn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnReturn.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnReturn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnReturn.Location = New System.Drawing.Point(438, 377)
        Me.BtnReturn.Name = "BtnReturn"
        Me.BtnReturn.Size = New System.Drawing.Size(92, 23)
        Me.BtnReturn.TabIndex = 11
        Me.BtnReturn.Text = "Return"
        '
        'frmClearFileSet
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(549, 408)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmClearFileSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Set scanning options"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnSaveToDisk As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAllowScanReadOnlyFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowScanSysFile As System.Windows.Forms.CheckBox
    Friend WithEvents BtnReturn As System.Windows.Forms.Button
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents picMoveDir As System.Windows.Forms.PictureBox
    Friend WithEvents txtMoveDir As System.Windows.Forms.TextBox
    Friend WithEvents radMovedir As System.Windows.Forms.RadioButton
    Friend WithEvents radDel As System.Windows.Forms.RadioButton
    Friend WithEvents radMoveToRecyle As System.Windows.Forms.RadioButton
    Friend WithEvents btnAdvoidOther As System.Windows.Forms.Button
    Friend WithEvents BtnOtherSelect As System.Windows.Forms.Button
    Friend WithEvents clbOtherSet As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnRecommend As System.Windows.Forms.Button
    Friend WithEvents BtnDel As System.Windows.Forms.Button
    Friend WithEvents BtnAddItem As System.Windows.Forms.Button
    Friend WithEvents BtnSelect As System.Windows.Forms.Button
    Friend WithEvents livFileType As System.Windows.Forms.ListView
    Friend WithEvents CHFileType As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHExplain As System.Windows.Forms.ColumnHeader
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
