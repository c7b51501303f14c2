Imports Xunit

Public Class ClearMemTests
    <Fact>
    Public Sub MemoryFiguresAreShownInFullAboveFourGB()
        Dim info As New Microsoft.VisualBasic.Devices.ComputerInfo
        Dim frm As New ClearMem.frmMain
        frm.Show()
        ' The figures are bytes; this machine's memory may pass 4 GB, which 32-bit figures cannot hold.
        Assert.Equal(CLng(info.TotalPhysicalMemory), ClearMem.Module1.lpBuffer.dwTotalPhys)
        Assert.Equal(FormatNumber(info.TotalPhysicalMemory / 1024, 0) & " KB", frm.lblPMTotal.Text)
        Assert.Equal(FormatNumber(info.TotalVirtualMemory / 1024, 0) & " KB", frm.lblPFTotal.Text)
        frm.timerGetData.Enabled = False
        frm.Dispose()
    End Sub
End Class
