Imports Microsoft.Win32

''' <summary>
''' 从注册表读出微软产品的名称、产品ID及解码后的产品密钥
''' </summary>
Module GetProductKey
    Public Class GetMicrosoftProductKeyAndID
        Public Enum ProductName
            Windows
            OfficeXP
            Office2003
            FrontPage2003
            Office2007
            SharePointDesigner2007
        End Enum

        Public Structure ProductParameter
            Public ProductName As String
            Public ProductKey As String
            Public ProductID As String
        End Structure

        Public objProductParameter As ProductParameter

        Public Sub ResetStructure()
            objProductParameter = New ProductParameter
        End Sub

        ''' <summary>
        ''' 读取一个产品的参数到 objProductParameter;未安装时各项为空
        ''' </summary>
        Public Sub GetProductParameter(ByVal Product As ProductName)
            Try
                Select Case Product
                    Case ProductName.Windows
                        ReadKey(Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion"))
                    Case ProductName.OfficeXP
                        ReadOffice("10.0", "")
                    Case ProductName.Office2003
                        ReadOffice("11.0", "FrontPage")
                    Case ProductName.FrontPage2003
                        ReadOffice("11.0", "FrontPage", True)
                    Case ProductName.Office2007
                        ReadOffice("12.0", "SharePoint Designer")
                    Case ProductName.SharePointDesigner2007
                        ReadOffice("12.0", "SharePoint Designer", True)
                End Select
            Catch
            End Try
        End Sub

        'Office 各版本注册在 Office\<版本>\Registration\{GUID} 下,名称含 strName 者为(或不为)所要的产品
        Private Sub ReadOffice(ByVal Version As String, ByVal strName As String, Optional ByVal WithName As Boolean = False)
            Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Office\" & Version & "\Registration")
            If rk Is Nothing Then Return
            For Each SubKeyName As String In rk.GetSubKeyNames
                Dim sk As RegistryKey = rk.OpenSubKey(SubKeyName)
                Dim Name As String = CStr(sk.GetValue("ProductName", ""))
                If Name <> "" AndAlso (strName = "" OrElse Name.Contains(strName) = WithName) Then
                    ReadKey(sk)
                    Return
                End If
            Next
        End Sub

        Private Sub ReadKey(ByVal rk As RegistryKey)
            If rk Is Nothing Then Return
            Dim DigitalProductID As Byte() = TryCast(rk.GetValue("DigitalProductId", rk.GetValue("DigitalProductID")), Byte())
            If DigitalProductID Is Nothing Then Return
            objProductParameter.ProductName = CStr(rk.GetValue("ProductName", ""))
            objProductParameter.ProductID = CStr(rk.GetValue("ProductId", rk.GetValue("ProductID", "")))
            objProductParameter.ProductKey = DecodeProductKey(DigitalProductID)
        End Sub

        ''' <summary>
        ''' 按 Windows 保存的格式解码:第 52~66 字节为 base-24 数字,得 25 个字符,每 5 个以 "-" 分隔
        ''' </summary>
        Public Shared Function DecodeProductKey(ByVal DigitalProductID As Byte()) As String
            Const Digits As String = "BCDFGHJKMPQRTVWXY2346789"
            Dim KeyBytes(14) As Byte
            Array.Copy(DigitalProductID, 52, KeyBytes, 0, 15)
            Dim Key As String = ""
            For i As Integer = 24 To 0 Step -1
                Dim Current As Integer = 0
                For j As Integer = 14 To 0 Step -1
                    Current = Current * 256 Xor KeyBytes(j)
                    KeyBytes(j) = CByte(Current \ 24)
                    Current = Current Mod 24
                Next
                Key = Digits.Chars(Current) & Key
                If i Mod 5 = 0 AndAlso i <> 0 Then Key = "-" & Key
            Next
            Return Key
        End Function
    End Class
End Module
