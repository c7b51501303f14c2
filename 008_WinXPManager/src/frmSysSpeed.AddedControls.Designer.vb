Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Management
Partial Class frmSysSpeed
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnSaveVisual As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Rad16L2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rad12L2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rad6L2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rad8L2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rad4L2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rad3L2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rad2L2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rad1L2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rad512L2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rad256L2 As System.Windows.Forms.RadioButton
End Class
