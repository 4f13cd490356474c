''' <summary>Screen DPI scaling for the forms' images and list columns.</summary>
Public NotInheritable Class DPI

    Private Sub New()
    End Sub

    ''' <summary>The screen's DPI over the 96-DPI design size: 1 at 96 DPI, 1.5 at 144 DPI.</summary>
    Public Shared Function GetDPIScale() As Single
        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
            Return g.DpiX / 96.0F
        End Using
    End Function

    ''' <summary>Widens every column of the list by the DPI scale.</summary>
    Public Shared Sub SetListViewColumnWidth(ByVal list As ListView)
        Dim scale As Single = GetDPIScale()
        For Each column As ColumnHeader In list.Columns
            column.Width = CInt(column.Width * scale)
        Next
    End Sub

End Class
