' Copies one block of system settings between _customSystemStore and this form's controls: it
' reads them in on load, writes them back on save, and resets the controls to defaults. Load runs
' ApplyIcons, then each tab loader, and only then sets _isInitializing, which OnTimeoutModeChanged
' checks before it touches TimeoutUpDown. Checkbox values are always saved. Most numeric and combo
' values are written only while their enabling checkbox is ticked, and otherwise the store keeps
' what it had. CheckedChanged handlers tie several controls' Enabled state to those same
' checkboxes, and two link handlers start an external system tool and open a separate form.
Imports W8MPCL

Partial Public Class frmCustomSystem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are declared WithEvents so the Handles clauses below can bind to them; the timeout
    ''' controls feed SaveSystemTab and OnTimeoutModeChanged.
    ''' </summary>
    Friend WithEvents ThresholdUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents TimeoutUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents TimeoutModeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents EnableSelectionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EnableTimeoutCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EnableThresholdCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents CustomOptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AdvancedOptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CheckableComboBox As PresentationControls.CheckBoxComboBox
    Friend WithEvents SecondaryOptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TertiaryOptionCheckBox As System.Windows.Forms.CheckBox


    ''' <summary>
    ''' The flag is set only after every tab loader has run. As long as it starts False,
    ''' OnTimeoutModeChanged ignores the selection changes raised while LoadSystemTab fills
    ''' TimeoutModeComboBox, so the loaded timeout value is not overwritten.
    ''' </summary>
    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        Call ApplyIcons()

        AddHandler BalloonTip.BalloonDisplaying, AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying

        Call LoadSystemTab()
        Call LoadFirstExplorerTab()
        Call LoadSecondExplorerTab()
        Call LoadDesktopTab()
        Call LoadTaskbarTab()
        Call LoadNotificationTab()


        _isInitializing = True


    End Sub


    Private Sub ApplyIcons()

        Dim scale As Single = DPI.GetDPIScale


        ' The 24-pixel icon size scales with the screen DPI, for example 1.5 gives 36 and 1.25
        ' gives 30; CType rounds any fraction to the nearest integer.
        Dim iconSideLength As Integer = CType(24 * scale, Integer)

        ' Image
        Me.AdvancedTabItem.Image = MyClsIcon.ResizeImage(App.IconResources.SysPersonality32, iconSideLength, iconSideLength)

        Me.GeneralTabItem.Image = MyClsIcon.ResizeImage(App.IconResources.Explorer32, iconSideLength, iconSideLength)
        Me.AboutTabItem.Image = MyClsIcon.ResizeImage(App.IconResources.Explorer32, iconSideLength, iconSideLength)

        Me.BackupTabItem.Image = MyClsIcon.ResizeImage(App.IconResources.Desktop32, iconSideLength, iconSideLength)
        Me.StartupTabItem.Image = MyClsIcon.ResizeImage(App.IconResources.Taskbar32, iconSideLength, iconSideLength)
        Me.ThemeTabItem.Image = MyClsIcon.ResizeImage(App.IconResources.Notification32, iconSideLength, iconSideLength)

    End Sub

    ''' <summary>
    ''' This only reads from the store into controls; nothing is written until SaveSystemTab runs.
    ''' </summary>
    Private Sub LoadSystemTab()

        With _customSystemStore

            Me.CheckBoxSleepOnIdle.Checked = .UserDwordFlag
            Me.CheckBoxVerboseLog.Checked = .UserDwordOption
            Me.CheckBoxConfirmExit.Checked = .LocalMachineFlag2
            Me.CheckBoxRememberSize.Checked = .UserModeThree
            Me.CheckBoxDarkTheme.Checked = .DisabledMarker
            Me.CheckBoxCompactView.Checked = .MachineOption


            ' Setting NumericUpDown.Value outside Minimum..Maximum throws
            ' ArgumentOutOfRangeException, and the empty catch leaves the designer's value in
            ' place.
            Try
                Me.NumericIdleMinutes.Value = .UserDwordLevel
            Catch ex As Exception

            End Try
            Me.CheckBoxHighContrast.Checked = .UserToggleThree
            Me.CheckBoxShowTooltips.Checked = .UserToggleFour
            Me.CheckBoxUseProxy.Checked = .UserToggleOne
            Me.CheckBoxCheckUpdates.Checked = .UserToggleTwo
            ' Notifications are read through HasMatchingEntry but written through RunCommand in
            ' SaveSystemTab, not through a property.
            Me.CheckBoxShowNotifications.Checked = .HasMatchingEntry()
            ' This value and the notification state come back as a pair in SaveSystemTab, under
            ' CheckBoxEnableLogging.
            Me.CheckBoxStartMinimized.Checked = .LocalMachineFlag

            Me.ThresholdUpDown.Value = .ClampedLimit

            Try
                Me.TimeoutUpDown.Value = .UserLongValue
            Catch ex As Exception

            End Try

            ' Each combo box is filled in its own Try, so a failure in one list leaves the others
            ' loaded.
            Try
                Dim itemsTimeoutMode As New ArrayList
                itemsTimeoutMode.Add(App.StringTable.GetString(37679))
                itemsTimeoutMode.Add(App.StringTable.GetString(37714))
                itemsTimeoutMode.Add(App.StringTable.GetString(37751))

                ComboBoxSetting.AddDataToComboBox(TimeoutModeComboBox, itemsTimeoutMode)
                SetStatusTextFromValue(Nothing, Nothing)
            Catch ex As Exception

            End Try

            Try
                Dim itemsPriority As New ArrayList
                itemsPriority.Add(App.StringTable.GetString(37804))
                itemsPriority.Add(App.StringTable.GetString(37827))
                itemsPriority.Add(App.StringTable.GetString(37848))
                itemsPriority.Add(App.StringTable.GetString(37883))
                itemsPriority.Add(App.StringTable.GetString(37906))

                ComboBoxSetting.AddDataToComboBox(PriorityComboBox, itemsPriority)

                ' RoundedSteps goes through text here. SaveSystemTab turns it back with CInt, so
                ' the value members must be numeric.
                Dim value As String = _customSystemStore.RoundedSteps.ToString
                ' ResetSystemTab selects this same string. Keep the two in step.
                ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(PriorityComboBox, True, False, value, App.StringTable.GetString(37931))
            Catch ex As Exception

            End Try

            Me.ConfirmCheckBox.Checked = .CurrentUserOption

            Try
                Dim itemsExpert As New ArrayList
                itemsExpert.Add(App.StringTable.GetString(37936))
                itemsExpert.Add(App.StringTable.GetString(37969))
                itemsExpert.Add(App.StringTable.GetString(38002))
                itemsExpert.Add(App.StringTable.GetString(38033))
                itemsExpert.Add(App.StringTable.GetString(38070))
                itemsExpert.Add(App.StringTable.GetString(38129))
                itemsExpert.Add(App.StringTable.GetString(38194))
                itemsExpert.Add(App.StringTable.GetString(38257))
                itemsExpert.Add(App.StringTable.GetString(38344))

                ComboBoxSetting.AddDataToComboBox(ExpertComboBox, itemsExpert)

                ' The expert choice is matched as stored text, with the same fallback string that
                ' ResetSystemTab selects.
                Dim value As String = _customSystemStore.SharedStringValue
                ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(ExpertComboBox, True, False, value, App.StringTable.GetString(38439))
            Catch ex As Exception

            End Try

            Try
                Dim itemsLanguage As New ArrayList
                itemsLanguage.Add(App.StringTable.GetString(38442))
                itemsLanguage.Add(App.StringTable.GetString(38463))
                itemsLanguage.Add(App.StringTable.GetString(38506))

                ComboBoxSetting.AddDataToComboBox(LanguageComboBox, itemsLanguage)

                Dim value As String = .BinaryModeValue
                ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(LanguageComboBox, True, False, value, "")
            Catch ex As Exception

            End Try

        End With

    End Sub


