Imports System.Windows.Forms

Module Module1
    <STAThread()> _
    Public Sub main(ByVal arrArg() As String)
        Dim lngMem As Long
        Dim strBlast As String
        Dim colBlast As New Collection

        Try
            ' A missing or non-numeric argument leaves lngMem at zero.
            lngMem = CLng(arrArg(0))
        Catch ex As Exception
        End Try
        Application.DoEvents()
        Try
            ' Each char takes two bytes, so 1000 requested bytes become 500 chars. A string holds
            ' fewer than 2^30 chars, so the bytes are taken 1 GB at a time.
            Do While lngMem > 0
                strBlast = New String(" "c, CInt(Math.Min(lngMem, 2 ^ 30) / 2))
                colBlast.Add(strBlast)
                lngMem = lngMem - 2 ^ 30
            Loop
        Catch ex As Exception
        End Try

        colBlast = Nothing
        strBlast = ""
        Application.DoEvents()
    End Sub
End Module
