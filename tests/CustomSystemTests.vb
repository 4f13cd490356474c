Imports Microsoft.Win32
Imports Windows8Manager

''' <summary>
''' The Customize System screen as frmMain opens it (New frmCustomSystem, then shown), and the
''' drag-file dialog that its link opens. Message boxes are answered by a timer that clicks the
''' named button of Mono's message box form while the box is up.
''' </summary>
Public Class CustomSystemTests
    Implements IDisposable

    Private Const Explorer As String = "Software\Microsoft\Windows\CurrentVersion\Explorer"
    Private Const Advanced As String = Explorer & "\Advanced"
    Private Const PolicyExplorer As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Private Const Desktop As String = "Control Panel\Desktop"
    Private Const Ribbon As String = Explorer & "\Ribbon"

    ''' <summary>The keys whose values the screen writes; each test puts their values back afterwards.</summary>
    Private Shared ReadOnly WrittenKeys As String()() = {
        New String() {"HKCU", Explorer}, New String() {"HKCU", Advanced}, New String() {"HKCU", Explorer & "\Taskband"},
        New String() {"HKCU", Explorer & "\StartPage"}, New String() {"HKCU", Ribbon}, New String() {"HKCU", PolicyExplorer},
        New String() {"HKCU", Explorer & "\AutoComplete"}, New String() {"HKCU", Explorer & "\CabinetState"},
        New String() {"HKCU", Explorer & "\Modules\GlobalSettings\Sizer"}, New String() {"HKCU", "Software\Policies\Microsoft\Windows\Explorer"},
        New String() {"HKCU", "Software\Microsoft\Windows\CurrentVersion\ImmersiveShell\Launcher"},
        New String() {"HKCU", "Software\Microsoft\Windows\CurrentVersion\ImmersiveShell\EdgeUI"},
        New String() {"HKCU", "Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\Bags\AllFolders\Shell"},
        New String() {"HKCU", Desktop}, New String() {"HKCU", "Control Panel\Mouse"}, New String() {"HKCU", "Control Panel\International"},
        New String() {"HKCU", "Control Panel\Accessibility"}, New String() {"HKCU", "Software\Microsoft\Multimedia\Audio"},
        New String() {"HKCU", "Software\Microsoft\Windows\DWM"}, New String() {"HKCU", "Software\Microsoft\TabletTip\1.7"},
        New String() {"HKCU", "Software\Classes\CLSID\{323CA680-C24D-4099-B94D-446DD2D7249E}"},
        New String() {"HKCU", "Software\Classes\CLSID\{B4FB3F98-C1EA-428d-A78A-D1F5659CBA93}"},
        New String() {"HKCU", "Software\Classes\CLSID\39233"}, New String() {"HKCU", "Software\Classes\CLSID\39452"},
        New String() {"HKCU", "Software\Classes\CLSID\39603"}, New String() {"HKCU", "Software\Classes\CLSID\39758"},
        New String() {"HKLM", "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System"}, New String() {"HKLM", PolicyExplorer},
        New String() {"HKLM", "SOFTWARE\Policies\Microsoft\Windows\Device Metadata"}, New String() {"HKLM", Explorer},
        New String() {"HKLM", "SYSTEM\CurrentControlSet\Control\FileSystem"}, New String() {"HKLM", "SYSTEM\CurrentControlSet\Control\Power"},
        New String() {"HKLM", "SYSTEM\CurrentControlSet\Control\Session Manager\Power"},
        New String() {"HKLM", "SYSTEM\CurrentControlSet\Control\Keyboard Layout"},
        New String() {"HKCR", "CLSID\{031E4825-7B94-4dc3-B131-E946B44C8DD5}"}, New String() {"HKCR", "SystemFileAssociations\image\Treatment"},
        New String() {"HKCR", "lnkfile"}, New String() {"HKU", ".DEFAULT\Control Panel\Keyboard"}}

    Private ReadOnly _saved As New List(Of Tuple(Of RegistryKey, String, String, Object, RegistryValueKind))

    Public Sub New()
        For Each entry In WrittenKeys
            Using key As RegistryKey = RootOf(entry(0)).OpenSubKey(entry(1))
                If key Is Nothing Then Continue For
                For Each name In key.GetValueNames()
                    _saved.Add(Tuple.Create(RootOf(entry(0)), entry(1), name, key.GetValue(name, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames), key.GetValueKind(name)))
                Next
            End Using
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each entry In WrittenKeys
            Using key As RegistryKey = RootOf(entry(0)).OpenSubKey(entry(1), True)
                If key Is Nothing Then Continue For
                For Each name In key.GetValueNames()
                    key.DeleteValue(name, False)
                Next
                For Each value In _saved.Where(Function(v) v.Item1 Is RootOf(entry(0)) AndAlso v.Item2 = entry(1))
                    key.SetValue(value.Item3, value.Item4, value.Item5)
                Next
            End Using
        Next
    End Sub

    Private Shared Function RootOf(name As String) As RegistryKey
        Select Case name
            Case "HKLM" : Return Registry.LocalMachine
            Case "HKCR" : Return Registry.ClassesRoot
            Case "HKU" : Return Registry.Users
        End Select
        Return Registry.CurrentUser
    End Function

    Private Shared Function OpenForm() As frmCustomSystem
        Dim form As New frmCustomSystem
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Saves, closes and opens the screen again, as a user reopening it would.</summary>
    Private Shared Function SaveAndReopen(form As frmCustomSystem) As frmCustomSystem
        form.SaveButton.PerformClick()
        form.Dispose()
        Return OpenForm()
    End Function

    Private Shared Function Item(list As PresentationControls.CheckBoxComboBox, tag As String) As PresentationControls.CheckBoxComboBoxItem
        Return list.CheckBoxItems.Cast(Of PresentationControls.CheckBoxComboBoxItem)().First(Function(i) tag.Equals(i.Tag))
    End Function

    Private Shared Function UserValue(keyPath As String, name As String) As Object
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(keyPath)
            Return If(key Is Nothing, Nothing, key.GetValue(name))
        End Using
    End Function

    Private Shared Sub ClickLink(link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    <Fact>
    Public Sub ScreenShowsSixTabsWithTheirControls()
        Dim form = OpenForm()
        Try
            Assert.Equal(6, form.MainTabControl.Tabs.Count)
            Assert.Same(form.AdvancedTabPanel, form.GroupPower.Parent)
            Assert.Same(form.StartupTabPanel, form.CheckBoxOption11.Parent)
            Assert.Equal(6, form.CheckableComboBox.CheckBoxItems.Count)
            Assert.Equal(5, form.ComboBoxProfiles.CheckBoxItems.Count)
            Assert.Equal(4, form.CheckBoxComboList.CheckBoxItems.Count)
            Assert.Equal(3, form.SelectionList2.Items.Count)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SystemTabSurvivesSaveAndReopen()
        Dim form = OpenForm()
        form.CheckBoxUseProxy.Checked = True
        form.EnableThresholdCheckBox.Checked = True
        form.ThresholdUpDown.Value = 777
        form.CheckBoxScheduleBackup.Checked = True
        form.NumericIdleMinutes.Value = 9
        ' "Disable system keys": the entry's number is saved as the binary scancode map.
        form.NotifyCheckBox.Checked = True
        form.LanguageComboBox.SelectedIndex = 1
        form = SaveAndReopen(form)
        Try
            Assert.True(form.CheckBoxUseProxy.Checked)
            Assert.Equal(777D, form.ThresholdUpDown.Value)
            Assert.Equal(9D, form.NumericIdleMinutes.Value)
            Assert.Equal(1, form.LanguageComboBox.SelectedIndex)
            Assert.Equal("777", UserValue("Control Panel\Mouse", "MouseHoverTime"))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ExplorerTabSurvivesSaveAndReopen()
        Dim form = OpenForm()
        form.SecondaryOptionCheckBox.Checked = True
        Item(form.CheckableComboBox, "39110").Checked = True
        Item(form.CheckableComboBox, "39188").Checked = True
        form.AnimationCheckBox.Checked = True
        form.UpdateCheckBox.Checked = True
        form.TrayComboBox.SelectedIndex = 2
        form = SaveAndReopen(form)
        Try
            Assert.True(Item(form.CheckableComboBox, "39110").Checked)
            Assert.True(Item(form.CheckableComboBox, "39188").Checked)
            Assert.False(Item(form.CheckableComboBox, "39339").Checked)
            Assert.True(form.AnimationCheckBox.Checked)
            Assert.Equal(2, form.TrayComboBox.SelectedValue)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SecondExplorerTabSurvivesSaveAndReopen()
        Dim form = OpenForm()
        form.CheckBoxTrayOnly.Checked = True
        form.CheckBoxConfirmDelete.Checked = True
        form.AutoStartCheckBox.Checked = True
        form.ServiceComboBox.SelectedIndex = 2
        form.CheckBoxPortable.Checked = True
        Item(form.ComboBoxProfiles, "41155").Checked = True
        form = SaveAndReopen(form)
        Try
            Assert.True(form.CheckBoxTrayOnly.Checked)
            Assert.True(form.CheckBoxConfirmDelete.Checked)
            Assert.Equal(2, form.ServiceComboBox.SelectedValue)
            Assert.True(Item(form.ComboBoxProfiles, "41155").Checked)
            Assert.Equal(1, UserValue(PolicyExplorer, "NoPreviousVersionsPage"))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DesktopTabSurvivesSaveAndReopen()
        Dim form = OpenForm()
        form.CheckBoxDeleteOld.Checked = True
        form.CheckBoxEncryptBackups.Checked = True
        form.CheckBoxCompressBackups.Checked = True
        form = SaveAndReopen(form)
        Try
            Assert.True(form.CheckBoxDeleteOld.Checked)
            Assert.True(form.CheckBoxEncryptBackups.Checked)
            Assert.True(form.CheckBoxCompressBackups.Checked)
            Assert.False(form.CheckBoxBackupOnExit.Enabled)
            Assert.Equal("0", UserValue(Desktop, "WindowArrangementActive"))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TaskbarTabSurvivesSaveAndReopen()
        Dim form = OpenForm()
        form.CheckBoxOption23.Checked = True
        form.CheckBoxOption24.Checked = True
        form.NumericInput8.Value = 15
        form.CheckBoxOption17.Checked = True
        form.NumericInput4.Value = 500
        form.CheckBoxOption13.Checked = True
        form.SelectionList2.SelectedIndex = 2
        form = SaveAndReopen(form)
        Try
            Assert.True(form.CheckBoxOption23.Checked)
            Assert.Equal(15D, form.NumericInput8.Value)
            Assert.Equal(500D, form.NumericInput4.Value)
            Assert.Equal(2, form.SelectionList2.SelectedIndex)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub NotificationTabSurvivesSaveAndReopen()
        Dim form = OpenForm()
        form.CheckBoxOption5.Checked = True
        form.CheckBoxOption3.Checked = True
        Item(form.CheckBoxComboList, "41850").Checked = True
        form.KeyTextBox.Text = "am"
        form.KeyCombo.Text = "HH:mm:ss"
        form.NoteTextBox.Text = "yyyy-MM-dd"
        form = SaveAndReopen(form)
        Try
            Assert.True(form.CheckBoxOption5.Checked)
            Assert.True(Item(form.CheckBoxComboList, "41850").Checked)
            Assert.Equal("am", form.KeyTextBox.Text)
            Assert.Equal("HH:mm:ss", form.KeyCombo.Text)
            Assert.Equal("yyyy-MM-dd", form.NoteTextBox.Text)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SaveKeepsAGatedValueWhileItsBoxIsOff()
        Using key = Registry.CurrentUser.CreateSubKey(Advanced)
            key.SetValue("Start_JumpListItems", 12, RegistryValueKind.DWord)
        End Using
        Dim form = OpenForm()
        Try
            Assert.False(form.NumericInput8.Enabled)
            form.NumericInput8.Value = 30
            form.SaveButton.PerformClick()
            Assert.Equal(12, UserValue(Advanced, "Start_JumpListItems"))
        Finally
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Yes resets every tab and then saves. Under the stand-in string table the lists that the
    ''' reset selects by hidden text end with no entry or their first, and the save runs to the end.
    ''' </summary>
    <Fact>
    Public Sub RestoreDefaultsAsksThenResetsEveryTab()
        Dim form = OpenForm()
        Dim seen As New List(Of String)
        Dim timer = AnswerDialogs("Yes", seen)
        Try
            form.CheckBoxSleepOnIdle.Checked = True
            form.ResetButton.PerformClick()
            Assert.Equal(1, seen.Count)
            Assert.False(form.CheckBoxSleepOnIdle.Checked)
            Assert.True(form.CheckBoxOption24.Checked)
            Assert.True(form.TrayComboBox.Enabled)
            Assert.Equal(10D, form.NumericInput8.Value)
            Assert.Equal(5D, form.NumericIdleMinutes.Value)
        Finally
            timer.Dispose()
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub QuickAccessToolbarBackupGoesIntoTheChosenFolder()
        Using key = Registry.CurrentUser.CreateSubKey(Ribbon)
            key.SetValue("QatItems", New Byte() {1, 2, 3}, RegistryValueKind.Binary)
        End Using
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "qat-test-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim form = OpenForm()
        Dim seen As New List(Of String)
        Dim okTimer = AnswerDialogs("OK", seen)
        Dim noTimer = AnswerDialogs("No", seen)
        Try
            form.FolderBrowser.SelectedPath = folder
            form.MainTabControl.SelectedTabIndex = 1
            form.ApplyButton.PerformClick()
            Dim file As String = IO.Path.Combine(folder, "ComputerSystem.reg")
            Assert.True(IO.File.Exists(file))
            Assert.Contains("""QatItems""=hex:01,02,03", IO.File.ReadAllText(file))
            Assert.Equal(2, seen.Count)
        Finally
            okTimer.Dispose()
            noTimer.Dispose()
            form.Dispose()
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub QuickAccessToolbarRestoreImportsTheChosenFile()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "qat-test-" & Guid.NewGuid().ToString("N") & ".reg")
        IO.File.WriteAllText(file, "Windows Registry Editor Version 5.00" & vbCrLf & vbCrLf &
                             "[HKEY_CURRENT_USER\" & Ribbon & "]" & vbCrLf & """QatVersion""=dword:00000002" & vbCrLf &
                             """QatItems""=hex:0a,0b,\" & vbCrLf & "  0c" & vbCrLf, Text.Encoding.Unicode)
        Dim form = OpenForm()
        Dim seen As New List(Of String)
        Dim openTimer = AnswerDialogs("Open", seen)
        Dim okTimer = AnswerDialogs("OK", seen)
        Try
            form.OpenFileDialogPicker.FileName = file
            form.MainTabControl.SelectedTabIndex = 1
            form.ButtonApply.PerformClick()
            ' Each value of the file comes back under its own name.
            Assert.Equal(2, UserValue(Ribbon, "QatVersion"))
            Assert.Equal(New Byte() {10, 11, 12}, UserValue(Ribbon, "QatItems"))
            Assert.Equal(2, seen.Count)
        Finally
            openTimer.Dispose()
            okTimer.Dispose()
            form.Dispose()
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub QuickAccessToolbarResetRemovesItsItems()
        Using key = Registry.CurrentUser.CreateSubKey(Ribbon)
            key.SetValue("QatItems", New Byte() {1}, RegistryValueKind.Binary)
        End Using
        Dim form = OpenForm()
        Dim seen As New List(Of String)
        Dim timer = AnswerDialogs("OK", seen)
        Try
            form.MainTabControl.SelectedTabIndex = 1
            form.CloseButton.PerformClick()
            Assert.Null(UserValue(Ribbon, "QatItems"))
            Assert.Equal(1, seen.Count)
        Finally
            timer.Dispose()
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CheckingTheLastNavigationItemDisablesLibrariesAbove()
        Dim form = OpenForm()
        Try
            form.SecondaryOptionCheckBox.Checked = True
            Item(form.CheckableComboBox, "39713").Checked = True
            Assert.False(form.CheckBoxHideDesktop.Enabled)
            Item(form.CheckableComboBox, "39713").Checked = False
            Assert.True(form.CheckBoxHideDesktop.Enabled)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DateFormatMenuAppendsTheChosenToken()
        Dim form = OpenForm()
        Try
            form.MainTabControl.SelectedTabIndex = 5
            form.CheckBoxOption2.Checked = False
            form.NoteTextBox.Text = "d"
            form.ActionButton1.PerformClick()
            form.InsertMenu.Items(0).PerformClick()
            Assert.Equal("d42092", form.NoteTextBox.Text)
            form.InsertMenu.Close()
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MouseToolLinkShowsTheStartFailure()
        Dim form = OpenForm()
        Dim seen As New List(Of String)
        Dim timer = AnswerDialogs("OK", seen)
        Try
            ClickLink(form.WebsiteLinkLabel)
            Assert.Equal(1, seen.Count)
        Finally
            timer.Dispose()
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ResetAllFoldersAnsweredNoKeepsTheFolderViews()
        Const Bags As String = "Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\Bags\AllFolders\Shell"
        Using key = Registry.CurrentUser.CreateSubKey(Bags)
            key.SetValue("FolderType", "Documents")
        End Using
        Dim form = OpenForm()
        Dim seen As New List(Of String)
        Dim timer = AnswerDialogs("No", seen)
        Try
            ClickLink(form.HelpLinkLabel)
            Assert.Equal(1, seen.Count)
            Assert.Equal("Documents", UserValue(Bags, "FolderType"))
        Finally
            timer.Dispose()
            form.Dispose()
            DeleteUserValue(Bags, "FolderType")
        End Try
    End Sub

    <Fact>
    Public Sub DragFileLinkOpensTheDragFileDialog()
        Dim form = OpenForm()
        Try
            ClickLink(form.LinkSupport)
            Dim dialog = Application.OpenForms.OfType(Of frmDragFileAction)().FirstOrDefault()
            Assert.NotNull(dialog)
            dialog.Dispose()
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