#Region "Save config"
    ''' <summary>
    ''' This is the reverse of LoadSystemTab. A value guarded by an unticked checkbox is skipped
    ''' rather than cleared, so the store keeps its previous setting.
    ''' </summary>
    Private Sub SaveSystemTab()

        With _customSystemStore

            .UserDwordFlag = Me.CheckBoxSleepOnIdle.Checked
            .UserDwordOption = Me.CheckBoxVerboseLog.Checked
            .LocalMachineFlag2 = Me.CheckBoxConfirmExit.Checked
            .UserModeThree = Me.CheckBoxRememberSize.Checked
            .DisabledMarker = Me.CheckBoxDarkTheme.Checked
            .MachineOption = Me.CheckBoxCompactView.Checked

            ' For example, with CheckBoxScheduleBackup unticked, an edited NumericIdleMinutes of
            ' 10 is not saved and UserDwordLevel keeps its old value.
            If Me.CheckBoxScheduleBackup.Checked Then
                .UserDwordLevel = Convert.ToInt32(Me.NumericIdleMinutes.Value)
            End If

            .UserToggleThree = Me.CheckBoxHighContrast.Checked
            .UserToggleFour = Me.CheckBoxShowTooltips.Checked
            .UserToggleOne = Me.CheckBoxUseProxy.Checked
            .UserToggleTwo = Me.CheckBoxCheckUpdates.Checked

            ' This one checkbox gates two writes, the notification command and LocalMachineFlag.
            If Me.CheckBoxEnableLogging.Checked Then
                .RunCommand(Me.CheckBoxShowNotifications.Checked)
                .LocalMachineFlag = Me.CheckBoxStartMinimized.Checked
            End If

            If Me.EnableTimeoutCheckBox.Checked Then
                .UserLongValue = Convert.ToInt64(Me.TimeoutUpDown.Value)
            End If

            If Me.EnableSelectionCheckBox.Checked Then
                ' CInt throws if the selected value member is not numeric text, and that exception
                ' is not caught here.
                .RoundedSteps = CInt(Me.PriorityComboBox.SelectedValue)
            End If

            If Me.EnableThresholdCheckBox.Checked Then
                .ClampedLimit = Convert.ToInt32(Me.ThresholdUpDown.Value)
            End If

            .CurrentUserOption = Me.ConfirmCheckBox.Checked

            If Me.ScheduleCheckBox.Checked Then
                .SharedStringValue = Me.ExpertComboBox.SelectedValue.ToString
            End If

            If Me.LanguageComboBox.Enabled Then
                ' The language is gated by the combo's own Enabled state rather than by a
                ' checkbox.
                .BinaryModeValue = Me.LanguageComboBox.SelectedValue.ToString
            End If

        End With

    End Sub

