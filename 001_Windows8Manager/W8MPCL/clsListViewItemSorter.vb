''' <summary>Sorts a list view's rows by the text of a clicked column.</summary>
Public NotInheritable Class clsListViewItemSorter
    Implements IComparer

    Private ReadOnly _column As Integer
    Private ReadOnly _order As SortOrder

    Private Sub New(ByVal column As Integer, ByVal order As SortOrder)
        _column = column
        _order = order
    End Sub

    ''' <summary>
    ''' Sorts the rows by the clicked column, ascending; a second click on the same column turns
    ''' the order round.
    ''' </summary>
    Public Shared Sub sortListView(ByVal lvw As ListView, ByVal e As ColumnClickEventArgs)
        Dim current As clsListViewItemSorter = TryCast(lvw.ListViewItemSorter, clsListViewItemSorter)
        Dim order As SortOrder = SortOrder.Ascending
        If current IsNot Nothing AndAlso current._column = e.Column AndAlso current._order = SortOrder.Ascending Then order = SortOrder.Descending
        lvw.ListViewItemSorter = New clsListViewItemSorter(e.Column, order)
        lvw.Sort()
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim result As Integer = String.Compare(CellText(x), CellText(y), StringComparison.CurrentCultureIgnoreCase)
        Return If(_order = SortOrder.Descending, -result, result)
    End Function

    Private Function CellText(ByVal item As Object) As String
        Dim row As ListViewItem = DirectCast(item, ListViewItem)
        Return If(_column < row.SubItems.Count, row.SubItems(_column).Text, "")
    End Function

End Class
