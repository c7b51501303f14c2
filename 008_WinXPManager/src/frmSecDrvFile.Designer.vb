<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSecDrvFile
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        InitSecDrvFile()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbDrives = New System.Windows.Forms.GroupBox
        Me.clbDrives = New System.Windows.Forms.CheckedListBox
        Me.gbDisallowRun = New System.Windows.Forms.GroupBox
        Me.lstDisallowRun = New System.Windows.Forms.ListBox
        Me.txtProgram = New System.Windows.Forms.TextBox
        Me.btnAddProgram = New System.Windows.Forms.Button
        Me.btnDelProgram = New System.Windows.Forms.Button
        Me.BtnSaveSecDrvFile = New System.Windows.Forms.Button
        Me.gbDrives.SuspendLayout()
        Me.gbDisallowRun.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbDrives
        '
        Me.gbDrives.Controls.Add(Me.clbDrives)
        Me.gbDrives.Location = New System.Drawing.Point(11, 9)
        Me.gbDrives.Name = "gbDrives"
        Me.gbDrives.Size = New System.Drawing.Size(505, 130)
        Me.gbDrives.TabIndex = 0
        Me.gbDrives.TabStop = False
        Me.gbDrives.Text = "在‘我的电脑’中隐藏以下驱动器"
        '
        'clbDrives
        '
        Me.clbDrives.CheckOnClick = True
        Me.clbDrives.ColumnWidth = 60
        Me.clbDrives.Location = New System.Drawing.Point(16, 22)
        Me.clbDrives.MultiColumn = True
        Me.clbDrives.Name = "clbDrives"
        Me.clbDrives.Size = New System.Drawing.Size(473, 96)
        Me.clbDrives.TabIndex = 0
        '
        'gbDisallowRun
        '
        Me.gbDisallowRun.Controls.Add(Me.lstDisallowRun)
        Me.gbDisallowRun.Controls.Add(Me.txtProgram)
        Me.gbDisallowRun.Controls.Add(Me.btnAddProgram)
        Me.gbDisallowRun.Controls.Add(Me.btnDelProgram)
        Me.gbDisallowRun.Location = New System.Drawing.Point(11, 149)
        Me.gbDisallowRun.Name = "gbDisallowRun"
        Me.gbDisallowRun.Size = New System.Drawing.Size(505, 205)
        Me.gbDisallowRun.TabIndex = 1
        Me.gbDisallowRun.TabStop = False
        Me.gbDisallowRun.Text = "禁止运行以下程序(程序文件名,如 notepad.exe)"
        '
        'lstDisallowRun
        '
        Me.lstDisallowRun.Location = New System.Drawing.Point(16, 52)
        Me.lstDisallowRun.Name = "lstDisallowRun"
        Me.lstDisallowRun.Size = New System.Drawing.Size(473, 140)
        Me.lstDisallowRun.TabIndex = 3
        '
        'txtProgram
        '
        Me.txtProgram.Location = New System.Drawing.Point(16, 22)
        Me.txtProgram.Name = "txtProgram"
        Me.txtProgram.Size = New System.Drawing.Size(293, 21)
        Me.txtProgram.TabIndex = 0
        '
        'btnAddProgram
        '
        Me.btnAddProgram.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddProgram.Location = New System.Drawing.Point(315, 21)
        Me.btnAddProgram.Name = "btnAddProgram"
        Me.btnAddProgram.Size = New System.Drawing.Size(84, 23)
        Me.btnAddProgram.TabIndex = 1
        Me.btnAddProgram.Text = "添加"
        '
        'btnDelProgram
        '
        Me.btnDelProgram.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDelProgram.Location = New System.Drawing.Point(405, 21)
        Me.btnDelProgram.Name = "btnDelProgram"
        Me.btnDelProgram.Size = New System.Drawing.Size(84, 23)
        Me.btnDelProgram.TabIndex = 2
        Me.btnDelProgram.Text = "删除"
        '
        'BtnSaveSecDrvFile
        '
        Me.BtnSaveSecDrvFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveSecDrvFile.Location = New System.Drawing.Point(423, 367)
        Me.BtnSaveSecDrvFile.Name = "BtnSaveSecDrvFile"
        Me.BtnSaveSecDrvFile.Size = New System.Drawing.Size(87, 23)
        Me.BtnSaveSecDrvFile.TabIndex = 2
        Me.BtnSaveSecDrvFile.Text = "保存"
        '
        'frmSecDrvFile
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.Add(Me.gbDrives)
        Me.Controls.Add(Me.gbDisallowRun)
        Me.Controls.Add(Me.BtnSaveSecDrvFile)
        Me.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSecDrvFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.gbDrives.ResumeLayout(False)
        Me.gbDisallowRun.ResumeLayout(False)
        Me.gbDisallowRun.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents gbDrives As System.Windows.Forms.GroupBox
    Friend WithEvents clbDrives As System.Windows.Forms.CheckedListBox
    Friend WithEvents gbDisallowRun As System.Windows.Forms.GroupBox
    Friend WithEvents lstDisallowRun As System.Windows.Forms.ListBox
    Friend WithEvents txtProgram As System.Windows.Forms.TextBox
    Friend WithEvents btnAddProgram As System.Windows.Forms.Button
    Friend WithEvents btnDelProgram As System.Windows.Forms.Button
    Friend WithEvents BtnSaveSecDrvFile As System.Windows.Forms.Button
End Class
