Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Namespace Global.HistoryViewer
    ''' <summary>
    ''' The addresses typed into the browser's address bar, kept as values url1, url2 … of one
    ''' registry key.
    ''' </summary>
    Public Class TypedURLs

        Private Const TYPED_URLS_KEY As String = "Software\Microsoft\Internet Explorer\TypedURLs"

        ''' <summary>
        ''' Fills the list with one row per value: the value name (ID), then the address.
        ''' </summary>
        Public Shared Sub getTypedURLs(ByVal lv As ListView)
            Dim Key As RegistryKey = Registry.CurrentUser.OpenSubKey(TYPED_URLS_KEY)
            If Key Is Nothing Then Exit Sub
            For Each strName As String In Key.GetValueNames()
                lv.Items.Add(New ListViewItem(New String() {strName, CStr(Key.GetValue(strName))}))
            Next
            Key.Close()
        End Sub

        ''' <summary>
        ''' Deletes the value with this ID.
        ''' </summary>
        Public Shared Sub delTypedURLs(ByVal ID As String)
            Dim Key As RegistryKey = Registry.CurrentUser.OpenSubKey(TYPED_URLS_KEY, True)
            If Key Is Nothing Then Exit Sub
            Key.DeleteValue(ID, False)
            Key.Close()
        End Sub

    End Class
End Namespace
