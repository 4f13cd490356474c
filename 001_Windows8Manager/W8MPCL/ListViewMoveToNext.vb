Imports System.Linq

''' <summary>Removes list rows and keeps a row selected for the next removal.</summary>
Public NotInheritable Class ListViewMoveToNext

    Private Sub New()
    End Sub

    ''' <summary>Removes the selected rows and selects the row that took the first one's place (the last row when it was the last).</summary>
    Public Shared Sub DeleteMoveToNext(ByVal lvw As ListView)
        If lvw.SelectedItems.Count = 0 Then Return
        Dim index As Integer = lvw.SelectedItems(0).Index
        For Each item As ListViewItem In lvw.SelectedItems.Cast(Of ListViewItem).ToList()
            item.Remove()
        Next
        If lvw.Items.Count = 0 Then Return
        lvw.Items(Math.Min(index, lvw.Items.Count - 1)).Selected = True
    End Sub

End Class
