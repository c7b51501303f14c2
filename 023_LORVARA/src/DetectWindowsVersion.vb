''' <summary>
''' The programs' check of a supported system: Windows NT 5.0 (2000, XP) or later, or the Unix host
''' that runs them under Mono. Callers end when it is False.
''' </summary>
Public Class DetectWindowsVersion
    Public Shared Function WindowsVersionOK() As Boolean
        Select Case Environment.OSVersion.Platform
            Case PlatformID.Win32NT
                Return Environment.OSVersion.Version.Major >= 5
            Case PlatformID.Unix
                Return True
            Case Else
                Return False
        End Select
    End Function
End Class
