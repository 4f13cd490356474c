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

    ''' <summary>Widens each column of the tree by the DPI scale.</summary>
    Public Shared Sub SetAdvTreeColumnWidth(ByVal tree As DevComponents.AdvTree.AdvTree)
        Dim scale As Single = GetDPIScale()
        For Each column As DevComponents.AdvTree.ColumnHeader In tree.Columns
            column.Width.Absolute = CInt(column.Width.Absolute * scale)
        Next
    End Sub

End Class
