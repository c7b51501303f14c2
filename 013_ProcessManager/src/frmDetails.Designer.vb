Partial Class frmDetails
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    'Form Overrides dispose to clean up the component list.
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

#Region "Windows Form Designer generated code"
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cboName = New System.Windows.Forms.ComboBox
        Me.picProcess = New System.Windows.Forms.PictureBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpProcessInfo = New System.Windows.Forms.TabPage
        Me.livProcessInfo = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.tpModules = New System.Windows.Forms.TabPage
        Me.livModule = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.tpThreads = New System.Windows.Forms.TabPage
        Me.livThreads = New System.Windows.Forms.ListView
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.tpExponent = New System.Windows.Forms.TabPage
        Me.livExponent = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpProcessInfo.SuspendLayout()
        Me.tpModules.SuspendLayout()
        Me.tpThreads.SuspendLayout()
        Me.tpExponent.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.DockPadding.All = 5
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(418, 408)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboName)
        Me.GroupBox2.Controls.Add(Me.picProcess)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(10, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(400, 64)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Selected Process"
        '
        'cboName
        '
        Me.cboName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboName.Location = New System.Drawing.Point(96, 28)
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(224, 22)
        Me.cboName.TabIndex = 23
        '
        'picProcess
        '
        Me.picProcess.Location = New System.Drawing.Point(40, 22)
        Me.picProcess.Name = "picProcess"
        Me.picProcess.Size = New System.Drawing.Size(32, 32)
        Me.picProcess.TabIndex = 22
        Me.picProcess.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(9, 357)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(400, 8)
        Me.GroupBox4.TabIndex = 16
        Me.GroupBox4.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.btnClose.Location = New System.Drawing.Point(327, 376)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 15
        Me.btnClose.Text = "Close"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpProcessInfo)
        Me.TabControl1.Controls.Add(Me.tpModules)
        Me.TabControl1.Controls.Add(Me.tpThreads)
        Me.TabControl1.Controls.Add(Me.tpExponent)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.TabControl1.Location = New System.Drawing.Point(9, 76)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(401, 276)
        Me.TabControl1.TabIndex = 13
        '
        'tpProcessInfo
        '
        Me.tpProcessInfo.Controls.Add(Me.livProcessInfo)
        Me.tpProcessInfo.Location = New System.Drawing.Point(4, 22)
        Me.tpProcessInfo.Name = "tpProcessInfo"
        Me.tpProcessInfo.Size = New System.Drawing.Size(393, 250)
        Me.tpProcessInfo.TabIndex = 2
        Me.tpProcessInfo.Text = "Process Info"
        '
        'livProcessInfo
        '
        Me.livProcessInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader8})
        Me.livProcessInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livProcessInfo.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.livProcessInfo.FullRowSelect = True
        Me.livProcessInfo.Location = New System.Drawing.Point(0, 0)
        Me.livProcessInfo.Name = "livProcessInfo"
        Me.livProcessInfo.Size = New System.Drawing.Size(393, 250)
        Me.livProcessInfo.TabIndex = 13
        Me.livProcessInfo.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Item Name"
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Information"
        Me.ColumnHeader8.Width = 210
        '
        'tpModules
        '
        Me.tpModules.Controls.Add(Me.livModule)
        Me.tpModules.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(1, Byte))
        Me.tpModules.Location = New System.Drawing.Point(4, 22)
        Me.tpModules.Name = "tpModules"
        Me.tpModules.Size = New System.Drawing.Size(393, 250)
        Me.tpModules.TabIndex = 0
        Me.tpModules.Text = "Moudle Info"
        Me.tpModules.Visible = False
        '
        'livModule
        '
        Me.livModule.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7})
        Me.livModule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livModule.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.livModule.FullRowSelect = True
        Me.livModule.HideSelection = False
        Me.livModule.Location = New System.Drawing.Point(0, 0)
        Me.livModule.Name = "livModule"
        Me.livModule.Size = New System.Drawing.Size(393, 250)
        Me.livModule.TabIndex = 9
        Me.livModule.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Moudle Name"
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Moudle Path"
        Me.ColumnHeader7.Width = 260
        '
        'tpThreads
        '
        Me.tpThreads.Controls.Add(Me.livThreads)
        Me.tpThreads.Location = New System.Drawing.Point(4, 22)
        Me.tpThreads.Name = "tpThreads"
        Me.tpThreads.Size = New System.Drawing.Size(393, 250)
        Me.tpThreads.TabIndex = 3
        Me.tpThreads.Text = "Thread Info"
        Me.tpThreads.Visible = False
        '
        'livThreads
        '
        Me.livThreads.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14})
        Me.livThreads.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livThreads.FullRowSelect = True
        Me.livThreads.HideSelection = False
        Me.livThreads.Location = New System.Drawing.Point(0, 0)
        Me.livThreads.Name = "livThreads"
        Me.livThreads.Size = New System.Drawing.Size(393, 250)
        Me.livThreads.TabIndex = 11
        Me.livThreads.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Thread ID"
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Start Time"
        Me.ColumnHeader14.Width = 260
        '
        'tpExponent
        '
        Me.tpExponent.Controls.Add(Me.livExponent)
        Me.tpExponent.Location = New System.Drawing.Point(4, 22)
        Me.tpExponent.Name = "tpExponent"
        Me.tpExponent.Size = New System.Drawing.Size(393, 250)
        Me.tpExponent.TabIndex = 1
        Me.tpExponent.Text = "Exponent"
        Me.tpExponent.Visible = False
        '
        'livExponent
        '
        Me.livExponent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10})
        Me.livExponent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livExponent.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.livExponent.FullRowSelect = True
        Me.livExponent.Location = New System.Drawing.Point(0, 0)
        Me.livExponent.Name = "livExponent"
        Me.livExponent.Size = New System.Drawing.Size(393, 250)
        Me.livExponent.TabIndex = 4
        Me.livExponent.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Item Name"
        Me.ColumnHeader9.Width = 100
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Information"
        Me.ColumnHeader10.Width = 260
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'frmDetails
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(418, 408)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Details"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpProcessInfo.ResumeLayout(False)
        Me.tpModules.ResumeLayout(False)
        Me.tpThreads.ResumeLayout(False)
        Me.tpExponent.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpProcessInfo As System.Windows.Forms.TabPage
    Friend WithEvents tpModules As System.Windows.Forms.TabPage
    Friend WithEvents tpThreads As System.Windows.Forms.TabPage
    Friend WithEvents tpExponent As System.Windows.Forms.TabPage
    Friend WithEvents livExponent As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents livProcessInfo As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents livModule As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents livThreads As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboName As System.Windows.Forms.ComboBox
    Friend WithEvents picProcess As System.Windows.Forms.PictureBox

End Class
