Imports System.IO
Imports Microsoft.Win32
Imports Xunit
Imports WallpaperChanger.Module1

Public Class WallpaperChangerTests
    Private Shared Function Picture(ByVal colour As Color) As String
        Dim strFile As String = Path.Combine(Path.GetTempPath, colour.Name & ".png")
        Using bmp As New Bitmap(4, 4)
            bmp.SetPixel(0, 0, colour)
            bmp.Save(strFile, Imaging.ImageFormat.Png)
        End Using
        Return strFile
    End Function

    Private Shared Function WallpaperColour() As Integer
        Dim strWallpaper As String = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop").GetValue("Wallpaper")
        Using bmp As New Bitmap(strWallpaper)
            Return bmp.GetPixel(0, 0).ToArgb
        End Using
    End Function

    <Fact>
    Public Sub ChangeSetsEachPictureInTurnAndSettingsSurviveARestart()
        readWrite("Pictures") = Picture(Color.Red) & "|" & Picture(Color.Blue)
        Dim frm As New WallpaperChanger.frmMain
        frm.Show()
        frm.cboStyle.SelectedIndex = Wallpaper.Style.Tiled
        frm.nudInterval.Value = 25
        frm.btnChange.PerformClick()
        Dim intFirst As Integer = WallpaperColour()
        frm.ChangeWallpaper()
        Dim intSecond As Integer = WallpaperColour()
        Assert.NotEqual(intFirst, intSecond)
        Assert.Contains(Color.Red.ToArgb, {intFirst, intSecond})
        Assert.Equal("1", Registry.CurrentUser.OpenSubKey("Control Panel\Desktop").GetValue("TileWallpaper"))
        frm.Dispose()

        Dim frmAgain As New WallpaperChanger.frmMain
        frmAgain.Show()
        Assert.Equal(2, frmAgain.lstPictures.Items.Count)
        Assert.Equal(Wallpaper.Style.Tiled, CType(frmAgain.cboStyle.SelectedIndex, Wallpaper.Style))
        Assert.Equal(25D, frmAgain.nudInterval.Value)
        frmAgain.Dispose()
    End Sub

    <Fact>
    Public Sub NorepeatedRNDGivesEachValueOnce()
        Dim arrValues As Array = NorepeatedRND(0, 4, 5)
        Dim lstValues As New List(Of Short)
        For Each value As Short In arrValues
            lstValues.Add(value)
        Next
        lstValues.Sort()
        Assert.Equal(New Short() {0, 1, 2, 3, 4}, lstValues.ToArray)
    End Sub

    <Fact>
    Public Sub AutoRunWritesAndRemovesTheRunEntry()
        AutoRun = True
        Assert.True(AutoRun)
        Assert.EndsWith(""" /1", Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("Wallpaper"))
        AutoRun = False
        Assert.False(AutoRun)
    End Sub
End Class
