' Fills a list view with entries when the form loads, and reacts when the user double-clicks an
' entry or changes the selection. The load handler first resizes the shared image list to the
' display's scale factor. It then attaches a context menu to the list and adds eleven class
' entries and twenty-six file entries between BeginUpdate and EndUpdate, passing the same list and
' image list to every call. A double-click hands the clicked control to
' ShellHelper.OpenSelectedItem under a wait cursor, and each selection change calls
' ShellHelper.UpdateMenuState with the list. Every label and path fragment is read from
' ResourceStrings.ReadString by numeric id.
Imports DevComponents.DotNetBar2
Imports DpiScaling
Imports App.Resources

Namespace WindowsUtilities
''' <summary>
''' Keeps no fields of its own; all state lives in the NetworkList and Images members that the
''' handlers below fill and read.
''' </summary>
Public Class frmNetwork

    ''' <summary>
    ''' The order of steps matters: the image list is resized before any item adds an icon to it,
    ''' and the menu is attached before the list is filled.
    ''' </summary>
    Private Sub frmNetwork_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Runs first so that every icon added by the calls below goes into the already resized
        ' Images list, not one at the unscaled size.
        ScaleIcons()

        ShellHelper.ShowContextMenu(NetworkList)

        ' Stops the list from redrawing while thirty-seven items are added, so it is not repainted
        ' after each one.
        NetworkList.BeginUpdate()

        ' Eleven calls, one per resource id, run in this fixed order; each receives the same list
        ' and image list.
        ShellHelper.AddClassToList(ResourceStrings.ReadString(16216), NetworkList, Images)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(16293), NetworkList, Images)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(16370), NetworkList, Images)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(16447), NetworkList, Images)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(16524), NetworkList, Images)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(16601), NetworkList, Images)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(16678), NetworkList, Images)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(16755), NetworkList, Images)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(16832), NetworkList, Images)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(16909), NetworkList, Images)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(16986), NetworkList, Images)

        ' Each file entry takes nine arguments: a path made from a ShellHelper folder plus a
        ' resource fragment, a resource label, the list and image list, two strings that may be
        ' empty, a Boolean, another path or an empty string, and a final resource string. The
        ' concatenation adds no separator, so each fragment must join the folder string exactly as
        ' it is.
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(17063), NetworkList, Images, ResourceStrings.ReadString(17096), ResourceStrings.ReadString(17221), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(565), ResourceStrings.ReadString(17310))
        ShellHelper.AddFileItem(ShellHelper.ProgramFilesFolder & ResourceStrings.ReadString(17317), ResourceStrings.ReadString(17380), NetworkList, Images, "", ResourceStrings.ReadString(17415), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.ProgramFilesFolder & ResourceStrings.ReadString(17452), ResourceStrings.ReadString(17515), NetworkList, Images, ResourceStrings.ReadString(17576), ResourceStrings.ReadString(17591), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(17735), NetworkList, Images, ResourceStrings.ReadString(17778), ResourceStrings.ReadString(17835), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(17922), ResourceStrings.ReadString(17947))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(17950), ResourceStrings.ReadString(17969), NetworkList, Images, "", ResourceStrings.ReadString(18020), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(18254), ResourceStrings.ReadString(18309), NetworkList, Images, "", ResourceStrings.ReadString(18366), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(18477), ResourceStrings.ReadString(18502), NetworkList, Images, "", ResourceStrings.ReadString(18543), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(18757), ResourceStrings.ReadString(18778), NetworkList, Images, "", ResourceStrings.ReadString(18829), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.ProgramFilesFolder & ResourceStrings.ReadString(19035), ResourceStrings.ReadString(19108), NetworkList, Images, "", ResourceStrings.ReadString(19151), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(19272), ResourceStrings.ReadString(19295), NetworkList, Images, "", ResourceStrings.ReadString(19324), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(19441), ResourceStrings.ReadString(19466), NetworkList, Images, "", ResourceStrings.ReadString(19495), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(19558), ResourceStrings.ReadString(19583), NetworkList, Images, "", ResourceStrings.ReadString(19644), False, "", ResourceStrings.ReadString(2061))
        ' The fifth argument here is built from a resource string, ProgramFilesFolder and another
        ' fragment, unlike the plain resource strings or empty strings passed in the other calls.
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(20020), NetworkList, Images, ResourceStrings.ReadString(11177) & ShellHelper.ProgramFilesFolder & ResourceStrings.ReadString(20051), ResourceStrings.ReadString(20146), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(3253), ResourceStrings.ReadString(20205))
        ' Starts from WindowsFolder instead of SystemFolder or ProgramFilesFolder, and its eighth
        ' argument is a resource string alone, with no folder prefix.
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & ResourceStrings.ReadString(538), ResourceStrings.ReadString(20212), NetworkList, Images, ResourceStrings.ReadString(20247), ResourceStrings.ReadString(20262), False, ResourceStrings.ReadString(20404), ResourceStrings.ReadString(2061))
        ' The twelve calls from here down share the same first path, pass an empty sixth argument
        ' and True as the seventh, and differ only in their second and fifth resource strings.
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(20483), NetworkList, Images, ResourceStrings.ReadString(20492), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(20515), NetworkList, Images, ResourceStrings.ReadString(20526), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(20551), NetworkList, Images, ResourceStrings.ReadString(20568), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(20599), NetworkList, Images, ResourceStrings.ReadString(20612), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(20639), NetworkList, Images, ResourceStrings.ReadString(20654), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(20687), NetworkList, Images, ResourceStrings.ReadString(20692), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(20715), NetworkList, Images, ResourceStrings.ReadString(20722), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(20743), NetworkList, Images, ResourceStrings.ReadString(20760), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(20791), NetworkList, Images, ResourceStrings.ReadString(20802), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(20827), NetworkList, Images, ResourceStrings.ReadString(20842), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(20871), NetworkList, Images, ResourceStrings.ReadString(20886), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(4720), ResourceStrings.ReadString(20915), NetworkList, Images, ResourceStrings.ReadString(20928), "", True, "", ResourceStrings.ReadString(2061))

        ' Pairs with the BeginUpdate above; the list is repainted once here, after all items
        ' exist.
        NetworkList.EndUpdate()

    End Sub

    ''' <summary>
    ''' The scaling compounds on the current size, so it must run only once per form instance; the
    ''' Load handler is its only caller here.
    ''' </summary>
    Private Sub ScaleIcons()

        Dim fDPIScale As Single = DPI.GetDPIScale()

        ' Width and height are multiplied as Single and converted back to whole numbers for Size.
        ' For example, a 16 by 16 list at scale 1.25 becomes 20 by 20, and at 1.5 becomes 24 by
        ' 24.
        Images.ImageSize = New Size(Images.ImageSize.Width * fDPIScale, Images.ImageSize.Height * fDPIScale)

    End Sub

    ''' <summary>
    ''' The sender is always NetworkList, because this handler is wired only to that control's
    ''' event.
    ''' </summary>
    Private Sub livNetwork_DoubleClick(sender As Object, e As EventArgs) Handles NetworkList.DoubleClick

        ' The wait cursor covers the direct call below; the default cursor comes back only after
        ' that call returns.
        Cursor = Cursors.WaitCursor
        ShellHelper.OpenSelectedItem(sender)
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Declared Public, unlike the other handlers, so it can be called from outside the form.
    ''' ListView raises this event when the selection is cleared as well, so UpdateMenuState also
    ''' runs when nothing is selected.
    ''' </summary>
    Public Sub livNetwork_SelectedIndexChanged(sender As Object, e As EventArgs) Handles NetworkList.SelectedIndexChanged

        ShellHelper.UpdateMenuState(NetworkList)

    End Sub

End Class
End Namespace
