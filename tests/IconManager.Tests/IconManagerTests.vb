Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit

Public Class IconManagerTests
    Private Shared Sub Invoke(ByVal page As Form, ByVal strMethod As String)
        page.GetType.GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(page, Nothing)
    End Sub

    Private Shared Function WindowMetrics(ByVal strName As String) As Object
        Return Registry.CurrentUser.OpenSubKey("Control Panel\Desktop\WindowMetrics").GetValue(strName)
    End Function

    <Fact>
    Public Sub AppearanceApplyWritesSizeAndSpacingAndReopeningShowsTheSize()
        Dim frm As New IconManager.frmMain
        frm.Show()
        frm.frmAppearancePage.tbIconSize.Value = 6
        frm.frmAppearancePage.nudHorizontalSpacing.Value = 50
        frm.frmAppearancePage.nudIconVerticalspacing.Value = 43
        Invoke(frm.frmAppearancePage, "applyAppearance")
        Assert.Equal("48", WindowMetrics("Shell Icon Size"))
        Assert.Equal("-1110", WindowMetrics("IconSpacing"))
        Assert.Equal("-1005", WindowMetrics("IconVerticalSpacing"))
        Assert.Equal(3, frm.frmAppearancePage.livAppearance.Items.Count)
        frm.Dispose()

        Dim frmAgain As New IconManager.frmMain
        frmAgain.Show()
        Assert.Equal(6, frmAgain.frmAppearancePage.tbIconSize.Value)
        frmAgain.frmAppearancePage.btnRestoreSpacing.PerformClick()
        Invoke(frmAgain.frmAppearancePage, "applyAppearance")
        Assert.Null(WindowMetrics("IconSpacing"))
        Assert.Null(WindowMetrics("IconVerticalSpacing"))
        frmAgain.Dispose()
    End Sub

    <Fact>
    Public Sub RepairWritesTheIconCacheSize()
        Dim frm As New IconManager.frmMain
        frm.Show()
        Dim tbCache As TrackBar = frm.frmRepairPage.Controls.Find("tbDesktopIconCache", True)(0)
        tbCache.Value = 8
        Invoke(frm.frmRepairPage, "applyIconSettings")
        Assert.Equal("2048", Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer").GetValue("Max Cached Icons"))
        frm.Dispose()
    End Sub
End Class
