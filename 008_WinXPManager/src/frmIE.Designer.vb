Imports Microsoft.Win32
Imports System.IO
Partial Public Class frmIE
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIE))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable File/New/Window", "NoFileNew", "SOFTWARE\Policies\Microsoft\Internet Explorer\Restrictions"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte)))
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable File/Open", "NoFileOpen", "SOFTWARE\Policies\Microsoft\Internet Explorer\Restrictions"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte)))
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable File/Save As", "NoBrowserSaveAs", "SOFTWARE\Policies\Microsoft\Internet Explorer\Restrictions"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte)))
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable File/Close", "NoBrowserClose", "SOFTWARE\Policies\Microsoft\Internet Explorer\Restrictions"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte)))
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable View/Toolbars/Customize", "NoToolbarCustomize", "SOFTWARE\Microsoft\Windows\CurrentVersion\policies\Explorer"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte)))
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable View/Toolbars/Standard Buttons, Addrdss Bar, Links", "NoBandCustomize", "SOFTWARE\Microsoft\Windows\CurrentVersion\policies\Explorer"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte)))
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable View/Source", "NoViewSource", "SOFTWARE\Policies\Microsoft\Internet Explorer\Restrictions"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte)))
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable View/Full Screen", "NoTheaterMode", "SOFTWARE\Policies\Microsoft\Internet Explorer\Restrictions"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte)))
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable Favorites", "NoFavorites", "SOFTWARE\Policies\Microsoft\Internet Explorer\Restrictions"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte)))
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable Tools/Internet Options", "NoBrowserOptions", "SOFTWARE\Policies\Microsoft\Internet Explorer\Restrictions"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte)))
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable Help/Tip of the Day", "NoHelpItemTipOfTheDay", "SOFTWARE\Policies\Microsoft\Internet Explorer\Restrictions"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte)))
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable Help/For Netscape Users", "NoHelpItemNetscapeHelp", "SOFTWARE\Policies\Microsoft\Internet Explorer\Restrictions"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte)))
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable Help/Send Feedback", "NoHelpItemSendFeedback", "SOFTWARE\Policies\Microsoft\Internet Explorer\Restrictions"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte)))
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable [General] Tab", "GeneralTab"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte)))
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Home Page", "HomePage"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Temproary internet files", "Settings"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable History", "History"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Colors", "Colors"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Fonts", "Fonts"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Languages", "Languages"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Accessibility", "Accessibility"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable [Security] Tab ", "SecurityTab"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Custom Level", "SecChangeSettings"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Default Level", "SecAddSites"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable [Content] Tab", "ContentTab"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Content Advisor", "Ratings"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem27 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Certificates", "Certificates"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem28 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Personal infomation/AutoComplete/Forms", "FormSuggest"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem29 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Personal infomation/AutoComplete/User names and password on forms", "FormSuggest Passwords"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem30 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Personal infomation/AutoComplete/Prompt me to save passwords", "Wallet"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem31 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Personal infomation/My profile", "Profiles"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem32 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable [Connections] Tab", "ConnectionsTab"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem33 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Setup", "Connwiz Admin Lock"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem34 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Dial-up and VPN settings And LAN settings", "Connection Settings"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem35 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable [Programs] Tab", "ProgramsTab"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem36 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Internet programs/E-mail; Newsgroups; Internet call", "Messaging"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem37 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Internet programs/Calendar; Contact list", "CalendarContact"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem38 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Reset Web Settings", "ResetWebSettings"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem39 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable IE should check to see whether it is the default browse", "Check_If_Default"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem40 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Disable [Advanced] Tab", "AdvancedTab"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Dim ListViewItem41 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"...Disable Restore Defaults", "Advanced"}, -1, System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkEnableBrowserExtensions = New System.Windows.Forms.CheckBox
        Me.chkFavIntelliMenus = New System.Windows.Forms.CheckBox
        Me.chkBrowseNewProcess = New System.Windows.Forms.CheckBox
        Me.chkDisabaleWebPage = New System.Windows.Forms.CheckBox
        Me.chkHistory = New System.Windows.Forms.CheckBox
        Me.chkPersistent = New System.Windows.Forms.CheckBox
        Me.chkGoogleSearch = New System.Windows.Forms.CheckBox
        Me.chkDisableImportExportFavorites = New System.Windows.Forms.CheckBox
        Me.chkNoIEDownload = New System.Windows.Forms.CheckBox
        Me.chkDelRatingPwd = New System.Windows.Forms.CheckBox
        Me.chkEnableAutoImageResize = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpProperty1 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.BtnDel = New System.Windows.Forms.Button
        Me.BtnAdd = New System.Windows.Forms.Button
        Me.BtnDown = New System.Windows.Forms.Button
        Me.BtnUp = New System.Windows.Forms.Button
        Me.livAutoAddress = New System.Windows.Forms.ListView
        Me.CHAutoAddressName = New System.Windows.Forms.ColumnHeader
        Me.CHPriority = New System.Windows.Forms.ColumnHeader
        Me.Label15 = New System.Windows.Forms.Label
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.BtnRecover1 = New System.Windows.Forms.Button
        Me.BtnSaveIE1 = New System.Windows.Forms.Button
        Me.grbIEProperty = New System.Windows.Forms.GroupBox
        Me.btnIEBlank = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.picIEDownLoadPath = New System.Windows.Forms.PictureBox
        Me.txtIEDownLoad = New System.Windows.Forms.TextBox
        Me.txtIEMinorVersion = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtLocalPage = New System.Windows.Forms.TextBox
        Me.txtIEStartPage = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtIETip = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtIEVer = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.tpProperty2 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.picLine1 = New System.Windows.Forms.PictureBox
        Me.picMyXP2 = New System.Windows.Forms.PictureBox
        Me.BtnRecover2 = New System.Windows.Forms.Button
        Me.BtnSaveIE2 = New System.Windows.Forms.Button
        Me.tpOptionMenu = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnSelAllMenu = New System.Windows.Forms.Button
        Me.btnUnSelAllMenu = New System.Windows.Forms.Button
        Me.livIEMenu = New System.Windows.Forms.ListView
        Me.CHName = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.livInternetItem = New System.Windows.Forms.ListView
        Me.CHInternetItemName = New System.Windows.Forms.ColumnHeader
        Me.CHRegValueName = New System.Windows.Forms.ColumnHeader
        Me.BtnSelAllOptions = New System.Windows.Forms.Button
        Me.btnUnSelAllOptions = New System.Windows.Forms.Button
        Me.picMyXP3 = New System.Windows.Forms.PictureBox
        Me.BtnSaveDisInternetItem = New System.Windows.Forms.Button
        Me.tpToolbar = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblPicPath = New System.Windows.Forms.Label
        Me.btnRestoreTBBG = New System.Windows.Forms.Button
        Me.btnFind = New System.Windows.Forms.Button
        Me.btnSaveTBBG = New System.Windows.Forms.Button
        Me.picBG = New System.Windows.Forms.PictureBox
        Me.grbLogo = New System.Windows.Forms.GroupBox
        Me.BtnRecoverLogo = New System.Windows.Forms.Button
        Me.BtnSaveLogo = New System.Windows.Forms.Button
        Me.picOpenLogoFile2 = New System.Windows.Forms.PictureBox
        Me.picOpenLogoFile1 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.picLogo2 = New System.Windows.Forms.PictureBox
        Me.picLogo1 = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.BtnDelToolBarBtn = New System.Windows.Forms.Button
        Me.BtnSaveToolBarBtn = New System.Windows.Forms.Button
        Me.picOpenToolBarFile2 = New System.Windows.Forms.PictureBox
        Me.picOpenToolBarFile1 = New System.Windows.Forms.PictureBox
        Me.picToolBarBtnIcon2 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.picToolBarBtnIcon1 = New System.Windows.Forms.PictureBox
        Me.PicOpenApp = New System.Windows.Forms.PictureBox
        Me.txtToolBarAppName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtToolBarBtnName = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tpIEFix = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.btnBlockXBM = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnReInstallIE = New System.Windows.Forms.Button
        Me.btnIENotIsInstalled = New System.Windows.Forms.Button
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.ilTab = New System.Windows.Forms.ImageList(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.TabControl1.SuspendLayout()
        Me.tpProperty1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grbIEProperty.SuspendLayout()
        Me.tpProperty2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.tpOptionMenu.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tpToolbar.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grbLogo.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tpIEFix.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ShowAlways = True
        '
        'chkEnableBrowserExtensions
        '
        Me.chkEnableBrowserExtensions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEnableBrowserExtensions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnableBrowserExtensions.Location = New System.Drawing.Point(27, 306)
        Me.chkEnableBrowserExtensions.Name = "chkEnableBrowserExtensions"
        Me.chkEnableBrowserExtensions.Size = New System.Drawing.Size(204, 19)
        Me.chkEnableBrowserExtensions.TabIndex = 119
        Me.chkEnableBrowserExtensions.Text = "Disable Add-On Toolbars and Buttons"
        Me.ToolTip1.SetToolTip(Me.chkEnableBrowserExtensions, "If you surf the web often, you may have come across various extensions to your we" & _
                "b" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "browser such as toolbars, extra link buttons, etc. Or, perhaps you have new bu" & _
                "ttons" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and t" & _
                "oolbars on Internet Explorer appear without warning, this tweak can disable them" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Re" & _
                "start to take effect).")
        '
        'chkFavIntelliMenus
        '
        Me.chkFavIntelliMenus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFavIntelliMenus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFavIntelliMenus.Location = New System.Drawing.Point(27, 219)
        Me.chkFavIntelliMenus.Name = "chkFavIntelliMenus"
        Me.chkFavIntelliMenus.Size = New System.Drawing.Size(193, 19)
        Me.chkFavIntelliMenus.TabIndex = 118
        Me.chkFavIntelliMenus.Text = "Just Show the Frequent Favorites"
        Me.ToolTip1.SetToolTip(Me.chkFavIntelliMenus, "Do you bookmark a lot of sites with IE? Your Favorites menu probably gets extreme" & _
                "ly" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "clogged. Enable this setting, IE only show the most recently" & _
                " used Favorites.")
        '
        'chkBrowseNewProcess
        '
        Me.chkBrowseNewProcess.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBrowseNewProcess.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBrowseNewProcess.Location = New System.Drawing.Point(27, 16)
        Me.chkBrowseNewProcess.Name = "chkBrowseNewProcess"
        Me.chkBrowseNewProcess.Size = New System.Drawing.Size(257, 19)
        Me.chkBrowseNewProcess.TabIndex = 117
        Me.chkBrowseNewProcess.Text = "Launch Browser Windows in a Separate Process"
        Me.ToolTip1.SetToolTip(Me.chkBrowseNewProcess, "This setting specifies whether a new process is created for each instance of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Internet Explorer " & _
                "that you start. This can prevent one instance of Explorer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from affecting other instances if " & _
                "it stops responding.")
        '
        'chkDisabaleWebPage
        '
        Me.chkDisabaleWebPage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisabaleWebPage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisabaleWebPage.Location = New System.Drawing.Point(27, 161)
        Me.chkDisabaleWebPage.Name = "chkDisabaleWebPage"
        Me.chkDisabaleWebPage.Size = New System.Drawing.Size(193, 19)
        Me.chkDisabaleWebPage.TabIndex = 104
        Me.chkDisabaleWebPage.Text = "Disable IE to browse Web page"
        Me.ToolTip1.SetToolTip(Me.chkDisabaleWebPage, "Enable this feature, you are able to restrict access to the Web Page when using" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Internet Explore" & _
                "r and other Microsoft compatible products such as Office.")
        '
        'chkHistory
        '
        Me.chkHistory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkHistory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHistory.Location = New System.Drawing.Point(27, 277)
        Me.chkHistory.Name = "chkHistory"
        Me.chkHistory.Size = New System.Drawing.Size(192, 19)
        Me.chkHistory.TabIndex = 110
        Me.chkHistory.Text = "Prevent IE history being removed"
        Me.ToolTip1.SetToolTip(Me.chkHistory, "Enable this setting, the IE history can not be deleted.")
        '
        'chkPersistent
        '
        Me.chkPersistent.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPersistent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPersistent.Location = New System.Drawing.Point(27, 132)
        Me.chkPersistent.Name = "chkPersistent"
        Me.chkPersistent.Size = New System.Drawing.Size(211, 19)
        Me.chkPersistent.TabIndex = 109
        Me.chkPersistent.Text = "Automatically clear IE cache on close"
        Me.ToolTip1.SetToolTip(Me.chkPersistent, "When close an IE window, this feature automatically deletes the cache files creat" & _
                "ed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "by this IE window. It will save disk space, but will slow down yo" & _
                "ur next visit to the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "same page.")
        '
        'chkGoogleSearch
        '
        Me.chkGoogleSearch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkGoogleSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGoogleSearch.Location = New System.Drawing.Point(27, 190)
        Me.chkGoogleSearch.Name = "chkGoogleSearch"
        Me.chkGoogleSearch.Size = New System.Drawing.Size(193, 19)
        Me.chkGoogleSearch.TabIndex = 105
        Me.chkGoogleSearch.Text = "Specify Google as IE search engine"
        Me.ToolTip1.SetToolTip(Me.chkGoogleSearch, "Normally when you click Search button on the Internet Explorer Toolbar, IE will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "open searching window i" & _
                "n left border using Microsoft MSN search engine. This" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tweak can specify the more efficient" & _
                " Google as search engine.")
        '
        'chkDisableImportExportFavorites
        '
        Me.chkDisableImportExportFavorites.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDisableImportExportFavorites.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableImportExportFavorites.Location = New System.Drawing.Point(27, 103)
        Me.chkDisableImportExportFavorites.Name = "chkDisableImportExportFavorites"
        Me.chkDisableImportExportFavorites.Size = New System.Drawing.Size(227, 19)
        Me.chkDisableImportExportFavorites.TabIndex = 108
        Me.chkDisableImportExportFavorites.Text = "Disable importing and exporting Favorites"
        Me.ToolTip1.SetToolTip(Me.chkDisableImportExportFavorites, "This feature disables the import and export of favorite items in Internet Explor" & _
                "er.")
        '
        'chkNoIEDownload
        '
        Me.chkNoIEDownload.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoIEDownload.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoIEDownload.Location = New System.Drawing.Point(27, 45)
        Me.chkNoIEDownload.Name = "chkNoIEDownload"
        Me.chkNoIEDownload.Size = New System.Drawing.Size(230, 19)
        Me.chkNoIEDownload.TabIndex = 106
        Me.chkNoIEDownload.Text = "Disable file download in Internet Explorer"
        Me.ToolTip1.SetToolTip(Me.chkNoIEDownload, "This setting allows you to restrict the ability to download files using Internet " & _
                "Explorer.")
        '
        'chkDelRatingPwd
        '
        Me.chkDelRatingPwd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDelRatingPwd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDelRatingPwd.Location = New System.Drawing.Point(27, 74)
        Me.chkDelRatingPwd.Name = "chkDelRatingPwd"
        Me.chkDelRatingPwd.Size = New System.Drawing.Size(270, 19)
        Me.chkDelRatingPwd.TabIndex = 107
        Me.chkDelRatingPwd.Text = "Remove the content advisor and ratings password"
        Me.ToolTip1.SetToolTip(Me.chkDelRatingPwd, "If you've forgotten the Internet Explorer content advisor password and want to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "change the ratings se" & _
                "ttings then follow these instructions to change the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "settings back to their defaults.")
        '
        'chkEnableAutoImageResize
        '
        Me.chkEnableAutoImageResize.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEnableAutoImageResize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnableAutoImageResize.Location = New System.Drawing.Point(27, 248)
        Me.chkEnableAutoImageResize.Name = "chkEnableAutoImageResize"
        Me.chkEnableAutoImageResize.Size = New System.Drawing.Size(165, 19)
        Me.chkEnableAutoImageResize.TabIndex = 124
        Me.chkEnableAutoImageResize.Text = "Stop Images From Resizing"
        Me.ToolTip1.SetToolTip(Me.chkEnableAutoImageResize, "IE automatically resizes images that would be too big to see on your monitor at" & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "once. This helps prevent the use of the horizontal scroll bar tha" & _
                "t would normally" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be required to view the whole image. While some like th" & _
                "is automatically occurring," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "others would rather see the entire image. This" & _
                " tweak will turn this feature off.")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpProperty1)
        Me.TabControl1.Controls.Add(Me.tpProperty2)
        Me.TabControl1.Controls.Add(Me.tpOptionMenu)
        Me.TabControl1.Controls.Add(Me.tpToolbar)
        Me.TabControl1.Controls.Add(Me.tpIEFix)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ilTab
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(530, 428)
        Me.TabControl1.TabIndex = 0
        '
        'tpProperty1
        '
        Me.tpProperty1.Controls.Add(Me.Panel1)
        Me.tpProperty1.ImageIndex = 0
        Me.tpProperty1.Location = New System.Drawing.Point(4, 27)
        Me.tpProperty1.Name = "tpProperty1"
        Me.tpProperty1.Size = New System.Drawing.Size(522, 397)
        Me.tpProperty1.TabIndex = 0
        Me.tpProperty1.Text = "IE Properties 1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.picMyXP1)
        Me.Panel1.Controls.Add(Me.BtnRecover1)
        Me.Panel1.Controls.Add(Me.BtnSaveIE1)
        Me.Panel1.Controls.Add(Me.grbIEProperty)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(522, 397)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox5)
        Me.GroupBox2.Controls.Add(Me.BtnDel)
        Me.GroupBox2.Controls.Add(Me.BtnAdd)
        Me.GroupBox2.Controls.Add(Me.BtnDown)
        Me.GroupBox2.Controls.Add(Me.BtnUp)
        Me.GroupBox2.Controls.Add(Me.livAutoAddress)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 157)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(506, 204)
        Me.GroupBox2.TabIndex = 101
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Domain Match"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(16, 23)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 49
        Me.PictureBox5.TabStop = False
        '
        'BtnDel
        '
        Me.BtnDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDel.Enabled = False
        Me.BtnDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDel.Location = New System.Drawing.Point(409, 170)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(84, 23)
        Me.BtnDel.TabIndex = 36
        Me.BtnDel.Text = "Delete"
        '
        'BtnAdd
        '
        Me.BtnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAdd.Location = New System.Drawing.Point(409, 147)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(84, 23)
        Me.BtnAdd.TabIndex = 35
        Me.BtnAdd.Text = "Add"
        '
        'BtnDown
        '
        Me.BtnDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDown.Enabled = False
        Me.BtnDown.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDown.Location = New System.Drawing.Point(409, 112)
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.Size = New System.Drawing.Size(84, 23)
        Me.BtnDown.TabIndex = 34
        Me.BtnDown.Text = "Down"
        '
        'BtnUp
        '
        Me.BtnUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnUp.Enabled = False
        Me.BtnUp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnUp.Location = New System.Drawing.Point(409, 88)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(84, 23)
        Me.BtnUp.TabIndex = 33
        Me.BtnUp.Text = "Up"
        '
        'livAutoAddress
        '
        Me.livAutoAddress.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHAutoAddressName, Me.CHPriority})
        Me.livAutoAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.livAutoAddress.FullRowSelect = True
        Me.livAutoAddress.GridLines = True
        Me.livAutoAddress.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.livAutoAddress.Location = New System.Drawing.Point(13, 83)
        Me.livAutoAddress.MultiSelect = False
        Me.livAutoAddress.Name = "livAutoAddress"
        Me.livAutoAddress.Size = New System.Drawing.Size(377, 114)
        Me.livAutoAddress.TabIndex = 32
        Me.livAutoAddress.View = System.Windows.Forms.View.Details
        '
        'CHAutoAddressName
        '
        Me.CHAutoAddressName.Text = "URL Template"
        Me.CHAutoAddressName.Width = 200
        '
        'CHPriority
        '
        Me.CHPriority.Text = "Priority(Up for High)"
        Me.CHPriority.Width = 130
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(59, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(437, 56)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "The Internet Explorer partial address feature, scans common domains for a match t" & _
            "o a keyword entered in the Address bar. The feature is limited by default to sea" & _
            "rching only .COM, .NET, .ORG and .EDU domains. This tip allows you to add new do" & _
            "mains and modify their priorities."
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(22, 364)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 26)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 100
        Me.picMyXP1.TabStop = False
        '
        'BtnRecover1
        '
        Me.BtnRecover1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRecover1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnRecover1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRecover1.Location = New System.Drawing.Point(331, 366)
        Me.BtnRecover1.Name = "BtnRecover1"
        Me.BtnRecover1.Size = New System.Drawing.Size(78, 23)
        Me.BtnRecover1.TabIndex = 96
        Me.BtnRecover1.Text = "Restore"
        '
        'BtnSaveIE1
        '
        Me.BtnSaveIE1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveIE1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveIE1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveIE1.Location = New System.Drawing.Point(419, 366)
        Me.BtnSaveIE1.Name = "BtnSaveIE1"
        Me.BtnSaveIE1.Size = New System.Drawing.Size(78, 23)
        Me.BtnSaveIE1.TabIndex = 97
        Me.BtnSaveIE1.Text = "Save"
        '
        'grbIEProperty
        '
        Me.grbIEProperty.Controls.Add(Me.btnIEBlank)
        Me.grbIEProperty.Controls.Add(Me.Label14)
        Me.grbIEProperty.Controls.Add(Me.picIEDownLoadPath)
        Me.grbIEProperty.Controls.Add(Me.txtIEDownLoad)
        Me.grbIEProperty.Controls.Add(Me.txtIEMinorVersion)
        Me.grbIEProperty.Controls.Add(Me.Label12)
        Me.grbIEProperty.Controls.Add(Me.Label16)
        Me.grbIEProperty.Controls.Add(Me.txtLocalPage)
        Me.grbIEProperty.Controls.Add(Me.txtIEStartPage)
        Me.grbIEProperty.Controls.Add(Me.Label11)
        Me.grbIEProperty.Controls.Add(Me.txtIETip)
        Me.grbIEProperty.Controls.Add(Me.Label10)
        Me.grbIEProperty.Controls.Add(Me.txtIEVer)
        Me.grbIEProperty.Controls.Add(Me.Label13)
        Me.grbIEProperty.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grbIEProperty.Location = New System.Drawing.Point(8, 4)
        Me.grbIEProperty.Name = "grbIEProperty"
        Me.grbIEProperty.Size = New System.Drawing.Size(505, 149)
        Me.grbIEProperty.TabIndex = 83
        Me.grbIEProperty.TabStop = False
        Me.grbIEProperty.Text = "Set the Properties of Internet Explorer"
        '
        'btnIEBlank
        '
        Me.btnIEBlank.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIEBlank.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnIEBlank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnIEBlank.Location = New System.Drawing.Point(408, 68)
        Me.btnIEBlank.Name = "btnIEBlank"
        Me.btnIEBlank.Size = New System.Drawing.Size(60, 23)
        Me.btnIEBlank.TabIndex = 121
        Me.btnIEBlank.Text = "Blank"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 122)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 17)
        Me.Label14.TabIndex = 120
        Me.Label14.Text = "Download Dir "
        '
        'picIEDownLoadPath
        '
        Me.picIEDownLoadPath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picIEDownLoadPath.Location = New System.Drawing.Point(447, 121)
        Me.picIEDownLoadPath.Name = "picIEDownLoadPath"
        Me.picIEDownLoadPath.Size = New System.Drawing.Size(19, 17)
        Me.picIEDownLoadPath.TabIndex = 119
        Me.picIEDownLoadPath.TabStop = False
        '
        'txtIEDownLoad
        '
        Me.txtIEDownLoad.Location = New System.Drawing.Point(93, 119)
        Me.txtIEDownLoad.Name = "txtIEDownLoad"
        Me.txtIEDownLoad.Size = New System.Drawing.Size(346, 21)
        Me.txtIEDownLoad.TabIndex = 118
        Me.txtIEDownLoad.Text = ""
        '
        'txtIEMinorVersion
        '
        Me.txtIEMinorVersion.Location = New System.Drawing.Point(365, 19)
        Me.txtIEMinorVersion.Name = "txtIEMinorVersion"
        Me.txtIEMinorVersion.Size = New System.Drawing.Size(107, 21)
        Me.txtIEMinorVersion.TabIndex = 4
        Me.txtIEMinorVersion.Text = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(281, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 17)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Update Version"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(27, 95)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 17)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "Local Page"
        '
        'txtLocalPage
        '
        Me.txtLocalPage.Location = New System.Drawing.Point(93, 94)
        Me.txtLocalPage.Name = "txtLocalPage"
        Me.txtLocalPage.Size = New System.Drawing.Size(377, 21)
        Me.txtLocalPage.TabIndex = 10
        Me.txtLocalPage.Text = ""
        '
        'txtIEStartPage
        '
        Me.txtIEStartPage.Location = New System.Drawing.Point(93, 69)
        Me.txtIEStartPage.Name = "txtIEStartPage"
        Me.txtIEStartPage.Size = New System.Drawing.Size(309, 21)
        Me.txtIEStartPage.TabIndex = 8
        Me.txtIEStartPage.Text = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(29, 71)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 17)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Start Page"
        '
        'txtIETip
        '
        Me.txtIETip.Location = New System.Drawing.Point(93, 44)
        Me.txtIETip.Name = "txtIETip"
        Me.txtIETip.Size = New System.Drawing.Size(377, 21)
        Me.txtIETip.TabIndex = 6
        Me.txtIETip.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 17)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Window Title"
        '
        'txtIEVer
        '
        Me.txtIEVer.Location = New System.Drawing.Point(93, 19)
        Me.txtIEVer.Name = "txtIEVer"
        Me.txtIEVer.Size = New System.Drawing.Size(163, 21)
        Me.txtIEVer.TabIndex = 2
        Me.txtIEVer.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(44, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 17)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Version"
        '
        'tpProperty2
        '
        Me.tpProperty2.Controls.Add(Me.Panel5)
        Me.tpProperty2.ImageIndex = 0
        Me.tpProperty2.Location = New System.Drawing.Point(4, 27)
        Me.tpProperty2.Name = "tpProperty2"
        Me.tpProperty2.Size = New System.Drawing.Size(522, 397)
        Me.tpProperty2.TabIndex = 4
        Me.tpProperty2.Text = "IE Properties 2"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.chkEnableAutoImageResize)
        Me.Panel5.Controls.Add(Me.picLine1)
        Me.Panel5.Controls.Add(Me.picMyXP2)
        Me.Panel5.Controls.Add(Me.BtnRecover2)
        Me.Panel5.Controls.Add(Me.BtnSaveIE2)
        Me.Panel5.Controls.Add(Me.chkEnableBrowserExtensions)
        Me.Panel5.Controls.Add(Me.chkFavIntelliMenus)
        Me.Panel5.Controls.Add(Me.chkBrowseNewProcess)
        Me.Panel5.Controls.Add(Me.chkDisabaleWebPage)
        Me.Panel5.Controls.Add(Me.chkHistory)
        Me.Panel5.Controls.Add(Me.chkPersistent)
        Me.Panel5.Controls.Add(Me.chkGoogleSearch)
        Me.Panel5.Controls.Add(Me.chkDisableImportExportFavorites)
        Me.Panel5.Controls.Add(Me.chkNoIEDownload)
        Me.Panel5.Controls.Add(Me.chkDelRatingPwd)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(522, 397)
        Me.Panel5.TabIndex = 0
        '
        'picLine1
        '
        Me.picLine1.Location = New System.Drawing.Point(20, 360)
        Me.picLine1.Name = "picLine1"
        Me.picLine1.Size = New System.Drawing.Size(485, 2)
        Me.picLine1.TabIndex = 123
        Me.picLine1.TabStop = False
        '
        'picMyXP2
        '
        Me.picMyXP2.Location = New System.Drawing.Point(22, 364)
        Me.picMyXP2.Name = "picMyXP2"
        Me.picMyXP2.Size = New System.Drawing.Size(127, 26)
        Me.picMyXP2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP2.TabIndex = 122
        Me.picMyXP2.TabStop = False
        '
        'BtnRecover2
        '
        Me.BtnRecover2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRecover2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnRecover2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRecover2.Location = New System.Drawing.Point(329, 367)
        Me.BtnRecover2.Name = "BtnRecover2"
        Me.BtnRecover2.Size = New System.Drawing.Size(78, 23)
        Me.BtnRecover2.TabIndex = 120
        Me.BtnRecover2.Text = "Restore"
        '
        'BtnSaveIE2
        '
        Me.BtnSaveIE2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveIE2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveIE2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveIE2.Location = New System.Drawing.Point(417, 367)
        Me.BtnSaveIE2.Name = "BtnSaveIE2"
        Me.BtnSaveIE2.Size = New System.Drawing.Size(78, 23)
        Me.BtnSaveIE2.TabIndex = 121
        Me.BtnSaveIE2.Text = "Save"
        '
        'tpOptionMenu
        '
        Me.tpOptionMenu.Controls.Add(Me.Panel2)
        Me.tpOptionMenu.ImageIndex = 0
        Me.tpOptionMenu.Location = New System.Drawing.Point(4, 27)
        Me.tpOptionMenu.Name = "tpOptionMenu"
        Me.tpOptionMenu.Size = New System.Drawing.Size(522, 397)
        Me.tpOptionMenu.TabIndex = 1
        Me.tpOptionMenu.Text = "Options and Menu"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.picMyXP3)
        Me.Panel2.Controls.Add(Me.BtnSaveDisInternetItem)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(522, 397)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PictureBox2)
        Me.GroupBox5.Controls.Add(Me.btnSelAllMenu)
        Me.GroupBox5.Controls.Add(Me.btnUnSelAllMenu)
        Me.GroupBox5.Controls.Add(Me.livIEMenu)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Location = New System.Drawing.Point(11, 191)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(503, 171)
        Me.GroupBox5.TabIndex = 50
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "IE Menu"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(19, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 52
        Me.PictureBox2.TabStop = False
        '
        'btnSelAllMenu
        '
        Me.btnSelAllMenu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelAllMenu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSelAllMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSelAllMenu.Location = New System.Drawing.Point(408, 107)
        Me.btnSelAllMenu.Name = "btnSelAllMenu"
        Me.btnSelAllMenu.Size = New System.Drawing.Size(78, 23)
        Me.btnSelAllMenu.TabIndex = 50
        Me.btnSelAllMenu.Text = "Select All"
        '
        'btnUnSelAllMenu
        '
        Me.btnUnSelAllMenu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUnSelAllMenu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUnSelAllMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUnSelAllMenu.Location = New System.Drawing.Point(408, 138)
        Me.btnUnSelAllMenu.Name = "btnUnSelAllMenu"
        Me.btnUnSelAllMenu.Size = New System.Drawing.Size(78, 23)
        Me.btnUnSelAllMenu.TabIndex = 51
        Me.btnUnSelAllMenu.Text = "UnSelect All"
        '
        'livIEMenu
        '
        Me.livIEMenu.CheckBoxes = True
        Me.livIEMenu.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHName, Me.ColumnHeader1, Me.ColumnHeader2})
        Me.livIEMenu.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.StateImageIndex = 0
        ListViewItem3.StateImageIndex = 0
        ListViewItem4.StateImageIndex = 0
        ListViewItem5.StateImageIndex = 0
        ListViewItem6.StateImageIndex = 0
        ListViewItem7.StateImageIndex = 0
        ListViewItem8.StateImageIndex = 0
        ListViewItem9.StateImageIndex = 0
        ListViewItem10.StateImageIndex = 0
        ListViewItem11.StateImageIndex = 0
        ListViewItem12.StateImageIndex = 0
        ListViewItem13.StateImageIndex = 0
        Me.livIEMenu.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13})
        Me.livIEMenu.Location = New System.Drawing.Point(10, 57)
        Me.livIEMenu.MultiSelect = False
        Me.livIEMenu.Name = "livIEMenu"
        Me.livIEMenu.Size = New System.Drawing.Size(386, 106)
        Me.livIEMenu.TabIndex = 49
        Me.livIEMenu.View = System.Windows.Forms.View.Details
        '
        'CHName
        '
        Me.CHName.Text = "Menu Item"
        Me.CHName.Width = 350
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(61, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(415, 17)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Here you can disable some menu items of Internet Explore for improving security."
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.livInternetItem)
        Me.GroupBox4.Controls.Add(Me.BtnSelAllOptions)
        Me.GroupBox4.Controls.Add(Me.btnUnSelAllOptions)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(504, 173)
        Me.GroupBox4.TabIndex = 49
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Internet Options"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(19, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 48
        Me.PictureBox1.TabStop = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(63, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(416, 29)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "The entries shown in the list below are internet options, here you can restrict t" & _
            "he entries for improving system security."
        '
        'livInternetItem
        '
        Me.livInternetItem.CheckBoxes = True
        Me.livInternetItem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHInternetItemName, Me.CHRegValueName})
        Me.livInternetItem.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.livInternetItem.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        ListViewItem14.StateImageIndex = 0
        ListViewItem15.StateImageIndex = 0
        ListViewItem16.StateImageIndex = 0
        ListViewItem17.StateImageIndex = 0
        ListViewItem18.StateImageIndex = 0
        ListViewItem19.StateImageIndex = 0
        ListViewItem20.StateImageIndex = 0
        ListViewItem21.StateImageIndex = 0
        ListViewItem22.StateImageIndex = 0
        ListViewItem23.StateImageIndex = 0
        ListViewItem24.StateImageIndex = 0
        ListViewItem25.StateImageIndex = 0
        ListViewItem26.StateImageIndex = 0
        ListViewItem27.StateImageIndex = 0
        ListViewItem28.StateImageIndex = 0
        ListViewItem29.StateImageIndex = 0
        ListViewItem30.StateImageIndex = 0
        ListViewItem31.StateImageIndex = 0
        ListViewItem32.StateImageIndex = 0
        ListViewItem33.StateImageIndex = 0
        ListViewItem34.StateImageIndex = 0
        ListViewItem35.StateImageIndex = 0
        ListViewItem36.StateImageIndex = 0
        ListViewItem37.StateImageIndex = 0
        ListViewItem38.StateImageIndex = 0
        ListViewItem39.StateImageIndex = 0
        ListViewItem40.StateImageIndex = 0
        ListViewItem41.StateImageIndex = 0
        Me.livInternetItem.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17, ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem24, ListViewItem25, ListViewItem26, ListViewItem27, ListViewItem28, ListViewItem29, ListViewItem30, ListViewItem31, ListViewItem32, ListViewItem33, ListViewItem34, ListViewItem35, ListViewItem36, ListViewItem37, ListViewItem38, ListViewItem39, ListViewItem40, ListViewItem41})
        Me.livInternetItem.Location = New System.Drawing.Point(10, 59)
        Me.livInternetItem.MultiSelect = False
        Me.livInternetItem.Name = "livInternetItem"
        Me.livInternetItem.Size = New System.Drawing.Size(386, 106)
        Me.livInternetItem.TabIndex = 43
        Me.livInternetItem.View = System.Windows.Forms.View.Details
        '
        'CHInternetItemName
        '
        Me.CHInternetItemName.Text = "Option Name"
        Me.CHInternetItemName.Width = 350
        '
        'CHRegValueName
        '
        Me.CHRegValueName.Text = ""
        Me.CHRegValueName.Width = 0
        '
        'BtnSelAllOptions
        '
        Me.BtnSelAllOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSelAllOptions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSelAllOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSelAllOptions.Location = New System.Drawing.Point(411, 100)
        Me.BtnSelAllOptions.Name = "BtnSelAllOptions"
        Me.BtnSelAllOptions.Size = New System.Drawing.Size(78, 23)
        Me.BtnSelAllOptions.TabIndex = 44
        Me.BtnSelAllOptions.Text = "Select All"
        '
        'btnUnSelAllOptions
        '
        Me.btnUnSelAllOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUnSelAllOptions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUnSelAllOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUnSelAllOptions.Location = New System.Drawing.Point(411, 131)
        Me.btnUnSelAllOptions.Name = "btnUnSelAllOptions"
        Me.btnUnSelAllOptions.Size = New System.Drawing.Size(78, 23)
        Me.btnUnSelAllOptions.TabIndex = 45
        Me.btnUnSelAllOptions.Text = "UnSelect All"
        '
        'picMyXP3
        '
        Me.picMyXP3.Location = New System.Drawing.Point(22, 364)
        Me.picMyXP3.Name = "picMyXP3"
        Me.picMyXP3.Size = New System.Drawing.Size(127, 26)
        Me.picMyXP3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP3.TabIndex = 48
        Me.picMyXP3.TabStop = False
        '
        'BtnSaveDisInternetItem
        '
        Me.BtnSaveDisInternetItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveDisInternetItem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveDisInternetItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveDisInternetItem.Location = New System.Drawing.Point(418, 366)
        Me.BtnSaveDisInternetItem.Name = "BtnSaveDisInternetItem"
        Me.BtnSaveDisInternetItem.Size = New System.Drawing.Size(78, 23)
        Me.BtnSaveDisInternetItem.TabIndex = 46
        Me.BtnSaveDisInternetItem.Text = "Save"
        '
        'tpToolbar
        '
        Me.tpToolbar.Controls.Add(Me.Panel3)
        Me.tpToolbar.ImageIndex = 0
        Me.tpToolbar.Location = New System.Drawing.Point(4, 27)
        Me.tpToolbar.Name = "tpToolbar"
        Me.tpToolbar.Size = New System.Drawing.Size(522, 397)
        Me.tpToolbar.TabIndex = 2
        Me.tpToolbar.Text = "ToolBar"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.grbLogo)
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(522, 397)
        Me.Panel3.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblPicPath)
        Me.GroupBox1.Controls.Add(Me.btnRestoreTBBG)
        Me.GroupBox1.Controls.Add(Me.btnFind)
        Me.GroupBox1.Controls.Add(Me.btnSaveTBBG)
        Me.GroupBox1.Controls.Add(Me.picBG)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(9, 248)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 139)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Customize Toolbar Background of Explorer and OE"
        '
        'lblPicPath
        '
        Me.lblPicPath.Location = New System.Drawing.Point(21, 92)
        Me.lblPicPath.Name = "lblPicPath"
        Me.lblPicPath.Size = New System.Drawing.Size(338, 37)
        Me.lblPicPath.TabIndex = 4
        Me.lblPicPath.Text = "FilePath"
        '
        'btnRestoreTBBG
        '
        Me.btnRestoreTBBG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestoreTBBG.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestoreTBBG.Location = New System.Drawing.Point(404, 100)
        Me.btnRestoreTBBG.Name = "btnRestoreTBBG"
        Me.btnRestoreTBBG.Size = New System.Drawing.Size(87, 23)
        Me.btnRestoreTBBG.TabIndex = 11
        Me.btnRestoreTBBG.Text = "Restore"
        '
        'btnFind
        '
        Me.btnFind.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFind.Location = New System.Drawing.Point(404, 26)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(87, 23)
        Me.btnFind.TabIndex = 9
        Me.btnFind.Text = "Find..."
        '
        'btnSaveTBBG
        '
        Me.btnSaveTBBG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveTBBG.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveTBBG.Location = New System.Drawing.Point(404, 64)
        Me.btnSaveTBBG.Name = "btnSaveTBBG"
        Me.btnSaveTBBG.Size = New System.Drawing.Size(87, 23)
        Me.btnSaveTBBG.TabIndex = 10
        Me.btnSaveTBBG.Text = "Save"
        '
        'picBG
        '
        Me.picBG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBG.Location = New System.Drawing.Point(33, 29)
        Me.picBG.Name = "picBG"
        Me.picBG.Size = New System.Drawing.Size(329, 50)
        Me.picBG.TabIndex = 0
        Me.picBG.TabStop = False
        '
        'grbLogo
        '
        Me.grbLogo.Controls.Add(Me.BtnRecoverLogo)
        Me.grbLogo.Controls.Add(Me.BtnSaveLogo)
        Me.grbLogo.Controls.Add(Me.picOpenLogoFile2)
        Me.grbLogo.Controls.Add(Me.picOpenLogoFile1)
        Me.grbLogo.Controls.Add(Me.Label4)
        Me.grbLogo.Controls.Add(Me.Label5)
        Me.grbLogo.Controls.Add(Me.picLogo2)
        Me.grbLogo.Controls.Add(Me.picLogo1)
        Me.grbLogo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grbLogo.Location = New System.Drawing.Point(9, 16)
        Me.grbLogo.Name = "grbLogo"
        Me.grbLogo.Size = New System.Drawing.Size(504, 97)
        Me.grbLogo.TabIndex = 12
        Me.grbLogo.TabStop = False
        Me.grbLogo.Text = "Customize the Internet Explorer LOGO icon"
        '
        'BtnRecoverLogo
        '
        Me.BtnRecoverLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnRecoverLogo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnRecoverLogo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRecoverLogo.Location = New System.Drawing.Point(404, 60)
        Me.BtnRecoverLogo.Name = "BtnRecoverLogo"
        Me.BtnRecoverLogo.Size = New System.Drawing.Size(87, 23)
        Me.BtnRecoverLogo.TabIndex = 2
        Me.BtnRecoverLogo.Text = "Restore"
        '
        'BtnSaveLogo
        '
        Me.BtnSaveLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveLogo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveLogo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveLogo.Location = New System.Drawing.Point(404, 20)
        Me.BtnSaveLogo.Name = "BtnSaveLogo"
        Me.BtnSaveLogo.Size = New System.Drawing.Size(87, 23)
        Me.BtnSaveLogo.TabIndex = 1
        Me.BtnSaveLogo.Text = "Apply"
        '
        'picOpenLogoFile2
        '
        Me.picOpenLogoFile2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOpenLogoFile2.Location = New System.Drawing.Point(292, 43)
        Me.picOpenLogoFile2.Name = "picOpenLogoFile2"
        Me.picOpenLogoFile2.Size = New System.Drawing.Size(18, 17)
        Me.picOpenLogoFile2.TabIndex = 9
        Me.picOpenLogoFile2.TabStop = False
        '
        'picOpenLogoFile1
        '
        Me.picOpenLogoFile1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOpenLogoFile1.Location = New System.Drawing.Point(129, 43)
        Me.picOpenLogoFile1.Name = "picOpenLogoFile1"
        Me.picOpenLogoFile1.Size = New System.Drawing.Size(20, 18)
        Me.picOpenLogoFile1.TabIndex = 9
        Me.picOpenLogoFile1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(212, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Connection LOGO"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(46, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 17)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "UnConnection LOGO"
        '
        'picLogo2
        '
        Me.picLogo2.BackColor = System.Drawing.Color.White
        Me.picLogo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLogo2.Location = New System.Drawing.Point(241, 26)
        Me.picLogo2.Name = "picLogo2"
        Me.picLogo2.Size = New System.Drawing.Size(38, 38)
        Me.picLogo2.TabIndex = 4
        Me.picLogo2.TabStop = False
        '
        'picLogo1
        '
        Me.picLogo1.BackColor = System.Drawing.Color.White
        Me.picLogo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLogo1.Location = New System.Drawing.Point(78, 26)
        Me.picLogo1.Name = "picLogo1"
        Me.picLogo1.Size = New System.Drawing.Size(38, 38)
        Me.picLogo1.TabIndex = 4
        Me.picLogo1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnDelToolBarBtn)
        Me.GroupBox3.Controls.Add(Me.BtnSaveToolBarBtn)
        Me.GroupBox3.Controls.Add(Me.picOpenToolBarFile2)
        Me.GroupBox3.Controls.Add(Me.picOpenToolBarFile1)
        Me.GroupBox3.Controls.Add(Me.picToolBarBtnIcon2)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.picToolBarBtnIcon1)
        Me.GroupBox3.Controls.Add(Me.PicOpenApp)
        Me.GroupBox3.Controls.Add(Me.txtToolBarAppName)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtToolBarBtnName)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(9, 133)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(504, 95)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Create shortcut Button for an application in IE toolBar(Only for one)"
        '
        'BtnDelToolBarBtn
        '
        Me.BtnDelToolBarBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnDelToolBarBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnDelToolBarBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDelToolBarBtn.Location = New System.Drawing.Point(404, 59)
        Me.BtnDelToolBarBtn.Name = "BtnDelToolBarBtn"
        Me.BtnDelToolBarBtn.Size = New System.Drawing.Size(87, 23)
        Me.BtnDelToolBarBtn.TabIndex = 7
        Me.BtnDelToolBarBtn.Text = "Delete"
        '
        'BtnSaveToolBarBtn
        '
        Me.BtnSaveToolBarBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSaveToolBarBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnSaveToolBarBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveToolBarBtn.Location = New System.Drawing.Point(404, 24)
        Me.BtnSaveToolBarBtn.Name = "BtnSaveToolBarBtn"
        Me.BtnSaveToolBarBtn.Size = New System.Drawing.Size(87, 23)
        Me.BtnSaveToolBarBtn.TabIndex = 6
        Me.BtnSaveToolBarBtn.Text = "Apply"
        '
        'picOpenToolBarFile2
        '
        Me.picOpenToolBarFile2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOpenToolBarFile2.Location = New System.Drawing.Point(371, 42)
        Me.picOpenToolBarFile2.Name = "picOpenToolBarFile2"
        Me.picOpenToolBarFile2.Size = New System.Drawing.Size(20, 18)
        Me.picOpenToolBarFile2.TabIndex = 9
        Me.picOpenToolBarFile2.TabStop = False
        '
        'picOpenToolBarFile1
        '
        Me.picOpenToolBarFile1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOpenToolBarFile1.Location = New System.Drawing.Point(295, 42)
        Me.picOpenToolBarFile1.Name = "picOpenToolBarFile1"
        Me.picOpenToolBarFile1.Size = New System.Drawing.Size(19, 17)
        Me.picOpenToolBarFile1.TabIndex = 9
        Me.picOpenToolBarFile1.TabStop = False
        '
        'picToolBarBtnIcon2
        '
        Me.picToolBarBtnIcon2.BackColor = System.Drawing.Color.White
        Me.picToolBarBtnIcon2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picToolBarBtnIcon2.Location = New System.Drawing.Point(335, 26)
        Me.picToolBarBtnIcon2.Name = "picToolBarBtnIcon2"
        Me.picToolBarBtnIcon2.Size = New System.Drawing.Size(32, 32)
        Me.picToolBarBtnIcon2.TabIndex = 10
        Me.picToolBarBtnIcon2.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(330, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 17)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Hot Icon"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(244, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Button Icon"
        '
        'picToolBarBtnIcon1
        '
        Me.picToolBarBtnIcon1.BackColor = System.Drawing.Color.White
        Me.picToolBarBtnIcon1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picToolBarBtnIcon1.Location = New System.Drawing.Point(258, 26)
        Me.picToolBarBtnIcon1.Name = "picToolBarBtnIcon1"
        Me.picToolBarBtnIcon1.Size = New System.Drawing.Size(32, 32)
        Me.picToolBarBtnIcon1.TabIndex = 10
        Me.picToolBarBtnIcon1.TabStop = False
        '
        'PicOpenApp
        '
        Me.PicOpenApp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicOpenApp.Location = New System.Drawing.Point(209, 66)
        Me.PicOpenApp.Name = "PicOpenApp"
        Me.PicOpenApp.Size = New System.Drawing.Size(22, 18)
        Me.PicOpenApp.TabIndex = 9
        Me.PicOpenApp.TabStop = False
        '
        'txtToolBarAppName
        '
        Me.txtToolBarAppName.Location = New System.Drawing.Point(78, 62)
        Me.txtToolBarAppName.Name = "txtToolBarAppName"
        Me.txtToolBarAppName.Size = New System.Drawing.Size(124, 21)
        Me.txtToolBarAppName.TabIndex = 5
        Me.txtToolBarAppName.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Application"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtToolBarBtnName
        '
        Me.txtToolBarBtnName.Location = New System.Drawing.Point(79, 25)
        Me.txtToolBarBtnName.Name = "txtToolBarBtnName"
        Me.txtToolBarBtnName.Size = New System.Drawing.Size(88, 21)
        Me.txtToolBarBtnName.TabIndex = 4
        Me.txtToolBarBtnName.Text = "My Application"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 17)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Button name"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tpIEFix
        '
        Me.tpIEFix.Controls.Add(Me.Panel4)
        Me.tpIEFix.ImageIndex = 0
        Me.tpIEFix.Location = New System.Drawing.Point(4, 27)
        Me.tpIEFix.Name = "tpIEFix"
        Me.tpIEFix.Size = New System.Drawing.Size(522, 397)
        Me.tpIEFix.TabIndex = 3
        Me.tpIEFix.Text = "IE Repair"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.GroupBox8)
        Me.Panel4.Controls.Add(Me.GroupBox7)
        Me.Panel4.Controls.Add(Me.GroupBox6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(522, 397)
        Me.Panel4.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.PictureBox6)
        Me.GroupBox8.Controls.Add(Me.btnBlockXBM)
        Me.GroupBox8.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(7, 286)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(509, 97)
        Me.GroupBox8.TabIndex = 51
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Solving the issue for showing verification code"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(82, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(418, 41)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "After installing Windows XP SP2, some web graphical identity systems will be rende" & _
            "red to be useless, because SP2 doesn't support xmb image format. This in turn wil" & _
            "l cause problem when logging into the banks or ohter import" & _
            "ant sites."
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(23, 25)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 44
        Me.PictureBox6.TabStop = False
        '
        'btnBlockXBM
        '
        Me.btnBlockXBM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBlockXBM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBlockXBM.Location = New System.Drawing.Point(146, 64)
        Me.btnBlockXBM.Name = "btnBlockXBM"
        Me.btnBlockXBM.Size = New System.Drawing.Size(217, 26)
        Me.btnBlockXBM.TabIndex = 2
        Me.btnBlockXBM.Text = "Click here to fix it"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.PictureBox4)
        Me.GroupBox7.Controls.Add(Me.Button2)
        Me.GroupBox7.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(7, 179)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(509, 97)
        Me.GroupBox7.TabIndex = 50
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Repair IE link "
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(82, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(417, 41)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "When you right-click an URL and choose 'Open in New Window', nothing happens. (Th" & _
            "e title bar may flash once or nothing happens). Same result when you press SHIFT" & _
            " and click on a hyperlink. Correct this problem by click the button below."
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(23, 25)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 44
        Me.PictureBox4.TabStop = False
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Location = New System.Drawing.Point(146, 64)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(217, 26)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Click here to fix it"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.btnReInstallIE)
        Me.GroupBox6.Controls.Add(Me.btnIENotIsInstalled)
        Me.GroupBox6.Controls.Add(Me.PictureBox3)
        Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(509, 162)
        Me.GroupBox6.TabIndex = 49
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Reinstall Internet Explorer"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(82, 77)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(391, 45)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "If you have IE Setup Packet, but the setup packet version is equal or lower than " & _
            "installed IE version, system will prevent to install IE. you can click the butto" & _
            "n below to make IE become uninstalled status for reinstall IE."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(82, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(349, 17)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "If you have Windows XP Setup Disc, you can simply reinstall IE here."
        '
        'btnReInstallIE
        '
        Me.btnReInstallIE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReInstallIE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReInstallIE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnReInstallIE.Location = New System.Drawing.Point(146, 43)
        Me.btnReInstallIE.Name = "btnReInstallIE"
        Me.btnReInstallIE.Size = New System.Drawing.Size(217, 26)
        Me.btnReInstallIE.TabIndex = 1
        Me.btnReInstallIE.Text = "Click here to Reinstall IE"
        '
        'btnIENotIsInstalled
        '
        Me.btnIENotIsInstalled.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIENotIsInstalled.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnIENotIsInstalled.Location = New System.Drawing.Point(146, 128)
        Me.btnIENotIsInstalled.Name = "btnIENotIsInstalled"
        Me.btnIENotIsInstalled.Size = New System.Drawing.Size(217, 26)
        Me.btnIENotIsInstalled.TabIndex = 2
        Me.btnIENotIsInstalled.Text = "Click here for Reinstalling IE"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(23, 25)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'ilTab
        '
        Me.ilTab.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTab.ImageSize = New System.Drawing.Size(20, 20)
        Me.ilTab.ImageStream = CType(resources.GetObject("ilTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilTab.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmIE
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmIE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TabControl1.ResumeLayout(False)
        Me.tpProperty1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.grbIEProperty.ResumeLayout(False)
        Me.tpProperty2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.tpOptionMenu.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.tpToolbar.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.grbLogo.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.tpIEFix.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
