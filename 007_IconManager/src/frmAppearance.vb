' Previews and applies desktop icon size and icon spacing. On load, initAppearance copies the
' stored icon size and the system's spacing into the controls. Moving the track bar rebuilds a
' three-icon preview list, and either spacing box re-spaces that list. Apply writes the values
' back through ShellIconSize, IconSpacing and IconVerticalspacing, or calls delSpacing when both
' are 75, and then calls rebuidIcon.
Imports LORVARA.MyClsIcon

Namespace IconManager
Public Class frmAppearance
    Dim ilAppearance As ImageList
    Private Sub initAppearance()
        Try
            ' The track bar counts icon size in steps of 8 pixels, so a ShellIconSize of 32 shows
            ' as 4; if the assignment throws, the catch falls back to 4.
            tbIconSize.Value = ShellIconSize / 8
        Catch ex As Exception
            tbIconSize.Value = 4
        End Try
        Dim x As Long, y As Long, infoApplied As Integer
        ' The first call reads the value into x, and the second passes it back with flag 3; only
        ' the second result decides whether the box is updated.
        infoApplied = SystemParametersInfo(13, 0, x, 0)
        infoApplied = SystemParametersInfo(13, CInt(x), 0, 3)
        If infoApplied <> 0 Then
            ' A value outside 1 to 200 becomes 200 instead of being rejected.
            If x <= 200 And x >= 1 Then
                nudHorizontalSpacing.Value = x
            Else
                nudHorizontalSpacing.Value = 200
            End If
        End If
        infoApplied = SystemParametersInfo(24, 0, y, 0)
        infoApplied = SystemParametersInfo(24, CInt(y), 0, 3)
        If infoApplied <> 0 Then
            If y <= 200 And y >= 1 Then
                nudIconVerticalspacing.Value = y
            Else
                nudIconVerticalspacing.Value = 200
            End If
        End If
    End Sub
    Private Sub reBuildImageList()
        ilAppearance = New ImageList()
        ilAppearance.ColorDepth = ColorDepth.Depth32Bit
        ' The images are square at eight times the track bar value, so 6 gives 48 by 48.
        ilAppearance.ImageSize = New Size(tbIconSize.Value * 8, tbIconSize.Value * 8)
        ilAppearance.Images.Add(ExtractIcons("Explorer.exe", 0))
        ilAppearance.Images.Add(ExtractIcons("Shell32.dll", 126))
        ilAppearance.Images.Add(ExtractIcons("Shell32.dll", 31))

        livAppearance.Items.Add("My Computer")
        livAppearance.Items.Add("My Documents")
        livAppearance.Items.Add("Recycle Bin")

        livAppearance.Items(0).ImageIndex = 0
        livAppearance.Items(1).ImageIndex = 1
        livAppearance.Items(2).ImageIndex = 2
        livAppearance.LargeImageList = ilAppearance
    End Sub
    Private Sub tbIconSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbIconSize.ValueChanged
        If ilAppearance IsNot Nothing Then
            ilAppearance.Images.Clear()
            ilAppearance.Dispose()
        End If
        ' The items are cleared first because reBuildImageList adds the three items again each
        ' time.
        livAppearance.Items.Clear()
        Application.DoEvents()
        reBuildImageList()
    End Sub
    Private Sub nudHorizontalSpacing_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudHorizontalSpacing.TextChanged, nudIconVerticalspacing.TextChanged
        ' Both boxes share this handler, so a change to either one re-spaces the preview using
        ' both values.
        ListViewSetSpacing(livAppearance, Convert.ToInt64(nudHorizontalSpacing.Value), Convert.ToInt64(nudIconVerticalspacing.Value))
    End Sub
    Private Sub btnRestoreSpacing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreSpacing.Click
        nudHorizontalSpacing.Value = 75
        nudIconVerticalspacing.Value = 75
    End Sub
    Private Sub applyAppearance()
        ShellIconSize = tbIconSize.Value * 8
        ' When both boxes are 75, the restore value, the stored spacing is deleted instead of
        ' written.
        If nudHorizontalSpacing.Value = 75 And nudIconVerticalspacing.Value = 75 Then
            delSpacing()
        Else
            'This formular are extracted from Windows Shell Library
            '..Windows set default value = 75 when spacing = 0
            'and increase 15 pixel when nudHorizontal up 1, start at - 375
            IconSpacing = -(((nudHorizontalSpacing.Value - 1) * 15) + 375)
            ' For a box value of 10, this gives -((9 * 15) + 375) = -510, and a value of 1 gives
            ' -375.
            IconVerticalspacing = -(((nudIconVerticalspacing.Value - 1) * 15) + 375)
        End If

        ' rebuidIcon runs only after the new size and spacing have been stored.
        rebuidIcon()
    End Sub
    Private Sub frmAppearance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        initAppearance()
    End Sub
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        applyAppearance()
        MessageBox.Show("Icon appearance applied, icon spacing will take effect after reboot!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub
End Class
End Namespace
