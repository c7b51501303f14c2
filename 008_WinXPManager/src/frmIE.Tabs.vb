' Loads Internet Explorer settings from the shared ObjMyClsIE object into the controls on five tab
' pages, and writes edited values back through that object when a save button is clicked. InitIE
' is the entry point: it sets the tab artwork, then fills each tab in turn (basic info, options,
' toolbar, behaviour and menu lists, repair buttons). Each tab follows one pattern: an init
' routine reads properties or per-row values, the controls hold the edits, and a save handler
' pushes them back; the "recover" handlers reset the controls and then call the matching save
' handler. The form fields strLogoFileName1/2, strToolBarBtnIconName1/2 and picPath hold paths
' chosen in file dialogs until a save button hands them to ObjMyClsIE. Most read steps sit behind
' empty Catch blocks, so a failed read leaves a control in its designer state instead of stopping
' the form from loading.
Imports System.ComponentModel

Partial Public Class frmIE
    Inherits System.Windows.Forms.Form

    '在初始化函数执行各个部件的初始化
    Private Sub InitIE()

        ' Pages 0 to 4 must all exist; there is no Try here, so a missing page stops InitIE before
        ' any setting is read.
        With Me.TabControl1.TabPages
            .Item(0).BackgroundImage = BG
            .Item(1).BackgroundImage = BG
            .Item(2).BackgroundImage = BG
            .Item(3).BackgroundImage = BG
            .Item(4).BackgroundImage = BG
        End With

        ' SupportsTransparentBackColor is what allows the panels below to take Color.Transparent,
        ' so the tab background image shows through them.
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Panel1.BackColor = Color.Transparent
        Panel2.BackColor = Color.Transparent
        Panel3.BackColor = Color.Transparent
        Panel4.BackColor = Color.Transparent
        Panel5.BackColor = Color.Transparent

        Me.picMyXP1.Image = MyXP
        Me.picMyXP2.Image = MyXP
        Me.picMyXP3.Image = MyXP
        Me.picLine1.Image = Line

        ' DoEvents after each step lets the form repaint while the next group of settings is
        ' read.
        Call InitIE1()      'iE基本信息
        Application.DoEvents()
        Call InitIE2()      'IE选项
        Application.DoEvents()
        Call initIEToolBar()    'ie工具栏
        Application.DoEvents()

        Call initOptionAndMenu()
        Application.DoEvents()

        ' Runs last, after the lists are filled, and only toggles the enabled state of two repair
        ' buttons.
        Call initIEFix()    'IEFIX

    End Sub

