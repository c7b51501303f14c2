Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' The pictures' order: a permutation from NorepeatedRND, walked through one picture at a time.
    Private arrOrder As Array
    Private intNext As Integer
    ' The controls' change handlers save a setting only after Load has shown the saved ones.
    Private blnLoaded As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strPictures As String = readWrite("Pictures") & ""
        If strPictures <> "" Then lstPictures.Items.AddRange(strPictures.Split("|"c))
        If Val(readWrite("Interval")) > 0 Then nudInterval.Value = Val(readWrite("Interval"))
        If readWrite("Style") & "" = "" Then
            cboStyle.SelectedIndex = Wallpaper.Style.Stretched
        Else
            cboStyle.SelectedIndex = Val(readWrite("Style"))
        End If
        nudOriginX.Value = WallpaperOriginX
        nudOriginY.Value = WallpaperOriginY
        chkAutoRun.Checked = AutoRun
        NotifyIcon1.Icon = Me.Icon
        NotifyIcon1.ContextMenu = New ContextMenu(New MenuItem() {New MenuItem("Show", AddressOf NotifyIcon1_DoubleClick), _
            New MenuItem("Change now", AddressOf btnChange_Click), New MenuItem("Exit", AddressOf btnExit_Click)})
        tmrChange.Interval = nudInterval.Value * 60000
        tmrChange.Enabled = lstPictures.Items.Count > 0
        blnLoaded = True
    End Sub

    Private Sub SavePictures()
        Dim strPictures(lstPictures.Items.Count - 1) As String
        lstPictures.Items.CopyTo(strPictures, 0)
        readWrite("Pictures") = String.Join("|", strPictures)
        ' A new list gets a new order.
        arrOrder = Nothing
        tmrChange.Enabled = lstPictures.Items.Count > 0
    End Sub

    Public Sub ChangeWallpaper()
        If lstPictures.Items.Count = 0 Then Exit Sub
        If arrOrder Is Nothing Then
            arrOrder = NorepeatedRND(0, lstPictures.Items.Count - 1, lstPictures.Items.Count)
            intNext = 0
        End If
        Dim objWallpaper As New Wallpaper
        objWallpaper.SetWallpaper(New Uri(lstPictures.Items(arrOrder(intNext))), cboStyle.SelectedIndex)
        intNext = (intNext + 1) Mod arrOrder.Length
        SetProcessWorkingSetSize()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If dlgOpen.ShowDialog = DialogResult.OK Then
            lstPictures.Items.AddRange(dlgOpen.FileNames)
            SavePictures()
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lstPictures.SelectedIndex < 0 Then Exit Sub
        lstPictures.Items.RemoveAt(lstPictures.SelectedIndex)
        SavePictures()
    End Sub

    Private Sub nudInterval_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudInterval.ValueChanged
        If Not blnLoaded Then Exit Sub
        readWrite("Interval") = nudInterval.Value.ToString
        tmrChange.Interval = nudInterval.Value * 60000
    End Sub

    Private Sub cboStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStyle.SelectedIndexChanged
        If Not blnLoaded Then Exit Sub
        readWrite("Style") = cboStyle.SelectedIndex.ToString
    End Sub

    Private Sub nudOriginX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudOriginX.ValueChanged
        If Not blnLoaded Then Exit Sub
        WallpaperOriginX = nudOriginX.Value
    End Sub

    Private Sub nudOriginY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudOriginY.ValueChanged
        If Not blnLoaded Then Exit Sub
        WallpaperOriginY = nudOriginY.Value
    End Sub

    Private Sub chkAutoRun_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoRun.CheckedChanged
        If Not blnLoaded Then Exit Sub
        AutoRun = chkAutoRun.Checked
    End Sub

    Private Sub btnChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChange.Click
        ChangeWallpaper()
    End Sub

    Private Sub tmrChange_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrChange.Tick
        ChangeWallpaper()
    End Sub

    Private Sub NotifyIcon1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        Me.Show()
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        NotifyIcon1.Visible = False
        Application.Exit()
    End Sub

    Private Sub frmMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Main runs the message loop without a form, so closing the window ends the program here.
        NotifyIcon1.Visible = False
        Application.Exit()
    End Sub
End Class
