' Moves option values between the controls of three settings tabs and the shared
' _customSystemStore object. Load methods copy stored values into check boxes, a combo box and
' numeric inputs, Save methods copy them back, and Reset methods put controls back to default
' states without writing to the store. Save writes many values only when their control or group is
' enabled, or when a companion check box is ticked, so a disabled option leaves its stored value
' untouched. CheckedChanged handlers keep that enabled state in step with the check boxes that
' govern it, and the reset methods rely on this by ticking those boxes. Button handlers export a
' key to a .reg file, import one, or clear stored user values.
Imports App

Partial Public Class frmCustomSystem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the second tab's controls into the store. The plain check boxes are written every
    ''' time. The combo box, the group-dependent values and the profile items are written only when
    ''' their control is enabled, so a disabled option keeps whatever the store already held.
    ''' </summary>
    Private Sub SaveSecondExplorerTab()
        With _customSystemStore
            .UserDwordFlag5 = AdvancedOptionCheckBox.Checked
            .UserDwordFlag7 = CheckBoxAllowDrag.Checked
            .UserDwordFlag8 = ShowTipsCheckBox.Checked
            .UserStringFlag = CheckBoxConfirmDelete.Checked
            .UserDwordFlag6 = CheckBoxNotifyErrors.Checked
            .UserDwordFlag15 = CheckBoxTrayOnly.Checked
            .UserChoiceFlag = CheckBoxLogRotation.Checked
            .UserDwordFlag10 = CheckBoxWarnLowDisk.Checked
            .UserDwordFlag12 = CheckBoxFullScreenOff.Checked
            .UserDwordFlag13 = CheckBoxLargeFonts.Checked
            .UserDwordFlag9 = CheckBoxWakeTimers.Checked
            .UserSystemFlag = CheckBoxLockOnStart.Checked
            .UserAltKeyFlag = CheckBoxFolderWatch.Checked
            .UserSystemFlagTwo = CheckBoxAutoUpdate.Checked

            ' ServiceComboBox is enabled only while AutoStartCheckBox is ticked (see
            ' OnComboEnabledToggled). Unticking it therefore preserves the stored
            ' MachineIntSetting instead of overwriting it.
            If ServiceComboBox.Enabled Then
                .MachineIntSetting = CInt(ServiceComboBox.SelectedValue)
            End If

            .UserDwordFlag14 = CheckBoxMultiUser.Checked

            ' GroupExtras is disabled while CheckBoxMultiUser is ticked. Ticking that box leaves
            ' MachineSubKeyFlag at its previous stored value.
            If GroupExtras.Enabled Then
                .MachineSubKeyFlag = CheckBoxAllowRemote.Checked

            End If

            .UserDwordFlag16 = CheckBoxScheduleEnabled.Checked

            ' OptionsGroupBox follows CheckBoxScheduleEnabled inversely, so UserValueFlag is saved
            ' only while scheduling is unticked.
            If OptionsGroupBox.Enabled Then
                .UserValueFlag = EnableCheckBox.Checked

            End If

            ' Each profile item is matched to a store property by comparing its Tag text with a
            ' string from StringTable. Items with no Tag, or with a Tag that matches no case, are
            ' skipped.
            If ComboBoxProfiles.Enabled Then
                For Each checkBoxItem As PresentationControls.CheckBoxComboBoxItem In ComboBoxProfiles.CheckBoxItems

                    ' An exception from any single item is swallowed, so one bad item does not
                    ' stop the remaining items from being saved.
                    Try
                        If Not checkBoxItem.Tag Is Nothing Then
                            Select Case checkBoxItem.Tag.ToString()

                                Case StringTable.GetString(25953)
                                    .UserPrimaryFlag = checkBoxItem.Checked

                                Case StringTable.GetString(41140)
                                    .ClassKeyAbsent = checkBoxItem.Checked

                                Case StringTable.GetString(41155)
                                    .UserSecondaryFlag = checkBoxItem.Checked

                                Case StringTable.GetString(41174)
                                    .UserTertiaryFlag = checkBoxItem.Checked


                                Case StringTable.GetString(5270)
                                    .MachineFlag = checkBoxItem.Checked

                            End Select
                        End If
                    Catch ex As Exception

                    End Try
                Next
            End If

        End With

    End Sub

    ''' <summary>
    ''' Restores the second tab's controls to their defaults without touching the store. The boxes
    ''' ticked here raise CheckedChanged, which re-enables the controls that depend on them.
    ''' </summary>
    Private Sub ResetSecondExplorerTab()

        W8MPCL.SetCheckbox.UncheckAllCheckbox(AboutTabPanel, False)

        ' Ticking this box enables ServiceComboBox through OnComboEnabledToggled, so the value set
        ' next is shown in an active control.
        AutoStartCheckBox.Checked = True

        ServiceComboBox.SelectedValue = Constants.Metro

        GroupExtras.Enabled = True
        OptionsGroupBox.Enabled = True

        ' Ticking CheckBoxPortable enables ComboBoxProfiles through OnAdvancedOptionToggled, and
        ' the loop below then clears every profile item.
        CheckBoxPortable.Checked = True
        Dim profileItem As PresentationControls.CheckBoxComboBoxItem
        For Each profileItem In ComboBoxProfiles.CheckBoxItems
            ' DirectCast relies on CheckBoxComboBoxItem being a CheckBox. A type that does not
            ' derive from CheckBox would throw InvalidCastException here.
            DirectCast(profileItem, CheckBox).Checked = False
        Next profileItem
    End Sub
    Private Sub OnAdvancedOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPortable.CheckedChanged
        ComboBoxProfiles.Enabled = CheckBoxPortable.Checked
    End Sub
    Private Sub OnComboEnabledToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoStartCheckBox.CheckedChanged
        ServiceComboBox.Enabled = AutoStartCheckBox.Checked
    End Sub
    Private Sub OnFirstOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMultiUser.CheckedChanged
        GroupExtras.Enabled = Not CheckBoxMultiUser.Checked
    End Sub
    Private Sub OnSecondOptionToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxScheduleEnabled.CheckedChanged
        OptionsGroupBox.Enabled = Not CheckBoxScheduleEnabled.Checked
    End Sub

    ''' <summary>
    ''' Asks for a folder and exports the key named by Constants.ComputerSystemRegistryKey to
    ''' ComputerSystem.reg inside it. If the export returns True, it offers to open the saved file's
    ''' location in the file explorer. Cancelling the dialog does nothing.
    ''' </summary>
    Private Sub ExportRegistryToFolder(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        If FolderBrowser.ShowDialog() = DialogResult.OK Then
            Dim savePath As String = IO.Path.Combine(FolderBrowser.SelectedPath, "ComputerSystem.reg")

            If W8MPCL.BackupRestoreRegistryKey.ExportRegKey(savePath, Constants.ComputerSystemRegistryKey, False) = True Then
                Dim Result = MessageBox.Show(Constants.AskOpenSaveFolder, ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Information)

                ' Open Target Location Folder
                If Result = DialogResult.Yes Then
                    System.Diagnostics.Process.Start(Constants.FileExplorerPath, Constants.Explore & savePath)
                End If

            End If

        End If
    End Sub

    Private Sub ImportRegistryFromFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApply.Click
        ' The filter is set before the dialog opens so that the picker lists only matching files.
        OpenFileDialogPicker.Filter = Constants.ImportKeyFileExtension
        If OpenFileDialogPicker.ShowDialog() = DialogResult.OK Then

            ' The success message appears only when ImportRegKey returns True. A False result ends
            ' the handler silently.
            If W8MPCL.BackupRestoreRegistryKey.ImportRegKey(OpenFileDialogPicker.FileName) Then
                MessageBox.Show(Constants.Imported, ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the stored user values and then always shows the reset notice. The message does not
    ''' depend on what DeleteUserValue did.
    ''' </summary>
    Private Sub ClearSettingsAndNotify(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        _customSystemStore.DeleteUserValue()
        MessageBox.Show(Constants.NetworkReset & vbCrLf & Constants.ResetOnlyAffectManagedSetitngs, ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Copies the desktop tab's eleven store values into their check boxes, one to one, in the same
    ''' pairing that SaveDesktopTab uses.
    ''' </summary>
    Private Sub LoadDesktopTab()
        With _customSystemStore
            CheckBoxDeleteOld.Checked = .UserAltKeyFlagTwo
            CheckBoxKeepHistory.Checked = .RunAtStartup
            CheckBoxEncryptBackups.Checked = .BinaryPolicyFlag
            CheckBoxSyncClock.Checked = .UserPolicyFlag
            CheckBoxVerifyChecksum.Checked = .UserDwordFlagThree
            CheckBoxCompressBackups.Checked = .UserStringValue
            CheckBoxBackupOnExit.Checked = .UserOtherKeyFlag
            TertiaryOptionCheckBox.Checked = .UserStringValueTwo
            CheckBoxPreviewMode.Checked = .UserSystemFlagThree
            CheckBoxShowHidden.Checked = .UserSystemFlagFour
            CheckBoxSoundAlerts.Checked = .UserFlagAltKey

        End With

    End Sub

    ''' <summary>
    ''' Writes the desktop tab back to the store. UserOtherKeyFlag is written only while
    ''' CheckBoxBackupOnExit is enabled, which OnOptionEnabledToggled ties to
    ''' CheckBoxCompressBackups being unticked.
    ''' </summary>
    Private Sub SaveDesktopTab()
        With _customSystemStore
            .UserAltKeyFlagTwo = CheckBoxDeleteOld.Checked
            .RunAtStartup = CheckBoxKeepHistory.Checked
            .BinaryPolicyFlag = CheckBoxEncryptBackups.Checked
            .UserPolicyFlag = CheckBoxSyncClock.Checked
            .UserDwordFlagThree = CheckBoxVerifyChecksum.Checked
            .UserStringValue = CheckBoxCompressBackups.Checked
            .UserStringValueTwo = TertiaryOptionCheckBox.Checked
            .UserSystemFlagThree = CheckBoxPreviewMode.Checked
            .UserSystemFlagFour = CheckBoxShowHidden.Checked
            .UserFlagAltKey = CheckBoxSoundAlerts.Checked

            If CheckBoxBackupOnExit.Enabled Then
                .UserOtherKeyFlag = CheckBoxBackupOnExit.Checked
            End If

        End With

    End Sub

    Private Sub ResetDesktopTab()
        W8MPCL.SetCheckbox.UncheckAllCheckbox(BackupTabPanel, True)
    End Sub

    ''' <summary>
    ''' Ticking CheckBoxCompressBackups disables CheckBoxBackupOnExit, and this freezes
    ''' UserOtherKeyFlag during SaveDesktopTab.
    ''' </summary>
    Private Sub OnOptionEnabledToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCompressBackups.CheckedChanged
        CheckBoxBackupOnExit.Enabled = Not CheckBoxCompressBackups.Checked
    End Sub

    ''' <summary>
    ''' Loads the taskbar tab. Each numeric assignment sits in its own Try, so a stored value that
    ''' the control rejects leaves that input unchanged and the remaining inputs still load.
    ''' </summary>
    Private Sub LoadTaskbarTab()
        With _customSystemStore
            CheckBoxOption11.Checked = .UserAndMachineFlag

            Try
                ' Fills SelectionList2 with three fixed items. The stored UserIntValue is then
                ' passed as text to select the matching entry, with Constants.Metro also supplied
                ' to the matching call.
                Dim items As New ArrayList
                items.Add(Constants.SelectionItem1)
                items.Add(Constants.SelectionItem2)
                items.Add(Constants.SelectionItem3)
                W8MPCL.ComboBoxSetting.AddDataToComboBox(SelectionList2, items)
                Dim selectedValue As String = .UserIntValue.ToString()
                W8MPCL.ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(SelectionList2, True, False, selectedValue, Constants.Metro)
            Catch ex As Exception

            End Try

            CheckBoxOption23.Checked = .UserFlagFive
            CheckBoxOption21.Checked = .UserFlagEleven
            CheckBoxOption22.Checked = .UserFlagTwelve
            CheckBoxOption7.Checked = .UserFlagThirteen
            CheckBoxOption10.Checked = .UserFlagSix
            CheckBoxAutoStart.Checked = .UserFlagSeven
            CheckBoxOption8.Checked = .UserFlagFourteen
            CheckBoxOption9.Checked = .UserSystemFlagFive
            CheckBoxOption25.Checked = .UserFlagNine
            CheckBoxOption26.Checked = .UserFlagTen
            CheckBoxMinimizeToTray.Checked = .UserFlagEight

            Try
                NumericInput8.Value = .NumericValue8
            Catch ex As Exception

            End Try

            CheckBoxOption12.Checked = .UserFlagFifteen

            Try
                NumericInput4.Value = .NumericValue4
            Catch ex As Exception

            End Try

            Try
                NumericInput7.Value = .NumericValue7
            Catch ex As Exception

            End Try

            Try
                NumericInput6.Value = .NumericValue6
            Catch ex As Exception

            End Try

            Try
                NumericInput5.Value = .NumericValue5
            Catch ex As Exception

            End Try

            Try
                NumericInput3.Value = .NumericValue3
            Catch ex As Exception

            End Try

            Try
                NumericInput1.Value = .NumericValue1
            Catch ex As Exception

            End Try

            Try
                NumericInput2.Value = .NumericValue2
            Catch ex As Exception

            End Try

        End With

    End Sub

    ''' <summary>
    ''' Saves the taskbar tab. Values tied to a disabled control, or to an unticked companion box,
    ''' are not written and keep their stored values.
    ''' </summary>
    Private Sub SaveTaskbarTab()
        With _customSystemStore
            .UserAndMachineFlag = CheckBoxOption11.Checked

            If SelectionList2.Enabled Then
                ' SelectedIndex is stored as the value, giving 0, 1 or 2 for the three loaded
                ' items.
                .UserIntValue = SelectionList2.SelectedIndex
            End If

            .UserFlagFive = CheckBoxOption23.Checked
            .UserFlagEleven = CheckBoxOption21.Checked
            .UserFlagTwelve = CheckBoxOption22.Checked
            .UserFlagThirteen = CheckBoxOption7.Checked
            .UserFlagFourteen = CheckBoxOption8.Checked

            If CheckBoxMinimizeToTray.Enabled Then
                .UserFlagEight = CheckBoxMinimizeToTray.Checked
            End If

            If CheckBoxAutoStart.Enabled Then
                .UserFlagSeven = CheckBoxAutoStart.Checked
            End If

            .UserSystemFlagFive = CheckBoxOption9.Checked

            If CheckBoxOption26.Enabled Then
                .UserFlagTen = CheckBoxOption26.Checked
            End If

            If CheckBoxOption25.Enabled Then
                .UserFlagNine = CheckBoxOption25.Checked
            End If

            .UserFlagSix = CheckBoxOption10.Checked

            ' NumericInput8 is enabled only while CheckBoxOption24 is ticked (see
            ' OnNumericEnabledToggled).
            If NumericInput8.Enabled Then
                .NumericValue8 = CInt(NumericInput8.Value)
            End If

            .UserFlagFifteen = CheckBoxOption12.Checked

            ' Each numeric value from here on is gated by its companion check box rather than by
            ' the input's Enabled state. After ResetTaskbarTab, for example, CheckBoxOption17 is
            ' ticked and NumericInput4 holds 400, so Save writes 400 to NumericValue4. CInt rounds
            ' any fractional decimal to the nearest integer, with halves going to the even number,
            ' so 2.5 becomes 2.
            If CheckBoxOption17.Checked Then
                .NumericValue4 = CInt(NumericInput4.Value)
            End If

            If CheckBoxOption20.Checked Then
                .NumericValue7 = CInt(NumericInput7.Value)
            End If

            If CheckBoxOption19.Checked Then
                .NumericValue6 = CInt(NumericInput6.Value)
            End If

            If CheckBoxOption18.Checked Then
                .NumericValue5 = CInt(NumericInput5.Value)
            End If

            If CheckBoxOption16.Checked Then
                .NumericValue3 = CInt(NumericInput3.Value)
            End If

            If CheckBoxOption15.Checked Then
                .NumericValue1 = CInt(NumericInput1.Value)
            End If

            If CheckBoxOption14.Checked Then
                .NumericValue2 = CInt(NumericInput2.Value)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Resets the taskbar tab to its defaults. Each companion box is ticked before its numeric
    ''' input is given a value, which enables that input through its CheckedChanged handler where
    ''' one exists.
    ''' </summary>
    Private Sub ResetTaskbarTab()
        W8MPCL.SetCheckbox.UncheckAllCheckbox(StartupTabPanel, True)

        CheckBoxOption13.Checked = True
        SelectionList2.SelectedValue = Constants.Metro

        CheckBoxOption24.Checked = True
        NumericInput8.Value = 10

        CheckBoxOption17.Checked = True
        NumericInput4.Value = 400

        CheckBoxOption20.Checked = True
        NumericInput7.Value = 200

        CheckBoxOption19.Checked = True
        NumericInput6.Value = 16

        CheckBoxOption18.Checked = True
        NumericInput5.Value = 16

        CheckBoxOption16.Checked = True
        NumericInput3.Value = 10

        CheckBoxOption15.Checked = True
        NumericInput1.Value = 7

        CheckBoxOption14.Checked = True
        NumericInput2.Value = 200
    End Sub

    ''' <summary>
    ''' While CheckBoxOption11 is ticked, everything inside GroupPanel3 is disabled, and any gated
    ''' saves for controls in that group are skipped.
    ''' </summary>
    Private Sub OnAdvancedEnabledToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOption11.CheckedChanged
        GroupPanel3.Enabled = Not CheckBoxOption11.Checked
    End Sub

    Private Sub OnNumericEnabledToggled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOption24.CheckedChanged
        NumericInput8.Enabled = CheckBoxOption24.Checked
    End Sub

    Private Sub OnComboEnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOption13.CheckedChanged
        SelectionList2.Enabled = CheckBoxOption13.Checked
    End Sub

    ''' <summary>
    ''' Ticking CheckBoxOption12 disables GroupPanel5, which is the reverse of the
    ''' enable-when-ticked handlers around it.
    ''' </summary>
    Private Sub OnDisableCheckChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOption12.CheckedChanged
        GroupPanel5.Enabled = Not CheckBoxOption12.Checked
    End Sub

    Private Sub OnDecimalEnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOption17.CheckedChanged
        NumericInput4.Enabled = CheckBoxOption17.Checked
    End Sub

    Private Sub OnSecondDecimalEnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOption20.CheckedChanged
        NumericInput7.Enabled = CheckBoxOption20.Checked
    End Sub
End Class
