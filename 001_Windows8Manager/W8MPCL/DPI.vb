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

    ''' <summary>Widens every column of the list by the screen's DPI scale.</summary>
    Public Shared Sub SetListViewColumnWidth(ByVal lvw As ListView)
        Dim scale As Single = GetDPIScale()
        For Each column As ColumnHeader In lvw.Columns
            column.Width = CInt(column.Width * scale)
        Next
    End Sub

    ''' <summary>Enlarges the fixed image size of every button item on the panel by the screen's DPI scale.</summary>
    Public Shared Sub SetItemPanelImageFixedSize(ByVal panel As DevComponents.DotNetBar.ItemPanel)
        Dim scale As Single = GetDPIScale()
        For Each item As DevComponents.DotNetBar.ButtonItem In panel.Items.OfType(Of DevComponents.DotNetBar.ButtonItem)()
            item.ImageFixedSize = New Size(CInt(item.ImageFixedSize.Width * scale), CInt(item.ImageFixedSize.Height * scale))
        Next
    End Sub

    ''' <summary>Widens each column of the tree by the DPI scale.</summary>
    Public Shared Sub SetAdvTreeColumnWidth(ByVal tree As DevComponents.AdvTree.AdvTree)
        Dim scale As Single = GetDPIScale()
        For Each column As DevComponents.AdvTree.ColumnHeader In tree.Columns
            column.Width.Absolute = CInt(column.Width.Absolute * scale)
        Next
    End Sub

End Class
