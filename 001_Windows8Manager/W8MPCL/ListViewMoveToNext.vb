''' <summary>Removes list items while keeping a selection in the list.</summary>
Public NotInheritable Class ListViewMoveToNext

    Private Sub New()
    End Sub

    ''' <summary>Removes the selected item and selects the item that takes its place (the last one when it was last).</summary>
    Public Shared Sub DeleteMoveToNext(ByVal listView As ListView)
        Dim index As Integer = listView.SelectedItems(0).Index
        listView.Items.RemoveAt(index)
        If listView.Items.Count > 0 Then listView.Items(Math.Min(index, listView.Items.Count - 1)).Selected = True
    End Sub

End Class