#End Region


#Region "Restore to default"

    ''' <summary>
    ''' This changes only the controls, so the defaults reach the store only through a later
    ''' SaveSystemTab. Each enabling checkbox is ticked before its value is set, so the
    ''' CheckedChanged handlers have re-enabled the matching controls.
    ''' </summary>
    Private Sub ResetSystemTab()

        SetCheckbox.UncheckAllCheckbox(Me.GroupPower, False)

        Me.CheckBoxScheduleBackup.Checked = True
        Me.NumericIdleMinutes.Value = 5
        Me.CheckBoxEnableLogging.Checked = True
        Me.CheckBoxShowNotifications.Checked = False
        Me.CheckBoxStartMinimized.Checked = False

        Me.EnableTimeoutCheckBox.Checked = True
        ' The default of 3 is the same value that OnTimeoutModeChanged restores when leaving the 0
        ' or -1 modes.
        Me.TimeoutUpDown.Value = 3

        Me.EnableSelectionCheckBox.Checked = True
        Me.PriorityComboBox.SelectedValue = App.StringTable.GetString(37931)

        Me.EnableThresholdCheckBox.Checked = True
        Me.ThresholdUpDown.Value = 400

        Me.ScheduleCheckBox.Checked = True
        ' This goes through SelectedValue, so it takes effect only if that string is one of the
        ' combo's value members.
        Me.ExpertComboBox.SelectedValue = App.StringTable.GetString(38439)

        Me.NotifyCheckBox.Checked = True
        ' Index 0 is the first language entry added in LoadSystemTab.
        Me.LanguageComboBox.SelectedIndex = 0

    End Sub


#End Region


#Region "Link labels"
    Private Sub OnRunSystemToolLinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkHelp.LinkClicked

        ' The tool is started only after the user answers Yes; answering No does nothing.
        If MessageBox.Show(App.StringTable.GetString(38555), App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' If the tool cannot be started, the error message is shown to the user.
            Try
                ' Using disposes the Process object when the block ends; by then the loop below
                ' has already seen the tool exit.
                Using toolProcess = New Process()
                    toolProcess.StartInfo.UseShellExecute = False
                    toolProcess.StartInfo.CreateNoWindow = True
                    ' Environment.SystemDirectory has no trailing path separator, so the appended
                    ' resource text has to supply one.
                    toolProcess.StartInfo.FileName = Environment.SystemDirectory & App.StringTable.GetString(38689)
                    toolProcess.StartInfo.Arguments = App.StringTable.GetString(38716)
                    toolProcess.Start()
                    ' wait for this process to end
                    While (Not toolProcess.HasExited)
                        ' Each modal box blocks until it is dismissed, and then HasExited is
                        ' checked again, so the message keeps reappearing until the tool has
                        ' exited.
                        MessageBox.Show(App.StringTable.GetString(38761), App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End While
                End Using
            Catch ex As Exception
                ' Errors such as a missing executable are shown to the user rather than passed on.
                MessageBox.Show(ex.Message, App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub OnDragFileLinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkSupport.LinkClicked
        Try
            ' Each click opens a new modeless instance, so several can be open at once, and any
            ' failure opening it is silently ignored.
            Dim frm As New frmDragFileAction
            frm.Show()
        Catch ex As Exception

        End Try
    End Sub
#End Region


#Region "Checkbox setting"

    Private Sub UpdateThresholdState(sender As Object, e As EventArgs) Handles CheckBoxScheduleBackup.CheckedChanged
        ' SaveSystemTab applies the same checkbox test before it writes UserDwordLevel.
        NumericIdleMinutes.Enabled = CheckBoxScheduleBackup.Checked
    End Sub

    Private Sub UpdateDelayState(sender As Object, e As EventArgs) Handles CheckBoxEnableLogging.CheckedChanged
        ' Disabling this group also stops SaveSystemTab from writing the notification and
        ' start-minimized values.
        GroupAdvanced.Enabled = CheckBoxEnableLogging.Checked
    End Sub

    Private Sub UpdateTimeoutState(sender As Object, e As EventArgs) Handles EnableTimeoutCheckBox.CheckedChanged
        ' SaveSystemTab also checks this checkbox before it writes UserLongValue.
        TimeoutModeComboBox.Enabled = EnableTimeoutCheckBox.Checked
        TimeoutUpDown.Enabled = EnableTimeoutCheckBox.Checked
    End Sub

    Private Sub OnTimeoutModeChanged(sender As Object, e As EventArgs) Handles TimeoutModeComboBox.SelectedValueChanged
        ' This stays inactive until HandleFormLoad has finished and set the flag.
        If _isInitializing Then
            Dim value = TimeoutModeComboBox.SelectedValue.ToString
            ' The first mode forces 0 and the third forces -1. The second mode sets 3 only when
            ' the current value is one of those two, so a user value such as 10 is kept while 0 or
            ' -1 becomes 3.
            If value = App.StringTable.GetString(9952) Then
                TimeoutUpDown.Value = 0
            ElseIf value = App.StringTable.GetString(38893) Then
                If TimeoutUpDown.Value = 0 OrElse TimeoutUpDown.Value = -1 Then
                    TimeoutUpDown.Value = 3
                End If
            ElseIf value = App.StringTable.GetString(38916) Then
                TimeoutUpDown.Value = -1
            End If
        End If
    End Sub

#End Region


End Class
