''' <summary>
''' The startup password is the suite's one (LORVARA's startUpPwd, asked for by the programs at
''' start); the other options are kept under HKCU\Software\&lt;company&gt;\&lt;product&gt;.
''' </summary>
Module RegistryPro
    Public objMyClsProReg As New MyClsProReg

    Public Function EncryptCode(ByVal strPwd As String) As String
        Return LORVARA.Encrypt.startUpPwd.EncryptCode(strPwd)
    End Function

    Public Class MyClsProReg
        Private ObjRK As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\" & Application.CompanyName & "\" & Application.ProductName)

        ''' <summary>
        ''' The stored (encoded) startup password, "" when none is set.
        ''' </summary>
        Public ReadOnly Property setPWD() As String
            Get
                Return LORVARA.Encrypt.startUpPwd.ReadRegPwd()
            End Get
        End Property

        Default Public Property Item(ByVal strName As String) As String
            Get
                Return CStr(ObjRK.GetValue(strName, ""))
            End Get
            Set(ByVal value As String)
                ObjRK.SetValue(strName, value)
            End Set
        End Property
    End Class
End Module
