' Copies the general network tab's controls into the shared _config object and can reset the form
' to defaults. The reset button asks for confirmation, resets the other tabs and this one, then
' runs the same save path as the apply button. That path saves the socket buffer, timeouts and
' security tabs before this tab, then notifies the app settings that changes were applied.
Imports W8MPCL

Partial Public Class frmNetwork
    Inherits System.Windows.Forms.Form

    Private Sub ApplySettings()

        ' A disabled panel leaves _config unchanged.
        If Not NetworkTabPanel.Enabled Then Exit Sub

        With _config

            .NetworkAutomatic = AutomaticCheckBox.Checked
            ' Values are read only from enabled groups, so DNS and IPv6 settings keep their old
            ' values in automatic mode.
            If GroupBoxDns.Enabled Then

                If CheckBoxDebug.Checked Then
                    .DnsMode = CType(ComboBoxDnsMode.SelectedValue.ToString(), Integer)
                End If

                If CheckBoxIpv6.Checked Then
                    ' The slider value must fit in a Byte (0–255), or the conversion throws.
                    .Ipv6Level = CType(LevelSlider.Value, Byte)
                End If

            End If

        End With

    End Sub

    Private Sub LoadDefaults()
        ' Setting the checkboxes afterwards raises CheckedChanged, which re-enables their
        ' dependent controls.
        SetCheckbox.UncheckAllCheckbox(NetworkTabPanel, False)

        CheckBoxDebug.Checked = True
        ComboBoxDnsMode.SelectedValue = App.StringTable.GetString(77845)
        CheckBoxIpv6.Checked = True
        LevelSlider.Value = 1


        ApplySettings()
    End Sub


    Private Sub AutomaticCheckChanged(sender As Object, e As EventArgs) _
Handles AutomaticCheckBox.CheckedChanged
        GroupBoxDns.Enabled = Not AutomaticCheckBox.Checked
    End Sub

    Private Sub ComboCheckChanged(sender As Object, e As EventArgs) _
Handles CheckBoxDebug.CheckedChanged
        ComboBoxDnsMode.Enabled = CheckBoxDebug.Checked
    End Sub

    Private Sub SliderCheckChanged(sender As Object, e As EventArgs) _
Handles CheckBoxIpv6.CheckedChanged
        GroupBoxTimeouts.Enabled = CheckBoxIpv6.Checked
    End Sub

    Private Sub LoadForm(sender As Object, e As EventArgs) _
Handles ButtonAction2.Click
        Me.Cursor = Cursors.WaitCursor

        SaveSocketBufferTab()
        SaveTimeoutsTab()
        SaveNetworkSecurityTab()
        ApplySettings()

        Me.Cursor = Cursors.Default
        App.AppSettings.NotifyApplied()
    End Sub

    Private Sub ConfirmAndApply(sender As Object, e As EventArgs) _
Handles ButtonAction1.Click
        Dim res = MessageBox.Show(App.StringTable.GetString(42587), App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If res = System.Windows.Forms.DialogResult.No Then
            Return
        End If

        ResetSocketBufferTab()
        ResetTimeoutsTab()
        ResetNetworkSecurityTab()

        LoadDefaults()

        ' Runs the apply path with no sender, so the reset values are saved and the app settings
        ' are notified.
        LoadForm(Nothing, Nothing)
    End Sub

    Private Sub CloseForm(sender As Object, e As EventArgs) _
Handles ButtonAction3.Click

        Me.Close()

    End Sub


End Class
