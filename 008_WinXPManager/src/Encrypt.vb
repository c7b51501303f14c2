'The registration, trial and start-up password code is LORVARA's (LORVARA Encrypt.vb); these names reach it.
Module Encrypt
    Public Class MyClsRegister
        Inherits LORVARA.Encrypt.MyClsRegister

        'verify the register code and hand the result to publicVarFun.IsRegistered
        Public Shared Shadows Sub Registered()
            LORVARA.Encrypt.MyClsRegister.Registered()
            publicVarFun.IsRegistered = LORVARA.Encrypt.MyClsRegister.IsRegistered
        End Sub
    End Class

    Public Class MyClsExpired
        Inherits LORVARA.Encrypt.MyClsExpired
    End Class

    Public Class startUpPwd
        Inherits LORVARA.Encrypt.startUpPwd
    End Class
End Module
