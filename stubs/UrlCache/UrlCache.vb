' Stands in for the URL cache of WinINet (wininet.dll: FindFirstUrlCacheEntry/FindNextUrlCacheEntry,
' DeleteUrlCacheEntry), which this host lacks. The cache is a text file that a tester can write,
' <LocalApplicationData>/UrlCache/index.txt, one entry a line, the fields separated by tabs:
'   source URL name, local file name, last access time, expire time, hit count
' with the times written as "yyyy-MM-dd HH:mm:ss". History entries are named "Visited: user@<url>",
' cookies "Cookie:user@<site>/", other names are temporary files, as in the real cache.
Imports System.IO
Imports System.Globalization

Namespace WinINet

    Public Structure INTERNET_CACHE_ENTRY_INFO
        Public lpszSourceUrlName As String
        Public lpszLocalFileName As String
        Public LastAccessTime As Date
        Public ExpireTime As Date
        Public dwHitRate As Integer
    End Structure

    Public Module UrlCache

        Private Const TIME_FORMAT As String = "yyyy-MM-dd HH:mm:ss"

        Public ReadOnly Property IndexFile() As String
            Get
                Return Path.Combine(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "UrlCache"), "index.txt")
            End Get
        End Property

        ''' <summary>
        ''' Every entry of the cache, in file order (what FindFirst/FindNextUrlCacheEntry walk through).
        ''' Lines that do not hold five fields are skipped.
        ''' </summary>
        Public Function GetUrlCacheEntries() As INTERNET_CACHE_ENTRY_INFO()
            Dim entries As New List(Of INTERNET_CACHE_ENTRY_INFO)
            If Not File.Exists(IndexFile) Then Return entries.ToArray()
            For Each line As String In File.ReadAllLines(IndexFile)
                Dim f() As String = line.Split(ControlChars.Tab)
                If f.Length < 5 Then Continue For
                Dim entry As INTERNET_CACHE_ENTRY_INFO
                entry.lpszSourceUrlName = f(0)
                entry.lpszLocalFileName = f(1)
                entry.LastAccessTime = Date.ParseExact(f(2), TIME_FORMAT, CultureInfo.InvariantCulture)
                entry.ExpireTime = Date.ParseExact(f(3), TIME_FORMAT, CultureInfo.InvariantCulture)
                entry.dwHitRate = CInt(f(4))
                entries.Add(entry)
            Next
            Return entries.ToArray()
        End Function

        ''' <summary>
        ''' Removes the entry with this source URL name; False when there is none.
        ''' </summary>
        Public Function DeleteUrlCacheEntry(ByVal lpszUrlName As String) As Boolean
            If Not File.Exists(IndexFile) Then Return False
            Dim lines As New List(Of String)(File.ReadAllLines(IndexFile))
            Dim n As Integer = lines.RemoveAll(Function(l) l.Split(ControlChars.Tab)(0) = lpszUrlName)
            File.WriteAllLines(IndexFile, lines.ToArray())
            Return n > 0
        End Function

    End Module

End Namespace
