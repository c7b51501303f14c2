' Stands in for clsShortcut.ShellShortcut (a freeware wrapper of the Windows IShellLink COM object, not served by any
' registry). Reads and writes .lnk files itself, in the Shell Link binary format ([MS-SHLLINK]): the target path is
' the LinkInfo's local base path (or, failing that, the relative path beside the link).
Namespace clsShortcut

    Public Class ShellShortcut

        Private ReadOnly m_LinkPath As String
        Private m_Path As String = ""
        ' Written when set (IWshRuntimeLibrary's shortcut sets them); "file,index" for the icon.
        Protected m_Arguments As String = ""
        Protected m_IconLocation As String = ""

        Private Const HasLinkTargetIDList As Integer = &H1
        Private Const HasLinkInfo As Integer = &H2
        Private Const HasName As Integer = &H4
        Private Const HasRelativePath As Integer = &H8
        Private Const HasArguments As Integer = &H20
        Private Const HasIconLocation As Integer = &H40
        Private Const IsUnicode As Integer = &H80
        Private Shared ReadOnly LinkClsid As New Guid("00021401-0000-0000-C000-000000000046")

        ''' <summary>Opens the link at linkPath; a link that does not exist yet starts empty.</summary>
        Public Sub New(ByVal linkPath As String)
            m_LinkPath = linkPath
            If IO.File.Exists(linkPath) Then m_Path = ReadTarget(IO.File.ReadAllBytes(linkPath), linkPath)
        End Sub

        ''' <summary>The target of the link.</summary>
        Public Property Path As String
            Get
                Return m_Path
            End Get
            Set(ByVal value As String)
                m_Path = If(value, "")
            End Set
        End Property

        Private Shared Function ReadTarget(ByVal data As Byte(), ByVal linkPath As String) As String
            If data.Length < &H4C OrElse BitConverter.ToInt32(data, 0) <> &H4C Then Return ""
            Dim flags As Integer = BitConverter.ToInt32(data, &H14)
            Dim pos As Integer = &H4C
            If (flags And HasLinkTargetIDList) <> 0 Then pos += 2 + BitConverter.ToUInt16(data, pos)
            If (flags And HasLinkInfo) <> 0 Then
                Dim info As Integer = pos
                Dim headerSize As Integer = BitConverter.ToInt32(data, info + 4)
                Dim infoFlags As Integer = BitConverter.ToInt32(data, info + 8)
                Dim target As String = ""
                If (infoFlags And 1) <> 0 Then
                    If headerSize >= &H24 Then
                        target = ReadUnicodeZ(data, info + BitConverter.ToInt32(data, info + &H1C)) &
                                 ReadUnicodeZ(data, info + BitConverter.ToInt32(data, info + &H20))
                    Else
                        target = ReadAnsiZ(data, info + BitConverter.ToInt32(data, info + &H10)) &
                                 ReadAnsiZ(data, info + BitConverter.ToInt32(data, info + &H18))
                    End If
                ElseIf (infoFlags And 2) <> 0 Then
                    Dim net As Integer = info + BitConverter.ToInt32(data, info + &H14)
                    target = ReadAnsiZ(data, net + BitConverter.ToInt32(data, net + 8)) & "\" &
                             ReadAnsiZ(data, info + BitConverter.ToInt32(data, info + &H18))
                End If
                If target <> "" Then Return target
                pos += BitConverter.ToInt32(data, info)
            End If
            ' StringData: the name comes first, then the path relative to the link.
            Dim unicode As Boolean = (flags And IsUnicode) <> 0
            If (flags And HasName) <> 0 Then ReadCounted(data, pos, unicode)
            If (flags And HasRelativePath) <> 0 Then
                Dim rel As String = ReadCounted(data, pos, unicode)
                Return IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(IO.Path.GetFullPath(linkPath)), rel))
            End If
            Return ""
        End Function

        Private Shared Function ReadAnsiZ(ByVal data As Byte(), ByVal pos As Integer) As String
            Dim e As Integer = Array.IndexOf(data, CByte(0), pos)
            If e < 0 Then e = data.Length
            Return Text.Encoding.Default.GetString(data, pos, e - pos)
        End Function

        Private Shared Function ReadUnicodeZ(ByVal data As Byte(), ByVal pos As Integer) As String
            Dim e As Integer = pos
            While e + 1 < data.Length AndAlso (data(e) <> 0 OrElse data(e + 1) <> 0)
                e += 2
            End While
            Return Text.Encoding.Unicode.GetString(data, pos, e - pos)
        End Function

        Private Shared Function ReadCounted(ByVal data As Byte(), ByRef pos As Integer, ByVal unicode As Boolean) As String
            Dim n As Integer = BitConverter.ToUInt16(data, pos)
            pos += 2
            Dim bytes As Integer = If(unicode, n * 2, n)
            Dim s As String = If(unicode, Text.Encoding.Unicode.GetString(data, pos, bytes), Text.Encoding.Default.GetString(data, pos, bytes))
            pos += bytes
            Return s
        End Function

        ''' <summary>Writes the link: a header and a LinkInfo holding the target as local base path.</summary>
        Public Sub Save()
            Dim ansi As Byte() = Text.Encoding.Default.GetBytes(m_Path & ChrW(0))
            Dim uni As Byte() = Text.Encoding.Unicode.GetBytes(m_Path & ChrW(0))
            Dim volume As Byte() = New Byte(&H10) {}
            BitConverter.GetBytes(&H11).CopyTo(volume, 0)       ' VolumeIDSize
            BitConverter.GetBytes(3).CopyTo(volume, 4)          ' DRIVE_FIXED
            BitConverter.GetBytes(&H10).CopyTo(volume, 12)      ' VolumeLabelOffset (empty label)
            Dim iconFile As String = m_IconLocation, iconIndex As Integer = 0
            If iconFile.Contains(",") Then
                iconIndex = CInt(Val(iconFile.Substring(iconFile.LastIndexOf(",") + 1)))
                iconFile = iconFile.Substring(0, iconFile.LastIndexOf(","))
            End If
            Using ms As New IO.MemoryStream, w As New IO.BinaryWriter(ms)
                w.Write(&H4C)
                w.Write(LinkClsid.ToByteArray())
                w.Write(HasLinkInfo Or IsUnicode Or If(m_Arguments <> "", HasArguments, 0) Or If(iconFile <> "", HasIconLocation, 0))
                w.Write(0)                                      ' FileAttributes
                w.Write(New Byte(23) {})                        ' creation, access, write times
                w.Write(0)                                      ' FileSize
                w.Write(iconIndex)
                w.Write(1)                                      ' SW_SHOWNORMAL
                w.Write(CShort(0))                              ' HotKey
                w.Write(New Byte(9) {})                         ' reserved
                Dim headerSize As Integer = &H24
                Dim volOff As Integer = headerSize
                Dim baseOff As Integer = volOff + volume.Length
                Dim suffixOff As Integer = baseOff + ansi.Length
                Dim baseUniOff As Integer = suffixOff + 1
                Dim suffixUniOff As Integer = baseUniOff + uni.Length
                Dim total As Integer = suffixUniOff + 2
                w.Write(total)
                w.Write(headerSize)
                w.Write(1)                                      ' VolumeIDAndLocalBasePath
                w.Write(volOff)
                w.Write(baseOff)
                w.Write(0)                                      ' no network link
                w.Write(suffixOff)
                w.Write(baseUniOff)
                w.Write(suffixUniOff)
                w.Write(volume)
                w.Write(ansi)
                w.Write(CByte(0))
                w.Write(uni)
                w.Write(CShort(0))
                For Each item As String In New String() {m_Arguments, iconFile}
                    If item <> "" Then
                        w.Write(CShort(item.Length))
                        w.Write(Text.Encoding.Unicode.GetBytes(item))
                    End If
                Next
                w.Write(0)                                      ' TerminalBlock
                IO.File.WriteAllBytes(m_LinkPath, ms.ToArray())
            End Using
        End Sub
    End Class

End Namespace
