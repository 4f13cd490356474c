''' <summary>Scaling for screens set to more than 96 dots per inch.</summary>
Public NotInheritable Class DPI

    Private Sub New()
    End Sub

    ''' <summary>Scales the list's column widths, which are given at 96 DPI, to the screen's DPI.</summary>
    Public Shared Sub SetListViewColumnWidth(ByVal listView As ListView)
        Using g As Graphics = listView.CreateGraphics()
            For Each column As ColumnHeader In listView.Columns
                column.Width = CInt(column.Width * g.DpiX / 96)
            Next
        End Using
    End Sub

End Class
