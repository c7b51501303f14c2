''' <summary>
''' Globals frmMain sets and the scanner reads: the form's Graphics and the status bar width that
''' CompactPath fits the progress text into.
''' </summary>
Module publicVar
    Public g As Graphics
    Public StatusBarWidth As Short

    ''' <summary>
    ''' Shortens a path with "..." in the middle until it fits MaxWidth pixels, as the shell's
    ''' PathCompactPath does. Without a Graphics or a width the text comes back unchanged.
    ''' </summary>
    Public Function CompactPath(ByVal Path As String, ByVal Destination As Graphics, ByVal MaxWidth As Integer) As String
        If Destination Is Nothing OrElse MaxWidth <= 0 Then Return Path
        Dim strResult As String = Path
        Dim n As Integer = Path.Length \ 2
        Do While n > 0 AndAlso TextRenderer.MeasureText(Destination, strResult, Control.DefaultFont).Width > MaxWidth
            n -= 1
            strResult = Path.Substring(0, n) & "..." & Path.Substring(Path.Length - n)
        Loop
        Return strResult
    End Function
End Module
