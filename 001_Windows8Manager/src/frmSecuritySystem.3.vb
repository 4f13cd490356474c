Imports App
Imports App.RegistrySettings
Imports W8MPCL

Partial Public Class frmSecuritySystem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returning early on a validation message leaves every later setting in this method unwritten,
    ''' but ApplyAndSave still goes on to StoreExtendedFlags and NotifyApplied.
    ''' </summary>
    Private Sub SaveSettings2()
        With _policyStore

            ' ToggleOverrideGroups disables this group while CustomTextEnabledCheckBox is ticked,
            ' so these general options are written only when custom text is off.
            If GeneralOptionsGroup.Enabled Then
                If CheckBoxSetting2.Checked Then
                    If CredentialOneBox.Text <> "" AndAlso CredentialTwoBox.Text <> "" Then
                        .LocalMachineStringValueD = CredentialOneBox.Text
                        .LocalMachineStringValueE = CredentialTwoBox.Text
                    Else
                        ' Both credential boxes must be filled. A single empty box aborts the save
                        ' here.
                        MessageBox.Show(StringTable.GetString(139675), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                Else
                    ' With automatic credentials off, both stored strings are blanked rather than
                    ' left as they were.
                    .LocalMachineStringValueD = ""
                    .LocalMachineStringValueE = ""
                End If

                .MachineFlagWritable = CheckBoxSetting3.Checked
                .MachineFlag = CheckBoxSetting5.Checked
                .DisableUpdates = CheckBoxSetting4.Checked
                If CheckBoxSetting6.Enabled Then .ProcessValue = Convert.ToInt32(NumericLimit.Value)
                .RegisteredFlag = CheckBoxSetting1.Checked
            End If

            ' Each combo value below is written only while its checkbox is ticked. Otherwise the
            ' stored value stays as it was.
            If CheckBoxSetting7.Checked Then
                .RegistryScriptRunner = CType(ComboBoxSetting2.SelectedValue, Boolean)
            End If

            If CheckBoxSetting8.Checked Then
                .AppStartupEnabled = CType(ComboBoxSetting1.SelectedValue, Boolean)
            End If

            SaveProcessList()

            If CheckBoxSetting9.Checked Then
                .RegistryLevel = CType(ComboBoxSetting4.SelectedValue, Integer)
            End If

            If CheckBoxSetting14.Checked Then
                .UserSessionFlag = CType(ComboBoxSetting3.SelectedValue, Boolean)
            End If

            .LocalMachineDwordFlagG = CheckBoxSetting12.Checked
            .SecondaryFlag = CheckBoxSetting13.Checked
            .InvertedFlag = CheckBoxSetting11.Checked

            ' The flag is stored before the text check below, so it is already saved when that
            ' check returns early.
            .LocalMachineStringFlagA = CustomTextEnabledCheckBox.Checked
            If CustomTextEnabledCheckBox.Checked Then
                If CustomTextThreeTextBox.Text = "" Then
                    MessageBox.Show(StringTable.GetString(139734), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                Else
                    .LocalMachineStringValueA = CustomTextOneTextBox.Text
                    .LocalMachineStringValueB = DetailTextBox.Text
                    .LocalMachineStringValueC = CustomTextThreeTextBox.Text
                    .LocalMachineStringFlagB = LogonCheckBox.Checked
                    .LocalMachineStringFlagC = OptionSevenCheckBox.Checked
                    If EnableCheckBox.Checked Then .LocalMachineIntValue = Convert.ToInt32(ExpiryDaysNumeric.Value)
                End If
            Else
                ' Only B and C are blanked here. ValueA keeps its text until ResetToDefaults
                ' clears it.
                .LocalMachineStringValueB = ""
                .LocalMachineStringValueC = ""
                .LocalMachineStringFlagB = False
                .LocalMachineStringFlagC = False
                .LocalMachineIntValue = 0
            End If

            ' ModeCombo.Enabled follows ModeEnableCheck, so the mode is written only while that
            ' box is ticked.
            If ModeCombo.Enabled Then .RegistryText = ModeCombo.SelectedValue.ToString
        End With
    End Sub

    ''' <summary>
    ''' Most lines here only set controls, and ApplyAndSave writes them later. The three Boolean
    ''' options and the custom strings are written to the store directly.
    ''' </summary>
    Private Sub ResetToDefaults()
        With _policyStore
            SetCheckbox.UncheckAllCheckbox(GeneralFlagsPanel, False)
            ComboBoxSetting2.SelectedValue = StringTable.GetString(139373)
            ' The combo value must convert to Boolean, so the value just selected has to be one
            ' the combo holds.
            .RegistryScriptRunner = CType(ComboBoxSetting2.SelectedValue, Boolean)
            ComboBoxSetting1.SelectedValue = StringTable.GetString(139373)
            .AppStartupEnabled = CType(ComboBoxSetting1.SelectedValue, Boolean)
            CheckBoxSetting6.Checked = True
            NumericLimit.Value = 0
            CheckBoxSetting9.Checked = True
            ComboBoxSetting4.SelectedValue = StringTable.GetString(43624)
            ClearProcessCheckboxes()
            ComboBoxSetting3.SelectedValue = StringTable.GetString(139373)
            .UserSessionFlag = CType(ComboBoxSetting3.SelectedValue, Boolean)

            SetCheckbox.UncheckAllCheckbox(CustomTextGroupBox, False)

            .LocalMachineStringValueA = ""
            .LocalMachineStringValueB = ""
            .LocalMachineStringValueC = ""
            .LocalMachineIntValue = 0
            ' Setting this raises OnModeEnableChanged, which enables ModeCombo and re-evaluates
            ' the dependent group.
            ModeEnableCheck.Checked = True
            ModeCombo.SelectedValue = 0
        End With
    End Sub

    Private Sub UpdateCredentialBoxes(sender As Object, e As EventArgs) Handles CheckBoxSetting2.CheckedChanged
        CredentialOneBox.Enabled = CheckBoxSetting2.Checked
        CredentialTwoBox.Enabled = CheckBoxSetting2.Checked
    End Sub

    Private Sub TogglePrimaryChoiceCombo(sender As Object, e As EventArgs) Handles CheckBoxSetting7.CheckedChanged
        ComboBoxSetting2.Enabled = CheckBoxSetting7.Checked
    End Sub

    Private Sub ToggleSecondaryChoiceCombo(sender As Object, e As EventArgs) Handles CheckBoxSetting8.CheckedChanged
        ComboBoxSetting1.Enabled = CheckBoxSetting8.Checked
    End Sub

    Private Sub ToggleSelectionCombo(sender As Object, e As EventArgs) Handles CheckBoxSetting10.CheckedChanged
        CheckBoxComboBoxList.Enabled = CheckBoxSetting10.Checked
    End Sub

    Private Sub ToggleThresholdNumeric(sender As Object, e As EventArgs) Handles CheckBoxSetting6.CheckedChanged
        NumericLimit.Enabled = CheckBoxSetting6.Checked
    End Sub

    ''' <summary>
    ''' CheckBoxSetting7 is cleared on every change, in both directions. Its combo value is then not
    ''' saved until it is ticked again.
    ''' </summary>
    Private Sub OnExclusiveModeChanged(sender As Object, e As EventArgs) Handles CheckBoxSetting12.CheckedChanged
        CheckBoxSetting7.Checked = False
        CheckBoxSetting7.Enabled = Not CheckBoxSetting12.Checked
        ComboBoxSetting2.Enabled = Not CheckBoxSetting12.Checked
    End Sub

    Private Sub ToggleLimitCombo(sender As Object, e As EventArgs) Handles CheckBoxSetting9.CheckedChanged
        ComboBoxSetting4.Enabled = CheckBoxSetting9.Checked
    End Sub

    Private Sub ToggleOverrideGroups(sender As Object, e As EventArgs) Handles CustomTextEnabledCheckBox.CheckedChanged
        CustomTextGroupBox.Enabled = CustomTextEnabledCheckBox.Checked
        GeneralOptionsGroup.Enabled = Not CustomTextEnabledCheckBox.Checked
        GroupBoxSetting3.Enabled = Not CustomTextEnabledCheckBox.Checked
    End Sub

    Private Sub ToggleTertiaryChoiceCombo(sender As Object, e As EventArgs) Handles CheckBoxSetting14.CheckedChanged
        ComboBoxSetting3.Enabled = CheckBoxSetting14.Checked
    End Sub

    Private Sub ToggleExpiryNumeric(sender As Object, e As EventArgs) Handles EnableCheckBox.CheckedChanged
        ExpiryDaysNumeric.Enabled = EnableCheckBox.Checked
    End Sub

    Private Sub OnModeEnableChanged(sender As Object, e As EventArgs) Handles ModeEnableCheck.CheckedChanged
        ModeCombo.Enabled = ModeEnableCheck.Checked
        ' With the mode unset, the dependent group stays usable whatever index the combo shows.
        If Not ModeEnableCheck.Checked Then
            ModeDependentGroup.Enabled = True
        Else
            ' The handler ignores its arguments, so passing Nothing just re-runs the index check.
            UpdateModeGroup(Nothing, Nothing)
        End If
    End Sub

    Private Sub UpdateModeGroup(sender As Object, e As EventArgs) Handles ModeCombo.SelectedIndexChanged
        ' Only index 2 disables the dependent group. This depends on the order of items in
        ' ModeCombo.
        If ModeCombo.SelectedIndex = 2 Then
            ModeDependentGroup.Enabled = False
        Else
            ModeDependentGroup.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Toggles masking, so the same button both shows and hides the text.
    ''' </summary>
    Private Sub TogglePasswordChar(sender As Object, e As EventArgs) Handles ActionButton.Click
        CustomTextThreeTextBox.UseSystemPasswordChar = Not CustomTextThreeTextBox.UseSystemPasswordChar
    End Sub

    Private Sub UpdateRevealButton(sender As Object, e As EventArgs) Handles CustomTextThreeTextBox.TextChanged
        ' The button is usable only while there is text to reveal.
        If CustomTextThreeTextBox.Text.Length > 0 Then
            ActionButton.Enabled = True
        Else
            ActionButton.Enabled = False
        End If
    End Sub

    Private Sub OpenSystemDirectory(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles SystemDirectoryLink.LinkClicked
        ' Launch failures are shown as a message instead of ending the form.
        Try
            Process.Start(Environment.SystemDirectory & StringTable.GetString(139813))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub OpenSystemExecutable(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles SystemExecutableLink.LinkClicked
        Try
            Process.Start(Environment.SystemDirectory & StringTable.GetString(107409), StringTable.GetString(139836))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub RunShellCommand(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles ShellCommandLink.LinkClicked
        Try
            Shell(StringTable.GetString(139903), AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ResizeAdvancedPanel(sender As Object, e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles AdvancedPanel.ExpandedChanged
        ' The flag makes the scaling happen once. Without it, every expand would multiply the
        ' height again, e.g. 200 at scale 1.5 becomes 300, then 450.
        If AdvancedPanel.Expanded = True AndAlso _advancedPanelResized = False Then
            AdvancedPanel.Height = DPI.GetDPIScale() * AdvancedPanel.Height
            _advancedPanelResized = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the drive policy values into the extended-flags tab.
    ''' </summary>
    Private Sub LoadExtendedFlags()
        Dim iLoop As DrivePolicy
        iLoop = _policyStore
        ExtendedFlagACheck.Checked = iLoop.ServiceEnabled
        ExtendedFlagBCheck.Checked = iLoop.UserRegistryFlag
        ExtendedFlagCCheck.Checked = iLoop.HideAllDrives

        ' NumericUpDown.Value throws when the stored mask lies outside Minimum..Maximum. The
        ' control then keeps its previous value.
        Try
            IntervalNumeric.Value = iLoop.HiddenDriveMask
        Catch ex As Exception
        End Try

        ExtendedFlagDCheck.Checked = iLoop.HideDrivesForUser
        ExtendedFlagECheck.Checked = iLoop.HideDrivesForMachine
        ExtendedFlagFCheck.Checked = iLoop.DisableDriveNavigation
        ExtendedFlagGCheck.Checked = iLoop.LegacyDriveFlag

    End Sub

    ''' <summary>
    ''' Writes the extended-flags tab back. All checkboxes are written unconditionally, and the mask
    ''' is written only while IntervalEnableCheck is ticked.
    ''' </summary>
    Private Sub StoreExtendedFlags()
        With _policyStore
            .ServiceEnabled = ExtendedFlagACheck.Checked
            .UserRegistryFlag = ExtendedFlagBCheck.Checked
            .HideAllDrives = ExtendedFlagCCheck.Checked
            If IntervalEnableCheck.Checked Then .HiddenDriveMask = Convert.ToInt32(IntervalNumeric.Value)
            .HideDrivesForUser = ExtendedFlagDCheck.Checked
            .HideDrivesForMachine = ExtendedFlagECheck.Checked
            .DisableDriveNavigation = ExtendedFlagFCheck.Checked
            .LegacyDriveFlag = ExtendedFlagGCheck.Checked
        End With
    End Sub

    Private Sub ResetExtendedFlags()
        SetCheckbox.UncheckAllCheckbox(ExtendedFlagsPanel, False)
        ' Ticked after the panel is cleared so that StoreExtendedFlags writes the 10 on apply.
        IntervalEnableCheck.Checked = True
        IntervalNumeric.Value = 10
    End Sub

    Private Sub ToggleIntervalNumeric(sender As Object, e As EventArgs) Handles IntervalEnableCheck.CheckedChanged
        IntervalNumeric.Enabled = IntervalEnableCheck.Checked
    End Sub

    ''' <summary>
    ''' Saves every tab in turn. Controls disabled by their toggles are skipped inside each save
    ''' method.
    ''' </summary>
    Private Sub ApplyAndSave(sender As Object, e As EventArgs) Handles ApplyButton.Click
        Me.Cursor = Cursors.WaitCursor
        SaveSettings()
        SaveUacSettings()
        SaveSettings3()
        SaveSettings2()
        StoreExtendedFlags()
        Me.Cursor = Cursors.Default
        ' Runs after all saves, including when SaveSettings2 stopped early on a validation
        ' message.
        AppSettings.NotifyApplied()
    End Sub

    Private Sub ConfirmAndReset(sender As Object, e As EventArgs) Handles ResetButton.Click
        Dim iResultMessage As DialogResult = MessageBox.Show(StringTable.GetString(42587), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Any answer other than Yes is impossible with YesNo, so only No needs handling.
        If iResultMessage = DialogResult.No Then Exit Sub
        ' The reset steps only change controls and a few store values. ApplyAndSave at the end
        ' persists them, so it must stay last.
        UncheckSystemPanel()
        UncheckUacPanel()
        ClearProcessSelection()
        ResetToDefaults()
        ResetExtendedFlags()
        ApplyAndSave(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The sender is cast back to the list control. Any failure to focus is ignored.
    ''' </summary>
    Private Sub FocusPresentationControl(sender As Object, e As EventArgs) Handles CheckBoxComboBoxList.Click
        Try
            CType(sender, PresentationControls.CheckBoxComboBox).Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnCloseClicked(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

End Class
