Imports System.Windows.Forms

Module Module1
    <STAThread()> _
    Public Sub main(ByVal arrArg() As String)
        Dim lngMem As Long
        Dim strBlast As String

        Try
            ' A missing or non-numeric argument leaves lngMem at zero.
            lngMem = CLng(arrArg(0))
        Catch ex As Exception
        End Try
        Application.DoEvents()
        Try
            ' Each char takes two bytes, so 1000 requested bytes become 500 chars.
            strBlast = New String(" "c, CInt(lngMem / 2))
        Catch ex As Exception
        End Try

        strBlast = ""
        Application.DoEvents()
    End Sub
End Module
