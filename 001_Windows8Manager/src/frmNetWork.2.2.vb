' Loads the form's network settings from the shared nasSetting object and the profile's service
' mode into its controls, and the Save methods copy the controls back into that same object.
' Several values have a companion checkbox or radio button: a CheckedChanged handler enables the
' input only while the companion is checked, and on save an unchecked companion leaves the stored
' value as it was. Each Uncheck method clears one group box and puts default values into the
' inputs. The preset radio buttons only change controls, so nothing is stored until a Save method
' runs.
Imports System.ServiceProcess
Imports CheckBoxComboBox
Imports Microsoft.Win32
Imports W8MPCL
Partial Public Class frmNetWork
    Inherits Form

#Region "LoadData"

    ''' <summary>
    ''' Runs on form Load and fills the groups in a fixed order: service mode and TCP options, then
    ''' tuning, then quick access, then the context menu.
    ''' </summary>
    Private Sub LoadData(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadServices()
        LoadTuningData()
        LoadQuickAccessData()
        LoadContextMenu()
    End Sub

#Region "LoadServices"
    ''' <summary>
    ''' Checks the radio button in gbService whose Tag equals the stored ServiceMode, ignoring case.
    ''' If no Tag matches, the radio buttons keep their designer state.
    ''' </summary>
    Private Sub LoadServices()
        Dim strServiceSet As String

        strServiceSet = AppSetting.ProfileSetting.ServiceMode

        ' The loop stops at the first match, so if two radio buttons share a Tag, only the first
        ' one in the Controls order is checked.
        For Each ctlService As Control In gbService.Controls
            If TypeOf ctlService Is RadioButton Then
                Dim rdostandardService As RadioButton = CType(ctlService, RadioButton)
                If rdostandardService.Tag.ToString.ToLower = strServiceSet.ToLower Then
                    rdostandardService.Checked = True
                    Exit For
                End If
            End If
        Next

        With nasSetting
            ' NumericUpDown.Value throws if the number is outside Minimum..Maximum. The empty
            ' Catch leaves the control at its designer value in that case, and the other values
            ' still load.
            Try
                nudTCPWindowSize.Value = .TCPWindowSize
            Catch
            End Try
            Try
                nudMaximumTranmissionUnit.Value = .MaximumTransmissionUnit
            Catch
            End Try
            Try
                nudMaximumSynRetransmissions.Value = .MaximumSynRetransmissions
            Catch
            End Try
            cbxAutoTuning.Checked = .AutoTuning
            cbxCompoundTCP.Checked = .CTCP
            cbxECN.Checked = .ECNCapability
            cbxRSS2.Checked = .RSS
            ' -1 means no rate limiting, and SaveOption writes -1 back when rdoNoRateLimiting is
            ' checked. For example, a stored 10 checks rdoRateLimiting and shows 10.
            If .MaxConnectionsPer100MS = -1 Then
                rdoNoRateLimiting.Checked = True
            Else
                rdoRateLimiting.Checked = True
                Try
                    nudMaxConnectionsPer100MS.Value = .MaxConnectionsPer100MS
                Catch ex As Exception

                End Try
            End If
            ' The value is loaded whether or not rate limiting is on. Its companion checkbox
            ' cbxWhenRateLimitingEnabled is not set here.
            Try
                nudWhenRateLimitingEnabled.Value = .WhenRateLimitingEnabled
            Catch ex As Exception
            End Try
            cbxNonSackRTTResiliency.Checked = .NonSackRTTResiliency
            cbxTCPTimestamp.Checked = .TcpTimestamp

        End With
    End Sub
#End Region

#Region "btnDefault_Click"

    ''' <summary>
    ''' Handles clicks on all six preset radio buttons and reads whichever one is checked. Optimal,
    ''' Aggressive and Extreme put 1500 in nudTCPWindowSize, while Safe, Safer and Safest put 576.
    ''' Every preset puts 64 in nudMaximumTranmissionUnit. After any preset, AutoTuning, ECN and
    ''' RSS2 are checked.
    ''' </summary>
    Private Sub btnDefault_Click(sender As Object, e As EventArgs) Handles rdoOptimalSetting.Click, rdoAggressiveSetting.Click, rdoExtremeSetting.Click, rdoSafeSetting.Click, rdoSafestSetting.Click, rdoSaferSetting.Click
        If rdoOptimalSetting.Checked Then
            nudTCPWindowSize.Value = 1500
            nudMaximumTranmissionUnit.Value = 64
        ElseIf rdoAggressiveSetting.Checked Then
            nudTCPWindowSize.Value = 1500
            nudMaximumTranmissionUnit.Value = 64
        ElseIf rdoExtremeSetting.Checked Then
            nudTCPWindowSize.Value = 1500
            nudMaximumTranmissionUnit.Value = 64
        ElseIf rdoSafeSetting.Checked Then
            nudTCPWindowSize.Value = 576
            nudMaximumTranmissionUnit.Value = 64
        ElseIf rdoSaferSetting.Checked Then
            nudTCPWindowSize.Value = 576
            nudMaximumTranmissionUnit.Value = 64
        ElseIf rdoSafestSetting.Checked Then
            nudTCPWindowSize.Value = 576
            nudMaximumTranmissionUnit.Value = 64

        End If
        cbxAutoTuning.Checked = True
        cbxECN.Checked = True
        cbxRSS2.Checked = True
    End Sub
#End Region

#Region "GetSelectedService"
    ''' <summary>
    ''' Returns the Tag of the first checked radio button in gbService, or "" when none is checked.
    ''' SaveOption stores this as ServiceMode, which LoadServices reads back on the next load.
    ''' </summary>
    Private Function GetSelectedService() As String
        For Each ctlService As Control In gbService.Controls
            If TypeOf ctlService Is RadioButton Then
                Dim rdostandardService As RadioButton = CType(ctlService, RadioButton)
                If rdostandardService.Checked Then
                    Return CStr(rdostandardService.Tag)
                End If
            End If
        Next
        Return ""
    End Function

#End Region

#Region "rdoLimitConnections_CheckedChanged"
    ''' <summary>
    ''' CheckedChanged fires both when the button is checked and when it is unchecked. Selecting
    ''' rdoNoRateLimiting clears this button, so the input is disabled as well.
    ''' </summary>
    Private Sub rdoLimitConnections_CheckedChanged(sender As Object, e As EventArgs) Handles rdoRateLimiting.CheckedChanged
        nudMaxConnectionsPer100MS.Enabled = rdoRateLimiting.Checked
    End Sub
#End Region

#Region "SaveData"
    ''' <summary>
    ''' Copies the TCP option controls into nasSetting. Rate limiting uses -1 for off, the same
    ''' value LoadServices checks.
    ''' </summary>
    Private Sub SaveOption()

        With nasSetting
            .TCPWindowSize = nudTCPWindowSize.Value
            .MaximumTransmissionUnit = nudMaximumTranmissionUnit.Value
            .MaximumSynRetransmissions = nudMaximumSynRetransmissions.Value
            .AutoTuning = cbxAutoTuning.Checked
            .CTCP = cbxCompoundTCP.Checked
            .ECNCapability = cbxECN.Checked
            .RSS = cbxRSS2.Checked

            If rdoNoRateLimiting.Checked Then
                .MaxConnectionsPer100MS = -1
            Else
                .MaxConnectionsPer100MS = nudMaxConnectionsPer100MS.Value
            End If
            ' If the checkbox is unchecked, the stored WhenRateLimitingEnabled keeps its previous
            ' value instead of being overwritten.
            If cbxWhenRateLimitingEnabled.Checked Then
                .WhenRateLimitingEnabled = nudWhenRateLimitingEnabled.Value
            End If
            .NonSackRTTResiliency = cbxNonSackRTTResiliency.Checked
            .TcpTimestamp = cbxTCPTimestamp.Checked
        End With
        AppSetting.ProfileSetting.ServiceMode = GetSelectedService()

    End Sub

#End Region

#Region "UncheckAllServices"
    ''' <summary>
    ''' Clears the checkboxes in gbNetworkSetting, then puts in defaults: window size 1500,
    ''' transmission unit 32, SYN retransmissions 0, rate limiting on at 10, and the rate-limiting
    ''' value 20. Setting the radio button and the checkbox fires their CheckedChanged handlers,
    ''' which enable the matching inputs. These numbers must lie within each control's
    ''' Minimum..Maximum, because no Try catches an out-of-range assignment here.
    ''' </summary>
    Private Sub UncheckAllServices()
        W8MPCL.SetCheckbox.UncheckAllCheckbox(gbNetworkSetting, False)
        nudTCPWindowSize.Value = 1500
        nudMaximumTranmissionUnit.Value = 32
        nudMaximumSynRetransmissions.Value = 0
        rdoRateLimiting.Checked = True
        nudMaxConnectionsPer100MS.Value = 10
        cbxWhenRateLimitingEnabled.Checked = True
        nudWhenRateLimitingEnabled.Value = 20
    End Sub
#End Region




#End Region

#Region "LoadingData"
    ''' <summary>
    ''' Adjusts the startup list's column widths for DPI, copies the five quick-access service flags
    ''' into their checkboxes, and then loads the startup programs list.
    ''' </summary>
    Private Sub LoadQuickAccessData()
        W8MPCL.DPI.SetListViewColumnWidth(lvStartupPrograms)
        With nasSetting
            cbxStandardService.Checked = .StandardService
            cbxAggressiveService.Checked = .AggressiveService
            cbxExtremeService.Checked = .ExtremeService
            cbxHomeServerService.Checked = .HomeServerService
            cbxGamingService.Checked = .GamingService
        End With
        LoadStartupPrograms()

    End Sub

    ''' <summary>
    ''' Mirror of LoadQuickAccessData for the five service flags. It does not touch the startup
    ''' programs list.
    ''' </summary>
    Private Sub SaveQuickAccessData()
        With nasSetting
            .StandardService = cbxStandardService.Checked
            .AggressiveService = cbxAggressiveService.Checked
            .ExtremeService = cbxExtremeService.Checked
            .HomeServerService = cbxHomeServerService.Checked
            .GamingService = cbxGamingService.Checked

        End With

    End Sub

    ''' <summary>
    ''' Clears every checkbox in gbQuickAccessService. Nothing is written to nasSetting until
    ''' SaveQuickAccessData runs.
    ''' </summary>
    Private Sub UncheckAllCheckBox()
        W8MPCL.SetCheckbox.UncheckAllCheckbox(gbQuickAccessService, False)
    End Sub

    ''' <summary>
    ''' Copies the tuning flags, the firewall port range and SynAttackProtect from nasSetting into
    ''' the tuning controls.
    ''' </summary>
    Private Sub LoadTuningData()

        With nasSetting
            cbxTCP1Default.Checked = .TCP1323Opts
            cbxSackOpts.Checked = .SackOpts
            cbxTCPMaxDupAcks.Checked = .TcpMaxDupAcks
            cbxMaxSyncRetransmissions.Checked = .MaxSynRetransmissions
            cbxTCPAckFrequency.Checked = .TcpAckFrequency
            cbxTCPNoDelay.Checked = .TCPNoDelay
            cbxDefaultTTL.Checked = .DefaultTTL

            ' Each combo gets its own copy of the same 19 port strings, so the start and end of
            ' the range choose from identical values. Any exception while filling the combo or
            ' matching its value is swallowed, and loading goes on with the next control.
            Try
                Dim lstPort As New ArrayList
                lstPort.Add("47358")
                lstPort.Add("47377")
                lstPort.Add("47410")
                lstPort.Add("47447")
                lstPort.Add("47486")
                lstPort.Add("47525")
                lstPort.Add("47566")
                lstPort.Add("47599")
                lstPort.Add("47636")
                lstPort.Add("47673")
                lstPort.Add("47710")
                lstPort.Add("47747")
                lstPort.Add("47786")
                lstPort.Add("47825")
                lstPort.Add("47864")
                lstPort.Add("47897")
                lstPort.Add("47934")
                lstPort.Add("47971")
                lstPort.Add("48008")
                W8MPCL.ComboBoxSetting.AddDataToComboBox(cmbWindowsFirewallPortStart, lstPort)
                ' The stored port is turned into a string so it can be compared with the string
                ' entries added to the combo.
                Dim strPort As String = CStr(.WindowsFirewallPortStart)
                W8MPCL.ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(cmbWindowsFirewallPortStart, True, False, strPort, "")
            Catch ex As Exception

            End Try
            Try
                Dim lstPort As New ArrayList
                lstPort.Add("47358")
                lstPort.Add("47377")
                lstPort.Add("47410")
                lstPort.Add("47447")
                lstPort.Add("47486")
                lstPort.Add("47525")
                lstPort.Add("47566")
                lstPort.Add("47599")
                lstPort.Add("47636")
                lstPort.Add("47673")
                lstPort.Add("47710")
                lstPort.Add("47747")
                lstPort.Add("47786")
                lstPort.Add("47825")
                lstPort.Add("47864")
                lstPort.Add("47897")
                lstPort.Add("47934")
                lstPort.Add("47971")
                lstPort.Add("48008")
                W8MPCL.ComboBoxSetting.AddDataToComboBox(cmbWindowsFirewallPortEnd, lstPort)
                Dim strPort As String = CStr(.WindowsFirewallPortEnd)
                W8MPCL.ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(cmbWindowsFirewallPortEnd, True, False, strPort, "")
            Catch ex As Exception

            End Try

            ' The empty Catch leaves the control at its designer value when the stored number is
            ' outside the control's range.
            Try
                nudSynAttackProtect.Value = .SynAttackProtect
            Catch ex As Exception
            End Try
            cbxEnableICMPRedirect.Checked = .EnableICMPRedirect
            cbxEnableDeadGWDetect.Checked = .EnableDeadGWDetect
            cbxEnablePMTUDiscovery.Checked = .EnablePMTUDiscovery

        End With
    End Sub

    ''' <summary>
    ''' Writes the tuning controls back to nasSetting. The firewall ports and SynAttackProtect are
    ''' written only while their companion checkbox is checked, so an unchecked box keeps the old
    ''' stored value.
    ''' </summary>
    Private Sub SaveTuningData()
        With nasSetting
            .TCP1323Opts = cbxTCP1Default.Checked
            .SackOpts = cbxSackOpts.Checked
            .TcpMaxDupAcks = cbxTCPMaxDupAcks.Checked
            .MaxSynRetransmissions = cbxMaxSyncRetransmissions.Checked
            .TcpAckFrequency = cbxTCPAckFrequency.Checked
            .TCPNoDelay = cbxTCPNoDelay.Checked
            .DefaultTTL = cbxDefaultTTL.Checked
            ' SelectedValue is whatever the combo holds for the chosen entry, and it is assigned
            ' to the setting unchanged.
            If cbxWindowsFirewallPortStart.Checked Then .WindowsFirewallPortStart = cmbWindowsFirewallPortStart.SelectedValue
            If cbxWindowsFirewallPortEnd.Checked Then .WindowsFirewallPortEnd = cmbWindowsFirewallPortEnd.SelectedValue
            If cbxSynAttackProtect.Checked Then .SynAttackProtect = nudSynAttackProtect.Value
            .EnableICMPRedirect = cbxEnableICMPRedirect.Checked
            .EnableDeadGWDetect = cbxEnableDeadGWDetect.Checked
            .EnablePMTUDiscovery = cbxEnablePMTUDiscovery.Checked

        End With

    End Sub

    ''' <summary>
    ''' Clears gbTuning, then turns the port and SYN options back on. Both combos are set to
    ''' "47358", the first list entry, so after a reset the start and end ports are the same.
    ''' SynAttackProtect is set to 7.
    ''' </summary>
    Private Sub UncheckTuning()
        W8MPCL.SetCheckbox.UncheckAllCheckbox(gbTuning, False)
        ' Checking the box first fires its CheckedChanged handler, which enables the combo before
        ' its value is set.
        cbxWindowsFirewallPortStart.Checked = True
        cmbWindowsFirewallPortStart.SelectedValue = "47358"
        cbxWindowsFirewallPortEnd.Checked = True
        cmbWindowsFirewallPortEnd.SelectedValue = "47358"
        nudSynAttackProtect.Value = 7
        cbxSynAttackProtect.Checked = True
    End Sub

    ''' <summary>
    ''' This handler and the three below each tie one input's Enabled state to its companion
    ''' checkbox, both at load time and on every user toggle.
    ''' </summary>
    Private Sub cbxWindowsFirewallPortStart_CheckedChanged(sender As Object, e As EventArgs) Handles cbxWindowsFirewallPortStart.CheckedChanged
        cmbWindowsFirewallPortStart.Enabled = cbxWindowsFirewallPortStart.Checked
    End Sub

    Private Sub cbxWindowsFirewallPortEnd_CheckedChanged(sender As Object, e As EventArgs) Handles cbxWindowsFirewallPortEnd.CheckedChanged
        cmbWindowsFirewallPortEnd.Enabled = cbxWindowsFirewallPortEnd.Checked
    End Sub

    Private Sub cbxWhenRateLimitingEnabled_CheckedChanged(sender As Object, e As EventArgs) Handles cbxWhenRateLimitingEnabled.CheckedChanged
        nudWhenRateLimitingEnabled.Enabled = cbxWhenRateLimitingEnabled.Checked
    End Sub

    Private Sub cbxSynAttackProtect_CheckedChanged(sender As Object, e As EventArgs) Handles cbxSynAttackProtect.CheckedChanged
        nudSynAttackProtect.Enabled = cbxSynAttackProtect.Checked
    End Sub

#End Region

End Class
