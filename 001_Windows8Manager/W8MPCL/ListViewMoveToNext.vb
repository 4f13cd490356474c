''' <summary>Removes list rows and keeps a row selected.</summary>
Public NotInheritable Class ListViewMoveToNext

    Private Sub New()
    End Sub

    ''' <summary>Removes the selected row and selects the row that takes its place (the new last row when it was the last).</summary>
    Public Shared Sub DeleteMoveToNext(ByVal listView As ListView)
        If listView.SelectedItems.Count = 0 Then Return
        Dim index As Integer = listView.SelectedItems(0).Index
        listView.SelectedItems(0).Remove()
        If listView.Items.Count = 0 Then Return
        If index >= listView.Items.Count Then index = listView.Items.Count - 1
        listView.Items(index).Selected = True
        listView.Items(index).EnsureVisible()
    End Sub

End Class
