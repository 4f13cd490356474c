Imports DevComponents.DotNetBar

''' <summary>
''' A list view's context menu for its items: the menu is attached while an item is selected and
''' taken away when none is, and the menu's buttons are enabled and disabled with it.
''' </summary>
Public Class CreateDevContextMenu

    Private ReadOnly _listView As ListView
    Private ReadOnly _menu As ContextMenuStrip
    Private ReadOnly _buttons As ButtonItem()

    ''' <param name="menuImages">Images for the menu's entries; Nothing keeps the menu's own.</param>
    Public Sub New(ByVal listView As ListView, ByVal menu As ContextMenuStrip, ByVal buttons As ButtonItem(), ByVal menuImages As ImageList)
        _listView = listView
        _menu = menu
        _buttons = buttons
        If menuImages IsNot Nothing Then _menu.ImageList = menuImages
    End Sub

    ''' <summary>Follows the list's selection from now on.</summary>
    Public Sub ContextMenuForListViewItem()
        AddHandler _listView.SelectedIndexChanged, AddressOf ListView_SelectedIndexChanged
        ListView_SelectedIndexChanged(_listView, EventArgs.Empty)
    End Sub

    Private Sub ListView_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim selected As Boolean = _listView.SelectedItems.Count > 0
        _listView.ContextMenuStrip = If(selected, _menu, Nothing)
        For Each button As ButtonItem In _buttons
            If button IsNot Nothing Then button.Enabled = selected
        Next
    End Sub

End Class
