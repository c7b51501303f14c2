Partial Class frmMain
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents palShare As System.Windows.Forms.Panel
    Friend WithEvents tpNormal As System.Windows.Forms.TabPage
    Friend WithEvents tpOther As System.Windows.Forms.TabPage
    Friend WithEvents palOther As System.Windows.Forms.Panel
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.btnDel = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpNormal = New System.Windows.Forms.TabPage
        Me.palShare = New System.Windows.Forms.Panel
        Me.tpOther = New System.Windows.Forms.TabPage
        Me.palOther = New System.Windows.Forms.Panel
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnOpen = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabControl1.SuspendLayout()
        Me.tpNormal.SuspendLayout()
        Me.tpOther.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDel
        '
        Me.btnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDel.Enabled = False
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDel.Location = New System.Drawing.Point(163, 269)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(89, 23)
        Me.btnDel.TabIndex = 4
        Me.btnDel.Text = "Remove Share"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpNormal)
        Me.TabControl1.Controls.Add(Me.tpOther)
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(6, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(440, 257)
        Me.TabControl1.TabIndex = 5
        '
        'tpNormal
        '
        Me.tpNormal.Controls.Add(Me.palShare)
        Me.tpNormal.ImageIndex = 0
        Me.tpNormal.Location = New System.Drawing.Point(4, 23)
        Me.tpNormal.Name = "tpNormal"
        Me.tpNormal.Size = New System.Drawing.Size(432, 230)
        Me.tpNormal.TabIndex = 0
        Me.tpNormal.Text = "General Share"
        '
        'palShare
        '
        Me.palShare.AutoScroll = True
        Me.palShare.AutoScrollMargin = New System.Drawing.Size(2, 2)
        Me.palShare.BackColor = System.Drawing.Color.White
        Me.palShare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.palShare.Location = New System.Drawing.Point(0, 0)
        Me.palShare.Name = "palShare"
        Me.palShare.Size = New System.Drawing.Size(432, 230)
        Me.palShare.TabIndex = 4
        '
        'tpOther
        '
        Me.tpOther.Controls.Add(Me.palOther)
        Me.tpOther.ImageIndex = 1
        Me.tpOther.Location = New System.Drawing.Point(4, 23)
        Me.tpOther.Name = "tpOther"
        Me.tpOther.Size = New System.Drawing.Size(432, 230)
        Me.tpOther.TabIndex = 1
        Me.tpOther.Text = "System Share"
        '
        'palOther
        '
        Me.palOther.AutoScroll = True
        Me.palOther.BackColor = System.Drawing.Color.White
        Me.palOther.Dock = System.Windows.Forms.DockStyle.Fill
        Me.palOther.Location = New System.Drawing.Point(0, 0)
        Me.palOther.Name = "palOther"
        Me.palOther.Size = New System.Drawing.Size(432, 230)
        Me.palOther.TabIndex = 5
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnExit
        '
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExit.Location = New System.Drawing.Point(349, 269)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(90, 23)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "Exit"
        '
        'btnOpen
        '
        Me.btnOpen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpen.Enabled = False
        Me.btnOpen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpen.Location = New System.Drawing.Point(256, 269)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(89, 23)
        Me.btnOpen.TabIndex = 7
        Me.btnOpen.Text = "Open Directory"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(5, 263)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(135, 31)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'frmMain
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(450, 298)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnDel)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinXP Manager - Share Manager v1.2"
        Me.TabControl1.ResumeLayout(False)
        Me.tpNormal.ResumeLayout(False)
        Me.tpOther.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
