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

    Friend WithEvents lstPictures As System.Windows.Forms.ListBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents lblInterval As System.Windows.Forms.Label
    Friend WithEvents nudInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblStyle As System.Windows.Forms.Label
    Friend WithEvents cboStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblOrigin As System.Windows.Forms.Label
    Friend WithEvents nudOriginX As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudOriginY As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkAutoRun As System.Windows.Forms.CheckBox
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents tmrChange As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lstPictures = New System.Windows.Forms.ListBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.lblInterval = New System.Windows.Forms.Label
        Me.nudInterval = New System.Windows.Forms.NumericUpDown
        Me.lblStyle = New System.Windows.Forms.Label
        Me.cboStyle = New System.Windows.Forms.ComboBox
        Me.lblOrigin = New System.Windows.Forms.Label
        Me.nudOriginX = New System.Windows.Forms.NumericUpDown
        Me.nudOriginY = New System.Windows.Forms.NumericUpDown
        Me.chkAutoRun = New System.Windows.Forms.CheckBox
        Me.btnChange = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.tmrChange = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOriginX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOriginY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstPictures
        '
        Me.lstPictures.Location = New System.Drawing.Point(8, 8)
        Me.lstPictures.Name = "lstPictures"
        Me.lstPictures.Size = New System.Drawing.Size(320, 160)
        Me.lstPictures.TabIndex = 0
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(336, 8)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "Add..."
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(336, 40)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnRemove.TabIndex = 2
        Me.btnRemove.Text = "Remove"
        '
        'lblInterval
        '
        Me.lblInterval.Location = New System.Drawing.Point(8, 180)
        Me.lblInterval.Name = "lblInterval"
        Me.lblInterval.Size = New System.Drawing.Size(120, 20)
        Me.lblInterval.Text = "Interval (minutes):"
        '
        'nudInterval
        '
        Me.nudInterval.Location = New System.Drawing.Point(136, 178)
        Me.nudInterval.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.nudInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudInterval.Name = "nudInterval"
        Me.nudInterval.Size = New System.Drawing.Size(64, 20)
        Me.nudInterval.TabIndex = 3
        Me.nudInterval.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblStyle
        '
        Me.lblStyle.Location = New System.Drawing.Point(8, 208)
        Me.lblStyle.Name = "lblStyle"
        Me.lblStyle.Size = New System.Drawing.Size(120, 20)
        Me.lblStyle.Text = "Style:"
        '
        'cboStyle
        '
        Me.cboStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStyle.Items.AddRange(New Object() {"Tiled", "Centered", "Stretched"})
        Me.cboStyle.Location = New System.Drawing.Point(136, 206)
        Me.cboStyle.Name = "cboStyle"
        Me.cboStyle.Size = New System.Drawing.Size(120, 21)
        Me.cboStyle.TabIndex = 4
        '
        'lblOrigin
        '
        Me.lblOrigin.Location = New System.Drawing.Point(8, 236)
        Me.lblOrigin.Name = "lblOrigin"
        Me.lblOrigin.Size = New System.Drawing.Size(120, 20)
        Me.lblOrigin.Text = "Origin X / Y:"
        '
        'nudOriginX
        '
        Me.nudOriginX.Location = New System.Drawing.Point(136, 234)
        Me.nudOriginX.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.nudOriginX.Name = "nudOriginX"
        Me.nudOriginX.Size = New System.Drawing.Size(64, 20)
        Me.nudOriginX.TabIndex = 5
        '
        'nudOriginY
        '
        Me.nudOriginY.Location = New System.Drawing.Point(208, 234)
        Me.nudOriginY.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.nudOriginY.Name = "nudOriginY"
        Me.nudOriginY.Size = New System.Drawing.Size(64, 20)
        Me.nudOriginY.TabIndex = 6
        '
        'chkAutoRun
        '
        Me.chkAutoRun.Location = New System.Drawing.Point(8, 264)
        Me.chkAutoRun.Name = "chkAutoRun"
        Me.chkAutoRun.Size = New System.Drawing.Size(248, 20)
        Me.chkAutoRun.TabIndex = 7
        Me.chkAutoRun.Text = "Run when Windows starts"
        '
        'btnChange
        '
        Me.btnChange.Location = New System.Drawing.Point(240, 296)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(88, 24)
        Me.btnChange.TabIndex = 8
        Me.btnChange.Text = "Change now"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(336, 296)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(88, 24)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "Exit"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "Wallpaper Changer"
        '
        'dlgOpen
        '
        Me.dlgOpen.Filter = "Pictures|*.bmp;*.jpg;*.jpeg;*.gif;*.png"
        Me.dlgOpen.Multiselect = True
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(432, 328)
        Me.Controls.Add(Me.lstPictures)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.lblInterval)
        Me.Controls.Add(Me.nudInterval)
        Me.Controls.Add(Me.lblStyle)
        Me.Controls.Add(Me.cboStyle)
        Me.Controls.Add(Me.lblOrigin)
        Me.Controls.Add(Me.nudOriginX)
        Me.Controls.Add(Me.nudOriginY)
        Me.Controls.Add(Me.chkAutoRun)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wallpaper Changer"
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOriginX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOriginY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
