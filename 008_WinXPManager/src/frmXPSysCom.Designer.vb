Partial Class frmXPSysCom
    Inherits System.Windows.Forms.Form

    Friend WithEvents livMMC As System.Windows.Forms.ListView
    Friend WithEvents TabControl1 As Crownwood.Magic.Controls.TabControl
    Friend WithEvents LivCmd As System.Windows.Forms.ListView
    Friend WithEvents TPSysCom As Crownwood.Magic.Controls.TabPage
    Friend WithEvents TPMMC As Crownwood.Magic.Controls.TabPage
    Friend WithEvents ILTabPage As System.Windows.Forms.ImageList
    Friend WithEvents livSysCom As System.Windows.Forms.ListView
    Friend WithEvents TPCMD As Crownwood.Magic.Controls.TabPage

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmXPSysCom))
        Me.TabControl1 = New Crownwood.Magic.Controls.TabControl
        Me.TPSysCom = New Crownwood.Magic.Controls.TabPage
        Me.livSysCom = New System.Windows.Forms.ListView
        Me.ILTabPage = New System.Windows.Forms.ImageList(Me.components)
        Me.TPMMC = New Crownwood.Magic.Controls.TabPage
        Me.livMMC = New System.Windows.Forms.ListView
        Me.TPCMD = New Crownwood.Magic.Controls.TabPage
        Me.LivCmd = New System.Windows.Forms.ListView
        Me.TabControl1.SuspendLayout()
        Me.TPSysCom.SuspendLayout()
        Me.TPMMC.SuspendLayout()
        Me.TPCMD.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.ButtonActiveColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.TabControl1.ButtonInactiveColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TPSysCom, Me.TPMMC, Me.TPCMD})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ForeColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(64, Byte), CType(0, Byte))
        Me.TabControl1.ImageList = Me.ILTabPage
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.PositionTop = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.SelectedTab = Me.TPSysCom
        Me.TabControl1.Size = New System.Drawing.Size(530, 428)
        Me.TabControl1.TabIndex = 3
        Me.TabControl1.TabPages.AddRange(New Crownwood.Magic.Controls.TabPage() {Me.TPSysCom, Me.TPMMC, Me.TPCMD})
        Me.TabControl1.TextColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(64, Byte), CType(0, Byte))
        Me.TabControl1.TextInactiveColor = System.Drawing.Color.DarkCyan
        '
        'TPSysCom
        '
        Me.TPSysCom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TPSysCom.Controls.AddRange(New System.Windows.Forms.Control() {Me.livSysCom})
        Me.TPSysCom.ImageIndex = 0
        Me.TPSysCom.ImageList = Me.ILTabPage
        Me.TPSysCom.Location = New System.Drawing.Point(0, 25)
        Me.TPSysCom.Name = "TPSysCom"
        Me.TPSysCom.Size = New System.Drawing.Size(530, 403)
        Me.TPSysCom.TabIndex = 3
        Me.TPSysCom.Title = "System Utilities"
        '
        'livSysCom
        '
        Me.livSysCom.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.livSysCom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livSysCom.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(134, Byte))
        Me.livSysCom.MultiSelect = False
        Me.livSysCom.Name = "livSysCom"
        Me.livSysCom.Size = New System.Drawing.Size(528, 401)
        Me.livSysCom.TabIndex = 2
        '
        'ILTabPage
        '
        Me.ILTabPage.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ILTabPage.ImageSize = New System.Drawing.Size(16, 16)
        Me.ILTabPage.ImageStream = CType(resources.GetObject("ILTabPage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ILTabPage.TransparentColor = System.Drawing.Color.Transparent
        '
        'TPMMC
        '
        Me.TPMMC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TPMMC.Controls.AddRange(New System.Windows.Forms.Control() {Me.livMMC})
        Me.TPMMC.ImageIndex = 1
        Me.TPMMC.Location = New System.Drawing.Point(0, 25)
        Me.TPMMC.Name = "TPMMC"
        Me.TPMMC.Selected = False
        Me.TPMMC.Size = New System.Drawing.Size(530, 403)
        Me.TPMMC.TabIndex = 4
        Me.TPMMC.Title = "Console"
        Me.TPMMC.Visible = False
        '
        'livMMC
        '
        Me.livMMC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.livMMC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.livMMC.MultiSelect = False
        Me.livMMC.Name = "livMMC"
        Me.livMMC.Size = New System.Drawing.Size(528, 401)
        Me.livMMC.TabIndex = 2
        '
        'TPCMD
        '
        Me.TPCMD.Controls.AddRange(New System.Windows.Forms.Control() {Me.LivCmd})
        Me.TPCMD.ImageIndex = 2
        Me.TPCMD.Location = New System.Drawing.Point(0, 25)
        Me.TPCMD.Name = "TPCMD"
        Me.TPCMD.Selected = False
        Me.TPCMD.Size = New System.Drawing.Size(530, 403)
        Me.TPCMD.TabIndex = 5
        Me.TPCMD.Title = "CMD"
        '
        'LivCmd
        '
        Me.LivCmd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LivCmd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LivCmd.Name = "LivCmd"
        Me.LivCmd.Size = New System.Drawing.Size(530, 403)
        Me.LivCmd.TabIndex = 37
        '
        'frmXPSysCom
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1})
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmXPSysCom"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TabControl1.ResumeLayout(False)
        Me.TPSysCom.ResumeLayout(False)
        Me.TPMMC.ResumeLayout(False)
        Me.TPCMD.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
