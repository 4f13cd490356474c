' Copies settings between _config and the form's checkboxes, combo boxes, numeric box and slider,
' and fills a list view with the machine's network adapters read through WMI. Each Load routine
' writes _config values into controls, and the matching Save routine copies them back.
' CheckedChanged handlers enable each combo or numeric box only while its checkbox is ticked, and
' the Reset routines rely on those handlers by ticking boxes after clearing them. In the adapter
' list, the uninstall and folder buttons work only on rows from the configuration query, and
' UpdateItemButtons enforces this on every selection change.
Imports W8MPCL
Imports System.Management
Imports System.IO

Partial Public Class frmNetwork
    Inherits Form

#Region "csv"

    ''' <summary>
    ''' Each combo block has its own Try, so a failure while filling or matching one combo leaves
    ''' the other combo, the numeric box and the last three checkboxes still loaded.
    ''' </summary>
    Private Sub LoadTimeoutsTab()
        With _config
            CheckBoxPriority.Checked = .MachineFlagFifth
            CheckBoxFirewall.Checked = .MachineFlagSixth
            CheckBoxCompression.Checked = .UserFlagSetting
            CheckBoxLogging.Checked = .UserFlagSecond
            CheckBoxSecure.Checked = .MachineFlagSeventh
            CheckBoxWakeOnLan.Checked = .MachineFlagEighth
            CheckBoxBroadcast.Checked = .MachineFlagNinth

            Try
                Dim elements As New ArrayList
                elements.Add("Dword")
                elements.Add("QWORD")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                ' Both combos get the same twenty-entry list, with "Dword" and "QWORD" first, so
                ' the stored code must match one of these entries to be selected.
                ComboBoxSetting.AddDataToComboBox(ComboBoxInterface, elements)
                ' The stored code is turned into a string with CStr before matching, because the
                ' combo is searched by value member or display member text.
                Dim str_comboSetMTU As String = CStr(.MachineCodeSetting)
                ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(ComboBoxInterface, True, False, str_comboSetMTU, "")
            Catch ex As Exception
            End Try

            Try
                Dim elements As New ArrayList
                elements.Add("Dword")
                elements.Add("QWORD")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                elements.Add("")
                ComboBoxSetting.AddDataToComboBox(ComboBoxAdapter, elements)
                Dim str_comboSetTTL As String = CStr(.MachineCodeAltSetting)
                ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(ComboBoxAdapter, True, False, str_comboSetTTL, "")
            Catch ex As Exception
            End Try

            Try
                ' A NumericUpDown throws when Value falls outside its Minimum to Maximum range;
                ' the exception is swallowed, so an out-of-range stored day count leaves the
                ' control at its previous value.
                NumericUpDownTimeout.Value = .RetentionDays
            Catch ex As Exception

            End Try

            CheckBoxShowNotifications.Checked = .ShouldUseX64Key
            CheckBoxAutoConnect.Checked = .StartupEntryEnabled
            CheckBoxMetered.Checked = .RegistryKeyProtected

        End With

    End Sub

    ''' <summary>
    ''' Writes the controls back into _config; the checkbox values are always written, but the two
    ''' combo codes and the day count are written only under the conditions below, otherwise _config
    ''' keeps its earlier values.
    ''' </summary>
    Private Sub SaveTimeoutsTab()
        With _config
            .MachineFlagFifth = CheckBoxPriority.Checked
            .MachineFlagSixth = CheckBoxFirewall.Checked
            .UserFlagSetting = CheckBoxCompression.Checked
            .UserFlagSecond = CheckBoxLogging.Checked
            .MachineFlagSeventh = CheckBoxSecure.Checked
            .MachineFlagEighth = CheckBoxWakeOnLan.Checked
            .MachineFlagNinth = CheckBoxBroadcast.Checked

            ' The tests here read the checkboxes' Enabled property, not Checked, so the combo
            ' values are stored whenever those checkboxes can be used.
            If CheckBoxEnableProxy.Enabled = True Then .MachineCodeSetting = ComboBoxInterface.SelectedValue
            If CheckBoxEnableDhcp.Enabled = True Then .MachineCodeAltSetting = ComboBoxAdapter.SelectedValue
            ' The day count is stored only when CheckBoxAutoReconnect is ticked, the same box that
            ' enables NumericUpDownTimeout in OnNumericToggled.
            If CheckBoxAutoReconnect.Checked = True Then .RetentionDays = NumericUpDownTimeout.Value

            .ShouldUseX64Key = CheckBoxShowNotifications.Checked
            .StartupEntryEnabled = CheckBoxAutoConnect.Checked
            .RegistryKeyProtected = CheckBoxMetered.Checked
        End With
    End Sub

#End Region

#Region "check"

    ''' <summary>
    ''' Everything on TabPanelFourth is unchecked first, and then chosen boxes are ticked again;
    ''' ticking them raises CheckedChanged, which re-enables each combo and the numeric box before
    ''' its default is set.
    ''' </summary>
    Private Sub ResetTimeoutsTab()
        SetCheckbox.UncheckAllCheckbox(TabPanelFourth, False)
        CheckBoxEnableProxy.Checked = True
        ComboBoxInterface.SelectedValue = "QWORD"
        CheckBoxEnableDhcp.Checked = True
        ComboBoxAdapter.SelectedValue = "QWORD"
        NumericUpDownTimeout.Value = 7
        CheckBoxAutoReconnect.Checked = True
    End Sub

    ''' <summary>
    ''' The next four handlers each tie one control's Enabled state to one checkbox, so the control
    ''' can only be edited while its box is ticked.
    ''' </summary>
    Private Sub OnFirstComboToggled(sender As Object, e As EventArgs) Handles CheckBoxEnableProxy.CheckedChanged
        ComboBoxInterface.Enabled = CheckBoxEnableProxy.Checked
    End Sub

    Private Sub OnSecondComboToggled(sender As Object, e As EventArgs) Handles CheckBoxEnableDhcp.CheckedChanged
        ComboBoxAdapter.Enabled = CheckBoxEnableDhcp.Checked
    End Sub

    Private Sub OnThirdControlToggled(sender As Object, e As EventArgs) Handles CheckBoxCustomValue.CheckedChanged
        NumericUpDownMaxConnections.Enabled = CheckBoxCustomValue.Checked
    End Sub

    Private Sub OnNumericToggled(sender As Object, e As EventArgs) Handles CheckBoxAutoReconnect.CheckedChanged
        NumericUpDownTimeout.Enabled = CheckBoxAutoReconnect.Checked
    End Sub