#Region "IE基本信息"

    Private Sub InitIE1()
        Me.picIEDownLoadPath.Image = [OF]

        ' All six reads share one Try, so a getter that throws leaves the remaining text boxes
        ' unfilled; the auto address list has its own Try below and is still loaded.
        Try

            ' Set the MyClsIE class
            With ObjMyClsIE
                ' Get IE details
                Me.txtIEVer.Text = .IEVersion
                Me.txtIEMinorVersion.Text = .IEMinorVersion
                Me.txtIETip.Text = .IEWinTitle
                Me.txtIEStartPage.Text = .IEStartPage
                Me.txtLocalPage.Text = .IELocalPage
                Me.txtIEDownLoad.Text = .IEDownLoad
            End With


        Catch

        End Try

        'auto address
        Try
            ' GetAutoAddress fills livAutoAddress directly; its separate Try keeps a failure here
            ' from affecting the text boxes above.
            Call ObjMyClsIE.GetAutoAddress(Me.livAutoAddress)
        Catch

        End Try

    End Sub

    Private Sub BtnSaveIE1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveIE1.Click

        ' Set IE basic settings
        With ObjMyClsIE

            ' The setters run in this order with no Try, so an exception from any of them leaves
            ' the handler before the later values or the list are saved; the same applies when
            ' BtnRecover1_Click calls this handler.
            .IEVersion = Me.txtIEVer.Text
            .IEMinorVersion = Me.txtIEMinorVersion.Text
            .IEWinTitle = Me.txtIETip.Text
            .IEStartPage = Me.txtIEStartPage.Text
            .IELocalPage = Me.txtLocalPage.Text
            .IEDownLoad = Me.txtIEDownLoad.Text

        End With

        ' Set auto address
        ObjMyClsIE.SaveAutoAddress(Me.livAutoAddress)

        ' Saving the list here is the only point where Up, Down, Add and Del edits to
        ' livAutoAddress are stored; until then they exist only in the control.
        Application.DoEvents()
        MessageBox.Show("Setting has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub BtnRecover1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRecover1.Click
        Dim tmpResult As DialogResult
        tmpResult = MessageBox.Show("Are you sure to restore to system default?", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Answering No leaves both the text boxes and the stored settings untouched.
        If tmpResult = DialogResult.No Then
            Exit Sub
        End If

        Me.txtIEVer.Text = "6.0.2600.0000"
        Me.txtIEMinorVersion.Text = ""
        Me.txtIETip.Text = ""
        Me.txtIEStartPage.Text = "http://www.microsoft.com/isapi/redir.dll?prd=ie&pver=6&ar=msnhome"
        ' A backslash is appended to the result of GetSysDirectory, so that call is expected to
        ' return the folder without a trailing one.
        Me.txtLocalPage.Text = MyCls.MyClsSysInfo.GetSysDirectory & "\blank.htm"
        Me.txtIEDownLoad.Text = ""
        ' Reusing the save handler sends the defaults through the same setters and also saves the
        ' auto address list exactly as it is shown now.
        Call BtnSaveIE1_Click(sender, e)
    End Sub

    Private Sub picIEDownLoadPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picIEDownLoadPath.Click
        Dim strFolderName As String
        FolderBrowserDialog1.ShowNewFolderButton = True
        '定义对话框的标题
        FolderBrowserDialog1.Description = "Please choose a folder"
        '显示对话框

        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            strFolderName = FolderBrowserDialog1.SelectedPath
            Me.txtIEDownLoad.Text = strFolderName
        End If

    End Sub

    Private Sub btnIEBlank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIEBlank.Click
        ' Only fills the text box; BtnSaveIE1 must still be clicked to store it.
        Me.txtIEStartPage.Text = "about:blank"
    End Sub

#Region "自动地址的修改"

    ''' <summary>
    ''' Moves the first selected item one place by cloning, removing and reinserting it, then
    ''' reselects it and disables the button for the edge it has reached. DownOrUp is compared with
    ''' the literal strings "Down" and "Up".
    ''' </summary>
    Private Sub ListViewItemDownUp(ByVal ListViewName As ListView, ByVal DownOrUp As String)
        Dim intIndex As Short
        Dim tmpItem As ListViewItem
        Try
            ' With nothing selected, SelectedItems(0) throws and the empty Catch turns the click
            ' into a no-op.
            intIndex = ListViewName.SelectedItems(0).Index
            ' Example: with 5 items, Down at index 4 or Up at index 0 exits with the list
            ' unchanged.
            If (DownOrUp = "Down" AndAlso intIndex >= ListViewName.Items.Count - 1) OrElse (DownOrUp = "Up" AndAlso intIndex <= 0) Then
                Exit Sub
            End If
            ' The clone keeps the text and subitems, so the item can be inserted again after the
            ' original is removed.
            tmpItem = ListViewName.SelectedItems(0).Clone
            Application.DoEvents()
            ListViewName.SelectedItems(0).Remove()
            If DownOrUp = "Down" Then
                ' Indexes are taken after the removal: for A,B,C moving A (index 0) down, removal
                ' leaves B,C and inserting at 1 gives B,A,C.
                ListViewName.Items.Insert(intIndex + 1, tmpItem)
                Application.DoEvents()
                ListViewName.Focus()
                ListViewName.Items(intIndex + 1).Selected = True
                ' The count is back to its original value, so intIndex = Count - 2 means the item
                ' is now last; for example, 3 items with a move from index 1 to index 2.
                If intIndex = ListViewName.Items.Count - 2 Then
                    Me.BtnDown.Enabled = False
                End If
            ElseIf DownOrUp = "Up" Then
                ListViewName.Items.Insert(intIndex - 1, tmpItem)
                Application.DoEvents()
                ListViewName.Focus()
                ListViewName.Items(intIndex - 1).Selected = True
                ' An item moved up from index 1 now sits at index 0, the top.
                If intIndex = 1 Then
                    Me.BtnUp.Enabled = False
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub BtnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUp.Click
        ' After any successful move up the item is no longer last, so Down is enabled before the
        ' move is tried.
        Me.BtnDown.Enabled = True
        Call ListViewItemDownUp(Me.livAutoAddress, "Up")
        Application.DoEvents()
    End Sub

    Private Sub BtnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDown.Click
        Me.BtnUp.Enabled = True
        Call ListViewItemDownUp(Me.livAutoAddress, "Down")
        Application.DoEvents()
    End Sub

    Private Sub livAutoAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livAutoAddress.Click
        ' A click that hits no item leaves all three buttons as they were.
        If Me.livAutoAddress.SelectedItems.Count > 0 Then
            Me.BtnDel.Enabled = True

            With Me.livAutoAddress.SelectedItems(0)
                ' The current item count tells whether the last item is selected.
                If .Index = Me.livAutoAddress.Items.Count - 1 Then
                    Me.BtnDown.Enabled = False
                    Me.BtnUp.Enabled = True
                ' A one-item list matches the first test, so Down is disabled and Up enabled; an
                ' Up click then stops at the index 0 check in ListViewItemDownUp.
                ElseIf .Index = 0 Then
                    Me.BtnUp.Enabled = False
                    Me.BtnDown.Enabled = True
                Else
                    Me.BtnUp.Enabled = True
                    Me.BtnDown.Enabled = True
                End If
            End With
        End If
    End Sub

    Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        Try
            ' With no selection the empty Catch makes this a no-op; the Up and Down buttons are
            ' not updated after a removal.
            Me.livAutoAddress.SelectedItems(0).Remove()
        Catch

        End Try
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click

        ' LabelEdit lets the user type the new item's first column in place.
        Me.livAutoAddress.LabelEdit = True

        Dim tmpAddressItem() As String
        Dim intItemIndex As Object
        Dim tmpItem As ListViewItem

        ' The count before adding is the index the new item will have.
        intItemIndex = Me.livAutoAddress.Items.Count()

        ' ReDim with 2 makes three elements; column 0 starts empty for the user to fill, and
        ' column 1 gets the 1-based position, e.g. 4 existing items give index 4 and the text "5".
        ReDim tmpAddressItem(2)
        tmpAddressItem(0) = ""
        tmpAddressItem(1) = intItemIndex + 1

        tmpItem = New ListViewItem(tmpAddressItem)
        Me.livAutoAddress.Items.Add(tmpItem)
        Application.DoEvents()
        ' BeginEdit opens the in-place editor on the new item's first column.
        Me.livAutoAddress.Items.Item(CInt(intItemIndex)).BeginEdit()
    End Sub

#End Region

#End Region

#Region "Ie选项"
    ''' <summary>
    ''' Each check box mirrors a Boolean property of ObjMyClsIE; chkDelRatingPwd has no stored value
    ''' here and keeps its designer state.
    ''' </summary>
    Private Sub InitIE2()
        ' IE basic settings
        Try
            With ObjMyClsIE
                Me.chkBrowseNewProcess.Checked = .BrowseNewProcess
                Me.chkGoogleSearch.Checked = .GoogleSearch
                Me.chkPersistent.Checked = .Persistent
                Me.chkNoIEDownload.Checked = .NoIEDownload
                Me.chkDisableImportExportFavorites.Checked = .DisableImportExportFavorites
                Me.chkHistory.Checked = .IEHistory
                Me.chkDisabaleWebPage.Checked = .DisabaleWebPage

                'Advanced options - browsing
                Me.chkFavIntelliMenus.Checked = .FavIntelliMenus
                Me.chkEnableBrowserExtensions.Checked = .EnableBrowserExtensions
                Me.chkEnableAutoImageResize.Checked = .EnableAutoImageResize
            End With
        Catch

        End Try
    End Sub
    Private Sub BtnSaveIE2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveIE2.Click
        ' Save IE basic settings
        With ObjMyClsIE
            .BrowseNewProcess = Me.chkBrowseNewProcess.Checked
            .GoogleSearch = Me.chkGoogleSearch.Checked
            ' The rating password is deleted as a one-off action only while the box is checked; an
            ' unchecked box does nothing.
            If Me.chkDelRatingPwd.Checked Then
                Call ObjMyClsIE.DelRatingPwd()
                Application.DoEvents()
            End If
            .NoIEDownload = Me.chkNoIEDownload.Checked
            .DisableImportExportFavorites = Me.chkDisableImportExportFavorites.Checked
            .Persistent = Me.chkPersistent.Checked
            .IEHistory = Me.chkHistory.Checked
            .DisabaleWebPage = Me.chkDisabaleWebPage.Checked

            ' Save advanced options - browsing
            .FavIntelliMenus = Me.chkFavIntelliMenus.Checked
            .EnableBrowserExtensions = Me.chkEnableBrowserExtensions.Checked
            .EnableAutoImageResize = Me.chkEnableAutoImageResize.Checked
        End With

        MessageBox.Show("Setting has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub BtnRecover2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRecover2.Click
        ' Boxes are cleared without a confirmation prompt and then saved; clearing chkDelRatingPwd
        ' keeps the save from deleting the rating password.
        Me.chkBrowseNewProcess.Checked = False
        Me.chkGoogleSearch.Checked = False
        Me.chkPersistent.Checked = False
        Me.chkDelRatingPwd.Checked = False
        Me.chkNoIEDownload.Checked = False
        Me.chkDisableImportExportFavorites.Checked = False
        Me.chkHistory.Checked = False
        Me.chkDisabaleWebPage.Checked = False

        'Advanced options - browsing

        Me.chkFavIntelliMenus.Checked = False
        Me.chkEnableBrowserExtensions.Checked = False
        Call BtnSaveIE2_Click(sender, e)
    End Sub

#End Region

#Region "IE工具条"

    Private Sub initIEToolBar()

        Me.picOpenLogoFile1.Image = [OF]
        Me.picOpenLogoFile2.Image = [OF]
        Me.PicOpenApp.Image = [OF]
        Me.picOpenToolBarFile1.Image = [OF]
        Me.picOpenToolBarFile2.Image = [OF]

        'toolbar background image
        Try
            ' Image.FromFile throws when the stored path is empty or the file cannot be read; the
            ' empty Catch leaves picBG blank while the label below still shows the stored path.
            Me.picBG.BackgroundImage = Image.FromFile(ObjMyClsIE.BGFilePath)
        Catch ex As Exception

        End Try
        Me.lblPicPath.Text = ObjMyClsIE.BGFilePath
    End Sub

    '****************logo部分***********
    ' Save logo info
    Private Sub BtnSaveLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveLogo.Click
        ' The two logo paths are the values last set by the picOpenLogoFile handlers, or whatever
        ' the fields already held if no file was picked.
        Call ObjMyClsIE.SaveLogoValue(strLogoFileName1, strLogoFileName2)
        MessageBox.Show("Setting has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub BtnRecoverLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRecoverLogo.Click
        ' Only the previews are cleared; strLogoFileName1/2 keep their values, so a later save
        ' passes them again.
        Call ObjMyClsIE.RecoverLogo()
        Me.picLogo1.Image = Nothing
        Me.picLogo2.Image = Nothing
        MessageBox.Show("Setting has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub picOpenLogoFile1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOpenLogoFile1.Click
        Try

            ' The dialog opens in the IE LOGO folder under the application's startup folder.
            Me.OpenFileDialog1.Filter = "Bitmap(*.BMP 38*38 Piexs,256 Colors)|*.bmp"
            Me.OpenFileDialog1.InitialDirectory = Application.StartupPath & "\IE LOGO"
            Dim FrmDialog As DialogResult
            FrmDialog = Me.OpenFileDialog1.ShowDialog

            If FrmDialog = DialogResult.OK Then
                ' The field is set before the image is loaded, so a file that fails to load is
                ' still kept as the logo path while the preview stays unchanged.
                strLogoFileName1 = Me.OpenFileDialog1.FileName
                Me.picLogo1.Image = Image.FromFile(strLogoFileName1)
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as picOpenLogoFile1_Click, but for the second logo field and preview.
    ''' </summary>
    Private Sub picOpenLogoFile2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOpenLogoFile2.Click
        Try

            Me.OpenFileDialog1.Filter = "Bitmap(*.BMP 38*38 Piexs,256 Colors)|*.bmp"
            Me.OpenFileDialog1.InitialDirectory = Application.StartupPath & "\IE LOGO"
            Dim FrmDialog As DialogResult
            FrmDialog = Me.OpenFileDialog1.ShowDialog

            If FrmDialog = DialogResult.OK Then
                strLogoFileName2 = Me.OpenFileDialog1.FileName
                Me.picLogo2.Image = Image.FromFile(strLogoFileName2)
            End If
        Catch

        End Try
    End Sub

    '****************工具条按钮和工具条*********
    Private Sub BtnSaveToolBarBtn_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles BtnSaveToolBarBtn.Click

        With Me
            ' Passes the typed button name, the application path and the two icon paths kept by
            ' the picOpenToolBarFile handlers.
            ObjMyClsIE.CreatToolBarBtn(.txtToolBarBtnName.Text, .txtToolBarAppName.Text, _
                                                strToolBarBtnIconName1, strToolBarBtnIconName2)
        End With
        MessageBox.Show("Setting has taken effect!", "Finish", MessageBoxButtons.OK, _
                                                                    MessageBoxIcon.Information)
    End Sub

    Private Sub BtnDelToolBarBtn_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles BtnDelToolBarBtn.Click
        ' Clears the application path and icon previews, but not txtToolBarBtnName or the stored
        ' icon path fields.
        Call ObjMyClsIE.DelToolBarBtn()
        Me.txtToolBarAppName.Text = ""
        Me.picToolBarBtnIcon1.Image = Nothing
        Me.picToolBarBtnIcon2.Image = Nothing
        MessageBox.Show("Setting has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub picOpenToolBarFile1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOpenToolBarFile1.Click
        Try

            Me.OpenFileDialog1.Filter = "Icon(*.ICO)|*.ico"
            Dim FrmDialog As DialogResult
            FrmDialog = Me.OpenFileDialog1.ShowDialog

            If FrmDialog = DialogResult.OK Then
                ' The path is kept in a form field for BtnSaveToolBarBtn_Click; a load failure
                ' leaves it set with no preview.
                strToolBarBtnIconName1 = Me.OpenFileDialog1.FileName
                Me.picToolBarBtnIcon1.Image = Image.FromFile(strToolBarBtnIconName1)
            End If

        Catch

        End Try
    End Sub

    Private Sub picOpenToolBarFile2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOpenToolBarFile2.Click
        Try
            Me.OpenFileDialog1.Filter = "Icon(*.ICO)|*.ico"

            Dim FrmDialog As DialogResult
            FrmDialog = Me.OpenFileDialog1.ShowDialog

            If FrmDialog = DialogResult.OK Then
                ' Same steps as picOpenToolBarFile1_Click, filling the second icon path and
                ' preview.
                strToolBarBtnIconName2 = Me.OpenFileDialog1.FileName
                Me.picToolBarBtnIcon2.Image = Image.FromFile(strToolBarBtnIconName2)
            End If

        Catch

        End Try
    End Sub

    Private Sub PicOpenApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicOpenApp.Click
        ' Only the text box is filled; the path is used when BtnSaveToolBarBtn is clicked.
        Me.OpenFileDialog1.Filter = "Execute File(*.EXE)|*.exe"

        Dim FrmDialog As DialogResult
        FrmDialog = Me.OpenFileDialog1.ShowDialog

        If FrmDialog = DialogResult.OK Then
            Me.txtToolBarAppName.Text = Me.OpenFileDialog1.FileName
        End If
    End Sub

    '工具条背景
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click

        With Me.OpenFileDialog1
            .Filter = "Bitmap(*.bmp)|*.bmp"
            .InitialDirectory = Application.StartupPath & "\ToolBarPic"

            ' On Cancel picPath keeps its last value, and the label below is set from it anyway,
            ' showing the last chosen file or nothing.
            If .ShowDialog = DialogResult.OK Then
                picPath = .FileName
                ' This load has no Try, so a bitmap that cannot be read raises out of the handler
                ' after picPath has already changed.
                Me.picBG.BackgroundImage = Image.FromFile(picPath)

            End If

            Me.lblPicPath.Text = picPath

        End With
    End Sub

    Private Sub btnSaveTBBG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTBBG.Click
        ' picPath is set only by btnFind_Click; until then the background shown at load is kept.
        If picPath IsNot Nothing Then
            ' Writing BGFilePath stores the background; the preview already shows it from
            ' btnFind_Click.
            ObjMyClsIE.BGFilePath = picPath
        End If
        MessageBox.Show("Settings has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Clears the stored path immediately, with no save step; picPath is not cleared, so a later
    ''' btnSaveTBBG click stores the last picked file again.
    ''' </summary>
    Private Sub btnRestoreTBBG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreTBBG.Click
        'delete background
        ObjMyClsIE.BGFilePath = ""
        'remove background image
        Me.picBG.BackgroundImage = Nothing
        'remove path in label
        Me.lblPicPath.Text = ""
        MessageBox.Show("Restored to default!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "浏览器行为和菜单"

    Private Sub initOptionAndMenu()
        ' Fills the behaviour list first, then the menu list; each loop catches its own errors.
        Call GetInternetItem()
        Call GetMenuItem()
    End Sub

    Private Sub GetInternetItem()
        Dim intI As Byte
        Dim strItemName As String
        For intI = 0 To Me.livInternetItem.Items.Count - 1
            Try
                ' Column 1 of each row holds the name passed to GetRegInternetItemValue; the
                ' per-row Try means a row without that subitem is only skipped.
                strItemName = Me.livInternetItem.Items.Item(intI).SubItems(1).Text
                Me.livInternetItem.Items.Item(intI).Checked = ObjMyClsIE.GetRegInternetItemValue(strItemName)
            Catch

            End Try
        Next
    End Sub

    Private Sub BtnSelAllOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelAllOptions.Click
        With Me.livInternetItem
            ' Only rows 0, 8, 11, 18, 21 and 26 are set; the list needs at least 27 rows or this
            ' throws without a handler. Assigning 1 converts to True.
            .Items.Item(0).Checked = 1
            .Items.Item(8).Checked = 1
            .Items.Item(11).Checked = 1
            .Items.Item(18).Checked = 1
            .Items.Item(21).Checked = 1
            .Items.Item(26).Checked = 1
        End With
    End Sub

    Private Sub btnUnSelAllOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnSelAllOptions.Click
        With Me.livInternetItem
            ' Clears the same six rows that BtnSelAllOptions_Click sets.
            .Items.Item(0).Checked = False
            .Items.Item(8).Checked = False
            .Items.Item(11).Checked = False
            .Items.Item(18).Checked = False
            .Items.Item(21).Checked = False
            .Items.Item(26).Checked = False
        End With
    End Sub

    Private Sub BtnSaveDisInternetItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveDisInternetItem.Click
        Dim intI As Byte

        '禁止设置部分
        Dim strItemName As String
        Dim blnItemCheckState As Boolean
        ' Unlike the load loops there is no Try, so a failing row stops the save midway with
        ' earlier rows already written.
        For intI = 0 To Me.livInternetItem.Items.Count - 1
            strItemName = Me.livInternetItem.Items.Item(intI).SubItems(1).Text
            blnItemCheckState = Me.livInternetItem.Items.Item(intI).Checked
            Call ObjMyClsIE.DisableInternetItem(strItemName, blnItemCheckState)
        Next

        '菜单
        Dim strSubKey As String
        Dim strItemKey As String
        For intI = 0 To Me.livIEMenu.Items.Count - 1
            ' This loop and GetMenuItem both pass column 2 as the first argument and column 1 as
            ' the second, although their variable names differ.
            strItemKey = Me.livIEMenu.Items.Item(intI).SubItems(1).Text
            strSubKey = Me.livIEMenu.Items.Item(intI).SubItems(2).Text
            blnItemCheckState = Me.livIEMenu.Items.Item(intI).Checked

            Call ObjMyClsIE.DisableMenuItem(strSubKey, strItemKey, blnItemCheckState)
        Next
        MessageBox.Show("Settings has taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub GetMenuItem()
        Dim intI As Byte
        Dim strMenuKey As String
        Dim strMenuSubKey As String
        For intI = 0 To Me.livIEMenu.Items.Count - 1
            Try

                strMenuSubKey = Me.livIEMenu.Items.Item(intI).SubItems(1).Text
                strMenuKey = Me.livIEMenu.Items.Item(intI).SubItems(2).Text

                ' The check state becomes whatever GetRegMenuItemValue returns for that row's two
                ' columns.
                Me.livIEMenu.Items.Item(intI).Checked = ObjMyClsIE.GetRegMenuItemValue(strMenuKey, strMenuSubKey)
            Catch

            End Try
        Next
    End Sub

    Private Sub btnSelAllMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelAllMenu.Click
        Dim intI As Byte
        For intI = 0 To Me.livIEMenu.Items.Count - 1
            ' Unlike the option buttons, this covers every row of the menu list.
            Me.livIEMenu.Items.Item(intI).Checked = True
        Next
    End Sub

    Private Sub btnUnSelAllMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnSelAllMenu.Click
        Dim intI As Byte
        For intI = 0 To Me.livIEMenu.Items.Count - 1
            Me.livIEMenu.Items.Item(intI).Checked = False
        Next
    End Sub

#End Region

#Region "IEFIX"

    Private Sub initIEFix()
        ' Each button is enabled only while its setting reads False; clicking it sets the value
        ' but does not disable the button until the form loads again.
        Me.btnIENotIsInstalled.Enabled = Not ObjMyClsIE.IENotIsInstalled
        Me.btnBlockXBM.Enabled = Not ObjMyClsIE.BlockXBM
    End Sub

    Private Sub btnReInstallIE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReInstallIE.Click
        ' Process.Start returns once rundll32 is launched, without waiting for the ie.inf
        ' DefaultInstall section to finish.
        System.Diagnostics.Process.Start("rundll32.exe", "setupapi,InstallHinfSection DefaultInstall 132 " & MyCls.MyClsSysInfo.GetWinPath & "\Inf\ie.inf")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Repair ie
        Me.Cursor = Cursors.WaitCursor
        ' Each DLL is registered by a separate regsvr32 run; the 800 ms pause in ProcessRegsvr
        ' blocks the UI thread, so the seven calls take about 5.6 seconds. ProcessRegsvr catches
        ' its own errors, so the cursor reset is always reached.
        Call ProcessRegsvr("actxprxy.dll")
        Call ProcessRegsvr("shdocvw.dll")
        Call ProcessRegsvr("oleaut32.dll")
        Call ProcessRegsvr("Mshtml.dll")
        Call ProcessRegsvr("Msjava.dll")
        Call ProcessRegsvr("Browseui.dll")
        Call ProcessRegsvr("Urlmon.dll")
        Me.Cursor = Cursors.Default
        MessageBox.Show("Repair completed, please restart computer!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ProcessRegsvr(ByVal arg As String)
        Try
            ' /s runs regsvr32 without its own dialogs; the exit code is never read, so the Catch
            ' only sees a failure to start the process, not a failed registration.
            System.Diagnostics.Process.Start("regsvr32", "/s " & arg)
            System.Threading.Thread.Sleep(800)
        Catch
            MessageBox.Show("Error occurs when repair, Recommand to scan system files!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnIENotIsInstalled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIENotIsInstalled.Click
        ' The property setter applies the change; the message is all that follows.
        ObjMyClsIE.IENotIsInstalled = True
        MessageBox.Show("Settings completed, now you can reinstall IE!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnBlockXBM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlockXBM.Click
        ' As above, the setter is what applies the block; the message asks for a restart.
        ObjMyClsIE.BlockXBM = True
        MessageBox.Show("Repair completed, please restart computer!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

End Class
