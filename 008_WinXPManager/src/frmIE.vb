' A Windows Forms dialog that holds one MyCls.MyClsIE instance and a few string fields, and
' declares its controls as WithEvents fields. Construction runs in a fixed order: the base form is
' built, the field initializers run, InitializeComponent creates the controls, and InitIE is
' called last. Because of that order, ObjMyClsIE and the controls already exist whenever InitIE
' runs. The string fields and ObjMyClsIE belong to each form instance and are shared by every
' member of the class. Dispose releases the components container before handing off to the base
' form.
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices.Marshal

Partial Public Class frmIE
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Declaring a control WithEvents lets methods in this class bind to its events through Handles
    ''' clauses. Assigning a new object to one of these fields moves those bindings from the old
    ''' control to the new one.
    ''' </summary>
    Friend WithEvents picToolBarBtnIcon2 As System.Windows.Forms.PictureBox
    Friend WithEvents grbIEProperty As System.Windows.Forms.GroupBox
    Friend WithEvents picOpenToolBarFile1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents picOpenToolBarFile2 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnSaveToolBarBtn As System.Windows.Forms.Button
    Friend WithEvents picLine1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkBrowseNewProcess As System.Windows.Forms.CheckBox
    Friend WithEvents BtnDelToolBarBtn As System.Windows.Forms.Button
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents picLogo1 As System.Windows.Forms.PictureBox
    Friend WithEvents ilTab As System.Windows.Forms.ImageList
    Friend WithEvents txtIEMinorVersion As System.Windows.Forms.TextBox
    Friend WithEvents chkHistory As System.Windows.Forms.CheckBox
    Friend WithEvents picLogo2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents picOpenLogoFile1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkPersistent As System.Windows.Forms.CheckBox
    Friend WithEvents chkGoogleSearch As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableImportExportFavorites As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents picOpenLogoFile2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnSaveLogo As System.Windows.Forms.Button
    Friend WithEvents BtnRecoverLogo As System.Windows.Forms.Button
    Friend WithEvents picToolBarBtnIcon1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkNoIEDownload As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CHName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkEnableAutoImageResize As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnBlockXBM As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents grbLogo As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents picBG As System.Windows.Forms.PictureBox
    Friend WithEvents btnSaveTBBG As System.Windows.Forms.Button
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents btnRestoreTBBG As System.Windows.Forms.Button
    Friend WithEvents txtLocalPage As System.Windows.Forms.TextBox
    Friend WithEvents txtIEStartPage As System.Windows.Forms.TextBox
    Friend WithEvents chkDelRatingPwd As System.Windows.Forms.CheckBox
    Friend WithEvents picIEDownLoadPath As System.Windows.Forms.PictureBox
    Friend WithEvents txtIEDownLoad As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnIEBlank As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents livAutoAddress As System.Windows.Forms.ListView
    Friend WithEvents CHAutoAddressName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblPicPath As System.Windows.Forms.Label
    Friend WithEvents CHPriority As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnDel As System.Windows.Forms.Button
    Friend WithEvents chkFavIntelliMenus As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtIETip As System.Windows.Forms.TextBox
    Friend WithEvents chkEnableBrowserExtensions As System.Windows.Forms.CheckBox
    Friend WithEvents BtnSaveDisInternetItem As System.Windows.Forms.Button
    Friend WithEvents PicOpenApp As System.Windows.Forms.PictureBox
    Friend WithEvents picMyXP3 As System.Windows.Forms.PictureBox
    Friend WithEvents CHRegValueName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHInternetItemName As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtToolBarAppName As System.Windows.Forms.TextBox
    Friend WithEvents txtToolBarBtnName As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtIEVer As System.Windows.Forms.TextBox
    Friend WithEvents livInternetItem As System.Windows.Forms.ListView
    Friend WithEvents BtnSaveIE1 As System.Windows.Forms.Button
    Friend WithEvents picMyXP2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnIENotIsInstalled As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A FolderBrowserDialog's SelectedPath holds the user's choice only when ShowDialog returns
    ''' DialogResult.OK. After Cancel, the path is left as it was.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnUnSelAllMenu As System.Windows.Forms.Button

#End Region

    ''' <summary>
    ''' The region directive only folds text in the editor. The fields below it are ordinary Friend
    ''' WithEvents controls, exactly like those inside it.
    ''' </summary>
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSelAllMenu As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents livIEMenu As System.Windows.Forms.ListView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnUnSelAllOptions As System.Windows.Forms.Button
    ''' <summary>
    ''' As with the folder dialog, FileName is meaningful only after ShowDialog returns
    ''' DialogResult.OK.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BtnSelAllOptions As System.Windows.Forms.Button
    Friend WithEvents BtnRecover2 As System.Windows.Forms.Button
    Friend WithEvents BtnSaveIE2 As System.Windows.Forms.Button
    Friend WithEvents BtnRecover1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnReInstallIE As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnUp As System.Windows.Forms.Button
    Friend WithEvents BtnDown As System.Windows.Forms.Button
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents tpProperty1 As System.Windows.Forms.TabPage
    Friend WithEvents tpOptionMenu As System.Windows.Forms.TabPage
    Friend WithEvents tpToolbar As System.Windows.Forms.TabPage
    Friend WithEvents tpIEFix As System.Windows.Forms.TabPage
    Friend WithEvents tpProperty2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents chkDisabaleWebPage As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' A VB field initializer runs inside each constructor, right after MyBase.New and before the
    ''' rest of the body. So every form instance gets its own MyClsIE before InitializeComponent and
    ''' InitIE execute.
    ''' </summary>
    Dim ObjMyClsIE As New MyCls.MyClsIE
    ''' <summary>
    ''' Both names are declared in one Dim and start as Nothing until assigned. VB's = comparison
    ''' and Len treat Nothing as an empty string, but calling a String instance method on it throws
    ''' NullReferenceException.
    ''' </summary>
    Dim strLogoFileName1 As String, strLogoFileName2 As String
    ''' <summary>
    ''' These follow the same rules as the logo names above: they are per-instance and Nothing until
    ''' first assigned.
    ''' </summary>
    Dim strToolBarBtnIconName1 As String, strToolBarBtnIconName2 As String
    ''' <summary>
    ''' picPath is Nothing until first assigned. Anything that reads it before then gets Nothing
    ''' rather than a path.
    ''' </summary>
    Dim picPath As String
    ''' <summary>
    ''' The order inside New matters. MyBase.New must come first. InitializeComponent must run
    ''' before InitIE, or any control InitIE touches would still be Nothing and throw.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        '通过不同方法获取IE的信息

        '*****************************IE*****************************
        Call InitIE()

    End Sub 'New

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, such as the one made when a form
        ' shown with ShowDialog is disposed. On the finalizer path other managed objects may
        ' already be finalized, so they are left alone.
        If disposing Then
            ' components may be Nothing if no container was ever created. This check keeps Dispose
            ' from throwing in that case.
            If Not (components Is Nothing) Then
                ' Disposing the container disposes every component that was added to it.
                components.Dispose()
            End If
        End If
        ' The base call sits outside both If blocks, so it runs on every path. That lets the form
        ' release its own window handle and child controls even when disposing is False or
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
End Class
