' Fills a list view with four file entries and keeps its menu in step with user actions. Load
' scales the image list, attaches a context menu, then adds the entries. Each entry is built from
' resource strings, shell folder paths and a composed tooltip. Double-click and selection changes
' are passed on to the shared shell helper routines.
Imports App.Resources
Imports W8MPCL

Namespace WindowsUtilities
Public Class frmSettingsPane

    Private Sub frmSettingsPane_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Scaling must come before any item is added, because changing an ImageList's ImageSize
        ' discards the images it already holds.
        UpdateImageSize()

        ShellHelper.ShowContextMenu(SettingsList)

        ' Redrawing is paused until EndUpdate, so the four additions repaint the list only once.
        SettingsList.BeginUpdate()

        ' The four calls differ only in their second and fifth resource IDs. Folder paths, the
        ' empty string, False and the last two arguments are the same in all of them.
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & ResourceStrings.ReadString(538), ResourceStrings.ReadString(36111), SettingsList, SettingsImages, GetToolTipLargeIcons(ResourceStrings.ReadString(36128)), "", False, ShellHelper.SystemFolder & ResourceStrings.ReadString(565), ResourceStrings.ReadString(36231))
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & ResourceStrings.ReadString(538), ResourceStrings.ReadString(36238), SettingsList, SettingsImages, GetToolTipLargeIcons(ResourceStrings.ReadString(36253)), "", False, ShellHelper.SystemFolder & ResourceStrings.ReadString(565), ResourceStrings.ReadString(36231))
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & ResourceStrings.ReadString(538), ResourceStrings.ReadString(36356), SettingsList, SettingsImages, GetToolTipLargeIcons(ResourceStrings.ReadString(36373)), "", False, ShellHelper.SystemFolder & ResourceStrings.ReadString(565), ResourceStrings.ReadString(36231))
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & ResourceStrings.ReadString(538), ResourceStrings.ReadString(36476), SettingsList, SettingsImages, GetToolTipLargeIcons(ResourceStrings.ReadString(36499)), "", False, ShellHelper.SystemFolder & ResourceStrings.ReadString(565), ResourceStrings.ReadString(36231))

        SettingsList.EndUpdate()

    End Sub

    Private Sub UpdateImageSize()
        Dim scale As Single = DPI.GetDPIScale()
        ' At a scale of 1.5, a 32x32 size becomes 48x48. CInt rounds a fractional result to the
        ' nearest integer.
        SettingsImages.ImageSize = New Size(CInt(SettingsImages.ImageSize.Width * scale), CInt(SettingsImages.ImageSize.Height * scale))
    End Sub

    Private Function GetToolTipLargeIcons(strInput As String) As String
        ' The tooltip is the current culture name and the given text, interleaved with three
        ' resource strings in fixed order.
        Return ResourceStrings.ReadString(302) & ShellHelper.CurrentCultureName & ResourceStrings.ReadString(10641) & strInput & ResourceStrings.ReadString(36602)
    End Function

    Private Sub livSettingsPane_DoubleClick(sender As Object, e As EventArgs) Handles SettingsList.DoubleClick
        Me.Cursor = Cursors.WaitCursor

        ShellHelper.OpenSelectedItem(sender)

        Me.Cursor = Cursors.Default
    End Sub

    Public Sub livSettingsPane_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SettingsList.SelectedIndexChanged
        ' Runs on every selection change, so the menu state always follows the current selection.
        ShellHelper.UpdateMenuState(SettingsList)
    End Sub

End Class
End Namespace
