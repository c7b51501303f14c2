''' <summary>
''' Sorts a ListView by the text of one column: numbers by value, other text alphabetically. A click
''' on the column already sorted reverses the order; a click on another column sorts it ascending.
''' </summary>
Public Class clsListViewItemSorter
    Implements IComparer

    Private intColumn As Integer
    Private Order As SortOrder = SortOrder.Ascending

    Public Shared Sub sortListView(ByVal ListViewName As ListView, ByVal e As ColumnClickEventArgs)
        sortListView(ListViewName, e.Column, False)
    End Sub

    ''' <summary>
    ''' blnFirst True sorts Column ascending whatever order the list had (used after filling the
    ''' list); False works as a column click.
    ''' </summary>
    Public Shared Sub sortListView(ByVal ListViewName As ListView, ByVal Column As Integer, ByVal blnFirst As Boolean)
        Dim objSorter As clsListViewItemSorter = TryCast(ListViewName.ListViewItemSorter, clsListViewItemSorter)
        If objSorter Is Nothing Then
            objSorter = New clsListViewItemSorter
            ListViewName.ListViewItemSorter = objSorter
        ElseIf Not blnFirst And objSorter.intColumn = Column Then
            objSorter.Order = If(objSorter.Order = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            ListViewName.Sort()
            Exit Sub
        End If
        objSorter.intColumn = Column
        objSorter.Order = SortOrder.Ascending
        ListViewName.Sort()
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim strX As String = ColumnText(x), strY As String = ColumnText(y)
        Dim dblX, dblY As Double
        Dim intResult As Integer
        If Double.TryParse(strX, dblX) And Double.TryParse(strY, dblY) Then
            intResult = dblX.CompareTo(dblY)
        Else
            intResult = String.Compare(strX, strY, True)
        End If
        If Order = SortOrder.Descending Then Return -intResult
        Return intResult
    End Function

    Private Function ColumnText(ByVal Item As ListViewItem) As String
        If intColumn < Item.SubItems.Count Then Return Item.SubItems(intColumn).Text
        Return ""
    End Function
End Class
