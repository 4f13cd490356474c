' Fills a list view with a fixed catalogue of entries when the form loads and lets the user open
' them. The load handler first scales the image list to the screen DPI. It then sets up the list's
' context menu through ShellHelper and adds six class entries and a run of file entries between
' BeginUpdate and EndUpdate. Every entry is built from resource strings read by number and handed
' to ShellHelper together with the list and its image list. After loading, a double-click opens
' the selected entry, and each selection change asks ShellHelper to refresh the menu state for the
' same list.
Imports System.Windows.Forms
Imports App.Resources
Imports DpiScaling

Namespace WindowsUtilities
Public Class frmOther

    ''' <summary>
    ''' Builds the whole list in one pass. The order of the calls below is the order in which
    ''' entries are added, and every row passes _livOther and _ilOther as the list and image list it
    ''' targets.
    ''' </summary>
    Private Sub frmOther_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs before any entry is added, so _ilOther already has its final image size when it is
        ' passed to the helpers below.
        SetSizing()
        ' The context menu is set up while the list is still empty; selection changes later reach
        ' ShellHelper through livOther_SelectedIndexChanged.
        ShellHelper.ShowContextMenu(_livOther)
        ' Suspends redrawing of the list view while the rows are added, so it repaints once at
        ' EndUpdate rather than once per row.
        _livOther.BeginUpdate()

        ' Six class entries go in first, each named only by a resource string, ahead of all file
        ' entries.
        ShellHelper.AddClassToList(ResourceStrings.ReadString(20989), _livOther, _ilOther)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(21066), _livOther, _ilOther)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(21143), _livOther, _ilOther)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(21220), _livOther, _ilOther)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(21297), _livOther, _ilOther)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(21374), _livOther, _ilOther)

        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(21451), ResourceStrings.ReadString(21492), _livOther, _ilOther, "", ResourceStrings.ReadString(21529), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(21697), ResourceStrings.ReadString(21722))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(21727), ResourceStrings.ReadString(21754), _livOther, _ilOther, ResourceStrings.ReadString(21783), ResourceStrings.ReadString(21800), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(21697), ResourceStrings.ReadString(21722))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(21727), ResourceStrings.ReadString(21849), _livOther, _ilOther, ResourceStrings.ReadString(21882), ResourceStrings.ReadString(21921), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(21697), ResourceStrings.ReadString(21722))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(21727), ResourceStrings.ReadString(21974), _livOther, _ilOther, ResourceStrings.ReadString(21989), ResourceStrings.ReadString(22006), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(21697), ResourceStrings.ReadString(21722))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(21727), ResourceStrings.ReadString(22041), _livOther, _ilOther, ResourceStrings.ReadString(22088), ResourceStrings.ReadString(22117), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(21697), ResourceStrings.ReadString(21722))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(21727), ResourceStrings.ReadString(22166), _livOther, _ilOther, ResourceStrings.ReadString(22183), ResourceStrings.ReadString(22200), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(21697), ResourceStrings.ReadString(22237))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(21727), ResourceStrings.ReadString(22244), _livOther, _ilOther, ResourceStrings.ReadString(22263), ResourceStrings.ReadString(22268), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(565), ResourceStrings.ReadString(22307))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(22316), _livOther, _ilOther, ResourceStrings.ReadString(22327), ResourceStrings.ReadString(22396), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(22427), ResourceStrings.ReadString(22454))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(22463), _livOther, _ilOther, ResourceStrings.ReadString(22496), ResourceStrings.ReadString(22549), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(21697), ResourceStrings.ReadString(22578))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(22583), ResourceStrings.ReadString(22610), _livOther, _ilOther, "", ResourceStrings.ReadString(22633), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(565), ResourceStrings.ReadString(22678))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(21727), ResourceStrings.ReadString(22683), _livOther, _ilOther, ResourceStrings.ReadString(22714), ResourceStrings.ReadString(22719), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(565), ResourceStrings.ReadString(22752))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(22759), ResourceStrings.ReadString(22786), _livOther, _ilOther, ResourceStrings.ReadString(22817), ResourceStrings.ReadString(22850), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(565), ResourceStrings.ReadString(22903))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(22912), ResourceStrings.ReadString(22931), _livOther, _ilOther, "", ResourceStrings.ReadString(22968), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(23027), ResourceStrings.ReadString(23054), _livOther, _ilOther, "", ResourceStrings.ReadString(23079), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(23221), ResourceStrings.ReadString(23256), _livOther, _ilOther, "", ResourceStrings.ReadString(23283), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(23443), ResourceStrings.ReadString(23480), _livOther, _ilOther, "", ResourceStrings.ReadString(23509), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(23580), ResourceStrings.ReadString(23605), _livOther, _ilOther, "", ResourceStrings.ReadString(23616), False, "", ResourceStrings.ReadString(2061))
        ' Unlike the other rows, the fourth argument here is itself a path under SystemFolder
        ' rather than a plain resource string or an empty one.
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(23750), _livOther, _ilOther, ShellHelper.SystemFolder & ResourceStrings.ReadString(23795), ResourceStrings.ReadString(23862), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(565), ResourceStrings.ReadString(24288))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(24293), ResourceStrings.ReadString(13688), _livOther, _ilOther, "", ResourceStrings.ReadString(24312), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(24435), ResourceStrings.ReadString(24460), _livOther, _ilOther, "", ResourceStrings.ReadString(24479), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(24617), ResourceStrings.ReadString(24654), _livOther, _ilOther, "", ResourceStrings.ReadString(24683), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(24768), ResourceStrings.ReadString(24785), _livOther, _ilOther, "", ResourceStrings.ReadString(24822), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(24970), ResourceStrings.ReadString(24997), _livOther, _ilOther, "", ResourceStrings.ReadString(25014), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(25238), ResourceStrings.ReadString(25265), _livOther, _ilOther, "", ResourceStrings.ReadString(25308), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(25688), ResourceStrings.ReadString(25715), _livOther, _ilOther, "", ResourceStrings.ReadString(25764), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(25952), ResourceStrings.ReadString(25977), _livOther, _ilOther, "", ResourceStrings.ReadString(26004), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(26125), ResourceStrings.ReadString(26152), _livOther, _ilOther, "", ResourceStrings.ReadString(26213), False, "", ResourceStrings.ReadString(2061))
        ' The base folder switches to WindowsFolder. The icon path and index are both looked up
        ' from one class identifier string, read twice, so the pair describes the same class.
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & ResourceStrings.ReadString(538), ResourceStrings.ReadString(26332), _livOther, _ilOther, ResourceStrings.ReadString(26363), ResourceStrings.ReadString(26482), False, DpiScaling.GetClassInfoFromClassID.GetClassIconPath(ResourceStrings.ReadString(26724)), DpiScaling.GetClassInfoFromClassID.GetClassIconIndex(ResourceStrings.ReadString(26724)))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(26801), ResourceStrings.ReadString(26824), _livOther, _ilOther, ResourceStrings.ReadString(26849), ResourceStrings.ReadString(26874), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & ResourceStrings.ReadString(538), ResourceStrings.ReadString(27148), _livOther, _ilOther, ResourceStrings.ReadString(27177), ResourceStrings.ReadString(27270), False, DpiScaling.GetClassInfoFromClassID.GetClassIconPath(ResourceStrings.ReadString(27363)), DpiScaling.GetClassInfoFromClassID.GetClassIconIndex(ResourceStrings.ReadString(27363)))

        ' These three rows are rooted in the common program files folder.
        ' Environment.GetFolderPath returns it without a trailing separator, so the appended
        ' resource string has to supply one. If the folder is not defined on the system, the call
        ' returns an empty string and the path reduces to the resource string alone.
        ShellHelper.AddFileItem(Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles) & ResourceStrings.ReadString(27440), ResourceStrings.ReadString(27531), _livOther, _ilOther, "", ResourceStrings.ReadString(27562), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles) & ResourceStrings.ReadString(27846), ResourceStrings.ReadString(27905), _livOther, _ilOther, "", ResourceStrings.ReadString(27938), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles) & ResourceStrings.ReadString(28286), ResourceStrings.ReadString(28367), _livOther, _ilOther, "", ResourceStrings.ReadString(28422), False, "", ResourceStrings.ReadString(2061))

        ' Matches the BeginUpdate above and lets the list repaint with all rows in place.
        _livOther.EndUpdate()
    End Sub
    ''' <summary>
    ''' Enlarges or shrinks the image list's image size by the DPI scale factor.
    ''' </summary>
    Private Sub SetSizing()
        Dim scale As Single = DPI.GetDPIScale
        ' Each dimension is multiplied and converted with CInt, which rounds to the nearest
        ' integer with halves going to even. A 16 by 16 size at scale 1.25 becomes 20 by 20, and
        ' at 1.5 becomes 24 by 24. A second call would scale the already scaled size again, so it
        ' is made once, from the load handler.
        _ilOther.ImageSize = New Size(CInt(_ilOther.ImageSize.Width * scale), CInt(_ilOther.ImageSize.Height * scale))
    End Sub
    ''' <summary>
    ''' Opens whatever is selected in the list that raised the event. The handler is wired only to
    ''' _livOther, so the sender is that list view and the cast holds.
    ''' </summary>
    Private Sub livOther_DoubleClick(cSender As Object, cE As EventArgs) Handles _livOther.DoubleClick
        ' The wait cursor covers the synchronous open call and is set back to the default cursor
        ' once that call returns.
        Cursor = Cursors.WaitCursor
        ShellHelper.OpenSelectedItem(CType(cSender, ListView))
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs on every selection change, including when the selection is cleared, so the menu state
    ''' is refreshed for both selecting and deselecting.
    ''' </summary>
    Public Sub livOther_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles _livOther.SelectedIndexChanged
        ShellHelper.UpdateMenuState(_livOther)
    End Sub
End Class
End Namespace
