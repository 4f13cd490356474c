''' <summary>List view helpers.</summary>
Public NotInheritable Class ListViewHelper

    Private Sub New()
    End Sub

    ''' <summary>Sorts the rows by their text, A to Z.</summary>
    Public Shared Sub SortAscendingListView(ByVal lvw As ListView)
        lvw.Sorting = SortOrder.Ascending
        lvw.Sort()
    End Sub

End Class
