' Fills a list view with entries whose text, paths and arguments all come from numbered resource
' strings, then lets the user open them. On load, the image list is resized for the screen's DPI,
' the list's context menu is attached, and class entries followed by file entries are added
' through ShellHelper. Each add call is given both SecurityList and SecurityImages, so the list
' and its image list are filled together. Later, a double-click opens the selected entry and a
' selection change refreshes the menu state, and both act on the list built here.
Imports App.Resources

Namespace WindowsUtilities
Public Class frmSecurity
    Private Sub frmSecurity_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before any entry is added, because changing an ImageList's ImageSize resets its
        ' images, and icons added before the resize would be lost.
        AdjustImageListForDPI()
        ' Attaches the context menu at load, and livSecurity_SelectedIndexChanged keeps its state
        ' in step with the selection afterwards.
        ShellHelper.ShowContextMenu(SecurityList)

        ' BeginUpdate holds off repainting while the twenty-six entries below are added, and
        ' EndUpdate at the end of the method lets the list draw them in one pass.
        SecurityList.BeginUpdate()

        ' Eight class entries come first, and each is named only by a resource string ID with no
        ' other arguments.
        ShellHelper.AddClassToList(ResourceStrings.ReadString(28884), SecurityList, SecurityImages)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(28961), SecurityList, SecurityImages)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(29038), SecurityList, SecurityImages)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(29115), SecurityList, SecurityImages)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(29192), SecurityList, SecurityImages)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(29269), SecurityList, SecurityImages)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(29346), SecurityList, SecurityImages)
        ShellHelper.AddClassToList(ResourceStrings.ReadString(29423), SecurityList, SecurityImages)

        ' Each file entry joins ShellHelper.SystemFolder with a resource path. Calls that use
        ' string 2064 as that path also pass a non-empty fifth argument and a second SystemFolder
        ' path as the eighth, while the others pass empty strings in those places.
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(29500), SecurityList, SecurityImages, ResourceStrings.ReadString(29545), ResourceStrings.ReadString(29622), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(29699), ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(29724), ResourceStrings.ReadString(29741), SecurityList, SecurityImages, "", ResourceStrings.ReadString(29804), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(29956), ResourceStrings.ReadString(29999), SecurityList, SecurityImages, "", ResourceStrings.ReadString(30050), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(30163), ResourceStrings.ReadString(30178), SecurityList, SecurityImages, "", ResourceStrings.ReadString(30257), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(30553), ResourceStrings.ReadString(30616), SecurityList, SecurityImages, "", ResourceStrings.ReadString(30675), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(31267), ResourceStrings.ReadString(31292), SecurityList, SecurityImages, "", ResourceStrings.ReadString(31337), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(31545), ResourceStrings.ReadString(31570), SecurityList, SecurityImages, "", ResourceStrings.ReadString(31657), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(31770), SecurityList, SecurityImages, ResourceStrings.ReadString(31833), ResourceStrings.ReadString(31882), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(31957), ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(31980), SecurityList, SecurityImages, ResourceStrings.ReadString(32031), ResourceStrings.ReadString(32094), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(31957), ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(32440), ResourceStrings.ReadString(32461), SecurityList, SecurityImages, "", ResourceStrings.ReadString(32498), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(32615), ResourceStrings.ReadString(32638), SecurityList, SecurityImages, "", ResourceStrings.ReadString(32689), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(32973), ResourceStrings.ReadString(32996), SecurityList, SecurityImages, "", ResourceStrings.ReadString(33043), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(33327), ResourceStrings.ReadString(33354), SecurityList, SecurityImages, "", ResourceStrings.ReadString(33409), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(33685), ResourceStrings.ReadString(33710), SecurityList, SecurityImages, "", ResourceStrings.ReadString(33735), False, "", ResourceStrings.ReadString(2061))
        ' This entry and the one at 37 differ from the rest in their last argument, which is a
        ' resource string other than 2061, and their second path also uses string 565.
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(33985), SecurityList, SecurityImages, ResourceStrings.ReadString(34016), ResourceStrings.ReadString(34069), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(565), ResourceStrings.ReadString(34607))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(34614), ResourceStrings.ReadString(34703), SecurityList, SecurityImages, "", ResourceStrings.ReadString(34754), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(2064), ResourceStrings.ReadString(35036), SecurityList, SecurityImages, ResourceStrings.ReadString(35079), ResourceStrings.ReadString(35146), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(565), ResourceStrings.ReadString(35378))
        ' This is the only entry whose fifth argument is empty but whose eighth argument still
        ' holds a SystemFolder path.
        ShellHelper.AddFileItem(ShellHelper.SystemFolder & ResourceStrings.ReadString(35383), ResourceStrings.ReadString(35416), SecurityList, SecurityImages, "", ResourceStrings.ReadString(35447), False, ShellHelper.SystemFolder & ResourceStrings.ReadString(35939), ResourceStrings.ReadString(35962))

        ' Ends the batch that BeginUpdate opened, and the list repaints once with every entry in
        ' place.
        SecurityList.EndUpdate()
    End Sub

    ''' <summary>
    ''' Scales the image list's width and height by the system DPI factor; for example, 16x16 at a
    ''' scale of 1.5 becomes CInt(24.0) by CInt(24.0), which is 24x24.
    ''' </summary>
    Private Sub AdjustImageListForDPI()
        Dim DPIScale As Single = DpiScaling.DPI.GetDPIScale()
        SecurityImages.ImageSize = New System.Drawing.Size(CInt(SecurityImages.ImageSize.Width * DPIScale), CInt(SecurityImages.ImageSize.Height * DPIScale))
    End Sub

    ''' <summary>
    ''' A double-click opens whatever ShellHelper reports as selected in the sending list view. The
    ''' wait cursor is shown while OpenSelectedItem runs and is put back to the default afterwards.
    ''' </summary>
    Private Sub SecurityList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecurityList.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        ShellHelper.OpenSelectedItem(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each change in selection passes the list to ShellHelper.UpdateMenuState, so the context menu
    ''' attached at load reflects the current item.
    ''' </summary>
    Public Sub livSecurity_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecurityList.SelectedIndexChanged
        ShellHelper.UpdateMenuState(SecurityList)
    End Sub
End Class
End Namespace
