''' <summary>
''' The parts' registration check: "Registered", "Expired" once the 15-day trial is over, or else the
''' days of the trial left.
''' </summary>
Public Class MyClsDetermineRegister
    Public Shared Function DetermineRegistered() As String
        Encrypt.MyClsRegister.Registered()
        If Encrypt.MyClsRegister.IsRegistered Then Return "Registered"
        If Encrypt.MyClsExpired.IsExpired(15) Then Return "Expired"
        Return CStr(Encrypt.MyClsExpired.RemainDays(15))
    End Function

    Public Shared Function GetRegName() As String
        Return Encrypt.MyClsRegister.GetRegName()
    End Function
End Class
