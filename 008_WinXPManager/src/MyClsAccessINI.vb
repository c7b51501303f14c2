Partial Module MyClsOther
    ''' <summary>
    ''' 读写 INI 文件(节名及键名不区分大小写),取代 GetPrivateProfileString/WritePrivateProfileString
    ''' </summary>
    Public Class MyClsAccessINI

        '读出文件的各行;文件不存在时返回空列表
        Private Shared Function ReadLines(ByVal FileName As String) As List(Of String)
            If Not System.IO.File.Exists(FileName) Then Return New List(Of String)
            Return New List(Of String)(System.IO.File.ReadAllLines(FileName))
        End Function

        '节名所在行的行号,未找到返回 -1
        Private Shared Function FindSection(ByVal Lines As List(Of String), ByVal Section As String) As Integer
            For i As Integer = 0 To Lines.Count - 1
                If String.Compare(Lines(i).Trim, "[" & Section & "]", True) = 0 Then Return i
            Next
            Return -1
        End Function

        '节的结束行号(下一节或文件尾)
        Private Shared Function SectionEnd(ByVal Lines As List(Of String), ByVal Start As Integer) As Integer
            Dim i As Integer = Start + 1
            While i < Lines.Count AndAlso Not Lines(i).Trim.StartsWith("[")
                i += 1
            End While
            Return i
        End Function

        '键所在行的行号,未找到返回 -1
        Private Shared Function FindKey(ByVal Lines As List(Of String), ByVal Section As String, ByVal Key As String) As Integer
            Dim s As Integer = FindSection(Lines, Section)
            If s < 0 Then Return -1
            For i As Integer = s + 1 To SectionEnd(Lines, s) - 1
                Dim p As Integer = Lines(i).IndexOf("=")
                If p > 0 AndAlso String.Compare(Lines(i).Substring(0, p).Trim, Key, True) = 0 Then Return i
            Next
            Return -1
        End Function

        ''' <summary>
        ''' 返回所有节名,每个以 Chr(0) 结尾
        ''' </summary>
        Public Shared Function INIRead(ByVal FileName As String) As String
            Dim Result As String = ""
            For Each L As String In ReadLines(FileName)
                L = L.Trim
                If L.StartsWith("[") AndAlso L.EndsWith("]") Then Result &= L.Substring(1, L.Length - 2) & Chr(0)
            Next
            Return Result
        End Function

        ''' <summary>
        ''' 返回节中的所有键名,每个以 Chr(0) 结尾
        ''' </summary>
        Public Shared Function INIRead(ByVal FileName As String, ByVal Section As String) As String
            Dim Lines As List(Of String) = ReadLines(FileName)
            Dim Result As String = ""
            Dim s As Integer = FindSection(Lines, Section)
            If s < 0 Then Return ""
            For i As Integer = s + 1 To SectionEnd(Lines, s) - 1
                Dim p As Integer = Lines(i).IndexOf("=")
                If p > 0 AndAlso Not Lines(i).TrimStart.StartsWith(";") Then Result &= Lines(i).Substring(0, p).Trim & Chr(0)
            Next
            Return Result
        End Function

        ''' <summary>
        ''' 返回键值;不存在时返回 ""。两端都有引号的值去掉引号
        ''' </summary>
        Public Shared Function INIRead(ByVal FileName As String, ByVal Section As String, ByVal Key As String) As String
            Dim Lines As List(Of String) = ReadLines(FileName)
            Dim k As Integer = FindKey(Lines, Section, Key)
            If k < 0 Then Return ""
            Dim Value As String = Lines(k).Substring(Lines(k).IndexOf("=") + 1).Trim
            If Value.Length > 1 AndAlso Value.StartsWith("""") AndAlso Value.EndsWith("""") Then Value = Value.Substring(1, Value.Length - 2)
            Return Value
        End Function

        ''' <summary>
        ''' 写入键值;节或文件不存在时新建
        ''' </summary>
        Public Shared Sub INIWrite(ByVal FileName As String, ByVal Section As String, ByVal Key As String, ByVal Value As Object)
            Dim Lines As List(Of String) = ReadLines(FileName)
            Dim k As Integer = FindKey(Lines, Section, Key)
            If k >= 0 Then
                Lines(k) = Lines(k).Substring(0, Lines(k).IndexOf("=")) & "=" & CStr(Value)
            Else
                Dim s As Integer = FindSection(Lines, Section)
                If s < 0 Then
                    Lines.Add("[" & Section & "]")
                    s = Lines.Count - 1
                End If
                Dim e As Integer = SectionEnd(Lines, s)
                '插在节的最后一个非空行之后
                While e > s + 1 AndAlso Lines(e - 1).Trim = ""
                    e -= 1
                End While
                Lines.Insert(e, Key & "=" & CStr(Value))
            End If
            System.IO.File.WriteAllLines(FileName, Lines.ToArray)
        End Sub

        ''' <summary>
        ''' 删除整个节
        ''' </summary>
        Public Shared Sub INIDelete(ByVal FileName As String, ByVal Section As String)
            Dim Lines As List(Of String) = ReadLines(FileName)
            Dim s As Integer = FindSection(Lines, Section)
            If s < 0 Then Return
            Lines.RemoveRange(s, SectionEnd(Lines, s) - s)
            System.IO.File.WriteAllLines(FileName, Lines.ToArray)
        End Sub

        ''' <summary>
        ''' 删除节中的一个键
        ''' </summary>
        Public Shared Sub INIDelete(ByVal FileName As String, ByVal Section As String, ByVal Key As String)
            Dim Lines As List(Of String) = ReadLines(FileName)
            Dim k As Integer = FindKey(Lines, Section, Key)
            If k < 0 Then Return
            Lines.RemoveAt(k)
            System.IO.File.WriteAllLines(FileName, Lines.ToArray)
        End Sub
    End Class
End Module
