<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSystemInfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ilOS As System.Windows.Forms.ImageList
    Friend WithEvents ilComputer As System.Windows.Forms.ImageList
    Friend WithEvents ilTab As System.Windows.Forms.ImageList
    Friend WithEvents ilSummary As System.Windows.Forms.ImageList
    Friend WithEvents ilOther As System.Windows.Forms.ImageList
    Friend WithEvents ilUserAccount As System.Windows.Forms.ImageList
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpSummary As System.Windows.Forms.TabPage
    Friend WithEvents tvSummary As System.Windows.Forms.TreeView
    Friend WithEvents tpOS As System.Windows.Forms.TabPage
    Friend WithEvents tvOS As System.Windows.Forms.TreeView
    Friend WithEvents tpComputer As System.Windows.Forms.TabPage
    Friend WithEvents tvComputer As System.Windows.Forms.TreeView
    Friend WithEvents tpUserAccount As System.Windows.Forms.TabPage
    Friend WithEvents tvUserAccount As System.Windows.Forms.TreeView
    Friend WithEvents tpOther As System.Windows.Forms.TabPage
    Friend WithEvents tvOther As System.Windows.Forms.TreeView
    Friend WithEvents picSummary As System.Windows.Forms.PictureBox
    Friend WithEvents picOS As System.Windows.Forms.PictureBox
    Friend WithEvents picUserAccount As System.Windows.Forms.PictureBox
    Friend WithEvents picComputer As System.Windows.Forms.PictureBox
    Friend WithEvents picOther As System.Windows.Forms.PictureBox

End Class
