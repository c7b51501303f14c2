Imports System.IO

''' <summary>
''' Shreds a file: its contents are overwritten before it is deleted, so they cannot be recovered.
''' </summary>
Public Class MyClsShredFiles
    Public Function shredFiles(ByVal FileName As String, ByVal ProessbarName As ProgressBar) As Boolean
        Try
            Dim finfo As New FileInfo(FileName)
            Dim fLen As Long = finfo.Length
            Dim fDone As Long = 0
            Dim bytBuffer(4095) As Byte
            ' A read-only file could not be overwritten.
            finfo.Attributes = FileAttributes.Normal
            Using fout As New FileStream(FileName, FileMode.Open, FileAccess.Write)
                While fDone < fLen
                    Dim BytLen As Integer = CInt(Math.Min(bytBuffer.Length, fLen - fDone))
                    fout.Write(bytBuffer, 0, BytLen)
                    fDone = fDone + BytLen
                    ProessbarName.Value = CInt(fDone / fLen * 100)
                    Application.DoEvents()
                End While
                fout.Flush()
            End Using
            finfo.Delete()
            ProessbarName.Value = 0
            Return True
        Catch
            ProessbarName.Value = 0
            Return False
        End Try
    End Function
End Class
