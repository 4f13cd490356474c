Imports Microsoft.Win32
Imports Windows8Manager

''' <summary>The System Speed screen: its three tabs load from and save to the registry.</summary>
Public Class SystemSpeedTests
    Implements IDisposable

    ' Every value that Save writes: removed after each test.
    Private Shared ReadOnly Written As (Root As RegistryKey, Key As String, Name As String)() = {
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager\Power", "HiberbootEnabled"),
        (Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "AutoRestartShell"),
        (Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", "AlwaysUnloadDLL"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsMemoryUsage"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\CrashControl", "AutoReboot"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\WSearch", "Start"),
        (Registry.ClassesRoot, "CompressedFolder\CLSID", ""),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\PcaSvc", "Start"),
        (Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "LinkResolveIgnoreLinkInfo"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\PriorityControl", "Win32PrioritySeparation"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnableBootTrace"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnablePrefetcher"),
        (Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "ReportBootOk"),
        (Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "SynchronousMachineGroupPolicy"),
        (Registry.LocalMachine, "SOFTWARE\Microsoft\Dfrg\BootOptimizeFunction", "Enable"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager", "AutoChkTimeout"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager", "BootExecute"),
        (Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Explorer\StartPage", "OpenAtLogon"),
        (Registry.CurrentUser, "Control Panel\Desktop", "WaitToKillAppTimeout"),
        (Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout"),
        (Registry.CurrentUser, "Control Panel\Desktop", "HungAppTimeout"),
        (Registry.CurrentUser, "Control Panel\Desktop", "AutoEndTasks"),
        (Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\System", "AllowBlockingAppsAtShutdown")}

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each v In Written
            Using key = v.Root.OpenSubKey(v.Key, True)
                If key IsNot Nothing Then key.DeleteValue(v.Name, False)
            End Using
        Next
    End Sub

    ''' <summary>Opens the screen as frmMain does (New, then shown), so that Load runs.</summary>
    Private Shared Function OpenSpeed() As frmSystemSpeed
        Dim speed As New frmSystemSpeed
        speed.Show()
        Application.DoEvents()
        Return speed
    End Function

    Private Shared Function Save(speed As frmSystemSpeed) As List(Of String)
        Return AnswerMessageBoxes(Sub() speed.SaveButton.PerformClick(), DialogResult.OK)
    End Function

    Private Shared Function ReadValue(root As RegistryKey, keyPath As String, name As String) As Object
        Using key = root.OpenSubKey(keyPath)
            Return key?.GetValue(name)
        End Using
    End Function

    <Fact>
    Public Sub SavedChoicesShowOnTheNextLoad()
        Dim speed = OpenSpeed()
        Try
            Assert.Equal("High", speed.Win32PrioritySeparationCombo.Text)
            speed.AutoRestartShell.Checked = True
            speed.CloseZip.Checked = True
            speed.Win32PrioritySeparation.Checked = True
            speed.Win32PrioritySeparationCombo.SelectedIndex = 0
            speed.EnablePrefetcher.Checked = True
            speed.AutoChkTimeOutEnabled.Checked = True
            speed.AutoChkTimeOutValue.Value = 30
            speed.GoDesktop.Checked = True
            speed.WaitKillServiceTimeSlider.Value = 15
            speed.AutoEndTask.Checked = True
            Assert.Equal(1, Save(speed).Count)
        Finally
            speed.Dispose()
        End Try

        speed = OpenSpeed()
        Try
            Assert.True(speed.AutoRestartShell.Checked)
            Assert.True(speed.CloseZip.Checked)
            Assert.False(speed.DisablePca.Checked)
            Assert.Equal("Low", speed.Win32PrioritySeparationCombo.Text)
            Assert.True(speed.EnablePrefetcher.Checked)
            Assert.Equal(30D, speed.AutoChkTimeOutValue.Value)
            Assert.True(speed.GoDesktop.Checked)
            Assert.Equal(15, speed.WaitKillServiceTimeSlider.Value)
            Assert.True(speed.AutoEndTask.Checked)
            Assert.Equal("30000", ReadValue(Registry.CurrentUser, "Control Panel\Desktop", "WaitToKillAppTimeout"))
        Finally
            speed.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PriorityAndTimeOutAreSavedOnlyWhileTicked()
        Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\PriorityControl").SetValue("Win32PrioritySeparation", 1, RegistryValueKind.DWord)
        Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\Session Manager").SetValue("AutoChkTimeout", 5, RegistryValueKind.DWord)
        Dim speed = OpenSpeed()
        Try
            Assert.False(speed.Win32PrioritySeparationCombo.Enabled)
            Assert.Equal("Auto", speed.Win32PrioritySeparationCombo.Text)
            speed.Win32PrioritySeparationCombo.SelectedIndex = 2
            speed.AutoChkTimeOutValue.Value = 60
            Save(speed)
            Assert.Equal(1, ReadValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\PriorityControl", "Win32PrioritySeparation"))
            Assert.Equal(5, ReadValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager", "AutoChkTimeout"))

            speed.Win32PrioritySeparation.Checked = True
            speed.AutoChkTimeOutEnabled.Checked = True
            Save(speed)
            Assert.Equal(2, ReadValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\PriorityControl", "Win32PrioritySeparation"))
            Assert.Equal(60, ReadValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager", "AutoChkTimeout"))
        Finally
            speed.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SlidersShowStoredMillisecondsInStepsAndSaveThemBack()
        Registry.CurrentUser.CreateSubKey("Control Panel\Desktop").SetValue("WaitToKillAppTimeout", "8000")
        Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control").SetValue("WaitToKillServiceTimeout", "30000")
        Registry.CurrentUser.CreateSubKey("Control Panel\Desktop").SetValue("HungAppTimeout", "2500")
        Dim speed = OpenSpeed()
        Try
            Assert.Equal(4, speed.WaitKillServiceTimeSlider.Value)
            Assert.Equal(15, speed.WaitKillAppTimeSlider.Value)
            Assert.Equal(5, speed.HungAppTimeSlider.Value)
            speed.HungAppTimeSlider.Value = 7
            Save(speed)
            Assert.Equal("8000", ReadValue(Registry.CurrentUser, "Control Panel\Desktop", "WaitToKillAppTimeout"))
            Assert.Equal("30000", ReadValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout"))
            Assert.Equal("3500", ReadValue(Registry.CurrentUser, "Control Panel\Desktop", "HungAppTimeout"))
        Finally
            speed.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RestoreAsksThenSavesTheDefaults()
        Registry.CurrentUser.CreateSubKey("Control Panel\Desktop").SetValue("HungAppTimeout", "2500")
        Registry.CurrentUser.CreateSubKey("Control Panel\Desktop").SetValue("AutoEndTasks", "1")
        Dim speed = OpenSpeed()
        Try
            Assert.True(speed.AutoEndTask.Checked)
            Dim shown = AnswerMessageBoxes(Sub() speed.RestoreDefaultsButton.PerformClick(), DialogResult.Yes, DialogResult.OK)
            Assert.Equal(2, shown.Count)
            Assert.False(speed.AutoEndTask.Checked)
            Assert.Equal("5000", ReadValue(Registry.CurrentUser, "Control Panel\Desktop", "HungAppTimeout"))
            Assert.Null(ReadValue(Registry.CurrentUser, "Control Panel\Desktop", "AutoEndTasks"))
            Assert.Equal(10, ReadValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager", "AutoChkTimeout"))
        Finally
            speed.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CancelDiskCheckResetsBootExecuteAndSaysSo()
        Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\Session Manager").SetValue("BootExecute", New String() {"autocheck autochk /p \??\C:", "autocheck autochk *"}, RegistryValueKind.MultiString)
        Dim speed = OpenSpeed()
        Try
            Dim link = speed.CancelDiskCheckLink
            Dim shown = AnswerMessageBoxes(Sub() link.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))}), DialogResult.OK)
            Assert.Equal(1, shown.Count)
            Assert.Equal({"autocheck autochk *"}, ReadValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager", "BootExecute"))
        Finally
            speed.Dispose()
        End Try
    End Sub

End Class
