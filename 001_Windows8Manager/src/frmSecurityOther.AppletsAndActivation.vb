' Lists instances of a WMI class, manages Control Panel applets through the shared
' ControlPanelManager, and copies the folder in _backupPath to and from a folder the user picks.
' Each applet handler goes through uCP and ends with RefreshAppletList. That call rebuilds
' AppletList and leaves Add, Remove and Delete disabled until UpdateButtonStates sees a new
' selection. A row's red BackColor picks the flag passed to RunCPItem, the Remove caption and the
' value HideSelectedApplet writes. Restoring stops a running service, copies the chosen folder
' over _backupPath and then tries to start the service again.
Imports System.Management
Imports System.IO
Imports System.ServiceProcess
Imports App

Partial Public Class frmSecurityOther
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gates the write-back in OnNoControlPanelChanged. While it is False, setting
    ''' ClearOnExitCheckBox.Checked, as InitializeState does, only changes which controls are
    ''' enabled and leaves uCP untouched.
    ''' </summary>
    Dim _notifyOnChange As Boolean
    ''' <summary>
    ''' Shared by every applet handler below; the applet list, the NoControlPanel setting and all
    ''' add, hide, run and delete calls go through this one instance.
    ''' </summary>
    Dim uCP As New ControlPanelManager
    ' The activation store that the Software Protection service holds.
    Dim _backupPath As String = Environment.ExpandEnvironmentVariables("%SystemRoot%\System32\spp\store")


#Region "Control Panel"
    ''' <summary>
    ''' Builds one row per instance of the WMI class. Column 0 is a plain property, column 1 passes
    ''' another property through TranslateRestoreType, and column 2 converts a WMI datetime string
    ''' with ManagementDateTimeConverter. A failure partway leaves the rows added so far, and the
    ''' cursor and CloseButton are still reset afterwards.
    ''' </summary>
    Private Sub LoadWmiItems(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpButton.Click
        Me.Cursor = Cursors.WaitCursor
        InstalledItemList.Items.Clear()
        Try
            Dim wmiClass As New ManagementClass(StringTable.GetString(103427), StringTable.GetString(103460), New ObjectGetOptions())
            Dim products As ManagementObjectCollection = wmiClass.GetInstances()
            Dim row(2) As String
            For Each prod As ManagementObject In products
                row(0) = prod.Item(StringTable.GetString(1538)).ToString()
                row(1) = TranslateRestoreType(prod.Item(StringTable.GetString(103487)).ToString())
                row(2) = (ManagementDateTimeConverter.ToDateTime(prod.Item(StringTable.GetString(103520)).ToString())).ToString
                Dim lstAddRow As New ListViewItem(row)
                ' The row's Tag keeps a fourth property of the instance, which is never displayed.
                lstAddRow.Tag = prod.Item(StringTable.GetString(103545))

                InstalledItemList.Items.Add(lstAddRow)
            Next
        Catch ex As Exception

        End Try
        UpdateExportButton()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub OnItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles InstalledItemList.ItemChecked
        UpdateExportButton()
    End Sub

    ''' <summary>
    ''' CloseButton follows the checked count, not the selection. For example, 0 checked rows
    ''' disables it and 1 or more enables it, so the handler is called both after loading and on
    ''' every check change.
    ''' </summary>
    Private Sub UpdateExportButton()
        If InstalledItemList.CheckedItems.Count > 0 Then
            CloseButton.Enabled = True
        Else
            CloseButton.Enabled = False
        End If
    End Sub


