Imports Microsoft.Win32
Imports Windows8Manager

''' <summary>The Network screen (frmNetwork), opened as frmMain's OpenNetwork opens it.</summary>
Public Class NetworkTests
    Implements IDisposable

    ' The keys whose values the screen writes; each test puts them back as they were.
    Private Shared ReadOnly Keys As (Root As RegistryKey, Path As String)() = {
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\Tcpip\Parameters"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\NetBT\Parameters"),
        (Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Multimedia\SystemProfile"),
        (Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\Psched"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\LanmanServer\Parameters"),
        (Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows NT\Terminal Services"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Terminal Server"),
        (Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\HomeGroup"),
        (Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\NetworkConnectivityStatusIndicator"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\W32Time\TimeProviders\NtpClient"),
        (Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\CredUI"),
        (Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Lsa"),
        (Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\Skydrive"),
        (Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Network"),
        (Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"),
        (Registry.CurrentUser, "Software\Microsoft\Windows Live\Messenger"),
        (Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"),
        (Registry.CurrentUser, "Software\Windows8Manager")}
    Private Const TcpipKey As String = "SYSTEM\CurrentControlSet\Services\Tcpip\Parameters"
    Private Const SkydriveKey As String = "SOFTWARE\Policies\Microsoft\Windows\Skydrive"

    Private ReadOnly _saved As New List(Of (Root As RegistryKey, Path As String, Values As Dictionary(Of String, Object)))

    Public Sub New()
        For Each k In Keys
            Dim values As New Dictionary(Of String, Object)
            Using key = k.Root.OpenSubKey(k.Path)
                If key IsNot Nothing Then
                    For Each name In key.GetValueNames()
                        values(name) = key.GetValue(name)
                    Next
                End If
            End Using
            _saved.Add((k.Root, k.Path, values))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each k In _saved
            Using key = k.Root.CreateSubKey(k.Path)
                For Each name In key.GetValueNames()
                    If Not k.Values.ContainsKey(name) Then key.DeleteValue(name)
                Next
                For Each pair In k.Values
                    key.SetValue(pair.Key, pair.Value)
                Next
            End Using
        Next
    End Sub

    Private Shared Function Value(root As RegistryKey, path As String, name As String) As Object
        Using key = root.OpenSubKey(path)
            Return key?.GetValue(name)
        End Using
    End Function

    Private Shared Function Open() As frmNetwork
        Dim form As New frmNetwork
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Clicks Apply and answers the notification; returns the boxes' texts.</summary>
    Private Shared Function Apply(form As frmNetwork) As List(Of String)
        Return AnswerMessageBoxes(Sub() form.ButtonAction2.PerformClick(), DialogResult.OK)
    End Function

    <Fact>
    Public Sub LoadFillsTheFourTabsFromTheRegistry()
        Registry.LocalMachine.CreateSubKey(TcpipKey).SetValue("MTU", 1400, RegistryValueKind.DWord)
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Multimedia\SystemProfile").SetValue("NetworkThrottlingIndex", -1, RegistryValueKind.DWord)
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced").SetValue("NoNetCrawling", 1, RegistryValueKind.DWord)
        Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\Lsa").SetValue("RestrictAnonymous", 1, RegistryValueKind.DWord)
        Registry.LocalMachine.CreateSubKey(SkydriveKey).SetValue("DisableFileSync", 1, RegistryValueKind.DWord)
        App.AppSettings.PathSettings.A_Network_Profile = "DNSCACHECONTEXTSIZE"
        Dim form = Open()
        Try
            ' BSD socket buffer
            Assert.Equal(1400D, form.NumericUpDownBufferSize.Value)
            Assert.True(form.RadioButtonStatic.Checked)
            Assert.False(form.NumericUpDownLimit.Enabled)
            Assert.True(form.RadioPresetE.Checked)
            Assert.NotNull(form.TabItemNetwork.Image)
            ' Cookies and Timeouts
            Assert.True(form.CheckBoxLogging.Checked)
            Assert.Equal(20, form.ComboBoxInterface.Items.Count)
            Assert.Equal(7D, form.NumericUpDownTimeout.Value)
            ' Network and security: the list's icons are in, the list itself needs WMI
            Assert.True(form.CheckBoxUseSsl.Checked)
            Assert.Equal(2, form.ImageListIcons.Images.Count)
            ' General
            Assert.True(form.AutomaticCheckBox.Checked)
            Assert.False(form.GroupBoxDns.Enabled)
            Assert.Equal({"Windows XP Cable", "3G ADSL Lines", "4G ADSL Lines"}, form.ComboBoxDnsMode.Items.Cast(Of Object).Select(Function(i) form.ComboBoxDnsMode.GetItemText(i)))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ApplyWritesEveryTabAndReopeningReadsItBack()
        Dim form = Open()
        form.RadioPresetD.PerformClick()
        form.NumericUpDownRetries.Value = 2000
        form.CheckBoxFlag6.Checked = True
        form.CheckBoxPriority.Checked = True
        form.CheckBoxAutoReconnect.Checked = True
        form.NumericUpDownTimeout.Value = 3
        form.ComboBoxInterface.SelectedIndex = 1
        form.CheckBoxVerbose.Checked = True
        Assert.Equal({"The settings have been applied. Some of them take effect after the next sign-in or restart."}, Apply(form))
        form.Dispose()

        Assert.Equal(576, Value(Registry.LocalMachine, TcpipKey, "MTU"))
        Assert.Equal(3 * 86400, Value(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\W32Time\TimeProviders\NtpClient", "SpecialPollInterval"))
        Assert.Equal(0, Value(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\LanmanServer\Parameters", "AutoShareWks"))
        Assert.Equal(App.StringTable.GetString(73805), App.AppSettings.PathSettings.A_Network_Profile)

        form = Open()
        Try
            Assert.True(form.RadioPresetD.Checked)
            Assert.Equal(576D, form.NumericUpDownBufferSize.Value)
            Assert.Equal(64D, form.NumericUpDownPort.Value)
            Assert.Equal(2000D, form.NumericUpDownRetries.Value)
            Assert.True(form.CheckBoxFlag1.Checked AndAlso form.CheckBoxFlag2.Checked AndAlso form.CheckBoxFlag4.Checked AndAlso form.CheckBoxFlag6.Checked)
            Assert.True(form.CheckBoxPriority.Checked)
            Assert.Equal(3D, form.NumericUpDownTimeout.Value)
            Assert.Equal("QWORD", form.ComboBoxInterface.Text)
            Assert.True(form.CheckBoxVerbose.Checked)
        Finally
            form.Dispose()
        End Try
    End Sub

    ''' <summary>Load read AutomaticEnabled, NetworkTaskOffload and TcpAckFrequency; Apply writes NetworkAutomatic, DnsMode and Ipv6Level.</summary>
    <Fact>
    Public Sub GeneralTabReadsBackTheNamesApplyWrites()
        Dim form = Open()
        form.AutomaticCheckBox.Checked = False
        form.CheckBoxDebug.Checked = True
        form.ComboBoxDnsMode.SelectedIndex = 2
        form.CheckBoxIpv6.Checked = True
        form.LevelSlider.Value = 3
        Apply(form)
        form.Dispose()

        form = Open()
        Try
            Assert.False(form.AutomaticCheckBox.Checked)
            Assert.Equal("4G ADSL Lines", form.ComboBoxDnsMode.Text)
            Assert.Equal(3, form.LevelSlider.Value)
            form.AutomaticCheckBox.Checked = True
            Apply(form)
        Finally
            form.Dispose()
        End Try

        form = Open()
        Try
            Assert.True(form.AutomaticCheckBox.Checked)
            Assert.False(form.GroupBoxDns.Enabled)
        Finally
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The controls take their defaults; then ApplySettings selects the DNS mode by the hidden string
    ''' 77845, whose placeholder matches no entry, so SelectedValue is Nothing and nothing is saved.
    ''' </summary>
    <Fact>
    Public Sub RestoreDefaultsAsksThenSetsTheDefaults()
        Registry.LocalMachine.CreateSubKey(TcpipKey).SetValue("MTU", 1400, RegistryValueKind.DWord)
        Dim form = Open()
        Try
            Dim texts = AnswerMessageBoxes(Sub() Assert.Throws(Of NullReferenceException)(Sub() form.ButtonAction1.PerformClick()), DialogResult.Yes)
            Assert.Equal({App.StringTable.GetString(42587)}, texts)
            Assert.Equal(1500D, form.NumericUpDownBufferSize.Value)
            Assert.Equal(32D, form.NumericUpDownPort.Value)
            Assert.True(form.RadioButtonDhcp.Checked)
            Assert.Equal(10D, form.NumericUpDownLimit.Value)
            Assert.Equal(20D, form.NumericUpDownMaxConnections.Value)
            Assert.False(form.CheckBoxLogging.Checked)
            Assert.Equal(7D, form.NumericUpDownTimeout.Value)
            Assert.Equal(-1, form.ComboBoxDnsMode.SelectedIndex)
            Assert.Equal(1400, Value(Registry.LocalMachine, TcpipKey, "MTU"))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RestoreDefaultsAnsweredNoChangesNothing()
        Registry.LocalMachine.CreateSubKey(TcpipKey).SetValue("MTU", 1400, RegistryValueKind.DWord)
        Dim form = Open()
        Try
            Assert.Single(AnswerMessageBoxes(Sub() form.ButtonAction1.PerformClick(), DialogResult.No))
            Assert.Equal(1400D, form.NumericUpDownBufferSize.Value)
            Assert.Equal(1400, Value(Registry.LocalMachine, TcpipKey, "MTU"))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CloseEndsTheDialogWithoutSaving()
        Dim form As New frmNetwork
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   form.NumericUpDownBufferSize.Value = 1400
                                   form.ButtonAction3.PerformClick()
                               End Sub
        timer.Start()
        Try
            Assert.Equal(DialogResult.Cancel, form.ShowDialog())
            Assert.Null(Value(Registry.LocalMachine, TcpipKey, "MTU"))
        Finally
            timer.Dispose()
            form.Dispose()
        End Try
    End Sub

    ''' <summary>WMI is not to be had under Mono: the list stays empty and its row buttons stay off.</summary>
    <Fact>
    Public Sub RefreshWithoutWmiLeavesTheListEmpty()
        Dim form = Open()
        Try
            form.ListViewNetworks.Items.Add(New ListViewItem({"a", "Running", "c", "d"}) With {.Tag = "Running"})
            form.ButtonItemApply.PerformClick()
            Assert.Empty(form.ListViewNetworks.Items)
            Assert.False(form.ButtonItemRefresh.Enabled)
            Assert.False(form.ButtonItemReset.Enabled)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SelectingARunningRowEnablesOpenFolderAndRemove()
        Dim form = Open()
        Try
            form.TabControlMain.SelectedTab = form.TabItemShared
            form.ListViewNetworks.Items.Add(New ListViewItem({"a", "Startup", "/tmp/x", "d"}) With {.Tag = "Startup"})
            form.ListViewNetworks.Items.Add(New ListViewItem({"b", "Running", "/tmp/y", "e"}) With {.Tag = "Running"})
            form.ListViewNetworks.Items(0).Selected = True
            Assert.False(form.ButtonItemRefresh.Enabled)
            form.ListViewNetworks.Items(1).Selected = True
            Assert.True(form.ButtonItemRefresh.Enabled)
            Assert.True(form.ButtonItemReset.Enabled)
            ' Open folder starts explorer.exe, which is not here; the code swallows the failure.
            form.ButtonItemRefresh.PerformClick()
            ' Remove creates its WMI class before its Try, so without WMI the click fails and the row stays.
            Assert.ThrowsAny(Of Exception)(Sub() form.ButtonItemReset.PerformClick())
            Assert.Equal(2, form.ListViewNetworks.Items.Count)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub HelpBalloonsShowWithTheProgramsTimeout()
        Dim form = Open()
        Try
            Assert.StartsWith("<div", form.BalloonTipHint.GetBalloonText(form.CheckBoxAutoConnect))
            form.BalloonTipHint.AutoCloseTimeOut = 1
            form.BalloonTipHint.ShowBalloon(form.CheckBoxAutoConnect)
            Assert.Equal(W8MPCL.ShowHelpTip.AutoCloseTimeOut, form.BalloonTipHint.AutoCloseTimeOut)
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
