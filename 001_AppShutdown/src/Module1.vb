''' <summary>
''' Trims a path so it starts at its drive letter, returning empty when none.
''' </summary>
Module Module1
    Public Function GetFilePath(ByVal FilePath As String) As String
        Try
            Return FilePath.Substring(InStr(FilePath, ":\") - 2)
        Catch ex As Exception
        End Try
        Return ""
    End Function
End Module
