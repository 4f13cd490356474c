' Edits speed-related system settings held in one App.RegistrySettings.SpeedSettings object,
' spread over system, startup and shutdown tabs. On load, each tab's Load routine copies the
' object's properties into that tab's controls. The controls are not read back until Save runs
' Savesystem, SaveStartup and SaveShutdown in that order. Restore Defaults clears each tab, sets
' fixed slider and timeout values, then calls the Save handler so the defaults are pushed into the
' object straight away.
Imports W8MPCL
Public Class frmSystemSpeed
    ''' <summary>
    ''' The only state shared by the three tabs: every Load routine reads it, every Save routine
    ''' writes it, and the cancel-disk-check link calls through it.
    ''' </summary>
    Private item As New App.RegistrySettings.SpeedSettings
    Private Sub frmSystemSpeed_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetIcon()
        AddHandler HelpBalloonTip.BalloonDisplaying, AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying
        Loadsystem()
        LoadShutdown()
        LoadStartup()
    End Sub
    Private Sub SetIcon()
        Dim sizedefaultvalue = 24
        Dim newsize As Integer
        Dim dpicale = DPI.GetDPIScale()
        ' The 24-pixel tab icon size is scaled by the DPI factor, so a scale of 1.5 gives 36 by 36
        ' images.
        newsize = sizedefaultvalue * dpicale
        SystemTabItem.Image = MyClsIcon.ResizeImage(App.IconResources.Speed32, newsize, newsize)
        StartupTabItem.Image = MyClsIcon.ResizeImage(App.IconResources.Startup32, newsize, newsize)
        ShutdownTabItem.Image = MyClsIcon.ResizeImage(App.IconResources.Shutdown32, newsize, newsize)

    End Sub
#Region "System Tab"
    Private Sub Loadsystem()
        With item
            Me.TurnOffFastStartup.Checked = .TurnOffFastStartup
            Me.AutoRestartShell.Checked = .AutoRestartShell
            Me.AlwaysUnloadDll.Checked = .disabledllunload
            Me.NtfsMemoryUsage.Checked = .changentfsfpnleval
            Me.DisableAutoReboot.Checked = .bcdDisableAutoReboot
            Me.WindowsSearchServiceDisable.Checked = .disablesearchsvc
            Me.CloseZip.Checked = .CloseZIP
            Me.DisablePca.Checked = .disablePCAsvc
            Me.LinkResolveIgnoreLinkInfo.Checked = .disablelinkresolveignore
        End With
        ' The three priority display strings are added in low, auto, high order, then the stored
        ' prioritychoose is matched against the combo; any exception here is swallowed, leaving
        ' the combo's selection as the match left it.
        Try
            Dim arrlist = New ArrayList
            arrlist.Add(App.IconResources.LitteStr_Low)
            arrlist.Add(App.IconResources.LitteStr_Auto)
            arrlist.Add(App.IconResources.LitteStr_High)
            ComboBoxSetting.AddDataToComboBox(Win32PrioritySeparationCombo, arrlist)
            Dim str = item.prioritychoose.ToString
            ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(Win32PrioritySeparationCombo, True, False, str, "renderer")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Savesystem()
        With item
            .TurnOffFastStartup = Me.TurnOffFastStartup.Checked
            .AutoRestartShell = Me.AutoRestartShell.Checked
            .disabledllunload = Me.AlwaysUnloadDll.Checked
            .changentfsfpnleval = Me.NtfsMemoryUsage.Checked
            .bcdDisableAutoReboot = Me.DisableAutoReboot.Checked
            .disablesearchsvc = Me.WindowsSearchServiceDisable.Checked
            .CloseZIP = Me.CloseZip.Checked
            .disablePCAsvc = Me.DisablePca.Checked
            .disablelinkresolveignore = Me.LinkResolveIgnoreLinkInfo.Checked
            ' Priority is stored only while the combo is enabled, which follows the
            ' Win32PrioritySeparation checkbox; the selected value goes through a string into an
            ' Integer.
            If (Win32PrioritySeparationCombo.Enabled) Then .prioritychoose = CInt(Me.Win32PrioritySeparationCombo.SelectedValue.ToString)
        End With
    End Sub
    Private Sub ResetSystem()
        SetCheckbox.UncheckAllCheckbox(Me.SystemTabPanel, False)
    End Sub

    Private Sub llPerformanceVisual_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles PerformanceVisualLink.LinkClicked
        Try
            Process.Start(Environment.SystemDirectory & "\SystemPropertiesPerformance.exe")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub chkWin32PrioritySeparation_CheckedChanged(sender As Object, e As EventArgs) Handles Win32PrioritySeparation.CheckedChanged
        Win32PrioritySeparationCombo.Enabled = Win32PrioritySeparation.Checked
    End Sub

