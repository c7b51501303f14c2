Imports System.Text
Imports Microsoft.Win32

''' <summary>
''' Registration, trial and start-up password checks, shared by the main program and the other parts.
''' </summary>
Public Module Encrypt
    Public Class MyClsRegister

        Public Shared IsRegistered As Boolean
        Private Shared ObjRK As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\" + SoftwareInfo.CompanyName + _
                                                                    "\WinXP Manager")
        'the calling program's version: "V<major>.<minor>", with ".<build>" when the build is not 0
        Private Shared Function Version() As String
            With My.Application.Info.Version
                Return "V" & .Major & "." & .Minor & If(.Build = 0, "", "." & .Build)
            End With
        End Function

        'write registration value, read at the next check
        Public Shared Sub WriteRegisterCode(ByVal RegCode As String, ByVal RegName As String)
            ObjRK = Registry.CurrentUser.CreateSubKey("Software\" + SoftwareInfo.CompanyName + "\WinXP Manager")
            ObjRK.SetValue("Name", RegName)
            ObjRK.SetValue("Date", RegCode)
        End Sub

        'read regutration value
        Public Shared Function GetRegCodeValue() As String
            Try
                Return CStr(ObjRK.GetValue("Date"))
            Catch
            End Try
        End Function

        Public Shared Function GetRegName() As String
            Try
                Return CStr(ObjRK.GetValue("Name"))
            Catch
            End Try
        End Function

        Public Shared Sub Registered()
            Dim RegistName As String = GetRegName()
            Dim RegValue As String = GetRegCodeValue()

            If (RegValue = "") Or (RegistName = "") Then
                IsRegistered = False
            Else
                Dim RegValue1, RegValue2, RegValue3, RegValue4 As String
                Try
                    RegValue1 = RegValue.Substring(0, 5)
                    RegValue2 = RegValue.Substring(6, 5)
                    RegValue3 = RegValue.Substring(12, 5)
                    RegValue4 = RegValue.Substring(18, 5)
                Catch
                    IsRegistered = False
                    Exit Sub
                End Try

                'verify the register code,return True or else
                If RegValue4 <> GetRegisterCode(RegValue1 + RegValue2 + Version.Substring(0, 5), RegValue3 _
                   ) Then
                    IsRegistered = False
                Else
                    IsRegistered = True
                End If
            End If
        End Sub

        'encryption the person
        Private Shared Function GetRegisterCode(ByVal strCodeWord As String, ByVal strValue As String) As String
            Dim objmd5 As New MyClsEncrypt(strCodeWord)
            Return objmd5.Encrypt(strValue + "Y").ToUpper
        End Function

        Public Shared Sub DelExprie()
            Dim rk As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\" + _
                                       "Internet Settings", True)
            'delete IE expired information
            Try
                rk.DeleteValue("Expire")
            Catch
            End Try

            'delete winnt expired information
            Try
                rk = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows NT\CurrentVersion\Windows", _
                                                     True)
                rk.DeleteValue("Ksrq")
                rk.DeleteValue("Sycs")
            Catch
            End Try
            rk.Close()

        End Sub
    End Class

    Public Class MyClsEncrypt

        Private LCW As Int32      'The Length of the CodeWord
        Private LS2E As Int32        'The Length of the String To Encypt
        Private LAM As Int32      'Length Of Alpha Matrix
        Private MP As Int32       'Letter's Position in First Matrix
        Private Matrix As String  'Original Matrix
        Private mov1 As String   'Temp Store
        Private mov2 As String   'Temp Store
        Private CodeWord As String
        Private CWL As String     'CodeWord Letter
        Private EncryptedString As String
        Private EncryptedLetter As String
        Private strCryptMatrix(97) As String

        '********************************************************************************************
        '* New()                                                                                    *
        '* Purpose: To setup the character matrices.                                                *
        '* Parameters: The code word                                                                *
        '* Returns: None                                                                            *
        '********************************************************************************************
        Public Sub New(ByVal strCodeWord As String)

            Dim I, J As Int32
            CodeWord = EncryptCode("xpmanager" + strCodeWord + "English") ' save CodeWord's encryption 

            Matrix = "8x3p5BeabcdfghijklmnoqrstuvwyzACDEFGHIJKLMNOPQRSTUVWXYZ1246790"

            'Build all possible alpha rotations
            I = 1
            LAM = Len(Matrix)
            strCryptMatrix(I) = Matrix
            For J = 2 To LAM
                mov1 = Left(strCryptMatrix(I), 1) ' Move Character 1/1
                mov2 = Right(strCryptMatrix(I), LAM - 1) ' Of The Matrix To The End...
                strCryptMatrix(J) = mov2 + mov1
                I = I + 1
            Next
        End Sub

        Private Function EncryptCode(ByVal strEncrypted As String) As String
            Dim strX As String
            Dim other As System.Security.Cryptography.MD5CryptoServiceProvider = New System.Security.Cryptography.MD5CryptoServiceProvider()
            Dim converter As UTF8Encoding = New UTF8Encoding()
            'Mapping converter
            Dim hash() As Byte = CType(other.ComputeHash(converter.GetBytes(strEncrypted)), Byte())
            Dim b As Byte
            For Each b In hash
                strX = strX + CStr(b)    'append the decimal value of each byte
            Next b
            EncryptCode = strX
        End Function

        Public Function Encrypt(ByVal strEncrypted As String) As String
            Dim strTemp As String
            Try
                Dim S2E As String = strEncrypted
                LS2E = strEncrypted.Length
                LCW = CodeWord.Length

                EncryptedLetter = ""
                EncryptedString = ""

                Dim IS2E, ICW, I As Int32

                ICW = 1
                For IS2E = 1 To LS2E - 1
                    strTemp = Mid(S2E, IS2E, 1)                 'Get Next Letter
                    MP = InStr(1, Matrix, strTemp)              'Letter's Position In Matrix
                    CWL = Mid(CodeWord, ICW, 1)                 'Get Letter To Be Encrypted With
                    For I = 1 To LAM
                        If Mid(strCryptMatrix(I), MP, 1) = CWL Then
                            EncryptedLetter = Left(strCryptMatrix(I), 1)
                            EncryptedString = EncryptedString + EncryptedLetter
                            Exit For 'seek no further
                        End If
                    Next
                    ICW = ICW + 1 'advance code letter
                    If ICW > LCW Then ICW = 1   'if code letters exhause, reuse
                Next
                Return EncryptedString
            Catch
            End Try
        End Function
    End Class
    Public Class MyClsExpired

        Private Shared nowDay As Date = Date.Today
        Private Shared startDay As Date
        Private Shared RK1 As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows NT\Current" + _
                                                                "Version\Windows", True)

        Private Shared RK2 As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\Current" + _
                                                                    "Version\Internet Settings", True)

        Private Shared strKsrq As String        'to contain date

        Public Shared Function IsExpired(ByVal ExpiredDays As Byte) As Boolean
            'verify sign
            'RK2 is a other place to write sign in Registry
            Try
                If RK2.GetValue("Expire", 0) = 1 Then
                    Return True
                End If
            Catch
            End Try


            Try
                strKsrq = CStr(RK1.GetValue("Ksrq", ""))
            Catch err As Exception
            End Try

            If strKsrq = "" Then
                'first time
                'write star time to registry
                RK1.SetValue("Ksrq", Encode(nowDay, 5))
                startDay = nowDay
            Else
                'decode
                Try
                    startDay = Decode(strKsrq, 5)
                Catch err As Exception
                End Try

                'verify expired dater
                If (RemainDays(ExpiredDays) <= 0) Or (nowDay < startDay) Then
                    RK2.SetValue("Expire", 1)
                    Return True
                Else
                End If
            End If
        End Function

        Public Shared Function RemainDays(ByVal ExpiredDays As Byte) As Byte
            'return we can Evaluation days 
            'convert Decimal
            If (ExpiredDays - (nowDay.ToOADate - startDay.ToOADate)) <= 0 Then
                Return 0
            Else
                Return ExpiredDays - (nowDay.ToOADate - startDay.ToOADate)
            End If
        End Function
    End Class

    Private Function Encode(ByRef Data As String, Optional ByRef Depth As Short = 0) As String
        Dim Result As String
        Dim OldChr As Short, Tmp As String
        Dim CharPos As Short
        'loop through each character of the string to be encrypted
        For CharPos = 1 To Len(Data)
            Tmp = Mid(Data, CharPos, 1)
            OldChr = Asc(Tmp)
            If Depth = 0 Then Depth = 40
            If Depth > 254 Then Depth = 254
            OldChr = OldChr + Depth
            'check if adding depth is out of range
            If OldChr > 255 Then
                'subtract 255 which is maximum range of the Asc() function
                OldChr = OldChr - 255
            End If
            Tmp = Chr(OldChr)
            Result = Result & Tmp
        Next CharPos
        Return Result
    End Function

    Private Function Decode(ByRef Data As String, Optional ByRef Depth As Short = 0) As String
        Dim Result As String
        Dim OldChr As Short, Tmp As String
        Dim CharPos As Short

        'loop through each character of the string to be decrypted
        For CharPos = 1 To Len(Data)
            Tmp = Mid(Data, CharPos, 1)
            OldChr = Asc(Tmp)
            If Depth = 0 Then Depth = 40
            If Depth > 254 Then Depth = 254
            OldChr = OldChr - Depth
            'check to see if the characters have to be converted to  negative value
            If OldChr < 0 Then
                'add 255 which is maximum range of the Asc() function
                OldChr = OldChr + 255
            End If
            Tmp = Chr(OldChr)
            Result = Result & Tmp
        Next CharPos
        Return Result
    End Function

    Public Class startUpPwd
        Private Shared ObjRK As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer\Main", True)

        Public Shared Function EncryptCode(ByVal strEncrypted As String) As String
            Return Math.Abs(strEncrypted.GetHashCode).ToString
        End Function
        Public Shared Function IsSetedPwd() As Boolean
            Try
                If ObjRK.GetValue("ThreadNum") <> "" Then
                    Return True         ' have setted Password
                Else
                    Return False
                End If

            Catch

            End Try
        End Function

        Public Shared Function IsRight(ByVal strPwd As String) As Boolean
            Dim strCurPwd As String
            Try
                strCurPwd = CStr(ObjRK.GetValue("ThreadNum"))
            Catch
            End Try
            If strCurPwd <> "" Then
                'have setted password
                If EncryptCode(strPwd) = strCurPwd Then
                    Return True         ' is right
                Else
                    Return False
                End If
            Else
                If (strPwd = "") Then
                    Return True         ' do not setted Password
                Else
                    Return False
                End If
            End If
        End Function
        Public Shared Sub WriteRegPwd(ByVal strPwd As String)
            Dim code As String = EncryptCode(strPwd)        'encrypt
            ObjRK.SetValue("ThreadNum", code)
        End Sub
        Public Shared Sub RemoveRegPwd()
            ObjRK.DeleteValue("ThreadNum")
        End Sub
        'the stored (encrypted) password, "" when none is set
        Public Shared Function ReadRegPwd() As String
            Try
                Return CStr(ObjRK.GetValue("ThreadNum", ""))
            Catch
            End Try
            Return ""
        End Function
    End Class
End Module
