<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileFolderSec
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
        InitFileFolderSec()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbFileFolder = New System.Windows.Forms.GroupBox
        Me.chkEncryptionContextMenu = New System.Windows.Forms.CheckBox
        Me.chkEfsConfiguration = New System.Windows.Forms.CheckBox
        Me.chkForceGuest = New System.Windows.Forms.CheckBox
        Me.BtnSaveFileFolderSec = New System.Windows.Forms.Button
        Me.gbFileFolder.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbFileFolder
        '
        Me.gbFileFolder.Controls.Add(Me.chkEncryptionContextMenu)
        Me.gbFileFolder.Controls.Add(Me.chkEfsConfiguration)
        Me.gbFileFolder.Controls.Add(Me.chkForceGuest)
        Me.gbFileFolder.Location = New System.Drawing.Point(11, 9)
        Me.gbFileFolder.Name = "gbFileFolder"
        Me.gbFileFolder.Size = New System.Drawing.Size(505, 110)
        Me.gbFileFolder.TabIndex = 0
        Me.gbFileFolder.TabStop = False
        Me.gbFileFolder.Text = "文件及文件夹的安全"
        '
        'chkEncryptionContextMenu
        '
        Me.chkEncryptionContextMenu.Location = New System.Drawing.Point(16, 21)
        Me.chkEncryptionContextMenu.Name = "chkEncryptionContextMenu"
        Me.chkEncryptionContextMenu.Size = New System.Drawing.Size(473, 20)
        Me.chkEncryptionContextMenu.TabIndex = 0
        Me.chkEncryptionContextMenu.Text = "在文件及文件夹的右键菜单中加入‘加密’及‘解密’"
        '
        'chkEfsConfiguration
        '
        Me.chkEfsConfiguration.Location = New System.Drawing.Point(16, 47)
        Me.chkEfsConfiguration.Name = "chkEfsConfiguration"
        Me.chkEfsConfiguration.Size = New System.Drawing.Size(473, 20)
        Me.chkEfsConfiguration.TabIndex = 1
        Me.chkEfsConfiguration.Text = "禁止用EFS加密文件及文件夹"
        '
        'chkForceGuest
        '
        Me.chkForceGuest.Location = New System.Drawing.Point(16, 73)
        Me.chkForceGuest.Name = "chkForceGuest"
        Me.chkForceGuest.Size = New System.Drawing.Size(473, 20)
        Me.chkForceGuest.TabIndex = 2
        Me.chkForceGuest.Text = "关闭简单文件共享(可设置文件及文件夹的访问权限)"
        '
        'BtnSaveFileFolderSec
        '
        Me.BtnSaveFileFolderSec.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveFileFolderSec.Location = New System.Drawing.Point(423, 367)
        Me.BtnSaveFileFolderSec.Name = "BtnSaveFileFolderSec"
        Me.BtnSaveFileFolderSec.Size = New System.Drawing.Size(87, 23)
        Me.BtnSaveFileFolderSec.TabIndex = 1
        Me.BtnSaveFileFolderSec.Text = "保存"
        '
        'frmFileFolderSec
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.Add(Me.gbFileFolder)
        Me.Controls.Add(Me.BtnSaveFileFolderSec)
        Me.Font = New System.Drawing.Font("SimSun", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmFileFolderSec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.gbFileFolder.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents gbFileFolder As System.Windows.Forms.GroupBox
    Friend WithEvents chkEncryptionContextMenu As System.Windows.Forms.CheckBox
    Friend WithEvents chkEfsConfiguration As System.Windows.Forms.CheckBox
    Friend WithEvents chkForceGuest As System.Windows.Forms.CheckBox
    Friend WithEvents BtnSaveFileFolderSec As System.Windows.Forms.Button
End Class
