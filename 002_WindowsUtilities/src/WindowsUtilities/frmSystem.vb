' Fills a list view with system entries when the form loads, and passes user actions on that list
' to ShellHelper. Load first scales the image list by the DPI factor and attaches the context
' menu. It then adds ten class entries and a run of file entries, all sharing SystemListView and
' SystemImageList, inside one BeginUpdate/EndUpdate batch. Double-click opens the selected entry
' through ShellHelper. Each selection change asks ShellHelper to refresh the menu state, which
' keeps the context menu wired in Load in step with the current selection.
Imports System.Windows.Forms
Imports App.Resources

Namespace WindowsUtilities
Public Class frmSystem
    ''' <summary>
    ''' Builds the whole list in one pass when the form loads. Every entry's text and path comes
    ''' from ResourceStrings.ReadString by numeric ID, and each entry's icon goes into
    ''' SystemImageList.
    ''' </summary>
    Private Sub frmSystem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Scaling runs before any entry is added, so the image list already has its DPI-adjusted
        ' size when the icons are appended to it.
        Me.AdjustSize()
        ShellHelper.ShowContextMenu(SystemListView)
        ' Suspends list view repainting while the entries below are added. The EndUpdate call
        ' after the last AddFileItem must stay paired with this call, otherwise the list is not
        ' redrawn.
        SystemListView.BeginUpdate()
        ' Ten class entries are added first, before any file entry. Each one passes a single
        ' resource string along with the shared list and image list.
        ShellHelper.AddClassToList(ResourceStrings.ReadString(36677), SystemListView, SystemImageList)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(36754), SystemListView, SystemImageList)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(36831), SystemListView, SystemImageList)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(36908), SystemListView, SystemImageList)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(36985), SystemListView, SystemImageList)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(26724), SystemListView, SystemImageList)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(37062), SystemListView, SystemImageList)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(37139), SystemListView, SystemImageList)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(37216), SystemListView, SystemImageList)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(37293), SystemListView, SystemImageList)
        ' The fifth argument splices the current Windows user name between two resource strings.
        ' The eighth argument is a full path under SystemFolder instead of an empty string, and
        ' the last argument is a separate resource string rather than the ID 2061 that most later
        ' calls share.
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(22759), ResourceStrings.ReadString(37370), SystemListView, SystemImageList, ResourceStrings.ReadString(37421) + System.Environment.UserName + ResourceStrings.ReadString(37462), ResourceStrings.ReadString(37581), False, ShellHelper.SystemFolder + ResourceStrings.ReadString(565), ResourceStrings.ReadString(37642))
        ' Most remaining calls follow this shape: a path built from SystemFolder plus a resource
        ' string, a second resource string, empty fifth and eighth arguments, False for the
        ' seventh, and resource 2061 as the last argument. The calls that break this pattern are
        ' noted where they occur.
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(37647), ResourceStrings.ReadString(37672), SystemListView, SystemImageList, "", ResourceStrings.ReadString(37743), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(38005), ResourceStrings.ReadString(38028), SystemListView, SystemImageList, "", ResourceStrings.ReadString(38061), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(38465), ResourceStrings.ReadString(38492), SystemListView, SystemImageList, ResourceStrings.ReadString(38521), ResourceStrings.ReadString(38528), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(38619), ResourceStrings.ReadString(38644), SystemListView, SystemImageList, "", ResourceStrings.ReadString(38669), False, "", ResourceStrings.ReadString(2061))
        ' This path is built from WindowsFolder rather than SystemFolder.
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder + ResourceStrings.ReadString(38855), ResourceStrings.ReadString(38880), SystemListView, SystemImageList, "", ResourceStrings.ReadString(38911), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(39101), ResourceStrings.ReadString(39124), SystemListView, SystemImageList, "", ResourceStrings.ReadString(39171), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(39427), ResourceStrings.ReadString(39454), SystemListView, SystemImageList, "", ResourceStrings.ReadString(39511), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(39861), ResourceStrings.ReadString(39888), SystemListView, SystemImageList, "", ResourceStrings.ReadString(39927), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(40018), ResourceStrings.ReadString(40045), SystemListView, SystemImageList, "", ResourceStrings.ReadString(40062), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(40157), ResourceStrings.ReadString(40184), SystemListView, SystemImageList, "", ResourceStrings.ReadString(40209), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(40409), ResourceStrings.ReadString(40432), SystemListView, SystemImageList, "", ResourceStrings.ReadString(40457), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(40785), ResourceStrings.ReadString(40812), SystemListView, SystemImageList, "", ResourceStrings.ReadString(40849), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(41077), ResourceStrings.ReadString(41096), SystemListView, SystemImageList, "", ResourceStrings.ReadString(41143), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(41186), ResourceStrings.ReadString(41209), SystemListView, SystemImageList, "", ResourceStrings.ReadString(41246), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(41638), ResourceStrings.ReadString(41681), SystemListView, SystemImageList, "", ResourceStrings.ReadString(41762), False, "", ResourceStrings.ReadString(2061))
        ' This call, and the calls on the next two lines and the one after 41, share the same path
        ' resource 2064. Only their second, fifth, sixth and eighth arguments differ, so several
        ' list entries point at one file. In the next two calls, the eighth argument is prefixed
        ' with SystemFolder; here it is a bare resource string.
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(2064), ResourceStrings.ReadString(42202), SystemListView, SystemImageList, ResourceStrings.ReadString(42233), ResourceStrings.ReadString(42310), False, ResourceStrings.ReadString(42391), ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(2064), ResourceStrings.ReadString(42460), SystemListView, SystemImageList, ResourceStrings.ReadString(42503), ResourceStrings.ReadString(42580), False, ShellHelper.SystemFolder + ResourceStrings.ReadString(42615), ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(2064), ResourceStrings.ReadString(42642), SystemListView, SystemImageList, ResourceStrings.ReadString(42667), ResourceStrings.ReadString(42724), False, ShellHelper.SystemFolder + ResourceStrings.ReadString(42789), ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(42820), ResourceStrings.ReadString(42885), SystemListView, SystemImageList, "", ResourceStrings.ReadString(42914), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(43114), ResourceStrings.ReadString(43145), SystemListView, SystemImageList, "", ResourceStrings.ReadString(43168), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(2064), ResourceStrings.ReadString(43263), SystemListView, SystemImageList, ResourceStrings.ReadString(43298), ResourceStrings.ReadString(43369), False, ShellHelper.SystemFolder + ResourceStrings.ReadString(43414), ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(43439), ResourceStrings.ReadString(43458), SystemListView, SystemImageList, "", ResourceStrings.ReadString(43509), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(43751), ResourceStrings.ReadString(43770), SystemListView, SystemImageList, "", ResourceStrings.ReadString(43817), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(44253), ResourceStrings.ReadString(44278), SystemListView, SystemImageList, "", ResourceStrings.ReadString(44355), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(44535), ResourceStrings.ReadString(44562), SystemListView, SystemImageList, "", ResourceStrings.ReadString(44623), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(44759), ResourceStrings.ReadString(44784), SystemListView, SystemImageList, "", ResourceStrings.ReadString(44841), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(45015), ResourceStrings.ReadString(45092), SystemListView, SystemImageList, "", ResourceStrings.ReadString(45131), False, "", ResourceStrings.ReadString(2061))
        ' Instead of a fixed pair, the last two arguments come from a class-info lookup. Resource
        ' 46703 is used as the key for both the icon path and the icon index, so the two values
        ' describe the same class.
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder + ResourceStrings.ReadString(538), ResourceStrings.ReadString(45797), SystemListView, SystemImageList, ResourceStrings.ReadString(45828), ResourceStrings.ReadString(45921), False, DpiScaling.GetClassInfoFromClassID.GetClassIconPath(ResourceStrings.ReadString(46703)), DpiScaling.GetClassInfoFromClassID.GetClassIconIndex(ResourceStrings.ReadString(46703)))
        ' These last two entries share path resource 4720. They pass True as the seventh argument,
        ' together with an empty sixth argument. They differ only in their second argument and in
        ' whether the fifth argument is empty.
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(4720), ResourceStrings.ReadString(46780), SystemListView, SystemImageList, "", "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(4720), ResourceStrings.ReadString(46809), SystemListView, SystemImageList, ResourceStrings.ReadString(46830), "", True, "", ResourceStrings.ReadString(2061))
        ' Ends the batch opened by BeginUpdate, so the list repaints once with all the entries
        ' added above.
        SystemListView.EndUpdate()
    End Sub

    ''' <summary>
    ''' Scales the image list's icon size by the factor from DpiScaling.DPI.GetDPIScale. For
    ''' example, 32×32 at a factor of 1.5 becomes 48×48, and 16×16 at 1.25 becomes 20×20. CInt
    ''' rounds any fractional result to the nearest integer.
    ''' </summary>
    Private Sub AdjustSize()
        Dim dpicorrection As Single = DpiScaling.DPI.GetDPIScale()
        SystemImageList.ImageSize = New Size(CInt(SystemImageList.ImageSize.Width * dpicorrection), CInt(SystemImageList.ImageSize.Height * dpicorrection))
    End Sub

    ''' <summary>
    ''' Opens whichever entry is selected when the list is double-clicked. The wait cursor is shown
    ''' only for the duration of the ShellHelper call.
    ''' </summary>
    Private Sub livSystem_DoubleClick(sender As Object, e As EventArgs) Handles SystemListView.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        ' DirectCast is valid here because the Handles clause ties this handler only to
        ' SystemListView, so sender is always that ListView.
        ShellHelper.OpenSelectedItem(DirectCast(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' WinForms raises this event on every selection change, including when items are deselected,
    ''' so UpdateMenuState also runs when the selection becomes empty. The event can fire twice when
    ''' moving from one item to another.
    ''' </summary>
    Public Sub livSystem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SystemListView.SelectedIndexChanged
        ShellHelper.UpdateMenuState(SystemListView)
    End Sub
End Class
End Namespace
