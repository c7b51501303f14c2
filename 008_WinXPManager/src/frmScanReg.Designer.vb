Partial Class frmScanReg
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    Friend WithEvents clbSelectedItem As System.Windows.Forms.CheckedListBox
    Friend WithEvents BtnBackupReg As System.Windows.Forms.Button
    Friend WithEvents BtnSelAll As System.Windows.Forms.Button
    Friend WithEvents BtnStartStop As System.Windows.Forms.Button
    Friend WithEvents livScanResult As System.Windows.Forms.ListView
    Friend WithEvents CHMainKeyName As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnDel As System.Windows.Forms.Button
    Friend WithEvents CHSubKeyName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHValueName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHExplain As System.Windows.Forms.ColumnHeader
    Friend WithEvents ofdResRegistry As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ILReg As System.Windows.Forms.ImageList
    Friend WithEvents btnRestore As System.Windows.Forms.Button
    Friend WithEvents sfdBackupReg As System.Windows.Forms.SaveFileDialog
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmScanReg))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnRestore = New System.Windows.Forms.Button()
        Me.clbSelectedItem = New System.Windows.Forms.CheckedListBox()
        Me.BtnBackupReg = New System.Windows.Forms.Button()
        Me.BtnDel = New System.Windows.Forms.Button()
        Me.BtnSelAll = New System.Windows.Forms.Button()
        Me.BtnStartStop = New System.Windows.Forms.Button()
        Me.livScanResult = New System.Windows.Forms.ListView()
        Me.CHMainKeyName = New System.Windows.Forms.ColumnHeader()
        Me.CHSubKeyName = New System.Windows.Forms.ColumnHeader()
        Me.CHValueName = New System.Windows.Forms.ColumnHeader()
        Me.CHValue = New System.Windows.Forms.ColumnHeader()
        Me.CHExplain = New System.Windows.Forms.ColumnHeader()
        Me.ILReg = New System.Windows.Forms.ImageList(Me.components)
        Me.ofdResRegistry = New System.Windows.Forms.OpenFileDialog()
        Me.sfdBackupReg = New System.Windows.Forms.SaveFileDialog()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnRestore, Me.clbSelectedItem, Me.BtnBackupReg, Me.BtnDel, Me.BtnSelAll, Me.BtnStartStop, Me.livScanResult})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 428)
        Me.Panel1.TabIndex = 0
        '
        'btnRestore
        '
        Me.btnRestore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestore.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnRestore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRestore.Location = New System.Drawing.Point(414, 399)
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Size = New System.Drawing.Size(98, 23)
        Me.btnRestore.TabIndex = 6
        Me.btnRestore.Text = "Restore Backup"
        '
        'clbSelectedItem
        '
        Me.clbSelectedItem.CheckOnClick = True
        Me.clbSelectedItem.ColumnWidth = 240
        Me.clbSelectedItem.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.clbSelectedItem.Items.AddRange(New Object() {"Search invalid file and path values", "Search invalid uninstall", "Search invalid Class and file Type", "Search invalid TypeLib", "Search invalid CLSID", "Search invalid Dll file", "Search invalid message of startmenu", "Search invalid help and font", "Search unnecessary Window theme", "Search unnecessary mouse appearances"})
        Me.clbSelectedItem.Location = New System.Drawing.Point(10, 8)
        Me.clbSelectedItem.MultiColumn = True
        Me.clbSelectedItem.Name = "clbSelectedItem"
        Me.clbSelectedItem.Size = New System.Drawing.Size(509, 84)
        Me.clbSelectedItem.TabIndex = 0
        '
        'BtnBackupReg
        '
        Me.BtnBackupReg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBackupReg.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnBackupReg.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnBackupReg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnBackupReg.Location = New System.Drawing.Point(311, 399)
        Me.BtnBackupReg.Name = "BtnBackupReg"
        Me.BtnBackupReg.Size = New System.Drawing.Size(98, 23)
        Me.BtnBackupReg.TabIndex = 5
        Me.BtnBackupReg.Text = "Backup Registry"
        '
        'BtnDel
        '
        Me.BtnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDel.Enabled = False
        Me.BtnDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDel.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDel.Location = New System.Drawing.Point(190, 399)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(84, 23)
        Me.BtnDel.TabIndex = 4
        Me.BtnDel.Text = "Delete"
        '
        'BtnSelAll
        '
        Me.BtnSelAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSelAll.Enabled = False
        Me.BtnSelAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSelAll.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnSelAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSelAll.Location = New System.Drawing.Point(101, 399)
        Me.BtnSelAll.Name = "BtnSelAll"
        Me.BtnSelAll.Size = New System.Drawing.Size(84, 23)
        Me.BtnSelAll.TabIndex = 3
        Me.BtnSelAll.Text = "Select All"
        '
        'BtnStartStop
        '
        Me.BtnStartStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnStartStop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnStartStop.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnStartStop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnStartStop.Location = New System.Drawing.Point(12, 399)
        Me.BtnStartStop.Name = "BtnStartStop"
        Me.BtnStartStop.Size = New System.Drawing.Size(84, 23)
        Me.BtnStartStop.TabIndex = 2
        Me.BtnStartStop.Text = "Start Search"
        '
        'livScanResult
        '
        Me.livScanResult.CheckBoxes = True
        Me.livScanResult.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHMainKeyName, Me.CHSubKeyName, Me.CHValueName, Me.CHValue, Me.CHExplain})
        Me.livScanResult.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.livScanResult.FullRowSelect = True
        Me.livScanResult.GridLines = True
        Me.livScanResult.Location = New System.Drawing.Point(10, 99)
        Me.livScanResult.MultiSelect = False
        Me.livScanResult.Name = "livScanResult"
        Me.livScanResult.Size = New System.Drawing.Size(509, 294)
        Me.livScanResult.SmallImageList = Me.ILReg
        Me.livScanResult.TabIndex = 1
        Me.livScanResult.View = System.Windows.Forms.View.Details
        '
        'CHMainKeyName
        '
        Me.CHMainKeyName.Text = "MainKey"
        Me.CHMainKeyName.Width = 40
        '
        'CHSubKeyName
        '
        Me.CHSubKeyName.Text = "SubKey"
        Me.CHSubKeyName.Width = 130
        '
        'CHValueName
        '
        Me.CHValueName.Text = "ValueName"
        Me.CHValueName.Width = 100
        '
        'CHValue
        '
        Me.CHValue.Text = "Value"
        Me.CHValue.Width = 115
        '
        'CHExplain
        '
        Me.CHExplain.Text = "Description"
        Me.CHExplain.Width = 100
        '
        'ILReg
        '
        Me.ILReg.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ILReg.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILReg.ImageStream = CType(resources.GetObject("ILReg.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILReg.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmScanReg
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmScanReg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
