''' <summary>Screen DPI scaling for sizes that the forms set in code.</summary>
Public NotInheritable Class DPI

    Private Sub New()
    End Sub

    ''' <summary>The screen's DPI over 96: 1.0 at 96 DPI, 1.25 at 120 DPI.</summary>
    Public Shared Function GetDPIScale() As Single
        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
            Return g.DpiX / 96.0F
        End Using
    End Function

    ''' <summary>Widens each column of the tree by the DPI scale.</summary>
    Public Shared Sub SetAdvTreeColumnWidth(ByVal tree As DevComponents.AdvTree.AdvTree)
        Dim scale As Single = GetDPIScale()
        For Each column As DevComponents.AdvTree.ColumnHeader In tree.Columns
            column.Width.Absolute = CInt(column.Width.Absolute * scale)
        Next
    End Sub

End Class
