' Builds a list of entries when the form loads and then lets the user open them. The icon list's
' size is scaled to the display first, and then entries from ResourceStrings are added through
' ShellHelper while the list's repainting is held off. Afterwards, a double-click opens the
' selected entry, and each change of selection is passed to ShellHelper to update the menu state.
Imports App.Resources

Namespace WindowsUtilities
Public Class frmDevices
    Private Sub frmDevices_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' This must run before any entry is added, because changing an ImageList's ImageSize in
        ' WinForms clears the images it already holds.
        updateIconSize()
        ShellHelper.ShowContextMenu(DeviceList)
        ' Repainting stays off until EndUpdate below, so the whole batch of additions is drawn
        ' once.
        DeviceList.BeginUpdate()
        ShellHelper.AddClassToList(ResourceStrings.ReadString(785), DeviceList, LargeIcons)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(862), DeviceList, LargeIcons)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(939), DeviceList, LargeIcons)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(1016), DeviceList, LargeIcons)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(1093), DeviceList, LargeIcons)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(1170), DeviceList, LargeIcons)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(1247), DeviceList, LargeIcons)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(1324), DeviceList, LargeIcons)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(1401), DeviceList, LargeIcons)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(1478), DeviceList, LargeIcons)

        ' Each path is a folder joined to a resource string by plain concatenation with no
        ' separator added, so any separator must come from the resource string itself.
        ShellHelper.AddFileItem(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & ResourceStrings.ReadString(1555), ResourceStrings.ReadString(1636), DeviceList, LargeIcons, "", ResourceStrings.ReadString(1677), False, Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & ResourceStrings.ReadString(1555), ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(2091), DeviceList, LargeIcons, ResourceStrings.ReadString(2148), ResourceStrings.ReadString(2265), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(2649), ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2672), ResourceStrings.ReadString(2697), DeviceList, LargeIcons, "", ResourceStrings.ReadString(2744), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(2825), DeviceList, LargeIcons, ResourceStrings.ReadString(2858), ResourceStrings.ReadString(2927), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(3093), ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(3110), DeviceList, LargeIcons, ResourceStrings.ReadString(3135), ResourceStrings.ReadString(3226), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(3253), ResourceStrings.ReadString(3278))
        ShellHelper.AddFileItem(ShellHelper.ProgramFilesFolder & ResourceStrings.ReadString(3285), ResourceStrings.ReadString(3376), DeviceList, LargeIcons, "", ResourceStrings.ReadString(3405), False, ShellHelper.ProgramFilesFolder & ResourceStrings.ReadString(3285), ResourceStrings.ReadString(2061))
        DeviceList.EndUpdate()
    End Sub

    Private Sub updateIconSize()
        Dim scale As Single
        scale = W8MPCL.DPI.GetDPIScale()

        ' Both sides are scaled by the same factor and rounded by CInt. For example, 16x16 at a
        ' scale of 1.25 gives 20x20, and 32x32 at 1.5 gives 48x48.
        Dim size As New Size(CInt(CSng(LargeIcons.ImageSize.Width * (scale))), CInt(CSng(LargeIcons.ImageSize.Height * (scale))))


        LargeIcons.ImageSize = size

    End Sub

    Private Sub livDevice_DoubleClick(sender As Object, e As EventArgs) Handles DeviceList.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        ' The cast holds because this handler is wired only to DeviceList. The wait cursor stays
        ' set until the call returns.
        ShellHelper.OpenSelectedItem(CType(sender, ListView))

        Me.Cursor = Cursors.Default
    End Sub

    Public Sub livDevice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DeviceList.SelectedIndexChanged
        ' Runs on every change of selection, including when the selection is cleared, so the menu
        ' state follows the current selection.
        ShellHelper.UpdateMenuState(DeviceList)
    End Sub

End Class
End Namespace