#End Region

#Region "IPv4Listview"

    Private Sub LoadNetworkSecurityTab()
        DPI.SetListViewColumnWidth(ListViewNetworks)

        With _config
            CheckBoxCache.Checked = .MachineFlagTenth
            CheckBoxVerbose.Checked = .ListTCPIPv4Running
            CheckBoxUseSsl.Checked = .ListTCPIPv4Inactive
            CheckBoxKeepAlive.Checked = .ListUdpIpv4Startup
            CheckBoxRetry.Checked = .ListUdpIpv4Running
        End With

        ' The list is filled after the checkboxes are loaded, and filling it ends by resetting the
        ' item buttons.
        PopulateNetworkList()
    End Sub

    Private Sub SaveNetworkSecurityTab()
        With _config
            .MachineFlagTenth = CheckBoxCache.Checked
            .ListTCPIPv4Running = CheckBoxVerbose.Checked
            .ListTCPIPv4Inactive = CheckBoxUseSsl.Checked
            .ListUdpIpv4Startup = CheckBoxKeepAlive.Checked
            .ListUdpIpv4Running = CheckBoxRetry.Checked
        End With
    End Sub

    Private Sub ResetNetworkSecurityTab()
        SetCheckbox.UncheckAllCheckbox(GroupBoxPorts, False)
    End Sub

