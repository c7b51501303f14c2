' Stands in for Windows' regedit.exe: "regedit /e file [key]" exports a key (or the whole registry) to a .reg file,
' "regedit [/s] file" imports a .reg file, both into the Mono registry for real. Each command line is also recorded
' in $HOME/host-programs.log, like the other host stand-ins.
Imports System.IO
Imports System.Text
Imports Microsoft.Win32

Module Module1

    Function Main(ByVal args() As String) As Integer
        Dim export As Boolean = False
        Dim names As New List(Of String)
        For Each arg As String In args
            If (arg.StartsWith("/") OrElse arg.StartsWith("-")) AndAlso (arg.Length = 2 OrElse arg(2) = ":"c) Then
                If arg.ToLower() = "/e" OrElse arg.ToLower() = "-e" Then export = True
            Else
                names.Add(arg)
            End If
        Next
        File.AppendAllText(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "host-programs.log"), _
                           "regedit " & String.Join(" ", args.Select(Function(a) If(a.Contains(" "), """" & a & """", a))) & vbLf)
        If names.Count = 0 Then Return 1
        Try
            If export Then
                ExportReg(names(0), If(names.Count > 1, names(1), Nothing))
            Else
                ImportReg(names(0))
            End If
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
    End Function

    ' Root key from its long or short name.
    Function RootKey(ByVal name As String) As RegistryKey
        Select Case name.ToUpper()
            Case "HKEY_LOCAL_MACHINE", "HKLM" : Return Registry.LocalMachine
            Case "HKEY_CURRENT_USER", "HKCU" : Return Registry.CurrentUser
            Case "HKEY_CLASSES_ROOT", "HKCR" : Return Registry.ClassesRoot
            Case "HKEY_USERS", "HKU" : Return Registry.Users
            Case "HKEY_CURRENT_CONFIG", "HKCC" : Return Registry.CurrentConfig
        End Select
        Throw New ArgumentException("Unknown root key: " & name)
    End Function

    ' Splits "HKEY_X\a\b" into its root key and the path below it.
    Function SplitKey(ByVal fullName As String, ByRef subPath As String) As RegistryKey
        Dim i As Integer = fullName.IndexOf("\"c)
        subPath = If(i < 0, "", fullName.Substring(i + 1))
        Return RootKey(If(i < 0, fullName, fullName.Substring(0, i)))
    End Function

#Region "export"
    Sub ExportReg(ByVal fileName As String, ByVal keyName As String)
        Dim sb As New StringBuilder("Windows Registry Editor Version 5.00" & vbCrLf & vbCrLf)
        If String.IsNullOrEmpty(keyName) Then
            For Each root As String In New String() {"HKEY_LOCAL_MACHINE", "HKEY_CURRENT_USER", "HKEY_CLASSES_ROOT"}
                WriteKey(sb, RootKey(root), root)
            Next
        Else
            keyName = keyName.TrimEnd("\"c)
            Dim subPath As String = ""
            Dim root As RegistryKey = SplitKey(keyName, subPath)
            Dim key As RegistryKey = If(subPath = "", root, root.OpenSubKey(subPath))
            If key Is Nothing Then Throw New ArgumentException("Cannot export " & keyName & ": the key does not exist.")
            WriteKey(sb, key, keyName)
        End If
        File.WriteAllText(fileName, sb.ToString(), Encoding.Unicode)
    End Sub

    Sub WriteKey(ByVal sb As StringBuilder, ByVal key As RegistryKey, ByVal fullName As String)
        sb.Append("[" & fullName & "]" & vbCrLf)
        For Each valueName As String In key.GetValueNames()
            sb.Append(If(valueName = "", "@", Quote(valueName)) & "=" & ValueText(key, valueName) & vbCrLf)
        Next
        sb.Append(vbCrLf)
        For Each subName As String In key.GetSubKeyNames()
            Using subKey As RegistryKey = key.OpenSubKey(subName)
                WriteKey(sb, subKey, fullName & "\" & subName)
            End Using
        Next
    End Sub

    Function Quote(ByVal s As String) As String
        Return """" & s.Replace("\", "\\").Replace("""", "\""") & """"
    End Function

    Function ValueText(ByVal key As RegistryKey, ByVal valueName As String) As String
        Dim value As Object = key.GetValue(valueName, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames)
        Select Case key.GetValueKind(valueName)
            Case RegistryValueKind.DWord
                Return "dword:" & CInt(value).ToString("x8")
            Case RegistryValueKind.QWord
                Return "hex(b):" & HexList(BitConverter.GetBytes(CLng(value)))
            Case RegistryValueKind.Binary
                Return "hex:" & HexList(CType(value, Byte()))
            Case RegistryValueKind.ExpandString
                Return "hex(2):" & HexList(Encoding.Unicode.GetBytes(CStr(value) & vbNullChar))
            Case RegistryValueKind.MultiString
                Return "hex(7):" & HexList(Encoding.Unicode.GetBytes(String.Join(vbNullChar, CType(value, String())) & vbNullChar & vbNullChar))
            Case Else
                Return Quote(CStr(value))
        End Select
    End Function

    Function HexList(ByVal bytes() As Byte) As String
        Return String.Join(",", bytes.Select(Function(b) b.ToString("x2")))
    End Function
#End Region

#Region "import"
    Sub ImportReg(ByVal fileName As String)
        Dim key As RegistryKey = Nothing
        Dim pending As String = ""
        For Each rawLine As String In File.ReadAllLines(fileName)
            Dim line As String = pending & rawLine.Trim()
            pending = ""
            If line.EndsWith("\") AndAlso Not line.StartsWith("[") AndAlso line.Contains("=hex") Then
                pending = line.Substring(0, line.Length - 1)
                Continue For
            End If
            If line = "" OrElse line.StartsWith(";") Then Continue For
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                If key IsNot Nothing Then key.Close()
                key = Nothing
                Dim name As String = line.Substring(1, line.Length - 2)
                Dim subPath As String = ""
                If name.StartsWith("-") Then
                    Dim root As RegistryKey = SplitKey(name.Substring(1), subPath)
                    If subPath <> "" Then root.DeleteSubKeyTree(subPath, False)
                Else
                    Dim root As RegistryKey = SplitKey(name, subPath)
                    key = If(subPath = "", root, root.CreateSubKey(subPath))
                End If
            ElseIf key IsNot Nothing AndAlso (line.StartsWith("""") OrElse line.StartsWith("@")) Then
                Dim valueName As String
                Dim rest As String
                If line.StartsWith("@") Then
                    valueName = ""
                    rest = line.Substring(1).TrimStart()
                Else
                    Dim i As Integer = EndOfQuoted(line, 0)
                    valueName = Unquote(line.Substring(0, i + 1))
                    rest = line.Substring(i + 1).TrimStart()
                End If
                If Not rest.StartsWith("=") Then Continue For
                SetValue(key, valueName, rest.Substring(1).Trim())
            End If
        Next
        If key IsNot Nothing Then key.Close()
    End Sub

    ' Index of the closing quote of the quoted string that starts at start.
    Function EndOfQuoted(ByVal s As String, ByVal start As Integer) As Integer
        Dim i As Integer = start + 1
        While i < s.Length
            If s(i) = "\"c Then
                i += 1
            ElseIf s(i) = """"c Then
                Return i
            End If
            i += 1
        End While
        Return s.Length - 1
    End Function

    Function Unquote(ByVal s As String) As String
        Dim sb As New StringBuilder
        Dim i As Integer = 1
        While i < s.Length - 1
            If s(i) = "\"c AndAlso i + 1 < s.Length - 1 Then i += 1
            sb.Append(s(i))
            i += 1
        End While
        Return sb.ToString()
    End Function

    Sub SetValue(ByVal key As RegistryKey, ByVal valueName As String, ByVal data As String)
        If data = "-" Then
            key.DeleteValue(valueName, False)
        ElseIf data.StartsWith("""") Then
            key.SetValue(valueName, Unquote(data.Substring(0, EndOfQuoted(data, 0) + 1)), RegistryValueKind.String)
        ElseIf data.ToLower().StartsWith("dword:") Then
            key.SetValue(valueName, BitConverter.ToInt32(BitConverter.GetBytes(Convert.ToUInt32(data.Substring(6), 16)), 0), RegistryValueKind.DWord)
        ElseIf data.ToLower().StartsWith("hex") Then
            Dim colon As Integer = data.IndexOf(":"c)
            Dim kind As String = data.Substring(0, colon).ToLower()
            Dim bytes() As Byte = data.Substring(colon + 1).Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries) _
                                      .Select(Function(h) Convert.ToByte(h.Trim(), 16)).ToArray()
            Select Case kind
                Case "hex(2)"
                    key.SetValue(valueName, Encoding.Unicode.GetString(bytes).TrimEnd(vbNullChar), RegistryValueKind.ExpandString)
                Case "hex(7)"
                    Dim text As String = Encoding.Unicode.GetString(bytes).TrimEnd(vbNullChar)
                    key.SetValue(valueName, If(text = "", New String() {}, text.Split(vbNullChar)), RegistryValueKind.MultiString)
                Case "hex(b)"
                    key.SetValue(valueName, BitConverter.ToInt64(bytes, 0), RegistryValueKind.QWord)
                Case "hex(4)"
                    key.SetValue(valueName, BitConverter.ToInt32(bytes, 0), RegistryValueKind.DWord)
                Case Else
                    key.SetValue(valueName, bytes, RegistryValueKind.Binary)
            End Select
        End If
    End Sub
#End Region

End Module
