' Builds list view entries for files and Control Panel class IDs, launches the selected entry, and
' keeps the main form's item buttons in step with the selection. AddFileItem packs each entry's
' launch data into six sub-items in a fixed order, and OpenSelectedItem reads sub-items 1 to 3
' back by position, so the two must change together. Icons go into a caller-supplied image list,
' which the list view must share for the recorded image index to show.
Imports DevComponents.DotNetBar
Namespace App.Resources

Module ShellHelper
    Public SystemFolder As String = Environment.SystemDirectory
    ''' <summary>
    ''' The Windows folder, for example C:\Windows (the parent of the system folder).
    ''' </summary>
    Public WindowsFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.Windows)
    Public ProgramFilesFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles).ToString
    Public CurrentCultureName As String = Globalization.CultureInfo.CurrentCulture.Name
    Public Sub AddClassToList(ByVal classId As String, ByVal listView As ListView _
                                                  , ByVal imageList As ImageList)

        ' The entry is added only if shell32.dll exists in the system folder. It is flagged as
        ' Control Panel, so opening it passes the whole stored argument string to control.exe.
        AddFileItem(SystemFolder & "\shell32.dll" _
                 , W8MPCL.GetClassInfoFromClassID.GetClassName(classId) _
                 , listView _
                 , imageList _
                 , "rundll32.exe" & " shell32.dll,Control_RunDLL " & classId _
                 , W8MPCL.GetClassInfoFromClassID.GetClassInfoTip(classId) _
                 , True, W8MPCL.GetClassInfoFromClassID.GetClassIconPath(classId) _
                 , W8MPCL.GetClassInfoFromClassID.GetClassIconIndex(classId))

    End Sub

    Public Sub AddFileItem(ByVal filePath As String, ByVal displayName As String, ByVal listView As ListView _
                                                  , ByVal imageList As ImageList, Optional ByVal arguments As String = "", Optional ByVal toolTip As String = "" _
                                                  , Optional ByVal isControlPanel As Boolean = False, Optional ByVal iconPath As String = "", Optional ByVal iconIndex As String = "0")

        ' A missing file adds nothing and reports nothing.
        If IO.File.Exists(filePath) Then
            ' Sub-item order: 0 name, 1 path, 2 arguments (environment variables expanded now, not
            ' at launch), 3 "True"/"False", 4 icon path, 5 icon index.
            Dim item As New ListViewItem({displayName, filePath, Environment.ExpandEnvironmentVariables(arguments), CStr(isControlPanel), iconPath, iconIndex})
            item.ToolTipText = toolTip
            Dim itemIcon As Icon = Nothing
            ' Any icon failure is swallowed, and the entry is still added without an image.
            Try
                If iconPath = "" Then
                    itemIcon = W8MPCL.MyClsIcon.GetDefaultIcon(filePath, W8MPCL.MyClsIcon.IconSize.Large, "")
                Else
                    ' A non-numeric iconIndex makes CInt throw, which the Catch absorbs.
                    itemIcon = W8MPCL.MyClsIcon.ExtractIcons(iconPath, CInt(iconIndex), True)
                End If
            Catch ex As Exception

            End Try
            ' The new icon is the last image, so with 3 images already present it gets index 3.
            If Not IsNothing(itemIcon) Then imageList.Images.Add(itemIcon) : item.ImageIndex = imageList.Images.Count - 1
            listView.Items.Add(item)
        End If
    End Sub

    Public Sub StartProcess(ByVal fileName As String, Optional ByVal arguments As String = "")
        Try
            Process.Start(fileName, arguments)
        Catch ex As Exception
            ' Launch errors are shown to the user and not rethrown, so callers never see them.
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Public Sub OpenSelectedItem(ByVal listView As ListView)
        ' Assumes at least one selected item, because Item(0) throws on an empty selection.
        ' Sub-item 3 holds the text that CBool turns back into the flag.
        If CBool(listView.SelectedItems.Item(0).SubItems.Item(3).Text) = False Then
            StartProcess(listView.SelectedItems.Item(0).SubItems.Item(1).Text, listView.SelectedItems.Item(0).SubItems.Item(2).Text)
        Else
            StartProcess("control.exe", listView.SelectedItems.Item(0).SubItems.Item(2).Text)
        End If
    End Sub

    Public Sub UpdateMenuState(ByVal listView As ListView)
        ' All six buttons always share one enabled state, driven only by whether anything is
        ' selected.
        If listView.SelectedItems.Count = 0 Then
            My.Forms.MainForm.ItemButton1.Enabled = False
            My.Forms.MainForm.ItemButton2.Enabled = False
            My.Forms.MainForm.ItemButton3.Enabled = False
            My.Forms.MainForm.ItemButton4.Enabled = False
            My.Forms.MainForm.ItemButton5.Enabled = False
            My.Forms.MainForm.ItemButton6.Enabled = False
        Else
            My.Forms.MainForm.ItemButton1.Enabled = True
            My.Forms.MainForm.ItemButton2.Enabled = True
            My.Forms.MainForm.ItemButton3.Enabled = True
            My.Forms.MainForm.ItemButton4.Enabled = True
            My.Forms.MainForm.ItemButton5.Enabled = True
            My.Forms.MainForm.ItemButton6.Enabled = True
        End If
    End Sub

    Public Sub ShowContextMenu(ByVal listView As ListView)
        Dim menuItems As ButtonItem() = {My.Forms.MainForm.ContextMenuButton1, My.Forms.MainForm.ContextMenuButton2}
        Dim contextMenu As New W8MPCL.CreateDevContextMenu(listView, My.Forms.MainForm.ItemContextMenu, menuItems, Nothing)
        contextMenu.ContextMenuForListViewItem()
    End Sub

End Module
End Namespace
