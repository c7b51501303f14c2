' Shows each logical drive with its current icon, lets the user pick a replacement icon per drive
' from an icon resource file, and writes those choices to the registry under HKLM DriveIcons. It
' also edits the desktop icon cache size and the shell icon size and color depth through
' ObjMyclsSysIcon. Pending drive choices wait in changeResult, indexed by list position, until the
' save button writes them. The restore button deletes the whole DriveIcons key and resets the
' other settings to fixed defaults. Both buttons finish with SaveAsk.
Imports MyCls.MyclsSysIcon
Imports Microsoft.Win32

Friend Class frmSysIcon
    Inherits System.Windows.Forms.Form

    Private ObjMyclsSysIcon As New MyCls.MyclsSysIcon


#Region "Declare API And other variables"
    Private changeResult() As String
    Private numDrv As Byte
#End Region
    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        initFrm()
    End Sub
    Private Sub initFrm()
        Me.BackgroundImage = BG
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.Panel1.BackColor = Color.Transparent
        Me.picMyXP1.Image = MyXP

        initDrvIcon()
        ' The trackbar counts in units of 256, so a stored cache of 1280 shows as 5. Any
        ' conversion or range error is swallowed, which leaves the designer's default value.
        Try : Me.trkDesktopIconCache.Value = CType(ObjMyclsSysIcon.DesktopIconCache / 256, Integer)
        Catch : End Try
        Me.cboIconSize.Text = ObjMyclsSysIcon.ShellIconSize
        Me.cboIconBPP.Text = ObjMyclsSysIcon.ShellIconBPP

    End Sub
    Private Sub initDrvIcon()
        ' ***** start changing icon logical drive:
        Dim strItem(1) As String
        Dim strDrv As String
        Dim lv As ListViewItem
        For Each strDrv In Environment.GetLogicalDrives
            strItem(0) = strDrv
            lv = New ListViewItem(strItem)
            ' Each drive's shell icon is appended in the same order as the list items, so at first
            ' image index and item index match.
            Me.ILDrv.Images.Add(MyClsIcon.GetDefaultIcon((strItem(0)), MyClsIcon.IconSize.LargeIcon, ""))
            lv.ImageIndex = Me.ILDrv.Images.Count - 1
            Me.livLogicalDrvIcon.Items.Add(lv)
        Next
        Me.livLogicalDrvIcon.Select()
        Application.DoEvents()
        ' This assumes at least one drive was found.
        Me.livLogicalDrvIcon.Items(0).Selected = True

        ' changeResult gets numDrv+1 slots, so SaveDrvIcon's loop from 0 To numDrv stays in
        ' bounds.
        numDrv = CType(Me.ILDrv.Images.Count, Byte) '  tell me how many drives
        ReDim Me.changeResult(numDrv)
    End Sub