#Region "Control Panel"

    ''' <summary>
    ''' Mirrors uCP.NoControlPanel into the checkbox and disables the applet controls when it is
    ''' set. RefreshAppletList then clears Add, Remove and Delete in every case, since nothing is
    ''' selected after the rebuild.
    ''' </summary>
    Private Sub InitializeState()
        ClearOnExitCheckBox.Checked = uCP.NoControlPanel
        If ClearOnExitCheckBox.Checked Then
            AppletList.Enabled = False
            AddButton.Enabled = False
            RemoveButton.Enabled = False
            DeleteButton.Enabled = False
            ApplyButton.Enabled = False
        End If
        RefreshAppletList(Nothing, Nothing)
    End Sub

    Private Sub OnNoControlPanelChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearOnExitCheckBox.CheckedChanged
        If ClearOnExitCheckBox.Checked Then
            AppletList.Enabled = False
            ApplyButton.Enabled = False
            EnableAppletButton.Enabled = False
            AddButton.Enabled = False
            RemoveButton.Enabled = False
            DeleteButton.Enabled = False
        Else
            AppletList.Enabled = True
            EnableAppletButton.Enabled = True
            ApplyButton.Enabled = True
            ' Re-enables Add, Remove and Delete only as far as the current selection allows,
            ' instead of turning them all on.
            UpdateButtonStates(Nothing, Nothing)
        End If
        If _notifyOnChange Then
            ' The new state is written to uCP and the user is told only when _notifyOnChange is
            ' set.
            uCP.NoControlPanel = ClearOnExitCheckBox.Checked
            MessageBox.Show(StringTable.GetString(103574), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub RefreshAppletList(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        AppletList.Items.Clear()

        ' GetAllItems fills both the list and its image list. Later handlers read the rows by
        ' column: 1 for delete, 4 for run and hide, 8 for run.
        uCP.GetAllItems(AppletList, IconList)

        AddButton.Enabled = False
        RemoveButton.Enabled = False
        DeleteButton.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs nothing when no row is selected, so the double-click path through OnRunClick is also
    ''' safe on an empty selection.
    ''' </summary>
    Private Sub RunSelectedApplet(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        If AppletList.SelectedItems.Count > 0 Then
            Dim break As Boolean = False


            ' A red row sends True as the third RunCPItem argument; every other row sends False.
            If AppletList.SelectedItems(0).BackColor = Color.Red Then break = True

            uCP.RunCPItem(AppletList.SelectedItems(0).SubItems(4).Text, AppletList.SelectedItems(0).SubItems(8).Text, break)
        End If
    End Sub

    Private Sub OnRunClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppletList.DoubleClick
        RunSelectedApplet(Nothing, Nothing)
    End Sub

    Private Sub UpdateButtonStates(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppletList.SelectedIndexChanged
        If AppletList.SelectedItems.Count > 0 Then
            AddButton.Enabled = True
            ' Remove stays disabled for rows with an empty column 4, because HideSelectedApplet
            ' keys uCP by that text.
            If AppletList.SelectedItems(0).SubItems(4).Text <> "" Then RemoveButton.Enabled = True
            DeleteButton.Enabled = True
            If AppletList.SelectedItems(0).BackColor = Color.Red Then
                ' Text and Tag are set to the same string; a red row gets one caption and any
                ' other row gets the other.
                RemoveButton.Text = StringTable.GetString(103653)
                RemoveButton.Tag = StringTable.GetString(103653)
            Else
                RemoveButton.Text = StringTable.GetString(82960)
                RemoveButton.Tag = StringTable.GetString(82960)
            End If
        Else
            AddButton.Enabled = False
            RemoveButton.Enabled = False
            DeleteButton.Enabled = False
        End If
    End Sub

    Private Sub HideSelectedApplet(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        ' A red row is hidden, so the click unhides it; any other row is hidden. Applets are hidden
        ' by their column 4 name, the only rows for which Remove is enabled.
        uCP(AppletList.SelectedItems(0).SubItems(4).Text) = Not AppletList.SelectedItems(0).BackColor = Color.Red
        ' Rebuilding the list redraws the row colours from the new state and clears the selection,
        ' so the buttons go back to disabled.
        RefreshAppletList(Nothing, Nothing)
    End Sub

    Private Sub DeleteSelectedApplet(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        ' The prompt places the row's first-column text between two table strings. Deletion uses
        ' column 1, not the displayed text.
        If MessageBox.Show(StringTable.GetString(103666) & AppletList.SelectedItems(0).Text & StringTable.GetString(103713), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' A True result from DeleteItem reloads the list; False leaves the list as it was and
            ' shows an information message.
            If uCP.DeleteItem(AppletList.SelectedItems(0).SubItems(1).Text) Then RefreshAppletList(Nothing, Nothing) Else MessageBox.Show(StringTable.GetString(103716), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    'CPL
    Private Sub AddFirstAppletGroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSettingsItem.Click
        ' Each of the six menu handlers passes six table strings to AddCPApplets and then reloads
        ' the list so the new entry shows up.
        uCP.AddCPApplets(StringTable.GetString(103761), StringTable.GetString(98827), StringTable.GetString(103838), StringTable.GetString(103937), StringTable.GetString(104006), StringTable.GetString(99291))
        RefreshAppletList(Nothing, Nothing)
    End Sub

    Private Sub AddSecondAppletGroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExportItem.Click
        uCP.AddCPApplets(StringTable.GetString(104051), StringTable.GetString(98921), StringTable.GetString(104128), StringTable.GetString(104203), StringTable.GetString(104268), StringTable.GetString(104393))
        RefreshAppletList(Nothing, Nothing)
    End Sub

    Private Sub AddThirdAppletGroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuImportItem.Click
        ' The sixth argument is the same string used by the second group.
        uCP.AddCPApplets(StringTable.GetString(104398), StringTable.GetString(98995), StringTable.GetString(104475), StringTable.GetString(104530), StringTable.GetString(104579), StringTable.GetString(104393))
        RefreshAppletList(Nothing, Nothing)
    End Sub

    Private Sub AddFourthAppletGroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAboutItem.Click
        ' The sixth argument here is shared with the fifth and sixth groups.
        uCP.AddCPApplets(StringTable.GetString(104628), StringTable.GetString(99069), StringTable.GetString(104705), StringTable.GetString(104822), StringTable.GetString(104857), StringTable.GetString(99279))
        RefreshAppletList(Nothing, Nothing)
    End Sub

    Private Sub AddFifthAppletGroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpButtonItem.Click
        uCP.AddCPApplets(StringTable.GetString(104882), StringTable.GetString(99131), StringTable.GetString(104959), StringTable.GetString(105052), StringTable.GetString(105131), StringTable.GetString(99279))
        RefreshAppletList(Nothing, Nothing)
    End Sub

    Private Sub AddSixthAppletGroup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondaryMenuItem.Click
        uCP.AddCPApplets(StringTable.GetString(105261), StringTable.GetString(99169), StringTable.GetString(105338), StringTable.GetString(105397), StringTable.GetString(105474), StringTable.GetString(99279))
        RefreshAppletList(Nothing, Nothing)
    End Sub


#End Region

#End Region

    Private Sub BackupToFolder(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupButton.Click
        ' The dialog opens at the last saved backup folder, and the chosen folder is saved back
        ' even if the copy fails, because that assignment sits outside the Try.
        Dim Path As String = AppSettings.PathSettings.BackupFolder
        FolderBrowser.SelectedPath = Path
        FolderBrowser.ShowNewFolderButton = True
        FolderBrowser.Description = StringTable.GetString(105593)
        If FolderBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            Path = FolderBrowser.SelectedPath
            Try
                ' Copies the whole store into the chosen folder, overwriting files with the same
                ' names. A copy error is shown as its message and skips the follow-up prompt.
                My.Computer.FileSystem.CopyDirectory(_backupPath, Path, True)
                If MessageBox.Show(StringTable.GetString(105642), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    ' Only on Yes, a process from the table is started with the chosen path
                    ' appended to its argument string.
                    Process.Start(StringTable.GetString(4128), StringTable.GetString(105794) & Path)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            AppSettings.PathSettings.BackupFolder = Path
        End If
    End Sub

    Private Sub RestoreFromFolder(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreButton.Click
        Dim Path As String
        Dim service As New ServiceController(StringTable.GetString(105803))
        ' The service is stopped only if it is running, so files under _backupPath are not
        ' replaced while it holds them. A service that cannot be read is left as it is.
        Try
            ' Stop only requests the stop, so the loop polls until the status reads Stopped.
            ' Refresh is needed because ServiceController caches Status; without it the loop would
            ' never see the change. DoEvents keeps the form responsive while it waits.
            If service.Status = ServiceControllerStatus.Running Then
                service.Stop()
                While service.Status <> ServiceControllerStatus.Stopped
                    Application.DoEvents()
                    service.Refresh()
                End While
            End If
        Catch ex As Exception
        End Try
        Path = AppSettings.PathSettings.BackupFolder
        FolderBrowser.SelectedPath = Path
        FolderBrowser.Description = StringTable.GetString(105593)
        If FolderBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            Path = FolderBrowser.SelectedPath
            ' The folder is accepted only if all three expected files exist; the names are
            ' appended directly to the path, so they must carry their own separator.
            If File.Exists(Path & StringTable.GetString(105816)) AndAlso File.Exists(Path & StringTable.GetString(105835)) AndAlso File.Exists(Path & StringTable.GetString(105858)) Then
                Try
                    ' Overwrites existing files in the store with the folder's contents; files
                    ' only in the store are kept.
                    My.Computer.FileSystem.CopyDirectory(Path, _backupPath, True)
                    MessageBox.Show(StringTable.GetString(105950), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            Else
                MessageBox.Show(StringTable.GetString(105891), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        ' A start is attempted on every path, including a cancelled dialog, a rejected folder and
        ' a service that was not running before; a start failure is ignored.
        Try
            service.Start()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CompressSelectedFolder(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanButton.Click
        Dim Path As String = AppSettings.PathSettings.LastOpenFolder
        FolderBrowser.SelectedPath = Path
        FolderBrowser.ShowNewFolderButton = True
        FolderBrowser.Description = StringTable.GetString(105593)
        If FolderBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            Path = FolderBrowser.SelectedPath
            Try
                ' The output file path is the chosen folder followed by a fixed table string, and
                ' it is passed to the tool and later to the viewer.
                Dim fileName As String = Path & StringTable.GetString(106051)
                Dim proc As New Process()
                proc.StartInfo.UseShellExecute = False
                proc.StartInfo.CreateNoWindow = True
                ' The program is run from the system directory with no shell and no window, so
                ' nothing of its output is shown to the user.
                proc.StartInfo.FileName = Environment.SystemDirectory & StringTable.GetString(106120)
                proc.StartInfo.Arguments = StringTable.GetString(106141) & fileName & StringTable.GetString(475)
                proc.Start()
                ' Waits at most 5000 ms. If the process runs longer, the prompt appears while it
                ' is still working and the file may not be complete yet.
                proc.WaitForExit(5000)
                If MessageBox.Show(StringTable.GetString(106182), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    Process.Start(StringTable.GetString(4128), StringTable.GetString(4145) & fileName)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            ' The folder is remembered even when starting the process throws.
            AppSettings.PathSettings.LastOpenFolder = Path
        End If
    End Sub

End Class
