Imports Xunit

Public Class TrackerTests
    ' Row of the graph line in the rightmost column after the value came twice (a level stretch).
    Private Function RowOf(ByVal trk As WinControls.Tracker, ByVal v As Byte) As Integer
        trk.Value = v
        trk.Value = v
        Using bmp As New Bitmap(trk.Width, trk.Height)
            trk.DrawToBitmap(bmp, New Rectangle(0, 0, trk.Width, trk.Height))
            For y As Integer = 0 To bmp.Height - 1
                If bmp.GetPixel(bmp.Width - 1, y).ToArgb = Color.Lime.ToArgb Then Return y
            Next
        End Using
        Return -1
    End Function

    <Fact>
    Public Sub ValuesAreDrawnBetweenLowerAndUpperRangeAndHeldAtTheEdges()
        Dim trk As New WinControls.Tracker
        trk.Size = New Size(100, 51)
        trk.LowerRange = 0
        trk.UpperRange = 80
        Assert.Equal(25, RowOf(trk, 40))
        Assert.Equal(50, RowOf(trk, 0))
        Assert.Equal(0, RowOf(trk, 100))
        trk.LowerRange = 20
        Assert.Equal(50, RowOf(trk, 10))
    End Sub
End Class