#End Region

#Region "IPv4Listview Code"

    ''' <summary>
    ''' Adds rows without clearing, so calling it twice duplicates every row; OnRefreshClick clears
    ''' the list first for that reason.
    ''' </summary>
    Private Sub PopulateNetworkList()
        Dim arr(3) As String
        Dim LvItem As ListViewItem


        Try
            ' First pass: one row per adapter, with image 0 and Tag "Startup"; these rows never
            ' enable the item buttons.
            Dim objWMIService As New System.Management.ManagementObjectSearcher("select * from win32_networkadapter")
            For Each objItem As Object In objWMIService.Get()
                ' ToString on a missing property throws, which ends both passes through the Catch
                ' below.
                arr(0) = objItem("Name").ToString
                arr(1) = "Startup"
                arr(2) = objItem("Caption").ToString
                arr(3) = objItem("Description").ToString
                LvItem = New ListViewItem(arr)
                LvItem.ImageIndex = 0
                LvItem.Tag = "Startup"
                ListViewNetworks.Items.Add(LvItem)
            Next

            ' Second pass: one row per adapter configuration, with image 1 and Tag "Running";
            ' column 0 holds the Caption here, while the first pass puts the Name there.
            Dim objWMIService1 As New System.Management.ManagementObjectSearcher("select * from Win32_NetworkAdapterConfiguration ")
            For Each objItem As Object In objWMIService1.Get()
                arr(0) = objItem("Caption").ToString
                arr(1) = "Running"
                arr(2) = objItem("Caption").ToString
                arr(3) = objItem("Description").ToString
                LvItem = New ListViewItem(arr)
                LvItem.ImageIndex = 1
                LvItem.Tag = "Running"
                ListViewNetworks.Items.Add(LvItem)
            Next

        Catch ex As Exception
            ' Without WMI, or when a query fails, the list keeps the rows read so far and the
            ' rest of the form still loads.
        End Try

        ' Called with Nothing arguments so the buttons are disabled after a reload, since nothing
        ' is selected yet.
        UpdateItemButtons(Nothing, Nothing)
    End Sub

    Private Sub OnRefreshClick(sender As Object, e As EventArgs) Handles ButtonItemApply.Click
        ListViewNetworks.Items.Clear()
        PopulateNetworkList()
    End Sub

    Private Sub OnOpenFolderClick(sender As Object, e As EventArgs) Handles ButtonItemRefresh.Click
        Try
            ' Column 2 holds the Caption; with no selection, SelectedItems(0) throws and the empty
            ' Catch ignores the click.
            Dim NetworkAdapterConfigurationLongName As String = ListViewNetworks.SelectedItems(0).SubItems(2).Text
            ' Text exactly three characters long opens Explorer with an empty argument; any other
            ' text opens the parent directory of that text, and Directory.GetParent throws on text
            ' it cannot treat as a path.
            If NetworkAdapterConfigurationLongName.Length <> 3 Then
                System.Diagnostics.Process.Start("explorer.exe", Directory.GetParent(NetworkAdapterConfigurationLongName).ToString)
            Else
                System.Diagnostics.Process.Start("explorer.exe", "")
            End If
        Catch

        End Try
    End Sub

    Private Sub OnRemoveClick(sender As Object, e As EventArgs) Handles ButtonItemReset.Click
        Dim objWMIService As New ManagementClass("win32_networkadapter")
        Try
            ' Every adapter whose caption matches the selected row is uninstalled, not just the
            ' first one. Any exception, including having no selection, ends the loop and is shown.
            Dim selectedCaption As String = ListViewNetworks.SelectedItems(0).SubItems(2).Text.ToUpper
            For Each objItem As Object In objWMIService.GetInstances
                If objItem("Caption").ToString.ToUpper = selectedCaption Then
                    Dim objOutParams As ManagementBaseObject = objItem.InvokeMethod("Uninstall", Nothing, Nothing)
                    ' The WMI return value is narrowed with Convert.ToInt16, which throws
                    ' OverflowException beyond Int16 range; that exception is then shown by the
                    ' Catch below.
                    Dim mennage As String = DescribeStatusCode(Convert.ToInt16(objOutParams.Properties("returnvalue").Value))
                    ' Only a return code of 0 maps to "Set", so only then is the selected row
                    ' removed; every other code shows its text in a message box.
                    If mennage = "Set" Then
                        ListViewMoveToNext.DeleteMoveToNext(ListViewNetworks)
                    Else
                        MessageBox.Show(mennage)
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Maps an Uninstall return code to a message, for example 2 gives the access-denied text,
    ''' while a code not listed, such as 5, falls through to an empty string.
    ''' </summary>
    Private Function DescribeStatusCode(ByVal ReturnCode As Integer) As String
        Select Case ReturnCode
            Case 0
                Return ("Set")
            Case 2
                Return ("Access denied This value is returned if  the administrative privileges to perform this operation are not configured on the user account.")
            Case 8
                Return ("Unknown failure This value is returned for unknown errors during the processing of the device.")
            Case 9
                Return ("Invalid parameter This value is returned if an invalid parameter was passed with the request.")
            Case 10
                Return ("Can be called only for the current hardware profile This value is returned if the device is not in the current hardware profile.")
            Case 21
                Return ("The system failed to convert an address This value is returned because the system failed to convert the virtual address specified by the device response to a physical address.")
            Case 22
                Return ("Cannot find the INF file This value is returned because the system could not find the device's INF file.")
            Case 23
                Return ("The INF file is corrupted This value is returned because the setup process failed to configure the driver registry values.")
            Case 24
                Return ("Driver service creation failure This value is returned because the device's driver may not be installed properly.")
            Case 25
                Return ("Removal is not supported. This value is returned in the Control Panel when the user attempts to remove the baseboard adapter or other devices that have no associated driver to uninstall.")
        End Select
        Return ""
    End Function

    Private Sub UpdateItemButtons(sender As Object, e As EventArgs) Handles ListViewNetworks.SelectedIndexChanged
        ' AndAlso keeps SelectedItems(0) from being read when nothing is selected, so both buttons
        ' are disabled for an empty selection or a "Startup" row.
        If ListViewNetworks.SelectedItems.Count > 0 AndAlso ListViewNetworks.SelectedItems(0).Tag = "Running" Then
            ButtonItemReset.Enabled = True
            ButtonItemRefresh.Enabled = True
        Else
            ButtonItemReset.Enabled = False
            ButtonItemRefresh.Enabled = False
        End If
    End Sub

    Private Sub OnColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListViewNetworks.ColumnClick
        clsListViewItemSorter.sortListView(ListViewNetworks, e)
    End Sub


#End Region

#Region "system general"

    Private Sub LoadGeneralSettings()
        Dim v As Integer
        With _config
            AutomaticCheckBox.Checked = .NetworkAutomatic
            Try
                Dim elements As New ArrayList
                elements.Add("Windows XP Cable")
                elements.Add("3G ADSL Lines")
                elements.Add("4G ADSL Lines")
                ComboBoxSetting.AddDataToComboBox(ComboBoxDnsMode, elements)

                ' DnsMode is stored in an Integer and matched through its string form, for example
                ' 1 becomes "1", against the three-entry list.
                v = .DnsMode
                ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(ComboBoxDnsMode, True, False, v.ToString, "")
            Catch ex As Exception
            End Try
            LevelSlider.Value = CInt(.Ipv6Level)
            ' Calls the slider's change handler directly with Nothing arguments, so whatever it
            ' updates is based on the level just loaded.
            SliderCheckChanged(Nothing, Nothing)
        End With
    End Sub

#End Region


End Class
