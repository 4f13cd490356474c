' On load, the form scales its icon size by the display DPI factor and fills AppList with one item
' per file in a culture-specific folder built from a resource string and the current culture name.
' Each file's display name is its base name with four resource-defined substrings removed, passed
' with the file path to ShellHelper.AddFileItem. Double-clicks and selection changes pass the list
' to ShellHelper.
Imports App.Resources

Namespace WindowsUtilities
Public Class frmModernSettings

    Private Sub frmModernSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Scaling runs before any icon is added to IconList.
        setModernImageListSize()

        ShellHelper.ShowContextMenu(AppList)

        ' Redraw is suspended while the loop adds items and resumes at EndUpdate.
        AppList.BeginUpdate()

        Dim strModernPath As String
        strModernPath = Environment.ExpandEnvironmentVariables(ResourceStrings.ReadString(302) & ShellHelper.CurrentCultureName)

        Dim strIcon As String
        Dim strFile As String
        Dim strFileName As String

        ' If the folder is missing, the empty array makes the loop run zero times, so GetFiles is
        ' never called on a missing path.
        For Each strIcon In If(IO.Directory.Exists(strModernPath), IO.Directory.GetFiles(strModernPath, ResourceStrings.ReadString(16092)), New String() {})

            strFile = IO.Path.GetFileName(strIcon)

            ' Entries with no file-name part are skipped.
            If strFile = "" Then
                GoTo goNextApp
            End If

            ' The four substrings are removed in order from the extension-less name.
            strFileName = IO.Path.GetFileNameWithoutExtension(strIcon).Replace(ResourceStrings.ReadString(16119), "")
            strFileName = strFileName.Replace(ResourceStrings.ReadString(16144), "")
            strFileName = strFileName.Replace(ResourceStrings.ReadString(16155), "")
            strFileName = strFileName.Replace(ResourceStrings.ReadString(16164), "")

            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & ResourceStrings.ReadString(538), strFileName, AppList, IconList, strIcon, "", False, ShellHelper.SystemFolder & ResourceStrings.ReadString(565), ResourceStrings.ReadString(16167))
goNextApp:
        Next

        AppList.EndUpdate()

    End Sub

    Private Sub setModernImageListSize()
        Dim intScaleFactor As Single = W8MPCL.DPI.GetDPIScale()
        ' For example, a scale of 1.5 turns 32x32 into 48x48; the Single products are rounded to
        ' whole pixels.
        IconList.ImageSize = New Size(IconList.ImageSize.Width * intScaleFactor, IconList.ImageSize.Height * intScaleFactor)

    End Sub


    Private Sub livModernApp_DoubleClick(sender As Object, e As EventArgs) Handles AppList.DoubleClick

        Me.Cursor = Cursors.WaitCursor
        ShellHelper.OpenSelectedItem(sender)
        Me.Cursor = Cursors.Default

    End Sub


    Public Sub livModernApp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AppList.SelectedIndexChanged

        ' Runs on every selection change.
        ShellHelper.UpdateMenuState(AppList)

    End Sub

End Class
End Namespace
