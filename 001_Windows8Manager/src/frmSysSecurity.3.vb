' Handles the system-security form's apply and reset buttons and links a checkbox to its numeric
' timeout. Applying runs the save, zone, security and UAC steps in a fixed order under a wait
' cursor, then notifies application settings. Resetting asks for confirmation, clears all controls
' and setting groups, then reuses the apply handler to store the defaults.
Imports System.ServiceProcess
Imports System.Security.Cryptography
Imports W8MPCL.NET
Imports System.Management
Imports Microsoft.Win32
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar
Imports W8MPCL
Partial Public Class frmSysSecurity
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkRebootRelaunchTimeout As CheckBox
    Friend WithEvents nudRebootRelaunchTimeout As NumericUpDown

    Private Sub OptionCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRebootRelaunchTimeout.CheckedChanged
        ' The timeout value can be edited only while its checkbox is checked.
        nudRebootRelaunchTimeout.Enabled = chkRebootRelaunchTimeout.Checked
    End Sub
    Private Sub ApplyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSaveSysSecurity.Click
        Me.Cursor = Cursors.WaitCursor
        Save()
        LoadInitializeStop()
        SaveZoneSettings()
        SetSysSecurity()
        SetUAC()
        Me.Cursor = Cursors.Default
        AppSettings.NotifyApplied()
    End Sub
    Private Sub ResetDefaultsButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRestoreSysSecurity.Click
        Dim result As DialogResult = MessageBox.Show(general.GetText(r.ResetDefaultSettingsConfirmation), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = Windows.Forms.DialogResult.No Then Exit Sub
        UncheckAllCheckbox()
        UncheckAllItem()
        ResetZoneSettings()
        ResetSysSecurity()
        ResetUAC()
        ' Passes Nothing for both arguments, since the apply handler uses neither.
        ApplyButton_Click(Nothing, Nothing)
    End Sub

    Private Sub CheckBoxComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' A sender of another type or a failed focus is swallowed here.
            CType(sender, PresentationControls.CheckBoxComboBox).Focus()
        Catch ex As Exception
        End Try
    End Sub
End Class
