<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHardwareInfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents ilStore As System.Windows.Forms.ImageList
    Friend WithEvents ilCPU As System.Windows.Forms.ImageList
    Friend WithEvents ilAV As System.Windows.Forms.ImageList
    Friend WithEvents ilExtral As System.Windows.Forms.ImageList
    Friend WithEvents ilNet As System.Windows.Forms.ImageList
    Friend WithEvents ilTab As System.Windows.Forms.ImageList
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpCPU As System.Windows.Forms.TabPage
    Friend WithEvents tvCPU As System.Windows.Forms.TreeView
    Friend WithEvents tpStore As System.Windows.Forms.TabPage
    Friend WithEvents tvStore As System.Windows.Forms.TreeView
    Friend WithEvents tpAV As System.Windows.Forms.TabPage
    Friend WithEvents tvAV As System.Windows.Forms.TreeView
    Friend WithEvents tpNet As System.Windows.Forms.TabPage
    Friend WithEvents tvNet As System.Windows.Forms.TreeView
    Friend WithEvents tpExtral As System.Windows.Forms.TabPage
    Friend WithEvents tvExtral As System.Windows.Forms.TreeView
    Friend WithEvents picCPU As System.Windows.Forms.PictureBox
    Friend WithEvents picStore As System.Windows.Forms.PictureBox
    Friend WithEvents picAV As System.Windows.Forms.PictureBox
    Friend WithEvents picNet As System.Windows.Forms.PictureBox
    Friend WithEvents picExtral As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
