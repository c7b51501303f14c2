''' <summary>
''' Lets the user edit cleanup settings: which file patterns to search for, extra search options,
''' whether system and read-only files are scanned, and how found files are disposed of. The
''' constructor calls InitSetClearFile, which loads the two scan flags and the delete mode from
''' registry config through MyClsOther.MyClsRegConfig. It loads the file-type and other-option lists
''' from Config.ini in the startup folder. The public Get functions report the current on-screen
''' choices, saved or not. BtnSaveToDisk writes everything back before closing, while BtnReturn only
''' checks the move folder and closes.
''' </summary>
Public Class frmClearFileSet

    ''' <summary>
    ''' InitSetClearFile reads and fills controls created by InitializeComponent, so it must run
    ''' after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

        InitSetClearFile()

    End Sub

#Region "初始化窗体使用函数"
    ''' <summary>
    ''' The form and tab pages 0 to 2 share one background image, so the tab control needs at least
    ''' three pages. The four panels are made transparent so that image shows through them. The
    ''' three settings groups load last.
    ''' </summary>
    Private Sub InitSetClearFile()

        Me.BackgroundImage = BG
        TabControl1.TabPages(0).BackgroundImage = BG
        TabControl1.TabPages(1).BackgroundImage = BG
        TabControl1.TabPages(2).BackgroundImage = BG

        ' Transparent can only be used as a BackColor once this style is enabled.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.Panel1.BackColor = Color.Transparent
        Me.Panel2.BackColor = Color.Transparent
        Me.Panel3.BackColor = Color.Transparent
        Me.Panel4.BackColor = Color.Transparent

        picMyXP1.Image = MyXP
        InitFileType()
        InitOtherSet()
        InitDelType()
    End Sub

#Region "初始化文件类型"
    Private Sub InitFileType()
        ' The scan flags come from registry config, while the file-type list below comes from the
        ' INI file.
        chkAllowScanSysFile.Checked = MyClsOther.MyClsRegConfig.ReadRegConfig("ScanSysFile")
        chkAllowScanReadOnlyFile.Checked = MyClsOther.MyClsRegConfig.ReadRegConfig("ScanReadOnlyFile")
        FromINIGetFileType()

    End Sub

    ''' <summary>
    ''' A section-only INIRead returns the key names joined by Chr(0). The loop stops at Length - 2,
    ''' dropping the piece after the final separator. For example, "A" &amp; Chr(0) &amp; "B" &amp;
    ''' Chr(0) splits to {"A","B",""}, and i runs 0 to 1. An empty section gives {""}, so the loop
    ''' doesn't run.
    ''' </summary>
    Private Sub FromINIGetFileType()
        Dim i As Int16
        Dim FileType As String
        Dim item As ListViewItem
        Dim aryWebAddress() As String
        'get the setting's title
        FileType = ObjMyClsAccessINI.INIRead(Application.StartupPath & "\Config.ini", "FileType")
        aryWebAddress = FileType.Split(Chr(0))
        For i = 0 To aryWebAddress.Length - 2
            ' A key such as "*.tmp:Temporary file" becomes Text "*.tmp" plus one subitem
            ' "Temporary file". Each extra ":" adds another column.
            item = New ListViewItem(aryWebAddress(i).Split(":"))
            livFileType.Items.Add(item)
            Try
                ' Items(i) matches the item just added only because the list starts empty.
                livFileType.Items(i).Checked = ObjMyClsAccessINI.INIRead(Application.StartupPath & "\Config.ini", "FileType", aryWebAddress(i))
            Catch
                ' 不是 True/False 的值:不勾选
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Both getters return the checkbox state as it is now, which may differ from the saved
    ''' registry value.
    ''' </summary>
    Public Function GetAllowScanSysFiles() As Boolean
        Return chkAllowScanSysFile.Checked
    End Function

    Public Function GetAllowScanOnlyReadFile() As Boolean
        Return chkAllowScanReadOnlyFile.Checked
    End Function


    ''' <summary>
    ''' Collects the pattern text of each checked item, growing the array by one with ReDim
    ''' Preserve. If nothing is checked, the array is never dimensioned and Nothing is returned.
    ''' </summary>
    Public Function GetAllFileTypeCheckedItems() As String()
        Dim i As Byte = 0
        Dim arySelItem() As String
        Dim item As ListViewItem
        For Each item In livFileType.CheckedItems
            ReDim Preserve arySelItem(i)
            arySelItem.SetValue(item.Text, i)
            i = i + 1
        Next
        Return arySelItem
    End Function


#End Region

    ''' <summary>
    ''' Only the first selected item is removed. The change reaches Config.ini only when the
    ''' settings are saved.
    ''' </summary>
    Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        If livFileType.SelectedItems.Count > 0 Then
            livFileType.SelectedItems.Item(0).Remove()
        End If
    End Sub

    ''' <summary>
    ''' After each mouse release, the system-file flag is set to whether "Thumbs.db" is checked,
    ''' overriding any manual choice. The match is exact and case-sensitive.
    ''' </summary>
    Private Sub livFileType_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles livFileType.MouseUp
        Dim itm As ListViewItem
        Dim AllItems As System.Windows.Forms.ListView.CheckedListViewItemCollection = livFileType.CheckedItems
        For Each itm In AllItems
            If itm.Text = "Thumbs.db" Then
                chkAllowScanSysFile.Checked = True
                Exit Sub
            End If
        Next
        chkAllowScanSysFile.Checked = False
    End Sub

    ''' <summary>
    ''' The button caption holds the toggle state, so the caption strings must match exactly for the
    ''' toggle to work.
    ''' </summary>
    Private Sub BtnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelect.Click
        Dim item As ListViewItem
        If BtnSelect.Text = "UnSelect All" Then
            For Each item In livFileType.Items
                item.Checked = False
            Next
            BtnSelect.Text = "Select All"
        Else
            For Each item In livFileType.Items
                item.Checked = True
            Next
            BtnSelect.Text = "UnSelect All"
        End If
    End Sub

    ''' <summary>
    ''' The recommended preset checks every pattern except the four named ones and turns both scan
    ''' flags off.
    ''' </summary>
    Private Sub btnRecommend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecommend.Click
        Dim item As ListViewItem
        For Each item In livFileType.Items
            If item.Text = "*.bak" Or item.Text = "*.dmp" Or item.Text = "system.1st" Or item.Text = "Thumbs.db" Then
                item.Checked = False
            Else
                item.Checked = True
            End If
        Next
        chkAllowScanSysFile.Checked = False
        chkAllowScanReadOnlyFile.Checked = False
    End Sub

    ''' <summary>
    ''' An empty pattern, which is also what Cancel returns, aborts with an error. The description
    ''' may be left empty. The new item starts unchecked. Duplicates are not checked for, and a
    ''' pattern containing ":" will split differently when reloaded.
    ''' </summary>
    Private Sub BtnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddItem.Click
        Dim sFileType As String = InputBox("Please enter file type(e.g: *.tmp)", "Add file types that will be searched", "")
        If sFileType = "" Then
            MessageBox.Show("You must specified a file type!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim sFileTypeExplain As String = InputBox("Please enter file description", "Add file description that will be searched", "User-defined file type")
        Dim aryItem() As String = {sFileType, sFileTypeExplain}
        Dim item As ListViewItem = New ListViewItem(aryItem)
        livFileType.Items.Add(item)
    End Sub
#End Region

#Region "初始化其他选项"
    Private Sub InitOtherSet()
        FromINIGetOtherSet()
    End Sub


    ''' <summary>
    ''' Uses the same key-list scheme as FromINIGetFileType, but the key itself is the option text.
    ''' A value that CBool can't convert adds the option unchecked.
    ''' </summary>
    Private Sub FromINIGetOtherSet()
        Dim i As Int16
        Dim OtherSet As String
        Dim IsChecked As String
        Dim aryWebAddress() As String
        'get the setting's title
        OtherSet = ObjMyClsAccessINI.INIRead(Application.StartupPath & "\Config.ini", "OtherSet")
        aryWebAddress = OtherSet.Split(Chr(0))
        For i = 0 To aryWebAddress.Length - 2
            IsChecked = ObjMyClsAccessINI.INIRead(Application.StartupPath & "\Config.ini", "OtherSet", aryWebAddress(i))
            Try
                clbOtherSet.Items.Add(aryWebAddress(i), CBool(IsChecked))
            Catch
                clbOtherSet.Items.Add(aryWebAddress(i), False)
            End Try
        Next
    End Sub


    Public Function GetAllOtherCheckedItems() As System.Windows.Forms.CheckedListBox.CheckedItemCollection
        Return clbOtherSet.CheckedItems()
    End Function

    ''' <summary>
    ''' This preset checks only the two named options and clears both scan flags. Items are compared
    ''' to the strings as plain text.
    ''' </summary>
    Private Sub btnAdvoidOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdvoidOther.Click
        For i As Byte = 0 To clbOtherSet.Items.Count - 1
            If clbOtherSet.Items(i) = "Search invalid Shortcut" Or clbOtherSet.Items(i) = "Search temporary directory" Then
                clbOtherSet.SetItemChecked(i, True)
            Else
                clbOtherSet.SetItemChecked(i, False)
            End If
        Next
        chkAllowScanSysFile.Checked = False
        chkAllowScanReadOnlyFile.Checked = False
    End Sub

    ''' <summary>
    ''' Uses the same caption-based toggle as BtnSelect_Click.
    ''' </summary>
    Private Sub BtnOtherSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOtherSelect.Click
        Dim i As Short
        If BtnOtherSelect.Text = "UnSelect All" Then
            For i = 0 To clbOtherSet.Items.Count - 1
                clbOtherSet.SetItemChecked(i, False)
            Next
            BtnOtherSelect.Text = "Select All"
        Else
            For i = 0 To clbOtherSet.Items.Count - 1
                clbOtherSet.SetItemChecked(i, True)
            Next
            BtnOtherSelect.Text = "UnSelect All"
        End If
    End Sub
#End Region

#Region "初始化删除方式"
    ''' <summary>
    ''' The delete mode is stored as one string: "Recycle", "Delete", or any other value taken as
    ''' the move folder. An empty value, as before the first save, falls back to the recycle bin.
    ''' </summary>
    Public Sub InitDelType()
        picMoveDir.Image = [OF]
        Dim DeleteWay As String = MyClsOther.MyClsRegConfig.ReadRegConfig("FileDelType")
        If DeleteWay <> "" Then
            Select Case DeleteWay
                Case "Recycle"
                    radMoveToRecyle.Checked = True
                Case "Delete"
                    radDel.Checked = True
                Case Else
                    radMovedir.Checked = True
                    txtMoveDir.Text = DeleteWay
                    txtMoveDir.Enabled = True
            End Select
        Else
            radMoveToRecyle.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' This is the inverse of InitDelType. Move mode with a folder such as "D:\Trash" returns that
    ''' path. Move mode with an empty box returns "", which InitDelType later reads as the recycle
    ''' bin.
    ''' </summary>
    Public Function GetDelTypeAndDir() As String
        If radMoveToRecyle.Checked = True Then
            Return "Recycle"
        ElseIf radMovedir.Checked = True Then
            Return txtMoveDir.Text
        Else
            Return "Delete"
        End If
    End Function

    ''' <summary>
    ''' The text box changes only when the dialog returns OK.
    ''' </summary>
    Private Sub picMoveDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMoveDir.Click
        FolderBrowserDialog1.ShowNewFolderButton = True
        FolderBrowserDialog1.Description = "Please choose a folder"
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtMoveDir.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all three radio buttons, so the folder box and picker are enabled only
    ''' while move mode is chosen.
    ''' </summary>
    Private Sub radMovedir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMovedir.Click, radDel.Click, radMoveToRecyle.Click
        If radMovedir.Checked = True Then
            txtMoveDir.Enabled = True
            picMoveDir.Enabled = True
        Else
            txtMoveDir.Enabled = False
            picMoveDir.Enabled = False
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Nothing is saved here. In move mode, the folder is created if it doesn't exist. An empty or
    ''' invalid path makes CreateDirectory throw, so the error is shown and the form stays open.
    ''' </summary>
    Private Sub BtnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReturn.Click
        If radMovedir.Checked = True Then
            Try
                If Not System.IO.Directory.Exists(txtMoveDir.Text) Then System.IO.Directory.CreateDirectory(txtMoveDir.Text)
            Catch
                MessageBox.Show("Specified folder is invalid!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtMoveDir.Focus()
                Return
            End Try
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes both flags to the registry and rewrites the FileType section as "pattern:description"
    ''' keys whose values are the checked states. OtherSet keys are overwritten in place. Each
    ''' file-type item needs a second column, or SubItems.Item(1) fails.
    ''' </summary>
    Private Sub BtnSaveToDisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveToDisk.Click
        MyClsOther.MyClsRegConfig.WriteRegConfig("ScanSysFile", chkAllowScanSysFile.Checked)
        MyClsOther.MyClsRegConfig.WriteRegConfig("ScanReadOnlyFile", chkAllowScanReadOnlyFile.Checked)
        Dim i As Short
        Dim strFileType As String
        With ObjMyClsAccessINI
            ' The section is written anew, so a deleted file type leaves the file too.
            .INIDelete(Application.StartupPath & "\Config.ini", "FileType")
            For i = 0 To livFileType.Items.Count - 1
                strFileType = livFileType.Items(i).Text & ":" & livFileType.Items(i).SubItems.Item(1).Text
                .INIWrite(Application.StartupPath & "\Config.ini", "FileType", strFileType, livFileType.Items(i).Checked)
            Next
            For i = 0 To clbOtherSet.Items.Count - 1
                .INIWrite(Application.StartupPath & "\Config.ini", "OtherSet", clbOtherSet.Items(i), clbOtherSet.GetItemChecked(i))
            Next
            ' The delete mode is written before the folder check below, so a path that then fails
            ' the check is already stored.
            MyClsOther.MyClsRegConfig.WriteRegConfig("FileDelType", GetDelTypeAndDir())
        End With

        ' Runs the same folder creation and check as BtnReturn_Click. A failure here keeps the
        ' form open without the success message.
        If radMovedir.Checked = True Then
            Try
                If Not System.IO.Directory.Exists(txtMoveDir.Text) Then System.IO.Directory.CreateDirectory(txtMoveDir.Text)
            Catch
                MessageBox.Show("Specified folder is invalid!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtMoveDir.Focus()
                Return
            End Try
        End If
        MessageBox.Show("Settings have saved to disk!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub


End Class
