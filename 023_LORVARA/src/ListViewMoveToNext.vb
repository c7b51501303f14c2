''' <summary>
''' Removes the selected row (the first one where several are selected) and selects the row that
''' takes its place, or the new last row. Nothing happens when no row is selected.
''' </summary>
Public Class ListViewMoveToNext
    Public Shared Sub DeleteMoveToNext(ByVal ListViewName As ListView)
        If ListViewName.SelectedItems.Count = 0 Then Exit Sub
        Dim intIndex As Integer = ListViewName.SelectedItems(0).Index
        ListViewName.Items.RemoveAt(intIndex)
        If ListViewName.Items.Count = 0 Then Exit Sub
        If intIndex >= ListViewName.Items.Count Then intIndex = ListViewName.Items.Count - 1
        With ListViewName.Items(intIndex)
            .Selected = True
            .Focused = True
            .EnsureVisible()
        End With
    End Sub
End Class
