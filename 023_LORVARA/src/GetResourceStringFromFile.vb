''' <summary>
''' Reads an indirect string such as "@%SystemRoot%\System32\shell32.dll,-10150" (a registry
''' FriendlyTypeName) from the file it names, through SHLoadIndirectString. A string that can't be had
''' (no shlwapi under Mono) gives "", so the caller falls back to its own text.
''' </summary>
Public Class GetResourceStringFromFile
    Private Declare Unicode Function SHLoadIndirectString Lib "shlwapi.dll" (ByVal pszSource As String, _
    ByVal pszOutBuf As System.Text.StringBuilder, ByVal cchOutBuf As Integer, ByVal ppvReserved As IntPtr) As Integer

    Public Shared Function GetFriendlyTypeName(ByVal strSource As String) As String
        Try
            Dim sbOut As New System.Text.StringBuilder(1024)
            If SHLoadIndirectString(strSource, sbOut, sbOut.Capacity, IntPtr.Zero) = 0 Then Return sbOut.ToString
        Catch
        End Try
        Return ""
    End Function
End Class
