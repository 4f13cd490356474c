' Moves the security, logon, shutdown and User Account Control choices on this form between its
' controls and the object returned by SecurityValue, and keeps dependent controls enabled or
' disabled as checkboxes change. SetSysSecurity and SetUAC copy control state into that object,
' GetUAC copies it back into the UAC controls, and ResetSysSecurity and ResetUAC put the controls
' back to fixed starting values. The CheckedChanged handlers gate each combo box, numeric box or
' group behind its own checkbox, and SetSysSecurity reads that same Checked or Enabled state to
' decide which fields to write. Link handlers start system tools and show any launch error in a
' message box.
Imports W8MPCL

Partial Public Class frmSysSecurity
    Inherits Form

    Private Sub SetSysSecurity()

        Dim objSecuritySetting = SecurityValue
        'Edit GUI here
        If grpLogonSecurity.Enabled = True Then
            If chkAutoLogon.Checked = True Then
                ' Both boxes must hold the same, non-empty password. Otherwise the whole save is
                ' abandoned before any field is written.
                If txtPassword.Text <> "" AndAlso txtPassword.Text = txtConfirmPassword.Text Then
                    objSecuritySetting.Password = txtPassword.Text
                    objSecuritySetting.ConfirmPassword = txtConfirmPassword.Text
                Else
                    MessageBox.Show(Language.GetText("idEnterPass"), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                objSecuritySetting.Password = ""
                objSecuritySetting.ConfirmPassword = ""
            End If
            objSecuritySetting.DefaultLogonScreen = chkDefaultLoginScreen.Checked
            objSecuritySetting.DefaultShutdownScreen = chkDefaultShutdownScreen.Checked
            objSecuritySetting.LoginData = chkLoginData.Checked
            If chkCADTimeout.Enabled Then
                ' Convert.ToInt32 on a Decimal rounds to the nearest integer, with ties going to
                ' the even one, so 2.5 becomes 2 and 3.5 becomes 4.
                objSecuritySetting.CAD = Convert.ToInt32(txtCAD.Value)
            End If
            objSecuritySetting.ClearPageFile = chkClearPageFile.Checked
        End If
        ' These combo-backed settings are written only when their enabling checkbox is ticked, and
        ' outside the logon security block, so they are saved even when automatic logon is on;
        ' otherwise the stored value is left as it was.
        If ckhEnableCbDontShowTheUserName.Checked = True Then
            objSecuritySetting.DontDisplayLastUserName = CType(cbDontShowTheUserName.SelectedValue, Boolean)
        End If
        If chkDisableCAD.Checked = True Then
            objSecuritySetting.DisableCAD = CType(cbDisbaleCAD.SelectedValue, Boolean)
        End If

        SetSHA()

        If chkEnableShutdownWithoutLogon.Checked = True Then
            objSecuritySetting.Enableshutdownwithoutlogon = CType(cBEnableshutdownwithoutlogon.SelectedValue, Integer)
        End If
        If chkEnableShutdownAllowedToSelectTurnOff.Checked = True Then
            objSecuritySetting.EnableShutdownAllowedtoselecttooff = CType(cBEnableshutdownallowedtoselecttooff.SelectedValue, Boolean)
        End If

        objSecuritySetting.RunInstallationDVD = chkRunInstallationDVD.Checked
        objSecuritySetting.InteractiveLogon = chkInteractiveLogon.Checked
        objSecuritySetting.Shutdown = chkShutdown.Checked
        objSecuritySetting.EnableautomaticlogonToClearcache = chkEnableautomaticlogon.Checked

        ' By the time this check runs, the fields assigned above have already been set on the
        ' settings object. An empty automatic-logon password stops the method here and skips the
        ' UAC part below.
        If chkEnableautomaticlogon.Checked = True Then
            If txtPasswordLogonOff.Text = "" Then
                MessageBox.Show(Language.GetText("idEnterPass"), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            objSecuritySetting.Domain = txtDomain.Text
            objSecuritySetting.UserName = txtUserName.Text
            objSecuritySetting.PasswordAru = txtPasswordLogonOff.Text
            objSecuritySetting.ObscurelogonUsername = chkObscurelogonUsername.Checked
            objSecuritySetting.DisableBuiltInAccount = chkDisableBuiltInAccount.Checked
            If chkCtrlAltDel.Checked = True Then
                objSecuritySetting.CtrlAltDel = Convert.ToInt32(txtCtrlAltDel.Value)
            End If
        Else
            ' With automatic logon off, the stored credentials are blanked and the dependent flags
            ' and counter are cleared, so nothing from an earlier save carries over.
            objSecuritySetting.UserName = ""
            objSecuritySetting.PasswordAru = ""
            objSecuritySetting.ObscurelogonUsername = False
            objSecuritySetting.DisableBuiltInAccount = False
            objSecuritySetting.CtrlAltDel = 0
        End If

        ' cbEnableUAC follows chkEnableUAC's state through chkUnlockOption_CheckedChanged, so its
        ' selection is only stored while that checkbox is ticked.
        If cbEnableUAC.Enabled = True Then
            objSecuritySetting.EnableUAC = cbEnableUAC.SelectedValue.ToString()
        End If

        'Edit GUI end

    End Sub

    Private Sub ResetSysSecurity()
        Dim ojbSecuritySetting = SecurityValue

        ' The individual assignments below run after this group-wide call, so the values they set
        ' are the ones that remain.
        SetCheckbox.UncheckAllCheckbox(grpSysSecurity, False)

        ' The setting is read back from the combo rather than written directly, so the stored
        ' value matches whatever item the combo actually ended up selecting.
        cbDontShowTheUserName.SelectedValue = Language.GetText("idDisable")
        ojbSecuritySetting.DontDisplayLastUserName = CType(cbDontShowTheUserName.SelectedValue, Boolean)

        cbDisbaleCAD.SelectedValue = Language.GetText("idDisable")
        ojbSecuritySetting.DisableCAD = CType(cbDisbaleCAD.SelectedValue, Boolean)

        ' Checking these boxes fires their CheckedChanged handlers, which re-enable the matching
        ' numeric box and combo before their values are set.
        chkCADTimeout.Checked = True
        txtCAD.Value = Decimal.Zero
        chkEnableShutdownWithoutLogon.Checked = True
        cBEnableshutdownwithoutlogon.SelectedValue = 0
        ResetSHA()
        cBEnableshutdownallowedtoselecttooff.SelectedValue = Language.GetText("idDisable")
        ojbSecuritySetting.EnableShutdownAllowedtoselecttooff = CType(cBEnableshutdownallowedtoselecttooff.SelectedValue, Boolean)
        SetCheckbox.UncheckAllCheckbox(grpAutomaticLogon, False)

        ojbSecuritySetting.Domain = ""
        ojbSecuritySetting.UserName = ""
        ojbSecuritySetting.PasswordAru = ""
        ojbSecuritySetting.CtrlAltDel = 0

        ' Checking this fires chkUnlockOption_CheckedChanged, which enables cbEnableUAC and
        ' reapplies the panel rule before the selection is set.
        chkEnableUAC.Checked = True
        cbEnableUAC.SelectedValue = 0

    End Sub

    Private Sub chkAutoLogon_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAutoLogon.CheckedChanged
        txtPassword.Enabled = chkAutoLogon.Checked
        txtConfirmPassword.Enabled = chkAutoLogon.Checked
    End Sub

    Private Sub ckhEnableCbDontShowTheUserName_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckhEnableCbDontShowTheUserName.CheckedChanged
        cbDontShowTheUserName.Enabled = ckhEnableCbDontShowTheUserName.Checked
    End Sub

    Private Sub chkInfo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkDisableCAD.CheckedChanged
        cbDisbaleCAD.Enabled = chkDisableCAD.Checked
    End Sub

    Private Sub chkCAD_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCAD.CheckedChanged
        grpCAD.Enabled = chkCAD.Checked
    End Sub

    Private Sub chkCtrlAltDel_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCADTimeout.CheckedChanged
        txtCAD.Enabled = chkCADTimeout.Checked
    End Sub

    Private Sub chkRunInstallationDVD_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkRunInstallationDVD.CheckedChanged
        ' Unchecking first fires ckhEnableCbDontShowTheUserName_CheckedChanged, which disables the
        ' combo. The next two lines then fix both controls' Enabled state to the opposite of
        ' chkRunInstallationDVD.
        ckhEnableCbDontShowTheUserName.Checked = False
        ckhEnableCbDontShowTheUserName.Enabled = Not chkRunInstallationDVD.Checked
        cbDontShowTheUserName.Enabled = Not chkRunInstallationDVD.Checked
    End Sub

    Private Sub chkClearcache_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkEnableShutdownWithoutLogon.CheckedChanged
        cBEnableshutdownwithoutlogon.Enabled = chkEnableShutdownWithoutLogon.Checked
    End Sub

    Private Sub chkEnableautomaticlogon_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkEnableautomaticlogon.CheckedChanged
        ' Automatic logon and the logon security and options groups exclude each other. Only one
        ' side is ever editable at a time.
        grpAutomaticLogon.Enabled = chkEnableautomaticlogon.Checked
        grpLogonSecurity.Enabled = Not chkEnableautomaticlogon.Checked
        grpLogonOptions.Enabled = Not chkEnableautomaticlogon.Checked
    End Sub

    Private Sub chkshutdown_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkEnableShutdownAllowedToSelectTurnOff.CheckedChanged
        cBEnableshutdownallowedtoselecttooff.Enabled = chkEnableShutdownAllowedToSelectTurnOff.Checked
    End Sub

    Private Sub chkCtrlAltDel_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles chkCtrlAltDel.CheckedChanged
        txtCtrlAltDel.Enabled = chkCtrlAltDel.Checked
    End Sub

    Private Sub chkUnlockOption_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkEnableUAC.CheckedChanged
        cbEnableUAC.Enabled = chkEnableUAC.Checked
        ' When the checkbox is off, the panel is always editable. When it is on, the same index
        ' rule used for combo changes decides, so calling the handler directly with Nothing
        ' arguments keeps both paths consistent.
        If chkEnableUAC.Checked = False Then
            pnlUACOptions.Enabled = True
        Else
            cmbUnlockOption_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub cmbUnlockOption_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEnableUAC.SelectedIndexChanged
        ' Selecting the third entry (index 2) locks the UAC options panel. Any other index unlocks
        ' it.
        If cbEnableUAC.SelectedIndex = 2 Then
            pnlUACOptions.Enabled = False
        Else
            pnlUACOptions.Enabled = True
        End If
    End Sub

    Private Sub btnShowHidePass_Click(sender As System.Object, e As System.EventArgs) Handles btnShowHidePass.Click
        ' Each click flips between masked and plain display of the automatic-logon password.
        txtPasswordLogonOff.UseSystemPasswordChar = Not txtPasswordLogonOff.UseSystemPasswordChar
    End Sub

    Private Sub txtPasswordLogonOff_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPasswordLogonOff.TextChanged
        ' The show or hide button can only be used while the password box holds text.
        If txtPasswordLogonOff.Text.Length > 0 Then
            btnShowHidePass.Enabled = True
        Else
            btnShowHidePass.Enabled = False
        End If
    End Sub

    Private Sub lnkUserAccounts_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUserAccounts.LinkClicked
        Try
            ' The path is the system directory joined to a localized string. Any failure to start
            ' the process is reported in a message box instead of being thrown.
            Process.Start(Environment.SystemDirectory & Language.GetText(7915))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub lnkAppLocker_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAppLocker.LinkClicked
        Try
            Process.Start(Environment.SystemDirectory & Language.GetText(7932), Language.GetText(7897))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub lnkSecPol_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSecPol.LinkClicked
        Try
            ' Shell runs the localized command minimized with focus, and any launch error is shown
            ' to the user.
            Shell(Language.GetText(7878), AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ExpandableSplitter1_ExpandedChanged(sender As System.Object, e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles ExpandableSplitter1.ExpandedChanged
        ' The flag makes the DPI scaling happen only on the first expansion. Without it the height
        ' would be multiplied again every time the splitter opens; for example, a scale of 1.5
        ' turns 100 into 150, then 225.
        If ExpandableSplitter1.Expanded AndAlso Not bCheckSplitterSecurity Then
            ExpandableSplitter1.Height = CInt(DPI.GetDPIScale * ExpandableSplitter1.Height)
            bCheckSplitterSecurity = True
        End If
    End Sub

    Private Sub GetUAC()

        Dim objUAC = SecurityValue
        chkEnableADM.Checked = objUAC.EnableADM
        chkDisableInputDesktop.Checked = objUAC.DisableInputDesktop
        chkDetectApplication.Checked = objUAC.DetectApplication
        ' NumericUpDown.Value throws if the number lies outside the control's Minimum and Maximum.
        ' The exception is swallowed, so the control keeps its previous value.
        Try
            ON_adminapproval.Value = New Decimal(objUAC.ON_AdminApproval)
        Catch ex As Exception
        End Try
        chkOnlyElevateSigned.Checked = objUAC.OnlyElevateSigned
        chkOnlyElevateSecureLocations.Checked = objUAC.OnlyElevateSecureLocations
        chkVirtualizeWriteFailures.Checked = objUAC.VirtualizeWriteFailures
        chkAllowUIAccessPrompt.Checked = objUAC.AllowUIAccessPrompt

    End Sub

    Private Sub SetUAC()

        Dim objUAC = SecurityValue
        objUAC.EnableADM = chkEnableADM.Checked
        objUAC.DisableInputDesktop = chkDisableInputDesktop.Checked
        objUAC.DetectApplication = chkDetectApplication.Checked
        '-----------------'
        If chkAdminApproval.Checked Then
            objUAC.ON_AdminApproval = Convert.ToInt32(ON_adminapproval.Value)
        End If
        '-----------------'
        objUAC.OnlyElevateSigned = chkOnlyElevateSigned.Checked
        objUAC.OnlyElevateSecureLocations = chkOnlyElevateSecureLocations.Checked
        objUAC.VirtualizeWriteFailures = chkVirtualizeWriteFailures.Checked
        objUAC.AllowUIAccessPrompt = chkAllowUIAccessPrompt.Checked

    End Sub

    Private Sub ResetUAC()
        SetCheckbox.UncheckAllCheckbox(grpUserAccountControl, False)

        ' This runs after the group-wide call, so admin approval ends up ticked with a value of 10
        ' regardless of what that call did.
        chkAdminApproval.Checked = True
        ON_adminapproval.Value = 10
    End Sub
End Class
