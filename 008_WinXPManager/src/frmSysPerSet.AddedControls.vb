' Declares more controls of the frmSysPerSet form as Friend WithEvents fields, so other parts of
' the partial class can use them and attach handlers through Handles clauses.
Imports Microsoft.Win32


Partial Public Class frmSysPerSet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field stays Nothing until something assigns it. Because it is declared WithEvents, a
    ''' handler bound by a Handles clause is attached when a control is assigned and detached when
    ''' the field is reassigned or cleared.
    ''' </summary>
    Friend WithEvents txtDefName As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtDefCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chkMaxRecentDocs As System.Windows.Forms.CheckBox
    Friend WithEvents nudMaxRecentDocs As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkShowVolumeIcon As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents nudCoolSwitchColumns As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents nudCoolSwitchRows As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtTimeText As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboTimeFormat As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend access lets code anywhere in the same assembly read and set these controls, not only
    ''' this form.
    ''' </summary>
    Friend WithEvents chkFilterFilesWithUnknownExtensions As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseAdvancedSearchAlways As System.Windows.Forms.CheckBox
End Class
