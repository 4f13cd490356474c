''' <summary>The screen's DPI scale, for sizing icons and columns.</summary>
Public NotInheritable Class DPI

    Private Sub New()
    End Sub

    ''' <summary>The screen's horizontal DPI over 96: 1 at 100 %, 1.5 at 150 %.</summary>
    Public Shared Function GetDPIScale() As Single
        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
            Return g.DpiX / 96.0F
        End Using
    End Function

    ''' <summary>Scales the list's column widths, which are given at 96 DPI, to the screen's DPI.</summary>
    Public Shared Sub SetListViewColumnWidth(ByVal listView As ListView)
        For Each column As ColumnHeader In listView.Columns
            column.Width = CInt(column.Width * GetDPIScale())
        Next
    End Sub

End Class
