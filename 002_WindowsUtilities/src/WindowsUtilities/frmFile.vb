' Shows a list of Windows and system files and lets the user open them from the list. On load, the
' form scales its image list for the screen DPI, attaches the shell context menu to the list view,
' and adds a fixed set of entries. Each entry's path, display name and icon come from resource
' strings and class-ID lookups. Afterwards, double-clicking opens the selected entry, and each
' selection change refreshes the menu state through the same ShellHelper.
Imports App.Resources
Imports DpiScaling

Namespace WindowsUtilities
Public Class frmFile

    ''' <summary>
    ''' Scaling the image list has to come first, because changing an ImageList's ImageSize discards
    ''' any images it already holds, including icons the AddFileItem calls below would have added.
    ''' </summary>
    Private Sub frmFile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AdjustImageList()

        ShellHelper.ShowContextMenu(FileListView)

        ' BeginUpdate holds off repainting while the rows are added in bulk. The matching
        ' EndUpdate at the end of the method is needed, or the list stays frozen.
        FileListView.BeginUpdate()

        ' This row takes its icon path and index from the class-ID lookup. Rows 16 to 19 pass
        ' their icon values as resource strings instead, and rows 20 to 27 pass an empty icon
        ' path.
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & ResourceStrings.ReadString(4863), GetClassInfoFromClassID.GetClassName(ResourceStrings.ReadString(4892)), FileListView, FileImageList, ResourceStrings.ReadString(4969), ResourceStrings.ReadString(5062), False, GetClassInfoFromClassID.GetClassIconPath(ResourceStrings.ReadString(4892)), GetClassInfoFromClassID.GetClassIconIndex(ResourceStrings.ReadString(4892)))
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & ResourceStrings.ReadString(538), GetClassInfoFromClassID.GetClassName(ResourceStrings.ReadString(5248)), FileListView, FileImageList, ResourceStrings.ReadString(5325), ResourceStrings.ReadString(5412), False, ResourceStrings.ReadString(5457), ResourceStrings.ReadString(5526))
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & ResourceStrings.ReadString(538), GetClassInfoFromClassID.GetClassName(ResourceStrings.ReadString(5533)), FileListView, FileImageList, ResourceStrings.ReadString(5610), ResourceStrings.ReadString(5703), False, ResourceStrings.ReadString(5758), ResourceStrings.ReadString(2061))
        ' Rows 18 and 19 reuse row 17's class name with a different resource suffix appended, so
        ' the three display names stay distinct.
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & ResourceStrings.ReadString(538), GetClassInfoFromClassID.GetClassName(ResourceStrings.ReadString(5533)) & ResourceStrings.ReadString(5821), FileListView, FileImageList, ResourceStrings.ReadString(5846), ResourceStrings.ReadString(5959), False, ResourceStrings.ReadString(5758), ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & ResourceStrings.ReadString(538), GetClassInfoFromClassID.GetClassName(ResourceStrings.ReadString(5533)) & ResourceStrings.ReadString(6040), FileListView, FileImageList, ResourceStrings.ReadString(6089), ResourceStrings.ReadString(6208), False, ResourceStrings.ReadString(5758), ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(6313), ResourceStrings.ReadString(6350), FileListView, FileImageList, "", ResourceStrings.ReadString(6393), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(6508), ResourceStrings.ReadString(6535), FileListView, FileImageList, "", ResourceStrings.ReadString(6590), False, "", ResourceStrings.ReadString(2061))
        ' Rows 22 to 27 pass an empty string for the sixth argument and True for the seventh,
        ' unlike the rows above.
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(6832), FileListView, FileImageList, ResourceStrings.ReadString(6879), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(6916), FileListView, FileImageList, ResourceStrings.ReadString(6977), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(7010), FileListView, FileImageList, ResourceStrings.ReadString(7023), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(7050), FileListView, FileImageList, ResourceStrings.ReadString(7075), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(7098), FileListView, FileImageList, ResourceStrings.ReadString(7125), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(7154), FileListView, FileImageList, ResourceStrings.ReadString(7171), "", True, "", ResourceStrings.ReadString(2061))
        FileListView.EndUpdate()

    End Sub
    Private Sub AdjustImageList()
        ' A 16x16 image size at a scale of 1.25 becomes 20x20. CInt rounds any fraction to the
        ' nearest whole pixel.
        Dim scale As Single = DPI.GetDPIScale
        FileImageList.ImageSize = New Size(CInt(FileImageList.ImageSize.Width * scale), CInt(FileImageList.ImageSize.Height * scale))
    End Sub
    ''' <summary>
    ''' The handler is wired only to FileListView, so the cast of sender to ListView holds. The wait
    ''' cursor shows while the item opens.
    ''' </summary>
    Private Sub LoadLet(sender As Object, e As EventArgs) Handles FileListView.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        ShellHelper.OpenSelectedItem(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs on every selection change, so the menu state follows the current selection.
    ''' </summary>
    Sub livFile_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles FileListView.SelectedIndexChanged
        ShellHelper.UpdateMenuState(FileListView)
    End Sub

End Class
End Namespace
