Imports System.IO

Partial Module MyCls
    ''' <summary>
    ''' 收藏夹:列出当前用户收藏夹(含子文件夹)中的 Internet 快捷方式;
    ''' 行:名称、URL、IP、服务器响应、完整路径(隐藏列)。
    ''' </summary>
    Public Class MyClsCheckFavorites
        Public Sub GetURLFile(ByVal ListViewName As ListView, ByVal ImageListName As ImageList, ByVal SearchPattern As String)
            Dim strFavorites As String = MyClsBKData.UserFolder(Environment.SpecialFolder.Favorites, "Favorites")
            ListViewName.SmallImageList = ImageListName
            ListViewName.Items.Clear()
            If Not Directory.Exists(strFavorites) Then Exit Sub
            For Each strFile As String In Directory.GetFiles(strFavorites, SearchPattern, SearchOption.AllDirectories)
                ObjLVI = New ListViewItem(New String() {Path.GetFileNameWithoutExtension(strFile), MyClsOther.MyClsAccessINI.INIRead(strFile, "InternetShortcut", "URL"), "", "", strFile})
                ObjLVI.ImageIndex = 0
                ListViewName.Items.Add(ObjLVI)
            Next
        End Sub
    End Class
End Module
