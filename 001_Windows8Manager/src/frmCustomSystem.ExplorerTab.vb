' Moves the General tab's settings between the form's controls and the FlagHolder in
' _customSystemStore, and keeps dependent controls enabled or disabled from CheckBox events.
' LoadFirstExplorerTab copies stored values into controls and fills each list inside its own Try
' block. The CheckedChanged handlers then enable or disable paired controls. SaveFirstExplorerTab
' writes back only values in enabled controls, so those handlers decide which settings a save
' keeps. ResetFirstExplorerTab changes only controls, and the store is untouched until the next
' save.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports PresentationControls
Imports W8MPCL
Imports App

Partial Public Class frmCustomSystem
    Inherits Form

    ''' <summary>
    ''' The spinner value picks the mode text: 0 and -1 each have their own string, and any other
    ''' value, such as 30, takes the Else string.
    ''' </summary>
    Private Sub SetStatusTextFromValue(sender As Object, e As EventArgs) Handles TimeoutUpDown.ValueChanged
        Select Case TimeoutUpDown.Value
            Case 0
                TimeoutModeComboBox.Text = StringTable.GetString(9952)
            Case -1
                TimeoutModeComboBox.Text = StringTable.GetString(38931)
            Case Else
                TimeoutModeComboBox.Text = StringTable.GetString(38948)
        End Select
    End Sub

    ''' <summary>
    ''' Each of these handlers makes one control follow a CheckBox, so unchecking the box greys out
    ''' the control it governs.
    ''' </summary>
    Private Sub SyncEnabledWithFirstCheck(sender As Object, e As EventArgs) Handles EnableSelectionCheckBox.CheckedChanged
        PriorityComboBox.Enabled = EnableSelectionCheckBox.Checked
    End Sub

    Private Sub SyncEnabledWithSecondCheck(sender As Object, e As EventArgs) Handles EnableThresholdCheckBox.CheckedChanged
        ThresholdUpDown.Enabled = EnableThresholdCheckBox.Checked
    End Sub

    Private Sub SyncEnabledWithThirdCheck(sender As Object, e As EventArgs) Handles ScheduleCheckBox.CheckedChanged
        ExpertComboBox.Enabled = ScheduleCheckBox.Checked
    End Sub

    Private Sub SyncEnabledWithFourthCheck(sender As Object, e As EventArgs) Handles NotifyCheckBox.CheckedChanged
        LanguageComboBox.Enabled = NotifyCheckBox.Checked
    End Sub

    ''' <summary>
    ''' The path is plain concatenation, and Environment.SystemDirectory has no trailing separator,
    ''' so the looked-up name must supply it. Any failure to start, such as a missing file, is shown
    ''' in a message box and goes no further.
    ''' </summary>
    Private Sub LaunchLinkedSystemTool(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles WebsiteLinkLabel.LinkClicked
        Try
            Dim myhiddenDevice As New Process
            myhiddenDevice.StartInfo.FileName = Environment.SystemDirectory + StringTable.GetString(38973)
            myhiddenDevice.StartInfo.Arguments = StringTable.GetString(39000)
            myhiddenDevice.Start()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Scales the panel height by the DPI factor when it is expanded.
    ''' </summary>
    Private Sub ScaleHeightOnExpand(sender As Object, e As ExpandedChangeEventArgs) Handles AdvancedOptionsPanel.ExpandedChanged
        If AdvancedOptionsPanel.Expanded Then
            ' _isDirty limits scaling to the first expand. At scale 1.5 a height of 200 becomes
            ' 300. Without the flag, a second expand would give 450. Collapsing never clears the
            ' flag.
            If Not _isDirty Then
                AdvancedOptionsPanel.Height = CInt(DPI.GetDPIScale() * AdvancedOptionsPanel.Height)
                _isDirty = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies stored values into the General tab's controls. Each list is filled in its own Try
    ''' block with an empty Catch, so a failing list is left empty or unselected while the rest
    ''' still load.
    ''' </summary>
    Private Sub LoadFirstExplorerTab()
        Dim customize As RegistrySettings.FlagHolder = _customSystemStore
        MinimizeToTrayCheckBox.Checked = customize.BinaryPreference

        Try
            CheckableComboBox.CheckBoxProperties.AutoEllipsis = True

            ' The third argument is the tag that SaveFirstExplorerTab matches on, and the fourth
            ' is the item's initial check state. Some items read named properties, and others read
            ' the holder's string indexer.
            AddCheckedItem(CheckableComboBox, StringTable.GetString(39077), StringTable.GetString(39110), customize.CurrentUserDwordFlag)
            AddCheckedItem(CheckableComboBox, StringTable.GetString(39155), StringTable.GetString(39188), customize(StringTable.GetString(39233)))
            AddCheckedItem(CheckableComboBox, StringTable.GetString(39310), StringTable.GetString(39339), customize.ShellFlag)
            AddCheckedItem(CheckableComboBox, StringTable.GetString(39382), StringTable.GetString(39411), customize(StringTable.GetString(39452)))
            AddCheckedItem(CheckableComboBox, StringTable.GetString(39529), StringTable.GetString(39560), customize(StringTable.GetString(39603)))
            AddCheckedItem(CheckableComboBox, StringTable.GetString(39680), StringTable.GetString(39713), customize(StringTable.GetString(39758)))
        Catch ex As Exception

        End Try

        ' Runs the item handler once by hand, so CheckBoxHideDesktop's enabled state matches the
        ' loaded check of the governing item before the user changes anything.
        UpdateItemTagEnableState(Nothing, Nothing)
        CheckBoxHideDesktop.Checked = customize.ClassesRootToggle
        AnimationSpeedCheckBox.Checked = customize.UserPolicyFlag2
        AnimationCheckBox.Checked = customize.UserSettingFlag

        Try
            Dim themeItems As New ArrayList
            themeItems.Add(StringTable.GetString(38442))
            ' Each entry after the first is a machine value joined to a looked-up suffix. The
            ' first entry is a fixed string.
            themeItems.Add(customize.GetMachineValue(StringTable.GetString(39835)) & StringTable.GetString(39912))
            themeItems.Add(customize.GetMachineValue(StringTable.GetString(39943)) & StringTable.GetString(40020))
            themeItems.Add(customize.GetMachineValue(StringTable.GetString(40045)) & StringTable.GetString(40122))
            themeItems.Add(customize.GetMachineValue(StringTable.GetString(40145)) & StringTable.GetString(40222))
            themeItems.Add(customize.GetMachineValue(StringTable.GetString(40239)) & StringTable.GetString(40316))
            ComboBoxSetting.AddDataToComboBox(ThemeComboBox, themeItems)
            ' The stored string is matched against the list with an empty last argument, unlike
            ' the backup and tray lists, which pass a looked-up string there.
            Dim selected As String = customize.UserStringValue2
            ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(ThemeComboBox, True, False, selected, "")
        Catch ex As Exception

        End Try

        Try
            Dim backupItems As New ArrayList
            backupItems.Add(StringTable.GetString(40335))
            backupItems.Add(StringTable.GetString(40354))
            ComboBoxSetting.AddDataToComboBox(BackupComboBox, backupItems)
            Dim selected As String
            ' The Boolean maps to one of two list strings. The off string is also passed as the
            ' last argument of the match call.
            If customize.SystemTweakEnabled Then
                selected = StringTable.GetString(338)
            Else
                selected = StringTable.GetString(40369)
            End If
            ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(BackupComboBox, True, False, selected, StringTable.GetString(40369))
        Catch ex As Exception

        End Try

        ShadowCheckBox.Checked = customize.UserDwordFlag11
        CloseToTrayCheckBox.Checked = customize.UserDwordFlag1
        BackupCheckBox.Checked = customize.UserDwordFlag2
        DebugCheckBox.Checked = customize.UserDwordFlag3
        LogCheckBox.Checked = customize.UserDwordFlag4

        Try
            Dim trayItems As New ArrayList
            trayItems = New ArrayList
            trayItems.Add(StringTable.GetString(40374))
            trayItems.Add(StringTable.GetString(40401))
            trayItems.Add(StringTable.GetString(40432))
            trayItems.Add(StringTable.GetString(40469))
            ComboBoxSetting.AddDataToComboBox(TrayComboBox, trayItems)
            ' The integer is matched as text, and Save turns the selection back with CInt. A
            ' stored 2 becomes "2" here, and a selected "2" is saved as 2.
            Dim selected As String = customize.ClassesRootValue.ToString
            ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(TrayComboBox, True, False, selected, StringTable.GetString(38439))
        Catch ex As Exception

        End Try

        Try
            Dim startupItems As New ArrayList
            startupItems.Add(StringTable.GetString(40508))
            startupItems.Add(StringTable.GetString(40531))
            startupItems.Add(StringTable.GetString(40572))
            startupItems.Add(StringTable.GetString(40609))
            startupItems.Add(StringTable.GetString(40658))
            ComboBoxSetting.AddDataToComboBox(StartupComboBox, startupItems)
            Dim selected As String = customize.UserIntSetting.ToString
            ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(StartupComboBox, True, False, selected, "")
        Catch ex As Exception

        End Try

        ' Clears only the local reference, and _customSystemStore still holds the same holder.
        customize = Nothing
    End Sub

    ''' <summary>
    ''' Writes the General tab back to the store, the inverse of LoadFirstExplorerTab. A value
    ''' inside a disabled control or group is not written, so the store keeps its earlier value.
    ''' </summary>
    Private Sub SaveFirstExplorerTab()
        Dim customize As RegistrySettings.FlagHolder = _customSystemStore
        ' Written whatever the enabled state, unlike most of the values below.
        customize.BinaryPreference = MinimizeToTrayCheckBox.Checked

        ' Each item is matched by the tag it was given at load.
        If CheckableComboBox.Enabled Then
            ' An item whose tag is not listed leaves the store unchanged. A failing item is
            ' skipped by the empty Catch, and the loop moves on to the next one.
            For Each cbo As CheckBoxComboBoxItem In CheckableComboBox.CheckBoxItems
                Try
                    If cbo.Tag IsNot Nothing Then
                        Select Case cbo.Tag.ToString
                            Case StringTable.GetString(39110)
                                customize.CurrentUserDwordFlag = cbo.Checked
                            Case StringTable.GetString(39188)
                                customize(StringTable.GetString(39233)) = cbo.Checked
                            Case StringTable.GetString(39339)
                                customize.ShellFlag = cbo.Checked
                            Case StringTable.GetString(39411)
                                customize(StringTable.GetString(39452)) = cbo.Checked
                            Case StringTable.GetString(39560)
                                customize(StringTable.GetString(39603)) = cbo.Checked
                            Case StringTable.GetString(39713)
                                customize(StringTable.GetString(39758)) = cbo.Checked
                        End Select
                    End If
                Catch ex As Exception

                End Try
            Next
        End If

        ' This CheckBox is disabled while the item with tag StringTable.GetString(39713) is
        ' checked, so checking that item keeps ClassesRootToggle at its stored value.
        If CheckBoxHideDesktop.Enabled Then
            customize.ClassesRootToggle = CheckBoxHideDesktop.Checked
        End If

        ' The group is disabled while MinimizeToTrayCheckBox is checked, so neither flag is
        ' written then.
        If ShadowGroupBox.Enabled Then
            customize.UserPolicyFlag2 = AnimationSpeedCheckBox.Checked
            customize.UserSettingFlag = AnimationCheckBox.Checked
        End If

        If ThemeComboBox.Enabled Then
            ' Convert.ToString gives an empty string for a Nothing SelectedValue, so an unselected
            ' list stores "" instead of throwing.
            customize.UserStringValue2 = Convert.ToString(ThemeComboBox.SelectedValue)
        End If

        ' The list is matched by text at load, so the Boolean is on only for the entry that load
        ' selects when it is on.
        If BackupComboBox.Enabled Then
            customize.SystemTweakEnabled = (Convert.ToString(BackupComboBox.SelectedValue) = StringTable.GetString(338))
        End If

        ' These two flags are written unconditionally.
        customize.UserDwordFlag11 = ShadowCheckBox.Checked
        customize.UserDwordFlag1 = CloseToTrayCheckBox.Checked

        ' The group is disabled while CloseToTrayCheckBox is checked, and then all three flags
        ' keep their stored values.
        If TrayGroupBox.Enabled Then
            customize.UserDwordFlag2 = BackupCheckBox.Checked
            customize.UserDwordFlag3 = DebugCheckBox.Checked
            customize.UserDwordFlag4 = LogCheckBox.Checked
        End If

        If TrayComboBox.Enabled Then
            ' With no selection, CInt of Nothing yields 0. A non-numeric value throws, and no Try
            ' here catches it, so the exception reaches the caller.
            customize.ClassesRootValue = CInt(TrayComboBox.SelectedValue)
        End If

        If StartupComboBox.Enabled Then
            customize.UserIntSetting = CInt(StartupComboBox.SelectedValue)
        End If

        customize = Nothing
    End Sub

    ''' <summary>
    ''' On Yes, the user keys are cleared and AppSettings.RestartAsAdministrator is called. On No,
    ''' nothing changes.
    ''' </summary>
    Private Sub ConfirmAndResetSettings(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles HelpLinkLabel.LinkClicked
        If MessageBox.Show(StringTable.GetString(40715), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            _customSystemStore.ClearUserKeys()
            AppSettings.RestartAsAdministrator()

        End If
    End Sub

    ''' <summary>
    ''' Sets the General tab's controls to defaults without writing the store. Everything is
    ''' unchecked first, so each later Checked = True is a real change and fires the handler that
    ''' re-enables its paired control. For example, SecondaryOptionCheckBox then enables
    ''' CheckableComboBox.
    ''' </summary>
    Private Sub ResetFirstExplorerTab()

        SetCheckbox.UncheckAllCheckbox(GeneralTabPanel, False)
        SecondaryOptionCheckBox.Checked = True
        ' Only the item with tag StringTable.GetString(39713) ends up checked. That is the item
        ' UpdateItemTagEnableState watches for CheckBoxHideDesktop.
        For Each cbo As CheckBoxComboBoxItem In CheckableComboBox.CheckBoxItems
            If cbo.Tag.ToString = StringTable.GetString(39713) Then
                cbo.Checked = True
            Else
                cbo.Checked = False
            End If

        Next

        ShadowEffectCheckBox.Checked = True
        ' These assignments set each list's SelectedValue to its default entry, and ThemeComboBox
        ' gets the empty string.
        ThemeComboBox.SelectedValue = ""
        ThemeCheckBox.Checked = True
        BackupComboBox.SelectedValue = StringTable.GetString(40369)
        UpdateCheckBox.Checked = True
        TrayComboBox.SelectedValue = StringTable.GetString(38439)
        ShadowCheckBox.Checked = False
        CheckBoxRunOnBoot.Checked = True
        StartupComboBox.SelectedValue = StringTable.GetString(40849)

    End Sub

    ''' <summary>
    ''' This link is inverted: checking MinimizeToTrayCheckBox disables ShadowGroupBox and so stops
    ''' its two flags from being saved.
    ''' </summary>
    Private Sub SyncDisabledWithCheck(sender As Object, e As EventArgs) Handles MinimizeToTrayCheckBox.CheckedChanged
        ShadowGroupBox.Enabled = Not MinimizeToTrayCheckBox.Checked
    End Sub

    Private Sub SyncControlEnabledWithCheck(sender As Object, e As EventArgs) Handles SecondaryOptionCheckBox.CheckedChanged
        CheckableComboBox.Enabled = SecondaryOptionCheckBox.Checked
    End Sub

    ''' <summary>
    ''' Scans every item, skipping those with no tag. Only the item with tag
    ''' StringTable.GetString(39713) affects the result: when it is checked, CheckBoxHideDesktop is
    ''' disabled, otherwise enabled. An item that throws is skipped.
    ''' </summary>
    Private Sub UpdateItemTagEnableState(sender As Object, e As EventArgs) Handles CheckableComboBox.CheckBoxCheckedChanged
        For Each cbo As CheckBoxComboBoxItem In CheckableComboBox.CheckBoxItems
            Try
                If cbo.Tag IsNot Nothing AndAlso cbo.Tag.ToString = StringTable.GetString(39713) Then
                    If cbo.Checked Then
                        CheckBoxHideDesktop.Enabled = False
                    Else
                        CheckBoxHideDesktop.Enabled = True
                    End If
                End If
            Catch ex As Exception

            End Try
        Next
    End Sub

    Private Sub SyncComboEnabledWithOption(sender As Object, e As EventArgs) Handles ThemeCheckBox.CheckedChanged
        BackupComboBox.Enabled = ThemeCheckBox.Checked
    End Sub

    Private Sub SyncListEnabledWithCheck(sender As Object, e As EventArgs) Handles ShadowEffectCheckBox.CheckedChanged
        ThemeComboBox.Enabled = ShadowEffectCheckBox.Checked
    End Sub

    ''' <summary>
    ''' This link is also inverted: checking CloseToTrayCheckBox disables TrayGroupBox.
    ''' </summary>
    Private Sub SyncInvertedEnabledState(sender As Object, e As EventArgs) Handles CloseToTrayCheckBox.CheckedChanged
        TrayGroupBox.Enabled = Not CloseToTrayCheckBox.Checked
    End Sub

    Private Sub SyncComboEnabledWithToggle(sender As Object, e As EventArgs) Handles UpdateCheckBox.CheckedChanged
        TrayComboBox.Enabled = UpdateCheckBox.Checked
    End Sub

    Private Sub SyncComboEnabledWithSetting(sender As Object, e As EventArgs) Handles CheckBoxRunOnBoot.CheckedChanged
        StartupComboBox.Enabled = CheckBoxRunOnBoot.Checked
    End Sub

    ''' <summary>
    ''' This is the same pattern as LoadFirstExplorerTab: plain flags first, then each list
    ''' filled inside its own Try block.
    ''' </summary>
    Private Sub LoadSecondExplorerTab()
        Dim customize As RegistrySettings.FlagHolder = _customSystemStore
        AdvancedOptionCheckBox.Checked = customize.UserDwordFlag5
        ShowTipsCheckBox.Checked = customize.UserDwordFlag8
        CheckBoxConfirmDelete.Checked = customize.UserStringFlag
        CheckBoxNotifyErrors.Checked = customize.UserDwordFlag6
        CheckBoxAllowDrag.Checked = customize.UserDwordFlag7
        CheckBoxLogRotation.Checked = customize.UserChoiceFlag
        CheckBoxTrayOnly.Checked = customize.UserDwordFlag15
        CheckBoxWarnLowDisk.Checked = customize.UserDwordFlag10
        CheckBoxFullScreenOff.Checked = customize.UserDwordFlag12
        CheckBoxLargeFonts.Checked = customize.UserDwordFlag13
        CheckBoxWakeTimers.Checked = customize.UserDwordFlag9
        CheckBoxLockOnStart.Checked = customize.UserSystemFlag
        CheckBoxFolderWatch.Checked = customize.UserAltKeyFlag

        Try
            Dim serviceItems As New ArrayList
            serviceItems.Add(StringTable.GetString(40852))
            serviceItems.Add(StringTable.GetString(40941))
            serviceItems.Add(StringTable.GetString(41012))
            serviceItems.Add(StringTable.GetString(41099))
            ComboBoxSetting.AddDataToComboBox(ServiceComboBox, serviceItems)
            ' The stored integer is matched as text, as with the tray and startup lists.
            Dim selected As String = customize.MachineIntSetting.ToString
            ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(ServiceComboBox, True, False, selected, "")
        Catch ex As Exception

        End Try

        CheckBoxAutoUpdate.Checked = customize.UserSystemFlagTwo
        CheckBoxMultiUser.Checked = customize.UserDwordFlag14
        CheckBoxAllowRemote.Checked = customize.MachineSubKeyFlag
        CheckBoxScheduleEnabled.Checked = customize.UserDwordFlag16
        EnableCheckBox.Checked = customize.UserValueFlag

        Try
            ComboBoxProfiles.CheckBoxProperties.AutoEllipsis = True

            ' Here the display text and the tag are the same string, so each profile item is
            ' identified by its shown text.
            AddCheckedItem(ComboBoxProfiles, StringTable.GetString(25953), StringTable.GetString(25953), customize.UserPrimaryFlag)
            AddCheckedItem(ComboBoxProfiles, StringTable.GetString(41140), StringTable.GetString(41140), customize.ClassKeyAbsent)
            AddCheckedItem(ComboBoxProfiles, StringTable.GetString(41155), StringTable.GetString(41155), customize.UserSecondaryFlag)
            AddCheckedItem(ComboBoxProfiles, StringTable.GetString(41174), StringTable.GetString(41174), customize.UserTertiaryFlag)
            AddCheckedItem(ComboBoxProfiles, StringTable.GetString(5270), StringTable.GetString(5270), customize.MachineFlag)
        Catch ex As Exception

        End Try

        ' Drops only the local reference, and the holder stays in _customSystemStore.
        customize = Nothing
    End Sub

End Class
