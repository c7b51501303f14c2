Imports System.IO

''' <summary>
''' Shreds a file: its contents are overwritten before it is deleted, so they cannot be recovered.
''' </summary>
Public Class MyClsShredFiles
    Public Function shredFiles(ByVal FileName As String, ByVal ProessbarName As ProgressBar) As Boolean
        Try
            Dim finfo As New FileInfo(FileName)
            Dim fLen As Long = finfo.Length
            Dim fLong As Long = 0
            Dim Num(4095) As Byte
            ' A read-only file could not be overwritten.
            finfo.Attributes = FileAttributes.Normal
            Using fout As New FileStream(FileName, FileMode.Open, FileAccess.Write)
                While fLong < fLen
                    Dim BytLen As Integer = CInt(Math.Min(Num.Length, fLen - fLong))
                    fout.Write(Num, 0, BytLen)
                    fLong = fLong + BytLen
                    ProessbarName.Value = CInt(fLong / fLen * 100)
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
