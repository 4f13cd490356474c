Imports Microsoft.Win32
Imports Windows8Manager

''' <summary>The System Security screen (frmSecuritySystem), its store DrivePolicy and frmCompatibleManager.</summary>
Public Class SecuritySystemTests
    Implements IDisposable

    Private Const SecurityKey As String = "Software\Windows8Manager\Security"
    Private Const LayersKey As String = "Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers"
    Private Const ShellFoldersKey As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\User Shell Folders"

    ''' <summary>Removes what the screen writes: its own keys and the hidden-string placeholder keys (all-digit names).</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each root As RegistryKey In {Registry.CurrentUser, Registry.LocalMachine, Registry.ClassesRoot}
            root.DeleteSubKeyTree(SecurityKey, False)
            For Each name As String In root.GetSubKeyNames
                If name.All(AddressOf Char.IsDigit) Then root.DeleteSubKeyTree(name, False)
            Next
        Next
    End Sub

    ''' <summary>Opens the screen as frmMain's Button_SYS15 does (New, then shown).</summary>
    Private Shared Function OpenScreen() As frmSecuritySystem
        Dim screen As New frmSecuritySystem
        screen.Show()
        Application.DoEvents()
        Return screen
    End Function

    ''' <summary>Applies the screen; the closing "applied" message box is answered and its text returned.</summary>
    Private Shared Function Apply(screen As frmSecuritySystem) As List(Of String)
        Using answerer As New DialogAnswerer(DialogResult.OK)
            screen.ActionButton02.PerformClick()
            Return answerer.Seen
        End Using
    End Function

    Private Shared Sub ClickLink(link As LinkLabel)
        Dim onLinkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        onLinkClicked.Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>
    ''' Answers the modal dialogs that open while it lives (message boxes, frmCompatibleManager)
    ''' from a UI timer, which keeps ticking inside their modal loops. Seen keeps, per dialog, its
    ''' type name and text.
    ''' </summary>
    Private NotInheritable Class DialogAnswerer
        Implements IDisposable

        Private ReadOnly _timer As New Timer With {.Interval = 50}
        Private ReadOnly _answer As DialogResult
        Public ReadOnly Seen As New List(Of String)

        Sub New(answer As DialogResult)
            _answer = answer
            AddHandler _timer.Tick, AddressOf AnswerOpenDialogs
            _timer.Start()
        End Sub

        Private Sub AnswerOpenDialogs(sender As Object, e As EventArgs)
            For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList
                Seen.Add(dialog.GetType.Name & ": " & If(MessageBoxText(dialog), dialog.Text))
                dialog.DialogResult = _answer
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _timer.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub LoadFillsEveryTabFromTheRegistry()
        Dim store As New App.RegistrySettings.DrivePolicy
        store.MachineFlagOne = True                 ' System
        store.CurrentUserDwordFlagA = True          ' Components
        store.ZoneFlagOne = True                    ' UAC
        store.ZoneMode = App.StringTable.GetString(86678)
        store.LocalMachineStringValueA = "DOMAIN"   ' Logon
        store.RegistryLevel = 1
        store.ServiceEnabled = True                 ' Updates
        store.HiddenDriveMask = 12
        store.UacLevel = 3
        Dim screen = OpenScreen()
        Try
            Assert.True(screen.CheckBoxSetting25.Checked)
            Assert.True(screen.OptionCheckBox25.Checked)
            Assert.True(screen.CheckBoxSetting16.Checked)
            Assert.True(screen.ModeLooseRadioButton.Checked)
            Assert.Equal("DOMAIN", screen.CustomTextOneTextBox.Text)
            Assert.Equal(1, screen.ComboBoxSetting4.SelectedIndex)
            Assert.True(screen.ExtendedFlagACheck.Checked)
            Assert.Equal(12D, screen.IntervalNumeric.Value)
            Assert.Equal(5, screen.ComboBoxSetting5.Items.Count)
            Assert.Equal(3, screen.ComboBoxSetting5.SelectedIndex)
            Assert.Equal(3, screen.ModeCombo.Items.Count)
        Finally
            screen.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ApplyWritesEveryTabAndReopeningReadsItBack()
        Dim screen = OpenScreen()
        Try
            screen.CheckBoxSetting25.Checked = True
            ' PrimaryCheckBox is Private: found under its designer Name.
            CType(screen.Controls.Find(App.StringTable.GetString(120646), True)(0), CheckBox).Checked = True
            screen.ComboBoxSetting5.SelectedIndex = 2
            screen.OptionCheckBox25.Checked = True
            screen.CheckBoxSetting16.Checked = True
            screen.ModeDefaultRadioButton.Checked = True
            screen.CheckBoxSetting8.Checked = True
            screen.ComboBoxSetting1.SelectedIndex = 1
            screen.CustomTextEnabledCheckBox.Checked = True
            screen.CustomTextOneTextBox.Text = "DOMAIN"
            screen.CustomTextThreeTextBox.Text = "secret"
            screen.ExtendedFlagACheck.Checked = True
            screen.IntervalEnableCheck.Checked = True
            screen.IntervalNumeric.Value = 5
            Dim seen = Apply(screen)
            Assert.Single(seen)
        Finally
            screen.Dispose()
        End Try

        Dim store As New App.RegistrySettings.DrivePolicy
        Assert.True(store.MachineFlagOne)
        Assert.Equal(2, store.UacLevel)
        Assert.True(store.AppStartupEnabled)
        Assert.Equal("secret", store.LocalMachineStringValueC)
        Assert.Equal(5, store.HiddenDriveMask)

        screen = OpenScreen()
        Try
            Assert.True(screen.CheckBoxSetting25.Checked)
            Assert.Equal(2, screen.ComboBoxSetting5.SelectedIndex)
            Assert.True(screen.OptionCheckBox25.Checked)
            Assert.True(screen.CheckBoxSetting16.Checked)
            Assert.True(screen.ModeDefaultRadioButton.Checked)
            Assert.Equal(1, screen.ComboBoxSetting1.SelectedIndex)
            Assert.True(screen.CustomTextEnabledCheckBox.Checked)
            Assert.Equal("DOMAIN", screen.CustomTextOneTextBox.Text)
            Assert.Equal("secret", screen.CustomTextThreeTextBox.Text)
            Assert.True(screen.ExtendedFlagACheck.Checked)
            Assert.Equal(5D, screen.IntervalNumeric.Value)
        Finally
            screen.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ApplyStopsTheLogonSaveWhenACredentialBoxIsEmpty()
        Dim screen = OpenScreen()
        Try
            screen.CheckBoxSetting2.Checked = True
            screen.CredentialOneBox.Text = "caption"
            screen.CredentialTwoBox.Text = ""
            screen.CheckBoxSetting3.Checked = True
            screen.ExtendedFlagACheck.Checked = True
            Dim seen = Apply(screen)
            ' The error, then the "applied" note that ApplyAndSave shows after every save.
            Assert.Equal(2, seen.Count)
            Assert.Contains(App.StringTable.GetString(139675), seen(0))
        Finally
            screen.Dispose()
        End Try
        Dim store As New App.RegistrySettings.DrivePolicy
        Assert.Equal("", store.LocalMachineStringValueD)
        Assert.False(store.MachineFlagWritable)
        Assert.True(store.ServiceEnabled)
    End Sub

    <Fact>
    Public Sub ResetAsksFirstThenRestoresTheDefaultsAndApplies()
        Dim store As New App.RegistrySettings.DrivePolicy
        store.MachineFlagOne = True
        store.CurrentUserDwordFlagA = True
        Dim screen = OpenScreen()
        Try
            Using answerer As New DialogAnswerer(DialogResult.No)
                screen.ActionButton01.PerformClick()
                Assert.Single(answerer.Seen)
            End Using
            Assert.True(screen.CheckBoxSetting25.Checked)

            Using answerer As New DialogAnswerer(DialogResult.Yes)
                screen.ActionButton01.PerformClick()
                Assert.Equal(2, answerer.Seen.Count)
            End Using
            Assert.False(screen.CheckBoxSetting25.Checked)
            Assert.True(screen.IntervalEnableCheck.Checked)
        Finally
            screen.Dispose()
        End Try
        Assert.False(store.MachineFlagOne)
        Assert.False(store.CurrentUserDwordFlagA)
        Assert.Equal(10, store.HiddenDriveMask)
    End Sub

    <Fact>
    Public Sub HelpBalloonsAreSetOnLoad()
        Dim screen = OpenScreen()
        Try
            Assert.Equal(App.StringTable.GetString(84335), screen.BalloonTipNotice.GetBalloonText(screen.HelpPictureBox))
            Assert.Equal(App.StringTable.GetString(85604), screen.BalloonTipNotice.GetBalloonText(screen.PictureBoxIcon3))
            Assert.StartsWith("Automatic sign-in", screen.BalloonTipNotice.GetBalloonText(screen.HelpLink))
            Assert.StartsWith("You can install", screen.BalloonTipNotice.GetBalloonText(screen.IconPicture02))
        Finally
            screen.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CloseButtonClosesTheScreen()
        Dim screen = OpenScreen()
        screen.ActionButton03.PerformClick()
        Assert.True(PumpUntil(Function() screen.IsDisposed OrElse Not screen.Visible))
        screen.Dispose()
    End Sub

    <Fact>
    Public Sub DependentControlsFollowTheirSwitches()
        Dim screen = OpenScreen()
        Try
            screen.CheckBoxSetting7.Checked = True
            Assert.True(screen.ComboBoxSetting2.Enabled)
            screen.CheckBoxSetting10.Checked = True
            Assert.True(screen.CheckBoxComboBoxList.Enabled)
            screen.CheckBoxSetting12.Checked = True
            Assert.False(screen.CheckBoxSetting7.Checked)
            Assert.False(screen.CheckBoxSetting7.Enabled)
            screen.CustomTextEnabledCheckBox.Checked = True
            Assert.True(screen.CustomTextGroupBox.Enabled)
            Assert.False(screen.GeneralOptionsGroup.Enabled)
            Assert.False(screen.CheckBoxComboBoxList.Enabled)
            screen.ModeEnableCheck.Checked = True
            screen.ModeCombo.SelectedIndex = 2
            Assert.False(screen.ModeDependentGroup.Enabled)
            screen.OptionCheckBox21.Checked = True
            Assert.False(screen.HelpLinkLabel01.Enabled)
            screen.CheckBoxSetting15.Checked = True
            Assert.False(screen.GroupBoxSetting6.Enabled)
            screen.CustomTextThreeTextBox.Text = "x"
            Assert.True(screen.ActionButton.Enabled)
            ' The reveal button clicks only while it can be seen: its tab and panel are opened first.
            screen.SettingsTabControl.SelectedTabIndex = 3
            screen.AdvancedPanel.Expanded = True
            screen.ActionButton.PerformClick()
            Assert.False(screen.CustomTextThreeTextBox.UseSystemPasswordChar)
        Finally
            screen.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub StartupAndShellMenuBoxesAreStoredAtOnce()
        Dim screen = OpenScreen()
        Try
            screen.OptionCheckBox28.Checked = True
            screen.OptionCheckBox29.Checked = True
        Finally
            screen.Dispose()
        End Try
        Dim store As New App.RegistrySettings.DrivePolicy
        Assert.True(store.StartupEnabled)
        Assert.True(store.ShellMenuEntryExists)
    End Sub

    <Fact>
    Public Sub ProcessListLoadsFromTheRegistryAndApplyWritesItsMarks()
        Using list = Registry.LocalMachine.CreateSubKey(SecurityKey & "\List")
            list.SetValue("first.exe", 1, RegistryValueKind.DWord)
            list.SetValue("second.exe", 0, RegistryValueKind.DWord)
        End Using
        Dim screen = OpenScreen()
        Try
            Dim items = screen.CheckBoxComboBoxList.CheckBoxItems
            Assert.True(items("first.exe").Checked)
            Assert.False(items("second.exe").Checked)
            screen.CheckBoxSetting10.Checked = True
            items("first.exe").Checked = False
            items("second.exe").Checked = True
            Apply(screen)
        Finally
            screen.Dispose()
        End Try
        Dim store As New App.RegistrySettings.DrivePolicy
        Assert.False(store.CheckextensionInRegistrySet("first.exe"))
        Assert.True(store.CheckextensionInRegistrySet("second.exe"))
    End Sub

    <Fact>
    Public Sub LinksShowTheErrorWhenTheToolIsMissing()
        Dim screen = OpenScreen()
        Try
            For Each link In {screen.LinkLabelHelp1, screen.LinkLabelHelp2, screen.HelpLinkLabel01, screen.HelpLinkLabel02, screen.HelpLink}
                Using answerer As New DialogAnswerer(DialogResult.OK)
                    ClickLink(link)
                    Assert.Single(answerer.Seen)
                End Using
            Next
            Using answerer As New DialogAnswerer(DialogResult.OK)
                ' A button clicks only while it can be seen: its tab is brought up first.
                screen.SettingsTabControl.SelectedTabIndex = 1
                screen.ActionButton04.PerformClick()
                Assert.Single(answerer.Seen)
            End Using
        Finally
            screen.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CompatibilityLinkOpensTheCompatibilityManager()
        Dim screen = OpenScreen()
        Try
            Using answerer As New DialogAnswerer(DialogResult.Cancel)
                ClickLink(screen.LinkLabelHelp3)
                Assert.Single(answerer.Seen)
                Assert.StartsWith("frmCompatibleManager", answerer.Seen(0))
            End Using
        Finally
            screen.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CompatibilityManagerListsAddsAndRemovesLayers()
        Dim program As String = IO.Path.Combine(IO.Path.GetTempPath(), "compat-test.exe")
        Using layers = Registry.CurrentUser.CreateSubKey(LayersKey)
            layers.SetValue("/missing/old.exe", "~ RUNASADMIN")
        End Using
        Dim manager As New frmCompatibleManager
        Try
            manager.Show()
            Application.DoEvents()
            Assert.Equal(1, manager._livCompatibleUAC.Items.Count)
            Assert.Equal(Color.Red, manager._livCompatibleUAC.Items(0).ForeColor)
            ' The Add button's file dialog hands its choice to AddCompatible.
            Dim addCompatible = GetType(frmCompatibleManager).GetMethod("AddCompatible", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            addCompatible.Invoke(manager, {manager._livCompatibleUAC, program, manager.ImageList1})
            Assert.Equal("~ RUNASADMIN", Registry.CurrentUser.OpenSubKey(LayersKey).GetValue(program))
            Assert.True(manager._btnXDelete.Enabled)
            ' Adding the same program again keeps its one row.
            addCompatible.Invoke(manager, {manager._livCompatibleUAC, program, manager.ImageList1})
            Assert.Equal(2, manager._livCompatibleUAC.Items.Count)

            manager._btnXDelete.PerformClick()
            Assert.Null(Registry.CurrentUser.OpenSubKey(LayersKey).GetValue(program))
            Assert.Equal(1, manager._livCompatibleUAC.Items.Count)
        Finally
            manager.Dispose()
            DeleteUserValue(LayersKey, "/missing/old.exe")
            DeleteUserValue(LayersKey, program)
        End Try
    End Sub

    <Fact>
    Public Sub DriveMasksRoundTripThroughTheDriveList()
        Dim store As New App.RegistrySettings.DrivePolicy
        Dim drives As New ListView
        For Each letter In {"C:\", "D:\", "Z:\"}
            drives.Items.Add(New ListViewItem({letter, "", "", "", "", ""}))
        Next
        Dim marker As String = App.StringTable.GetString(338)
        drives.Items(0).SubItems(2).Text = marker
        drives.Items(2).SubItems(2).Text = marker
        drives.Items(1).SubItems(5).Text = marker
        store.SaveDriveSelections(drives)
        Dim policies = App.StringTable.GetString(107447)
        Assert.Equal(4 + (1 << 25), Registry.CurrentUser.OpenSubKey(policies).GetValue(App.StringTable.GetString(174412)))
        Assert.Equal(8, Registry.LocalMachine.OpenSubKey(policies).GetValue(App.StringTable.GetString(174429)))

        ' A mask with no letter left removes its value instead of storing 0.
        drives.Items(1).SubItems(5).Text = ""
        store.SaveDriveSelections(drives)
        Assert.Null(Registry.LocalMachine.OpenSubKey(policies).GetValue(App.StringTable.GetString(174429)))
        Assert.Equal(4 + (1 << 25), Registry.CurrentUser.OpenSubKey(policies).GetValue(App.StringTable.GetString(174412)))
    End Sub

    <Fact>
    Public Sub BooleanFlagsRoundTripAndTheInvertedOneReadsOnWhenAbsent()
        Dim store As New App.RegistrySettings.DrivePolicy
        Assert.True(store.InvertedFlag)
        store.InvertedFlag = False
        Assert.False(store.InvertedFlag)
        Assert.Equal(1, Registry.LocalMachine.OpenSubKey(SecurityKey).GetValue("InvertedFlag"))
        store.UserFlagTwelve = True
        Assert.True(store.UserFlagTwelve)
        store.UserFlagTwelve = False
        Assert.False(store.UserFlagTwelve)
    End Sub

    <Fact>
    Public Sub KnownFoldersComeFromTheUserShellFoldersWithoutTheShell()
        Dim folder As String = IO.Path.GetTempPath().TrimEnd(IO.Path.DirectorySeparatorChar)
        Using shellFolders = Registry.CurrentUser.CreateSubKey(ShellFoldersKey)
            shellFolders.SetValue("Personal", folder, RegistryValueKind.ExpandString)
        End Using
        Try
            Dim store As New App.RegistrySettings.DrivePolicy
            Dim list As New ListView
            Dim images As New ImageList
            store.LoadKnownFolders(list, images)
            Dim row = list.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = folder)
            Assert.Equal(IO.Path.GetFileName(folder), row.Text)
            Assert.Equal("{fdd39ad0-238f-46af-adb4-6c85480369c7}", row.SubItems(2).Text)
            Assert.Equal(row.ImageIndex, images.Images.Count - 1 - (list.Items.Count - 1 - row.Index))
        Finally
            DeleteUserValue(ShellFoldersKey, "Personal")
        End Try
    End Sub

End Class