#Region " Another private Function and sub"

    ''' <summary>
    ''' Mirrors the selected drive into the single-item livTemp preview. The Try absorbs the event
    ''' raised when the selection empties and SelectedItems(0) does not exist.
    ''' </summary>
    Private Sub livLogicalDrvIcon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livLogicalDrvIcon.SelectedIndexChanged
        Try
            Me.livTemp.Items.Clear()
            Me.livTemp.Items.Add(Me.livLogicalDrvIcon.SelectedItems(0).Text)
            Me.livTemp.Items(0).ImageIndex = Me.livLogicalDrvIcon.SelectedItems(0).ImageIndex
        Catch ' ignore
        End Try
    End Sub

    Private Sub btnChangeIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeIcon.Click
        If Me.livLogicalDrvIcon.SelectedItems.Count = 0 Then Exit Sub
        Dim Ix As Byte = CType(livLogicalDrvIcon.SelectedItems(0).Index, Byte)
        Dim strFN As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System) & "\shell32.dll"
        ' The dialog opens on shell32.dll at icon index 8. PickIconDlg can rewrite both the buffer
        ' path and iconIX by reference.
        Dim iconIX As Integer = 8
        Dim Result As Integer
        Dim S As New System.Text.StringBuilder(strFN, 500)
        Result = MyClsOther.PickIconDlg(Me.Handle, S, CType(S.Capacity, Integer), iconIX)
        strFN = S.ToString
        ' A nonzero Result means the user confirmed a choice.
        If Result Then
            Dim hIcon As System.IntPtr = MyClsOther.ExtractIcon(System.Runtime.InteropServices.Marshal.GetHINSTANCE _
            (CType(System.Reflection.Assembly.GetExecutingAssembly.GetModules()(0), System.Reflection.Module)), _
            strFN, (iconIX))

            'Convert the HICON to .NET icon
            Dim iconTemp As Icon = Icon.FromHandle(hIcon)

            ' Every pick appends a new image, so the list only grows, and Count-1 is always the
            ' icon just added.
            Me.ILDrv.Images.Add(iconTemp)
            Me.livTemp.Items(0).ImageIndex = Me.ILDrv.Images.Count - 1  '  whatever tell me the index no to (mark the last add one)

            Result = MyClsOther.DestroyIcon(hIcon.ToInt32) '(If you don't destroy icons, you will end up taking up alot of memory - not a good thing!!)
            Application.DoEvents()
            ' Clearing the index before setting it again forces the list item to redraw with the
            ' new image.
            Me.livLogicalDrvIcon.Items(Ix).ImageIndex = -1
            Application.DoEvents()
            Me.livLogicalDrvIcon.Items(Ix).ImageIndex = Me.ILDrv.Images.Count - 1  '  whatever tell me the index no to (mark the last add one)
            ' Stored as "path,index", the form written to the drive's DefaultIcon value.
            Me.changeResult(Ix) = strFN & "," & CType(iconIX, String)
        End If
    End Sub
    Private Sub SaveDrvIcon()
        Dim X As Byte
        For X = 0 To numDrv
            ' Unpicked slots still hold Nothing, which equals "" in VB string comparison, so only
            ' changed drives are written.
            If Me.changeResult(X) = "" Then
            Else
                ' The key name uses the drive letter only, e.g. "C:\" becomes "C".
                Dim TmpSetting As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\DriveIcons\" & Me.livLogicalDrvIcon.Items(X).Text.Chars(0) & "\DefaultIcon")
                Application.DoEvents()
                TmpSetting.SetValue("", Me.changeResult(X))
                TmpSetting.Close()
            End If
        Next

    End Sub
    Private Sub RestoreDrvIcon()
        Try
            ' Removes every drive icon override, including ones not set in this form. The
            ' ArgumentException raised when the key is absent is ignored.
            Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\DriveIcons")
        Catch ex As ArgumentException
        End Try
    End Sub
    Private Sub chkShellIconSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShellIconSize.CheckedChanged
        Me.cboIconSize.Enabled = Me.chkShellIconSize.Checked
    End Sub

    Private Sub chkShellIconBPP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShellIconBPP.CheckedChanged
        Me.cboIconBPP.Enabled = Me.chkShellIconBPP.Checked
    End Sub

    Private Sub btnSaveSysIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSysIcon.Click
        Dim blnTmp As Boolean = True
        SaveDrvIcon()
        ' The trackbar value is scaled back by 256, e.g. 5 becomes 1280.
        ObjMyclsSysIcon.DesktopIconCache = Me.trkDesktopIconCache.Value * 256
        ' Icon size and depth are written only when their checkboxes are ticked.
        If Me.chkShellIconSize.Checked = blnTmp Then ObjMyclsSysIcon.ShellIconSize = Me.cboIconSize.Text
        If Me.chkShellIconBPP.Checked = blnTmp Then ObjMyclsSysIcon.ShellIconBPP = Me.cboIconBPP.Text
        SaveAsk()
    End Sub

    Private Sub btnReSysIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReSysIcon.Click
        Dim intResult As DialogResult
        intResult = MessageBox.Show("Are you sure to restore to system default?", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If intResult = DialogResult.No Then
            Return
        Else
            RestoreDrvIcon()
            ' The defaults are a cache of 5*256 = 1280, size 32 and depth 16. Unchecking the boxes
            ' also disables the combos through the CheckedChanged handlers.
            ObjMyclsSysIcon.DesktopIconCache = 5 * 256
            Me.trkDesktopIconCache.Value = 5
            ObjMyclsSysIcon.ShellIconSize = "32"
            ObjMyclsSysIcon.ShellIconBPP = "16"
            Me.cboIconSize.Text = "32"
            Me.cboIconBPP.Text = "16"
            Me.chkShellIconSize.Checked = False
            Me.chkShellIconBPP.Checked = False
            SaveAsk()
        End If
    End Sub

#End Region
End Class
