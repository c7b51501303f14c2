Imports LORVARA
Imports Microsoft.Win32
Imports AppletEngine
Imports System.ServiceProcess
Partial Public Class frmSysPerSet
    Inherits System.Windows.Forms.Form

#Region " Windows ·þÎñ´úÂë "

    ''' <summary>
    ''' The order matters: the two helper objects are assigned before initfrm is called, so initfrm
    ''' sees live instances instead of Nothing. Each new form gets its own pair of objects, so two
    ''' open copies of this form share no state through them.
    ''' </summary>
    Public Sub New()
        ' Runs the Form base constructor before any control or helper object of this class exists,
        ' so nothing here can use the form's controls yet.
        MyBase.New()
        InitializeComponent()
        ' Created after InitializeComponent, so the controls exist by the time this object is
        ' built and initfrm later runs.
        ObjMyClsPersonalSet = New MyCls.MyClsPersonalSet
        ObjMyClsOEM = New MyCls.MyClsOEM
        ' Runs last, once both helper objects have been assigned.
        initfrm()
    End Sub

    ''' <summary>
    ''' Private, unlike the control fields below, so only this class can reach this container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend exposes the control to the whole assembly. WithEvents lets a Handles clause anywhere
    ''' in the partial class wire this button's Click to a method without an explicit AddHandler
    ''' call.
    ''' </summary>
    Friend WithEvents BtnNotifySave As System.Windows.Forms.Button
    Friend WithEvents BtnSaveDM As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The order in which these fields are declared has no effect on tab order. TabPage5 and
    ''' TabPage6 are declared far below TabPage1 to TabPage4, yet the tabs appear in the order they
    ''' are added to this control's TabPages collection.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A single ToolTip component can hold a tip for any number of controls through SetToolTip, so
    ''' it needs no per-control field.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnBgDefault As System.Windows.Forms.Button
    Friend WithEvents btnFindOEMPic As System.Windows.Forms.Button
    Friend WithEvents btnRePerSet As System.Windows.Forms.Button
    Friend WithEvents btnRecNotifySave As System.Windows.Forms.Button
    Friend WithEvents btnRestoreDM As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnSaveLgWp As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndex is -1 while no item is chosen, so code that indexes its Items with
    ''' SelectedIndex must first check for that case.
    ''' </summary>
    Friend WithEvents cboWheelScrollLines As System.Windows.Forms.ComboBox
    Friend WithEvents chkBeep As System.Windows.Forms.CheckBox
    Friend WithEvents chkCaretWidth As System.Windows.Forms.CheckBox
    Friend WithEvents chkEventLog As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinAnimate As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoLowDiskSpaceChecks As System.Windows.Forms.CheckBox
    Friend WithEvents chkSFCDisable As System.Windows.Forms.CheckBox
    Friend WithEvents chkSmoothScroll As System.Windows.Forms.CheckBox
    Friend WithEvents chkWheelScrollLines As System.Windows.Forms.CheckBox
    Friend WithEvents gbPerSet As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Images are looked up by index or key, and an index at or past Images.Count shows no image.
    ''' </summary>
    Friend WithEvents ilTab As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Assigning a Value outside Minimum..Maximum in code throws ArgumentOutOfRangeException rather
    ''' than clamping, so a stored number must be limited before it is placed here.
    ''' </summary>
    Friend WithEvents nudCaretWidth As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' CInt on the Decimal Value rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4; integer
    ''' Minimum, Maximum and Increment keep the value whole and avoid that case.
    ''' </summary>
    Friend WithEvents nudWheelScrollLines As System.Windows.Forms.NumericUpDown
    Friend WithEvents picCaretWidth As System.Windows.Forms.PictureBox
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents picOpenSetupPath As System.Windows.Forms.PictureBox
    Friend WithEvents txtComputerName As System.Windows.Forms.TextBox
    Friend WithEvents txtOSBuildNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtOSVer As System.Windows.Forms.TextBox
    Friend WithEvents txtProductId As System.Windows.Forms.TextBox
    Friend WithEvents txtRegisteredOrganization As System.Windows.Forms.TextBox
    Friend WithEvents txtRegisteredOwner As System.Windows.Forms.TextBox
    Friend WithEvents txtSourcePath As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Each control field is WithEvents, so any Handles clause binds to whatever instance the field
    ''' currently holds. Assigning a new control to one of these fields moves its handlers to the
    ''' new control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents picOEM As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents lblManufacturer As System.Windows.Forms.Label
    Friend WithEvents txtManufacturer As System.Windows.Forms.TextBox
    Friend WithEvents txtSupportInfo As System.Windows.Forms.TextBox
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents btnRecOEM As System.Windows.Forms.Button
    Friend WithEvents btnSaveOEM As System.Windows.Forms.Button
    ''' <summary>
    ''' The dialogs are kept as fields rather than locals, so each keeps its last selection (file
    ''' name, folder or colour) between showings of the same form instance.
    ''' </summary>
    Friend WithEvents OFDOEM As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Kept as a field, so SelectedPath keeps the last chosen folder. It changes only when
    ''' ShowDialog returns DialogResult.OK, and a cancel leaves the earlier path in place.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents chkStart_ScrollPrograms As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkNoSaveSettings As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoChangingWallPaper As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoDispCPL As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoDesktop As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoDesktopCleanupWizard As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoIsShortcut As System.Windows.Forms.CheckBox
    Friend WithEvents chkDesktopProcess As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaintDesktopVersion As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each item's ImageIndex points into whichever ImageList is assigned as this view's
    ''' SmallImageList or LargeImageList, and an index outside that list draws no icon.
    ''' </summary>
    Friend WithEvents livStartMenu As System.Windows.Forms.ListView
    Friend WithEvents chkNoChangeStartMenu As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoUserNameInStartMenu As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoStartMenuMFUprogramsList As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisablePersonalDirChange As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A column header shows only while its ListView is in Details view, and it takes effect only
    ''' once it has been added to that view's Columns collection.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkShowInfoTip As System.Windows.Forms.CheckBox
    Friend WithEvents chkLink As System.Windows.Forms.CheckBox
    Friend WithEvents btnRestoreDesktop As System.Windows.Forms.Button
    Friend WithEvents btnSaveDesktop As System.Windows.Forms.Button
    ''' <summary>
    ''' A second image list, separate from the tab images, so the list view's indices count from
    ''' zero in their own list.
    ''' </summary>
    Friend WithEvents ilSM As System.Windows.Forms.ImageList
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkShowDriveLettersFirst As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Kept apart from the check box of the same name, so one holds whether the setting is on and
    ''' the other which choice applies. SelectedIndex stays -1 until an item is picked.
    ''' </summary>
    Friend WithEvents cbShowDriveLettersFirst As System.Windows.Forms.ComboBox
    Friend WithEvents chkAutoRefurbishWindow As System.Windows.Forms.CheckBox
    Friend WithEvents chkAppendCompletion As System.Windows.Forms.CheckBox
    Friend WithEvents chkPersistBrowsers As System.Windows.Forms.CheckBox
    Friend WithEvents chkShellNoRoam As System.Windows.Forms.CheckBox
    Friend WithEvents btnHotTracking As System.Windows.Forms.Button
    Friend WithEvents btnEncryptCol As System.Windows.Forms.Button
    Friend WithEvents btnCompressCol As System.Windows.Forms.Button
    ''' <summary>
    ''' Color returns the last colour the user accepted. When ShowDialog returns Cancel the property
    ''' keeps its earlier colour, so a caller must check for DialogResult.OK before reading it.
    ''' </summary>
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents picLine2 As System.Windows.Forms.PictureBox
    Friend WithEvents picLine3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRestoreExplore As System.Windows.Forms.Button
    Friend WithEvents btnSaveExplore As System.Windows.Forms.Button
    Friend WithEvents picMyXP3 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyXP4 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyXP5 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyXP2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Labels raise no change events of their own, so a shown colour or text changes only when code
    ''' assigns it.
    ''' </summary>
    Friend WithEvents lblEncryptCol As System.Windows.Forms.Label
    Friend WithEvents lblCompressCol As System.Windows.Forms.Label
    Friend WithEvents lblHotTracking As System.Windows.Forms.Label
    Friend WithEvents chkVerboseStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkFullScreen As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal and is held between the control's Minimum and Maximum. It
    ''' needs an explicit conversion before it can be used as an integer.
    ''' </summary>
    Friend WithEvents nudThumbnailSize As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Checked is False for both Unchecked and, when ThreeState is on, Indeterminate, so code that
    ''' needs the third state must read CheckState.
    ''' </summary>
    Friend WithEvents chkThumbnailSize As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' This value is also a Decimal limited to the control's Minimum and Maximum, so it needs the
    ''' same conversion.
    ''' </summary>
    Friend WithEvents nudThumbnailQuality As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkThumbnailQuality As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Declared last, so it comes after every other control field, but event wiring and tab order
    ''' depend on the Handles clauses and on the order controls are added, not on this position.
    ''' </summary>
    Friend WithEvents chkDisableThumbnailCache As System.Windows.Forms.CheckBox
#End Region

End Class
