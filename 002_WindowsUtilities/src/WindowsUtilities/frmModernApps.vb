' Fills a list view with Windows modern apps and a few fixed executables, and lets the user open
' them. On load the form scales its icon list to the screen DPI and attaches the shared context
' menu. It then adds six fixed file entries and asks the registry, one protocol string at a time,
' for the display name and icon of whichever app handles that protocol. Only protocols that
' resolve to a registered app get an entry. Double-click and selection changes then hand the list
' view to ShellHelper, which opens items and refreshes the menu state.
Imports App.Resources
Imports W8MPCL
Imports Microsoft.Win32

Namespace WindowsUtilities
''' <summary>
''' The form declares no fields of its own. AppListView and ModernAppIcons are the only state its
''' methods share.
''' </summary>
Public Class frmModernApps


    ''' <summary>
    ''' HiDPISupport must resize ModernAppIcons before any item adds an icon. Setting an ImageList's
    ''' ImageSize discards the images already in it, so calling it later would leave earlier entries
    ''' without icons.
    ''' </summary>
    Private Sub frmModernApps_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        HiDPISupport()
        ShellHelper.ShowContextMenu(AppListView)
        ' The six fixed entries are added by file name under the Windows folder with an empty icon
        ' argument. Each call ends with a distinct number, converted to a string and passed to
        ' AddFileItem unchanged.
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", "DokanMount.exe", AppListView, ModernAppIcons, "", "", False, Application.StartupPath & "", CStr(24))
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", "searchui.exe", AppListView, ModernAppIcons, "", "", False, Application.StartupPath & "", CStr(22))
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", "CoreSync.exe", AppListView, ModernAppIcons, "", "", False, Application.StartupPath & "", CStr(21))
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", "POBEXT2.EXE", AppListView, ModernAppIcons, "", "", False, Application.StartupPath & "", CStr(20))
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", "SHOSVC.EXE", AppListView, ModernAppIcons, "", "", False, Application.StartupPath & "", CStr(19))
        ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", "SRstore.exe", AppListView, ModernAppIcons, "", "", False, Application.StartupPath & "", CStr(2))
        ' Each lookup returns either an empty dictionary or one holding exactly DisplayName and
        ' DefaultIcon, so Count > 0 guarantees both keys exist before they are indexed. Unlike the
        ' fixed entries, the resolved display name fills the file name slot and the registry icon
        ' fills the icon slot.
        Dim aszItem As Dictionary(Of String, String) = GetInstalledModernAppsFromRegistry("mshtml:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(3))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("ms-windows-store:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(4))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("ms-private-network-settings:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(6))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("ms-settings:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(8))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("bingfinance:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(11))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("bingmaps:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(14))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("bingsports:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(16))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("bingtravel:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(18))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("bingweather:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(23))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("Call:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(12))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("Mailto:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(7))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("Mms:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(1))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("Music:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(13))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("Skype:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(5))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("Vnd.Ms.Radio:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(10))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("Video:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(15))
        End If
        aszItem = GetInstalledModernAppsFromRegistry("WindowsLive:")
        If aszItem.Count > 0 Then
            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "", aszItem("DisplayName"), AppListView, ModernAppIcons, "", aszItem("DefaultIcon"), False, Application.StartupPath & "", CStr(17))
        End If

    End Sub
    ''' <summary>
    ''' Scans HKEY_CLASSES_ROOT\Extensions\Protocol for the first ProtocolList item whose
    ''' shell\open\display default value equals cszProtocol, ignoring case. For example, "Mailto:"
    ''' matches a stored "mailto:". Returns that item's DisplayName and DefaultIcon with "@"
    ''' indirect strings resolved, or an empty dictionary when nothing matches or the key cannot be
    ''' read.
    ''' </summary>
    Private Function GetInstalledModernAppsFromRegistry(cszProtocol As String) As Dictionary(Of String, String)
        Dim ritem = New Dictionary(Of String, String)()
        Try
            Using hklmProtocol As RegistryKey = Registry.ClassesRoot.OpenSubKey("Extensions\Protocol")
                ' Every protocol subkey is scanned in the order GetSubKeyNames returns them. That
                ' order decides which item wins when several items share the same display value.
                For Each subkey As String In hklmProtocol.GetSubKeyNames()
                    ' The inner Try confines failures to one protocol subkey. A missing
                    ' ProtocolList or display key, or a missing DisplayName or DefaultIcon value,
                    ' throws here. The loop then moves on to the next subkey instead of ending the
                    ' whole search.
                    Try
                        Using hklmFP As RegistryKey = hklmProtocol.OpenSubKey(subkey & "\ProtocolList")
                            For Each hkItem As String In hklmFP.GetSubKeyNames()
                                Using hklmItem As RegistryKey = hklmFP.OpenSubKey(hkItem)
                                    Using hklmValue As RegistryKey = hklmItem.OpenSubKey("shell\open\display")
                                        ' GetValue with the name "" reads the key's default value,
                                        ' and the "" fallback yields an empty string when it is
                                        ' absent. The next test skips such entries.
                                        Dim szValue As String = CStr(hklmValue.GetValue("", ""))
                                        If szValue <> "" AndAlso szValue.ToLower() = cszProtocol.ToLower() Then
                                            Dim szDisplayName As String = CStr(hklmItem.GetValue("DisplayName"))
                                            Dim szDefaultIcon As String = CStr(hklmItem.GetValue("DefaultIcon"))
                                            ' A leading "@" marks an indirect resource reference.
                                            ' Both values are resolved through
                                            ' GetResourceFromIndirectString before being returned,
                                            ' so callers get the actual text or icon location.
                                            If szDisplayName.StartsWith("@") Then
                                                szDisplayName = GetResourceStringFromFile.GetResourceFromIndirectString(szDisplayName)
                                            End If
                                            If szDefaultIcon.StartsWith("@") Then
                                                szDefaultIcon = GetResourceStringFromFile.GetResourceFromIndirectString(szDefaultIcon)
                                            End If
                                            ' The result is filled and returned in one step, so
                                            ' the dictionary holds either zero or two entries and
                                            ' callers never see a partial result.
                                            ritem.Add("DisplayName", szDisplayName)
                                            ritem.Add("DefaultIcon", szDefaultIcon)
                                            Return ritem
                                        End If
                                    End Using
                                End Using
                            Next
                        End Using
                    Catch ex As Exception

                    End Try
                Next
            End Using
        Catch ex As Exception

        End Try

        ' Reached when no item matched or when the outer Try caught a failure, such as
        ' Extensions\Protocol being absent. In that case OpenSubKey yields Nothing and enumerating
        ' it throws. Either way an empty dictionary comes back, and the caller adds no entry.
        Return ritem
    End Function
    ''' <summary>
    ''' Multiplies both dimensions of the icon list by the DPI scale. For example, 32x32 icons at
    ''' scale 1.5 become 48x48. CInt rounds fractional results to the nearest integer, with halves
    ''' going to the even neighbour.
    ''' </summary>
    Private Sub HiDPISupport()
        Dim dpiScale As Single = DPI.GetDPIScale()
        ModernAppIcons.ImageSize = New Size(CInt(ModernAppIcons.ImageSize.Width * dpiScale), CInt(ModernAppIcons.ImageSize.Height * dpiScale))
    End Sub
    ''' <summary>
    ''' Shows a wait cursor while ShellHelper opens the selected item, then restores the default
    ''' cursor. The sender is cast to ListView because AppListView is the only control wired to this
    ''' handler.
    ''' </summary>
    Private Sub livApps_DoubleClick(sender As Object, e As EventArgs) Handles AppListView.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        ShellHelper.OpenSelectedItem(DirectCast(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Recomputes the menu state on every selection change, so the context menu commands reflect
    ''' the current selection in AppListView.
    ''' </summary>
    Public Sub livModernApps_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AppListView.SelectedIndexChanged
        ShellHelper.UpdateMenuState(AppListView)
    End Sub
End Class
End Namespace
