Option Strict Off
Option Explicit On
Imports WinINet
Namespace Global.HistoryViewer
    ''' <summary>
    ''' One entry of the URL cache as the viewer lists it.
    ''' </summary>
    Public Structure Internet_Cache_Entry
        Public SourceUrlName As String
        Public LocalFileName As String
        Public LastAccessTime As Date
        Public ExpireTime As Date
        Public HitRate As Integer
    End Structure

    Public Class clsHistoryClass

        ''' <summary>
        ''' Reads the whole URL cache and sorts the entries by name into the three arrays, each filled
        ''' from index 1: "Visited:" entries are history, "Cookie:" entries are cookies, the rest are
        ''' temporary files.
        ''' </summary>
        Public Sub GetURLCache(ByRef URL() As Internet_Cache_Entry, ByRef URLHistory() As Internet_Cache_Entry, ByRef Cookies() As Internet_Cache_Entry)
            Dim nURL As Integer, nHistory As Integer, nCookie As Integer
            Dim oEntry As Internet_Cache_Entry
            Dim arrEntry() As INTERNET_CACHE_ENTRY_INFO = GetUrlCacheEntries()

            ReDim URL(arrEntry.Length)
            ReDim URLHistory(arrEntry.Length)
            ReDim Cookies(arrEntry.Length)
            For Each oInfo As INTERNET_CACHE_ENTRY_INFO In arrEntry
                oEntry.SourceUrlName = oInfo.lpszSourceUrlName
                oEntry.LocalFileName = oInfo.lpszLocalFileName
                oEntry.LastAccessTime = oInfo.LastAccessTime
                oEntry.ExpireTime = oInfo.ExpireTime
                oEntry.HitRate = oInfo.dwHitRate
                If oEntry.SourceUrlName.StartsWith("Visited:") Then
                    nHistory = nHistory + 1
                    URLHistory(nHistory) = oEntry
                ElseIf oEntry.SourceUrlName.StartsWith("Cookie:") Then
                    nCookie = nCookie + 1
                    Cookies(nCookie) = oEntry
                Else
                    nURL = nURL + 1
                    URL(nURL) = oEntry
                End If
            Next
            ReDim Preserve URL(nURL)
            ReDim Preserve URLHistory(nHistory)
            ReDim Preserve Cookies(nCookie)
        End Sub

        ''' <summary>
        ''' Deletes the cache entry with this source URL name.
        ''' </summary>
        Public Sub deleteselecteditem(ByVal strURL As String)
            DeleteUrlCacheEntry(strURL)
        End Sub

    End Class
End Namespace
