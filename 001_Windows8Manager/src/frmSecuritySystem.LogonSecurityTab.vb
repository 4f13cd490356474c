' Handles one tab of the security form: it copies values from the shared _policyStore object into
' checkboxes, combo boxes and text fields, keeps dependent controls enabled or disabled as the
' user changes them, and writes the values back. ApplyAndSave calls the save routines in a fixed
' order and then notifies the application that settings were applied. ConfirmAndReset resets the
' controls to defaults and then runs ApplyAndSave, so the defaults are written to the store. Many
' store values are written only while the checkbox that enables them is checked. Otherwise the
' stored value is left unchanged.
Imports App
Imports App.RegistrySettings
Imports W8MPCL

Partial Public Class frmSecuritySystem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes this tab's controls into _policyStore. It can return early at either validation
    ''' message, and anything after that point is then not written. ApplyAndSave still runs
    ''' StoreExtendedFlags and the notification afterwards.
    ''' </summary>
    Private Sub SaveSettings2()
        With _policyStore

            ' ToggleOverrideGroups disables this group whenever CustomTextEnabledCheckBox is
            ' checked, so this whole block is skipped in that mode.
            If GeneralOptionsGroup.Enabled Then
                If CheckBoxSetting2.Checked Then
                    ' Both credential boxes must be filled. If either is empty, the method returns
                    ' here, before the process list, the custom text fields and RegistryText are
                    ' saved.
                    If CredentialOneBox.Text <> "" AndAlso CredentialTwoBox.Text <> "" Then
                        .LocalMachineStringValueD = CredentialOneBox.Text
                        .LocalMachineStringValueE = CredentialTwoBox.Text
                    Else
                        MessageBox.Show(StringTable.GetString(139675), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                Else
                    ' Unchecking the option clears both stored credentials rather than keeping the
                    ' old ones.
                    .LocalMachineStringValueD = ""
                    .LocalMachineStringValueE = ""
                End If

                .MachineFlagWritable = CheckBoxSetting3.Checked
                .MachineFlag = CheckBoxSetting5.Checked
                .DisableUpdates = CheckBoxSetting4.Checked
                ' ProcessValue is written only while CheckBoxSetting6 is checked. Otherwise the
                ' previously stored number stays.
                If CheckBoxSetting6.Checked Then .ProcessValue = Convert.ToInt32(NumericLimit.Value)
                .RegisteredFlag = CheckBoxSetting1.Checked
            End If

            If CheckBoxSetting7.Checked Then
                ' The combo's SelectedValue is cast to Boolean, so it must hold a value that
                ' converts to Boolean. The value is written only while its enabling checkbox is
                ' checked, and the same pattern repeats for the next three combos.
                .RegistryScriptRunner = CType(ComboBoxSetting2.SelectedValue, Boolean)
            End If

            If CheckBoxSetting8.Checked Then
                .AppStartupEnabled = CType(ComboBoxSetting1.SelectedValue, Boolean)
            End If

            ' The process list is saved here whatever the state of GeneralOptionsGroup, but it is
            ' skipped if the credential check above returned.
            SaveProcessList()

            If CheckBoxSetting9.Checked Then
                .RegistryLevel = CType(ComboBoxSetting4.SelectedValue, Integer)
            End If

            If CheckBoxSetting14.Checked Then
                .UserSessionFlag = CType(ComboBoxSetting3.SelectedValue, Boolean)
            End If

            ' These three flags are written on every save, with no enabling checkbox.
            .LocalMachineDwordFlagG = CheckBoxSetting12.Checked
            .SecondaryFlag = CheckBoxSetting13.Checked
            .InvertedFlag = CheckBoxSetting11.Checked

            ' The flag is stored after the text check below, so it is not saved when that
            ' check returns early.
            If CustomTextEnabledCheckBox.Checked Then
                ' The third text is required when custom text is on. The first two may be empty.
                If CustomTextThreeTextBox.Text = "" Then
                    MessageBox.Show(StringTable.GetString(139734), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                Else
                    .LocalMachineStringValueA = CustomTextOneTextBox.Text
                    .LocalMachineStringValueB = DetailTextBox.Text
                    .LocalMachineStringValueC = CustomTextThreeTextBox.Text
                    .LocalMachineStringFlagB = LogonCheckBox.Checked
                    .LocalMachineStringFlagC = OptionSevenCheckBox.Checked
                    ' The expiry value is written only while EnableCheckBox is checked.
                    If EnableCheckBox.Checked Then .LocalMachineIntValue = Convert.ToInt32(ExpiryDaysNumeric.Value)
                End If
            Else
                ' When custom text is off, ValueA keeps its stored text while B, C, both flags and
                ' the integer are cleared.
                .LocalMachineStringValueB = ""
                .LocalMachineStringValueC = ""
                .LocalMachineStringFlagB = False
                .LocalMachineStringFlagC = False
                .LocalMachineIntValue = 0
            End If
            .LocalMachineStringFlagA = CustomTextEnabledCheckBox.Checked

            ' ModeCombo is disabled while ModeEnableCheck is unchecked, and RegistryText then
            ' keeps its stored value.
            If ModeCombo.Enabled Then .RegistryText = ModeCombo.SelectedValue.ToString
        End With
    End Sub

    ''' <summary>
    ''' Resets the general controls to defaults. Three combo values are written to the store at
    ''' once. The rest reach the store only when ApplyAndSave runs afterwards in ConfirmAndReset.
    ''' </summary>
    Private Sub ResetToDefaults()
        With _policyStore
            SetCheckbox.UncheckAllCheckbox(GeneralFlagsPanel, False)
            ComboBoxSetting2.SelectedValue = StringTable.GetString(139373)
            ' The store receives whatever SelectedValue holds after the assignment above,
            ' converted to Boolean.
            .RegistryScriptRunner = CType(ComboBoxSetting2.SelectedValue, Boolean)
            ComboBoxSetting1.SelectedValue = StringTable.GetString(139373)
            .AppStartupEnabled = CType(ComboBoxSetting1.SelectedValue, Boolean)
            ' Checking these boxes enables NumericLimit and ComboBoxSetting4 through their
            ' handlers, so the next SaveSettings2 writes 0 and the chosen level.
            CheckBoxSetting6.Checked = True
            NumericLimit.Value = 0
            CheckBoxSetting9.Checked = True
            ComboBoxSetting4.SelectedValue = StringTable.GetString(43624)
            ' This only unchecks the list items. The registry entries are removed when
            ' SaveProcessList runs during the save.
            ClearProcessCheckboxes()
            ComboBoxSetting3.SelectedValue = StringTable.GetString(139373)
            .UserSessionFlag = CType(ComboBoxSetting3.SelectedValue, Boolean)

            SetCheckbox.UncheckAllCheckbox(CustomTextGroupBox, False)

            .LocalMachineStringValueA = ""
            .LocalMachineStringValueB = ""
            .LocalMachineStringValueC = ""
            .LocalMachineIntValue = 0
            ' CheckedChanged fires only if the box was unchecked, so ModeCombo.Enabled changes
            ' here only in that case.
            ModeEnableCheck.Checked = True
            ' Selects the entry whose value is 0, which SaveSettings2 then writes as RegistryText
            ' when the combo is enabled.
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
    ''' Any change of CheckBoxSetting12 clears CheckBoxSetting7 and disables ComboBoxSetting2, so
    ''' RegistryScriptRunner is not saved until the user checks CheckBoxSetting7 again. While
    ''' CheckBoxSetting12 is checked, CheckBoxSetting7 cannot be checked at all.
    ''' </summary>
    Private Sub OnExclusiveModeChanged(sender As Object, e As EventArgs) Handles CheckBoxSetting12.CheckedChanged
        CheckBoxSetting7.Checked = False
        CheckBoxSetting7.Enabled = Not CheckBoxSetting12.Checked
        ComboBoxSetting2.Enabled = CheckBoxSetting7.Checked
    End Sub

    Private Sub ToggleLimitCombo(sender As Object, e As EventArgs) Handles CheckBoxSetting9.CheckedChanged
        ComboBoxSetting4.Enabled = CheckBoxSetting9.Checked
    End Sub

    ''' <summary>
    ''' The custom text group and the two other groups are mutually exclusive. Disabling
    ''' GeneralOptionsGroup also makes SaveSettings2 skip its block.
    ''' </summary>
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

    ''' <summary>
    ''' With the mode combo off, the dependent group is always enabled. With it on, the group
    ''' follows the current selection.
    ''' </summary>
    Private Sub OnModeEnableChanged(sender As Object, e As EventArgs) Handles ModeEnableCheck.CheckedChanged
        ModeCombo.Enabled = ModeEnableCheck.Checked
        If Not ModeEnableCheck.Checked Then
            ModeDependentGroup.Enabled = True
        Else
            UpdateModeGroup(Nothing, Nothing)
        End If
    End Sub

    Private Sub UpdateModeGroup(sender As Object, e As EventArgs) Handles ModeCombo.SelectedIndexChanged
        ' Index 2 is the third of the three entries that LoadSettings2 puts into ModeCombo. Only
        ' that entry disables the dependent group.
        If ModeCombo.SelectedIndex = 2 Then
            ModeDependentGroup.Enabled = False
        Else
            ModeDependentGroup.Enabled = True
        End If
    End Sub

    Private Sub TogglePasswordChar(sender As Object, e As EventArgs) Handles ActionButton.Click
        CustomTextThreeTextBox.UseSystemPasswordChar = Not CustomTextThreeTextBox.UseSystemPasswordChar
    End Sub

    ''' <summary>
    ''' The reveal button is usable only while the masked box holds text.
    ''' </summary>
    Private Sub UpdateRevealButton(sender As Object, e As EventArgs) Handles CustomTextThreeTextBox.TextChanged
        If CustomTextThreeTextBox.Text.Length > 0 Then
            ActionButton.Enabled = True
        Else
            ActionButton.Enabled = False
        End If
    End Sub

    Private Sub OpenSystemDirectory(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelHelp1.LinkClicked
        Try
            ' A failure to start the program is shown to the user instead of being raised.
            Process.Start(Environment.SystemDirectory & StringTable.GetString(139813))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub OpenSystemExecutable(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelHelp2.LinkClicked
        Try
            Process.Start(Environment.SystemDirectory & StringTable.GetString(107409), StringTable.GetString(139836))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub RunShellCommand(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles HelpLink.LinkClicked
        Try
            Shell(StringTable.GetString(139903), AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ResizeAdvancedPanel(sender As Object, e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles AdvancedPanel.ExpandedChanged
        ' The height is scaled only on the first expansion. For example, with a scale of 1.5 a
        ' 200-pixel panel becomes 300, and the flag stops later expansions from making it 450.
        If AdvancedPanel.Expanded = True AndAlso _advancedPanelResized = False Then
            AdvancedPanel.Height = DPI.GetDPIScale() * AdvancedPanel.Height
            _advancedPanelResized = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the drive-related store values into the extended controls. StoreExtendedFlags is the
    ''' reverse.
    ''' </summary>
    Private Sub LoadExtendedFlags()
        Dim iLoop As DrivePolicy
        iLoop = _policyStore
        ExtendedFlagACheck.Checked = iLoop.ServiceEnabled
        ExtendedFlagBCheck.Checked = iLoop.UserRegistryFlag
        ExtendedFlagCCheck.Checked = iLoop.HideAllDrives

        ' If the stored mask is outside the numeric control's range, the exception is ignored and
        ' the control keeps its previous value.
        Try
            IntervalNumeric.Value = iLoop.HiddenDriveMask
        Catch ex As Exception
        End Try

        ExtendedFlagDCheck.Checked = iLoop.HideDrivesForUser
        ExtendedFlagECheck.Checked = iLoop.HideDrivesForMachine
        ExtendedFlagFCheck.Checked = iLoop.DisableDriveNavigation
        ExtendedFlagGCheck.Checked = iLoop.LegacyDriveFlag

    End Sub

    Private Sub StoreExtendedFlags()
        With _policyStore
            .ServiceEnabled = ExtendedFlagACheck.Checked
            .UserRegistryFlag = ExtendedFlagBCheck.Checked
            .HideAllDrives = ExtendedFlagCCheck.Checked
            ' The mask is written only while IntervalEnableCheck is checked.
            If IntervalEnableCheck.Checked Then .HiddenDriveMask = Convert.ToInt32(IntervalNumeric.Value)
            .HideDrivesForUser = ExtendedFlagDCheck.Checked
            .HideDrivesForMachine = ExtendedFlagECheck.Checked
            .DisableDriveNavigation = ExtendedFlagFCheck.Checked
            .LegacyDriveFlag = ExtendedFlagGCheck.Checked
        End With
    End Sub

    Private Sub ResetExtendedFlags()
        SetCheckbox.UncheckAllCheckbox(ExtendedFlagsPanel, False)
        ' After a reset, the next StoreExtendedFlags writes 10 as the mask, because the enabling
        ' box is checked.
        IntervalEnableCheck.Checked = True
        IntervalNumeric.Value = 10
    End Sub

    Private Sub ToggleIntervalNumeric(sender As Object, e As EventArgs) Handles IntervalEnableCheck.CheckedChanged
        IntervalNumeric.Enabled = IntervalEnableCheck.Checked
    End Sub

    ''' <summary>
    ''' The save routines run in this fixed order, each writing its own part of _policyStore.
    ''' NotifyApplied is called after all of them, even if SaveSettings2 returned at a validation
    ''' message.
    ''' </summary>
    Private Sub ApplyAndSave(sender As Object, e As EventArgs) Handles ActionButton02.Click
        Me.Cursor = Cursors.WaitCursor
        SaveSettings()
        SaveUacSettings()
        SaveSettings3()
        SaveSettings2()
        StoreExtendedFlags()
        Me.Cursor = Cursors.Default
        AppSettings.NotifyApplied()
    End Sub

    Private Sub ConfirmAndReset(sender As Object, e As EventArgs) Handles ActionButton01.Click
        Dim iResultMessage As DialogResult = MessageBox.Show(StringTable.GetString(42587), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Answering No leaves controls and store unchanged.
        If iResultMessage = DialogResult.No Then Exit Sub
        UncheckSystemPanel()
        UncheckUacPanel()
        ClearProcessSelection()
        ResetToDefaults()
        ResetExtendedFlags()
        ' Called directly so the reset control values are written at once, with the same order and
        ' validation as a normal save.
        ApplyAndSave(Nothing, Nothing)
    End Sub

    Private Sub FocusPresentationControl(sender As Object, e As EventArgs) Handles CheckBoxComboBoxList.Click
        Try
            ' If the sender is not that control type, the cast fails and the error is ignored.
            CType(sender, PresentationControls.CheckBoxComboBox).Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnCloseClicked(sender As Object, e As EventArgs) Handles ActionButton03.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills this tab's controls from _policyStore. Each combo is filled inside its own Try, so a
    ''' failure in one does not stop the others.
    ''' </summary>
    Private Sub LoadSettings2()
        Dim objSecuritySetting = _policyStore
        'Edit GUI here
        CredentialOneBox.Text = objSecuritySetting.LocalMachineStringValueD
        CredentialTwoBox.Text = objSecuritySetting.LocalMachineStringValueE
        ' Stored credentials only turn the option on. The checkbox is never cleared here.
        If CredentialOneBox.Text <> "" OrElse CredentialTwoBox.Text <> "" Then
            CheckBoxSetting2.Checked = True
        End If
        CheckBoxSetting3.Checked = objSecuritySetting.MachineFlagWritable
        CheckBoxSetting5.Checked = objSecuritySetting.MachineFlag
        CheckBoxSetting4.Checked = objSecuritySetting.DisableUpdates
        NumericLimit.Value = New Decimal(objSecuritySetting.ProcessValue)
        CheckBoxSetting1.Checked = objSecuritySetting.RegisteredFlag
        Try
            Dim arrPromptLogon As New ArrayList
            arrPromptLogon.Add(StringTable.GetString("idProvideCA"))
            arrPromptLogon.Add(StringTable.GetString("idHideIEC"))
            ComboBoxSetting.AddDataToComboBox(ComboBoxSetting2, arrPromptLogon)
            Dim val As Boolean = objSecuritySetting.RegistryScriptRunner
            ' The stored Boolean is matched as text, with a fallback string passed for the case
            ' where no entry matches.
            ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(ComboBoxSetting2, True, False, val.ToString, StringTable.GetString("idDisable"))
        Catch ex As Exception

        End Try
        Try
            Dim arrDontDisplayUserName As New ArrayList
            arrDontDisplayUserName.Add(StringTable.GetString("idDisable"))
            arrDontDisplayUserName.Add(StringTable.GetString("idEnable"))
            ComboBoxSetting.AddDataToComboBox(ComboBoxSetting1, arrDontDisplayUserName)
            Dim val As Boolean = objSecuritySetting.AppStartupEnabled
            ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(ComboBoxSetting1, True, False, val.ToString, StringTable.GetString("idDisable"))
        Catch ex As Exception

        End Try
        Try
            Dim arrEnableshutdownwithoutlogon As New ArrayList
            arrEnableshutdownwithoutlogon.Add(StringTable.GetString("idEnable"))
            arrEnableshutdownwithoutlogon.Add(StringTable.GetString("idDisable"))
            ComboBoxSetting.AddDataToComboBox(ComboBoxSetting4, arrEnableshutdownwithoutlogon)
            Dim val As Integer = objSecuritySetting.RegistryLevel
            ' The level is matched as an integer string, with 0 passed as the fallback.
            ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(ComboBoxSetting4, True, False, val.ToString(), 0)
        Catch ex As Exception

        End Try

        LoadProcessList()

        Try
            Dim arrDontDisplayUserName As New ArrayList
            arrDontDisplayUserName.Add(StringTable.GetString("idDisable"))
            arrDontDisplayUserName.Add(StringTable.GetString("idEnable"))
            ComboBoxSetting.AddDataToComboBox(ComboBoxSetting3, arrDontDisplayUserName)
            Dim val As Boolean = objSecuritySetting.UserSessionFlag
            ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(ComboBoxSetting3, True, False, val.ToString, StringTable.GetString("idDisable"))
        Catch ex As Exception

        End Try

        CheckBoxSetting12.Checked = objSecuritySetting.LocalMachineDwordFlagG
        CheckBoxSetting13.Checked = objSecuritySetting.SecondaryFlag
        CheckBoxSetting11.Checked = objSecuritySetting.InvertedFlag
        CustomTextEnabledCheckBox.Checked = objSecuritySetting.LocalMachineStringFlagA
        CustomTextOneTextBox.Text = objSecuritySetting.LocalMachineStringValueA
        DetailTextBox.Text = objSecuritySetting.LocalMachineStringValueB
        CustomTextThreeTextBox.Text = objSecuritySetting.LocalMachineStringValueC
        ' An empty stored value is replaced with the current Windows user name. SaveSettings2
        ' writes that name back if custom text is on.
        If DetailTextBox.Text = "" Then
            DetailTextBox.Text = Environment.UserName
        End If
        LogonCheckBox.Checked = objSecuritySetting.LocalMachineStringFlagB
        OptionSevenCheckBox.Checked = objSecuritySetting.LocalMachineStringFlagC
        ' An out-of-range stored integer is ignored, and the numeric keeps its previous value.
        Try
            ExpiryDaysNumeric.Value = New Decimal(objSecuritySetting.LocalMachineIntValue)
        Catch : End Try
        ' Set explicitly because CheckedChanged, and with it ToggleOverrideGroups, does not fire
        ' when the loaded value equals the current one.
        CustomTextGroupBox.Enabled = CustomTextEnabledCheckBox.Checked

        '-----user account control----'
        Try
            '-----UAC------'
            Dim arrEnableUAC As New ArrayList
            ' These three entries give ModeCombo the indexes 0 to 2 that UpdateModeGroup tests.
            arrEnableUAC.Add(StringTable.GetString("idAlwaysNotify"))
            arrEnableUAC.Add(StringTable.GetString("idNotifyMe"))
            arrEnableUAC.Add(StringTable.GetString("idNever"))
            ComboBoxSetting.AddDataToComboBox(ModeCombo, arrEnableUAC)
            Dim val As String = objSecuritySetting.RegistryText
            ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(ModeCombo, True, False, val, "")
            '-----end UAC------'
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Besides the help tips, this loads the zone settings ZoneCheckEnabled to ZoneMode.
    ''' </summary>
    Private Sub InitializeHelpAndSettings()
        Dim strTip As String = StringTable.GetString(84335)
        ' Attaches two balloon tips to the help icons before the zone values are loaded.
        W8MPCL.ShowHelpTip.SetControlToolTip(BalloonTipNotice, Me.HelpPictureBox, StringTable.GetString(85571), strTip, 120)
        Dim strTip1 As String = StringTable.GetString(85604)
        W8MPCL.ShowHelpTip.SetControlToolTip(BalloonTipNotice, Me.PictureBoxIcon3, StringTable.GetString(86630), strTip1, 120)
        With _policyStore
            Me.CheckBoxSetting15.Checked = .ZoneCheckEnabled
            Me.CheckBoxSetting16.Checked = .ZoneFlagOne
            Me.CheckBoxSetting17.Checked = .ZoneFlagTwo
            Me.CheckBoxSetting18.Checked = .ZoneFlagThree
            Me.CheckBoxSetting19.Checked = .ZoneFlagFour
            ' If ZoneMode matches none of the three strings, the radio buttons keep their current
            ' state.
            If .ZoneMode = StringTable.GetString(86671) Then
                Me.ModeDefaultRadioButton.Checked = True
            ElseIf .ZoneMode = StringTable.GetString(86678) Then
                Me.ModeLooseRadioButton.Checked = True
            ElseIf .ZoneMode = StringTable.GetString(86691) Then
                Me.ModeStrictRadioButton.Checked = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the zone settings and is the counterpart of the zone part of InitializeHelpAndSettings.
    ''' </summary>
    Private Sub SaveSettings3()
        With _policyStore
            .ZoneCheckEnabled = Me.CheckBoxSetting15.Checked
            .ZoneFlagOne = Me.CheckBoxSetting16.Checked
            .ZoneFlagTwo = Me.CheckBoxSetting17.Checked
            .ZoneFlagThree = Me.CheckBoxSetting18.Checked
            .ZoneFlagFour = Me.CheckBoxSetting19.Checked
            ' The radio buttons are checked in order. When neither of the first two is checked,
            ' including when none is, the third string is stored.
            If Me.ModeDefaultRadioButton.Checked Then
                .ZoneMode = StringTable.GetString(86671)
            ElseIf Me.ModeLooseRadioButton.Checked Then
                .ZoneMode = StringTable.GetString(86678)
            Else
                .ZoneMode = StringTable.GetString(86691)
            End If
        End With
    End Sub

    Private Sub ClearProcessSelection()
        ' ZoneMode is set in the store here. In ConfirmAndReset, the later ApplyAndSave runs
        ' SaveSettings3, which writes ZoneMode again from the radio buttons.
        W8MPCL.SetCheckbox.UncheckAllCheckbox(Me.GroupBoxSetting6, False)
        ' Sets the same value that SaveSettings3 writes when neither of the first two radio
        ' buttons is checked.
        _policyStore.ZoneMode = StringTable.GetString(86691)
    End Sub

    Private Sub lbSetting_Click(sender As Object, e As EventArgs) Handles ActionButton05.Click
        Dim proc As New Process
        ' Starts a program from the system directory. Unlike the link handlers, this has no Try.
        proc.StartInfo.FileName = Environment.SystemDirectory & StringTable.GetString(86754)
        proc.Start()
    End Sub

    Private Sub chkCheckUrl2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxSetting15.CheckedChanged
        ' While CheckBoxSetting15 is checked, every control inside GroupBoxSetting6 is disabled.
        GroupBoxSetting6.Enabled = Not CheckBoxSetting15.Checked
    End Sub

    Private Sub llCompatibleManager_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelHelp3.LinkClicked
        Dim startTimeFrm As New frmCompatibleManager
        ' Opens the other form modally. This form waits until it closes.
        startTimeFrm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Adds one list item per name from the registry and checks it if that name is in the registry
    ''' set. The single Try means an exception stops the loop, and later names are not added.
    ''' </summary>
    Private Sub LoadProcessList()
        Dim strValue As String
        Try
            CheckBoxComboBoxList.CheckBoxProperties.AutoEllipsis = True

            For Each strValue In _policyStore.FilternameInreg()
                CheckBoxComboBoxList.Items.Add(strValue)
                DirectCast(CheckBoxComboBoxList.CheckBoxItems(strValue), CheckBox).Checked = _policyStore.CheckextensionInRegistrySet(strValue)
            Next
        Catch generatedExceptionName As Exception

        End Try
    End Sub

    Private Sub SaveProcessList()
        If Me.CheckBoxComboBoxList.Enabled Then
            ' Skipped entirely while the list is disabled, i.e. while CheckBoxSetting10 is
            ' unchecked. Each item has its own Try, so one failed registry write does not stop the
            ' rest.
            For Each item As PresentationControls.CheckBoxComboBoxItem In Me.CheckBoxComboBoxList.CheckBoxItems
                Try
                    If item.Checked Then
                        _policyStore.SetextensionInRegistrySet(item.Text)
                    Else
                        _policyStore.DeletextensionInRegistrySet(item.Text)
                    End If
                Catch generatedExceptionName As Exception

                End Try
            Next
        End If
    End Sub

    ''' <summary>
    ''' Unchecks the list items only; the registry changes only when SaveProcessList runs.
    ''' </summary>
    Private Sub ClearProcessCheckboxes()
        For Each item As PresentationControls.CheckBoxComboBoxItem In Me.CheckBoxComboBoxList.CheckBoxItems
            If item.Checked Then
                item.Checked = False
            End If
        Next
        ' Enables CheckBoxSetting10 without checking it, so the list stays disabled and
        ' SaveProcessList does nothing until the user checks it.
        Me.CheckBoxSetting10.Enabled = True
    End Sub
End Class
