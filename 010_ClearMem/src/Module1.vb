' Fills a MEMORYSTATUS with this machine's memory figures, draws a percentage as an eleven-bar
' meter on a PictureBox, and asks Windows to trim the current process's working set. The trimming
' sub overloads the kernel32 declaration it calls, so both share one name.
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Module Module1


    ''' <summary>
    ''' Memory figures in bytes, 64-bit so that sizes above 2 GB do not overflow.
    ''' </summary>
    Public Structure MEMORYSTATUS
        Public dwLength As Integer
        Public dwMemoryLoad As Integer
        Public dwTotalPhys As Long
        Public dwAvailPhys As Long
        Public dwTotalPageFile As Long
        Public dwAvailPageFile As Long
        Public dwTotalVirtual As Long
        Public dwAvailVirtual As Long
    End Structure

    'Variable to grab memory usage values
    Public lpBuffer As MEMORYSTATUS

    'Fills the figures from this machine (kernel32's GlobalMemoryStatus is not there under Mono)
    Public Sub GlobalMemoryStatus(ByRef lpBuffer As MEMORYSTATUS)
        ' Only the physical and page-file pairs are set; dwLength, dwMemoryLoad and the virtual
        ' pair keep their earlier values.
        lpBuffer.dwTotalPhys = My.Computer.Info.TotalPhysicalMemory
        lpBuffer.dwAvailPhys = My.Computer.Info.AvailablePhysicalMemory
        lpBuffer.dwTotalPageFile = My.Computer.Info.TotalVirtualMemory
        lpBuffer.dwAvailPageFile = My.Computer.Info.AvailableVirtualMemory
    End Sub

    Private Const SPACE As Int16 = 5
    Private Const BAR_WIDTH As Int16 = 50

    Private GraphPoints(99) As Integer

    Public Sub DrawUsage(ByVal lUsage As Integer, ByVal picPercent As PictureBox)

        Dim lCurrentBar As Integer

        'Draws the actual meter part
        Dim oRed As Pen = New Pen(ColorTranslator.FromOle(&HC000), 2)
        Dim oGreen As Pen = New Pen(ColorTranslator.FromOle(&H4000), 2)
        ' Bar n turns red once lUsage reaches 100-10n; bars run downward from y=5, so red fills
        ' from the bottom. Example: 35 reddens bars 7 to 10 (thresholds 30, 20, 10, 0).
        For lCurrentBar = 0 To 10
            Dim oStartPoint As New Point(SPACE, SPACE + (lCurrentBar * 3))
            Dim oEndPoint As New Point(BAR_WIDTH + SPACE, SPACE + (lCurrentBar * 3) + 1)


            Dim oGraph As Graphics

            oGraph = picPercent.CreateGraphics

            ' Without the zero check, bar 10 (threshold 0) would be red at 0% usage.
            If lUsage >= 100 - (lCurrentBar * 10) And Not lUsage = 0 Then
                oGraph.DrawLine(oRed, oStartPoint, oEndPoint)
            Else
                oGraph.DrawLine(oGreen, oStartPoint, oEndPoint)
            End If
            oGraph.Dispose()
        Next
        oRed.Dispose()
        oGreen.Dispose()
    End Sub

    Public Sub SetProcessWorkingSetSize()

        Try
            Dim myProcess As Process = System.Diagnostics.Process.GetCurrentProcess()

            ' Both limits at -1 ask Windows to trim the working set as far as it can; failures are
            ' ignored.
            SetProcessWorkingSetSize(myProcess.Handle, -1, -1)

        Catch ex As Exception
            'no memory trimming for you :(
        End Try
    End Sub

    Public Declare Auto Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal procHandle As IntPtr, ByVal min As Int32, ByVal max As Int32) As Boolean

End Module
