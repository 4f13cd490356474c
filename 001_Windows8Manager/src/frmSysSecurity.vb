' Mirrors a settings object held in ChromeRegReader into the form's check boxes and one combo box,
' and writes the control states back into it. Loading copies Entry1 to Entry20 plus the combo's
' Entry5 in Initialize, then Entry21 to Entry33 in LoadinitializeStartup, before the tooltip,
' download and security loaders run. Save and LoadInitializeStop copy the same two groups back
' with the same entry-to-control pairing, so each pair of methods must change together or values
' land on the wrong entry. Restoring defaults resets the object and reruns both loaders. A few
' handlers couple control enablement to check states and launch a process from the system
' directory.
Partial Public Class frmSysSecurity
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by every load and save method here; it must be assigned before the form's Load event
    ''' runs, since every member access goes through it.
    ''' </summary>
    Private ChromeRegReader As Windows8Manager.Classes.RegeditReg
    Friend WithEvents chkCheckUrl2 As System.Windows.Forms.CheckBox
    Friend WithEvents grpIE As System.Windows.Forms.GroupBox
    Friend WithEvents chkLocalComputer As System.Windows.Forms.CheckBox
    Friend WithEvents chkDomainSuffix As System.Windows.Forms.CheckBox
    Friend WithEvents chkManageZone As System.Windows.Forms.CheckBox
    Friend WithEvents pnData As System.Windows.Forms.Panel
    Friend WithEvents chkPromptMixed As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowDumpFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkMiniDumpFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkImmersiveFull As System.Windows.Forms.CheckBox
    Friend WithEvents chkBackupWinload As System.Windows.Forms.CheckBox
    Friend WithEvents chkBootScreen As System.Windows.Forms.CheckBox
    Friend WithEvents chkSystemLogBoot As System.Windows.Forms.CheckBox
    Friend WithEvents chkDesktopCrash As System.Windows.Forms.CheckBox
    Friend WithEvents chkDesktopFull As System.Windows.Forms.CheckBox
    Friend WithEvents llHostsFile As System.Windows.Forms.LinkLabel
    Friend WithEvents chkImmersiveCrash As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableKernel As System.Windows.Forms.CheckBox
    Friend WithEvents pnuseproxy As System.Windows.Forms.Panel
    Friend WithEvents chkExternalItem As System.Windows.Forms.CheckBox
    Friend WithEvents chkBlockZoneFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayWarningRightClickWindow As System.Windows.Forms.CheckBox
    Friend WithEvents chkLanmanCache As System.Windows.Forms.CheckBox
    Friend WithEvents chkChangeIP As System.Windows.Forms.CheckBox
    Friend WithEvents chkKeepZoneMapping As System.Windows.Forms.CheckBox
    Friend WithEvents chkSmartScreen As System.Windows.Forms.CheckBox
    Friend WithEvents chkSignature As System.Windows.Forms.CheckBox
    Friend WithEvents chkEdit As System.Windows.Forms.CheckBox
    Friend WithEvents chkDll As System.Windows.Forms.CheckBox
    Friend WithEvents chkLocalLow As System.Windows.Forms.CheckBox
    Friend WithEvents chkSession As System.Windows.Forms.CheckBox
    Friend WithEvents chkIntranetZone As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdnMapping As System.Windows.Forms.CheckBox
    Friend WithEvents chkLocalClient As System.Windows.Forms.CheckBox
    Friend WithEvents chkLocalZone As System.Windows.Forms.CheckBox
    Friend WithEvents ccbExtension As PresentationControls.CheckBoxComboBox
    Friend WithEvents chkFileExtension As System.Windows.Forms.CheckBox
    Friend WithEvents pbImage2 As System.Windows.Forms.PictureBox
    Friend WithEvents tooltip As System.Windows.Forms.ToolTip
    Friend WithEvents rbUserDefined As System.Windows.Forms.RadioButton
    Friend WithEvents rbPartZone As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllZone As System.Windows.Forms.RadioButton
    Friend WithEvents chkBlockScript As System.Windows.Forms.CheckBox
    Friend WithEvents chkShouldAddSecurity As System.Windows.Forms.CheckBox
    Friend WithEvents chkScriptActiveX As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeverNotify As System.Windows.Forms.CheckBox
    Friend WithEvents chkUncLocate As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableUseProxy As System.Windows.Forms.CheckBox
    Private WithEvents chkEnableUac As System.Windows.Forms.CheckBox
    Friend WithEvents cbLUAcontroregistry As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Initialize and LoadinitializeStartup run first so the controls hold the stored values before
    ''' the later loaders run.
    ''' </summary>
    Private Sub frmSysSecurity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Initialize()
        LoadinitializeStartup()
        SetTooltipMessage()
        DownloadStartup()
        LoadSecurity()
    End Sub

    ''' <summary>
    ''' Fills the combo and sets Entry1 to Entry20 into their check boxes; the pairing is not in
    ''' numeric order, for example Entry2 goes to chkDisplayWarningRightClickWindow after Entry1,
    ''' Entry3 and Entry4.
    ''' </summary>
    Private Sub Initialize()
        With ChromeRegReader
            ' Only the combo setup is guarded, so a failure while filling or matching the combo is
            ' swallowed and the check boxes below are still loaded.
            Try
                ' Five display strings are added in this order; their positions and values must
                ' line up with the numbers stored in Entry5.
                Dim items As New ArrayList
                items.Add(StringTable.GetString(84064))
                items.Add(StringTable.GetString(84089))
                items.Add(StringTable.GetString(84106))
                items.Add(StringTable.GetString(84147))
                items.Add(StringTable.GetString(84212))
                W8MPCL.ComboBoxSetting.AddDataToComboBox(cbLUAcontroregistry, items)
                ' Entry5 is turned into text so it can be matched against the combo's items; if
                ' nothing matches, the combo keeps whatever selection the helper leaves.
                Dim value As String = .Entry5.ToString
                W8MPCL.ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(cbLUAcontroregistry, True, False, value, "")
            Catch ex As Exception

            End Try
            chkEnableUseProxy.Checked = .Entry1
            chkScriptActiveX.Checked = .Entry3
            chkBlockScript.Checked = .Entry4
            chkDisplayWarningRightClickWindow.Checked = .Entry2
            chkBlockZoneFile.Checked = .Entry6
            chkSmartScreen.Checked = .Entry7
            chkSession.Checked = .Entry8
            chkLocalLow.Checked = .Entry9
            chkDll.Checked = .Entry10
            chkEdit.Checked = .Entry11
            chkSignature.Checked = .Entry12
            chkChangeIP.Checked = .Entry13
            chkLanmanCache.Checked = .Entry14
            chkExternalItem.Checked = .Entry15
            chkIdnMapping.Checked = .Entry16
            chkIntranetZone.Checked = .Entry17
            chkKeepZoneMapping.Checked = .Entry18
            chkLocalClient.Checked = .Entry19
            chkLocalZone.Checked = .Entry20
        End With
    End Sub

    ''' <summary>
    ''' Writes the controls back in the same pairing Initialize reads, so a save straight after a
    ''' load stores the values unchanged.
    ''' </summary>
    Private Sub Save()
        With ChromeRegReader
            ' Entry5 is written only while the UAC box is checked, which is also when the combo is
            ' enabled; otherwise the stored value is left as loaded.
            If Me.chkEnableUac.Checked Then
                ' CInt of a Nothing SelectedValue yields 0, so an empty selection stores 0 rather
                ' than failing.
                .Entry5 = CInt(cbLUAcontroregistry.SelectedValue)
            End If
            .Entry1 = chkEnableUseProxy.Checked
            .Entry3 = chkScriptActiveX.Checked
            .Entry4 = chkBlockScript.Checked
            .Entry2 = chkDisplayWarningRightClickWindow.Checked
            .Entry6 = chkBlockZoneFile.Checked
            .Entry7 = chkSmartScreen.Checked
            .Entry8 = chkSession.Checked
            .Entry9 = chkLocalLow.Checked
            .Entry10 = chkDll.Checked
            .Entry11 = chkEdit.Checked
            .Entry12 = chkSignature.Checked
            .Entry13 = chkChangeIP.Checked
            .Entry14 = chkLanmanCache.Checked
            .Entry15 = chkExternalItem.Checked
            .Entry16 = chkIdnMapping.Checked
            .Entry17 = chkIntranetZone.Checked
            .Entry18 = chkKeepZoneMapping.Checked
            .Entry19 = chkLocalClient.Checked
            .Entry20 = chkLocalZone.Checked
        End With
    End Sub

    ''' <summary>
    ''' Clears the check boxes inside the pnuseproxy panel only; controls in pnData are left alone.
    ''' </summary>
    Private Sub UncheckAllCheckbox()
        W8MPCL.SetCheckbox.UncheckAllCheckbox(pnuseproxy, False)
    End Sub

    Private Sub llRestoreDefault_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llRestoreDefault.LinkClicked
        ' The controls are loaded again, so a later save writes the restored defaults.
        ChromeRegReader.RestoreDefault()
        ' Reloads both groups of controls from the reset object; nothing is written back until a
        ' save method runs.
        Initialize()
        LoadinitializeStartup()
    End Sub

    ''' <summary>
    ''' Keeps the combo's enabled state in step with the condition Save uses before it writes
    ''' Entry5.
    ''' </summary>
    Private Sub chkEnableUac_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableUac.CheckedChanged
        cbLUAcontroregistry.Enabled = chkEnableUac.Checked
    End Sub

    ''' <summary>
    ''' Copies Entry21 to Entry33 into their check boxes, mapped one to one in numeric order.
    ''' </summary>
    Private Sub LoadinitializeStartup()
        With ChromeRegReader
            chkMiniDumpFile.Checked = .Entry21
            chkShowDumpFile.Checked = .Entry22
            chkEnableKernel.Checked = .Entry23
            chkImmersiveFull.Checked = .Entry24
            chkImmersiveCrash.Checked = .Entry25
            chkDesktopFull.Checked = .Entry26
            chkDesktopCrash.Checked = .Entry27
            chkSystemLogBoot.Checked = .Entry28
            chkBootScreen.Checked = .Entry29
            chkBackupWinload.Checked = .Entry30
            chkPromptMixed.Checked = .Entry31
            chkShouldAddSecurity.Checked = .Entry32
            chkNeverNotify.Checked = .Entry33
        End With
    End Sub

    ''' <summary>
    ''' Mirrors LoadinitializeStartup, writing the same thirteen check boxes back to Entry21 to
    ''' Entry33.
    ''' </summary>
    Private Sub LoadInitializeStop()
        With ChromeRegReader
            .Entry21 = chkMiniDumpFile.Checked
            .Entry22 = chkShowDumpFile.Checked
            .Entry23 = chkEnableKernel.Checked
            .Entry24 = chkImmersiveFull.Checked
            .Entry25 = chkImmersiveCrash.Checked
            .Entry26 = chkDesktopFull.Checked
            .Entry27 = chkDesktopCrash.Checked
            .Entry28 = chkSystemLogBoot.Checked
            .Entry29 = chkBootScreen.Checked
            .Entry30 = chkBackupWinload.Checked
            .Entry31 = chkPromptMixed.Checked
            .Entry32 = chkShouldAddSecurity.Checked
            .Entry33 = chkNeverNotify.Checked
        End With
    End Sub

    ''' <summary>
    ''' Clears the check boxes inside the pnData panel, the counterpart of UncheckAllCheckbox for
    ''' the other panel.
    ''' </summary>
    Private Sub UncheckAllItem()
        W8MPCL.SetCheckbox.UncheckAllCheckbox(Me.pnData, False)
    End Sub

    Private Sub llHostsFile_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llHostsFile.LinkClicked
        Try
            ' The program path is the system directory joined with a table string, so that string
            ' must begin with a path separator; the second string is passed as the argument.
            Process.Start(Environment.SystemDirectory & StringTable.GetString(84227), StringTable.GetString(84254))
        Catch ex As Exception
            ' Any start failure, such as a missing file, is shown to the user instead of escaping
            ' the click handler.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub chkBackupWinload_CheckedChanged(sender As Object, e As EventArgs) Handles chkBackupWinload.CheckedChanged
        ' The hosts link is usable only while chkBackupWinload is unchecked; this runs on every
        ' change, including when the loaders set the box.
        llHostsFile.Enabled = Not chkBackupWinload.Checked
    End Sub
End Class