#End Region
#Region "Startup Tabs"
    Private Sub LoadStartup()
        Dim iv As Integer
        With item
            Me.LogEvent.Checked = .bcdEventLog
            iv = .logonexp
            ' Only a stored logonexp of 0 ticks the prefetcher box; any other value unticks it,
            ' and SaveStartup then writes 3, so a stored 1 or 2 becomes 3 after a save.
            If (iv = 0) Then
                Me.EnablePrefetcher.Checked = True
            Else
                Me.EnablePrefetcher.Checked = False
            End If
            Me.ReportBootOk.Checked = .FlagBootOptions
            Me.SynchronousMachineGroupPolicy.Checked = .SynchronousMachineGroupPolicy
            Me.DisableBootOptimizeFunction.Checked = .disableQSIB
            ' If the control rejects the stored timeout, for example when it is outside its range,
            ' the exception is swallowed and the control keeps its previous value.
            Try
                Me.AutoChkTimeOutValue.Value = .AutoChkTimeOutvalue
            Catch ex As Exception
            End Try
            Me.GoDesktop.Checked = .GoToDesktop
        End With
    End Sub

    Private Sub SaveStartup()
        With item
            .bcdEventLog = Me.LogEvent.Checked
            If Me.EnablePrefetcher.Checked Then .logonexp = 0 Else .logonexp = 3
            .FlagBootOptions = Me.ReportBootOk.Checked
            .SynchronousMachineGroupPolicy = Me.SynchronousMachineGroupPolicy.Checked
            .disableQSIB = Me.DisableBootOptimizeFunction.Checked
            ' The timeout is written only while the value control is enabled, which follows the
            ' AutoChkTimeOutEnabled checkbox.
            If (Me.AutoChkTimeOutValue.Enabled) Then .AutoChkTimeOutvalue = Convert.ToInt32(Me.AutoChkTimeOutValue.Value)
            .GoToDesktop = Me.GoDesktop.Checked
        End With
    End Sub
    Private Sub ResetStartup()
        Call SetCheckbox.UncheckAllCheckbox(Me.StartupTabPanel, False)
        ' Re-enabled after the checkboxes are cleared so that SaveStartup's Enabled check lets the
        ' default of 10 be written.
        Me.AutoChkTimeOutValue.Enabled = True
        Me.AutoChkTimeOutValue.Value = 10
    End Sub
    Private Sub chbAutoChkTimeOut_CheckedChanged(sender As Object, e As EventArgs) Handles AutoChkTimeOutEnabled.CheckedChanged
        AutoChkTimeOutValue.Enabled = AutoChkTimeOutEnabled.Checked
    End Sub

    Private Sub llCancelDiskCheck_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles CancelDiskCheckLink.LinkClicked
        If (item.CancelDiskCheck()) Then
            MessageBox.Show(App.IconResources.DiskCheckIsCancel, App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region
#Region "Shutdown Tabs"

    Private Sub LoadShutdown()
        With item
            ' Each slider shows its stored value divided by a step, 2000 for the first two and 500
            ' for the third, so 20000 shows as 10. Each conversion has its own Try, so a value
            ' that fails to convert or falls outside the slider's range skips only that slider.
            ' CInt rounds halves to even, so 3000 / 2000 = 1.5 shows as 2.
            Try
                Me.WaitKillServiceTimeSlider.Value = CInt(.killapptime / 2000)
            Catch
            End Try
            Try
                Me.WaitKillAppTimeSlider.Value = CInt(.killwaittime / 2000)
            Catch
            End Try
            Try
                Me.HungAppTimeSlider.Value = CInt(.WaitToKillServiceTimeout / 500)
            Catch
            End Try
            Me.AutoEndTask.Checked = .autoend
            Me.AllowBlockingAppsAtShutdown.Checked = .nohearthang
        End With

    End Sub

    Private Sub SaveShutdown()
        With item
            ' Slider positions are multiplied back by the same steps and stored as strings: 10
            ' becomes "20000", "20000" and "5000". Values between steps change after a round trip,
            ' so 3000 is saved as 4000.
            .killapptime = CStr(Me.WaitKillServiceTimeSlider.Value * 2000)
            .killwaittime = CStr(Me.WaitKillAppTimeSlider.Value * 2000)
            .WaitToKillServiceTimeout = CStr(Me.HungAppTimeSlider.Value * 500)
            .autoend = Me.AutoEndTask.Checked
            .nohearthang = Me.AllowBlockingAppsAtShutdown.Checked
        End With
    End Sub
    Private Sub ResetShutDown()
        ' At position 10, these defaults save as 20000, 20000 and 5000.
        Me.WaitKillServiceTimeSlider.Value = 10
        Me.WaitKillAppTimeSlider.Value = 10
        Me.HungAppTimeSlider.Value = 10
        W8MPCL.SetCheckbox.UncheckAllCheckbox(Me.ShutdownTabPanel, False)
    End Sub
#End Region
#Region "Save and Restore Button"
    Private Sub btnXSave_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        ' All three tabs are saved before the success message, and the message is shown whatever
        ' each property setter did.
        Me.Cursor = Cursors.WaitCursor
        Savesystem()
        SaveStartup()
        SaveShutdown()
        Me.Cursor = Cursors.Default
        MessageBox.Show(App.IconResources.Save_Successful, App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnXRestore_Click(sender As Object, e As EventArgs) Handles RestoreDefaultsButton.Click
        ' Answering No leaves both the controls and the settings object untouched.
        If (MessageBox.Show(App.IconResources.Restore_Confirm, App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No) Then Exit Sub
        ResetSystem()
        ResetStartup()
        ResetShutDown()
        ' The Save handler ignores its arguments, so passing Nothing reuses it to store the reset
        ' values and show the success message.
        btnXSave_Click(Nothing, Nothing)
    End Sub

#End Region
#Region "Cancel Button"
    Private Sub btnXCancel_Click(sender As Object, e As EventArgs) Handles CancelChangesButton.Click
        ' Closing discards any control edits, because the settings object changes only in the Save
        ' routines.
        Close()
    End Sub

#End Region
End Class
