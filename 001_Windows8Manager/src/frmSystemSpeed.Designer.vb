<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSystemSpeed
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSystemSpeed))
        Me.LinkResolveIgnoreLinkInfo = New System.Windows.Forms.CheckBox()
        Me.Win32PrioritySeparationGroup = New System.Windows.Forms.GroupBox()
        Me.Win32PrioritySeparation = New System.Windows.Forms.CheckBox()
        Me.Win32PrioritySeparationCombo = New System.Windows.Forms.ComboBox()
        Me.PerformanceVisualIcon = New System.Windows.Forms.PictureBox()
        Me.PerformanceVisualLink = New System.Windows.Forms.LinkLabel()
        Me.SystemIcon = New System.Windows.Forms.PictureBox()
        Me.DisablePca = New System.Windows.Forms.CheckBox()
        Me.CloseZip = New System.Windows.Forms.CheckBox()
        Me.WindowsSearchServiceDisable = New System.Windows.Forms.CheckBox()
        Me.DisableAutoReboot = New System.Windows.Forms.CheckBox()
        Me.AlwaysUnloadDll = New System.Windows.Forms.CheckBox()
        Me.AutoRestartShell = New System.Windows.Forms.CheckBox()
        Me.AllowBlockingAppsAtShutdown = New System.Windows.Forms.CheckBox()
        Me.AutoEndTask = New System.Windows.Forms.CheckBox()
        Me.HangTimeGroup = New System.Windows.Forms.GroupBox()
        Me.HungAppTimeSlider = New DevComponents.DotNetBar.Controls.Slider()
        Me.HangSlowLabel = New System.Windows.Forms.Label()
        Me.HangFastLabel = New System.Windows.Forms.Label()
        Me.ErrorTimeGroup = New System.Windows.Forms.GroupBox()
        Me.WaitKillAppTimeSlider = New DevComponents.DotNetBar.Controls.Slider()
        Me.ErrorSlowLabel = New System.Windows.Forms.Label()
        Me.ErrorFastLabel = New System.Windows.Forms.Label()
        Me.KillTimeGroup = New System.Windows.Forms.GroupBox()
        Me.WaitKillServiceTimeSlider = New DevComponents.DotNetBar.Controls.Slider()
        Me.KillSlowLabel = New System.Windows.Forms.Label()
        Me.KillFastLabel = New System.Windows.Forms.Label()
        Me.GoDesktop = New System.Windows.Forms.CheckBox()
        Me.DisableBootOptimizeFunction = New System.Windows.Forms.CheckBox()
        Me.AutoChkTimeOutValue = New System.Windows.Forms.NumericUpDown()
        Me.AutoChkTimeOutEnabled = New System.Windows.Forms.CheckBox()
        Me.TimeUnitLabel = New System.Windows.Forms.Label()
        Me.StartupIcon = New System.Windows.Forms.PictureBox()
        Me.SynchronousMachineGroupPolicy = New System.Windows.Forms.CheckBox()
        Me.EnablePrefetcher = New System.Windows.Forms.CheckBox()
        Me.LogEvent = New System.Windows.Forms.CheckBox()
        Me.ReportBootOk = New System.Windows.Forms.CheckBox()
        Me.HelpBalloonTip = New DevComponents.DotNetBar.BalloonTip()
        Me.NtfsMemoryUsage = New System.Windows.Forms.CheckBox()
        Me.CancelDiskCheckLink = New System.Windows.Forms.LinkLabel()
        Me.CancelChangesButton = New DevComponents.DotNetBar.ButtonX()
        Me.RestoreDefaultsButton = New DevComponents.DotNetBar.ButtonX()
        Me.SaveButton = New DevComponents.DotNetBar.ButtonX()
        Me.SettingsTabControl = New DevComponents.DotNetBar.SuperTabControl()
        Me.SystemTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SystemTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.StartupTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.CancelDiskCheckIcon = New System.Windows.Forms.PictureBox()
        Me.StartupTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.ShutdownTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ShutdownTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.TurnOffFastStartup = New System.Windows.Forms.CheckBox()
        Me.Win32PrioritySeparationGroup.SuspendLayout()
        CType(Me.PerformanceVisualIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HangTimeGroup.SuspendLayout()
        Me.ErrorTimeGroup.SuspendLayout()
        Me.KillTimeGroup.SuspendLayout()
        CType(Me.AutoChkTimeOutValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartupIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTabControl.SuspendLayout()
        Me.SystemTabPanel.SuspendLayout()
        Me.StartupTabPanel.SuspendLayout()
        CType(Me.CancelDiskCheckIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ShutdownTabPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'LinkResolveIgnoreLinkInfo
        '
        Me.LinkResolveIgnoreLinkInfo.AutoSize = True
        Me.LinkResolveIgnoreLinkInfo.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.LinkResolveIgnoreLinkInfo, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.LinkResolveIgnoreLinkInfo, resources.GetString("chbLinkResolveIgnoreLinkInfo.BalloonText"))
        Me.LinkResolveIgnoreLinkInfo.Location = New System.Drawing.Point(31, 256)
        Me.LinkResolveIgnoreLinkInfo.Name = "chbLinkResolveIgnoreLinkInfo"
        Me.LinkResolveIgnoreLinkInfo.Size = New System.Drawing.Size(282, 21)
        Me.LinkResolveIgnoreLinkInfo.TabIndex = 6
        Me.LinkResolveIgnoreLinkInfo.Text = "Speed up opening a shortcut, by ignoring the link info"
        Me.LinkResolveIgnoreLinkInfo.UseVisualStyleBackColor = False
        '
        'Win32PrioritySeparationGroup
        '
        Me.Win32PrioritySeparationGroup.BackColor = System.Drawing.Color.Transparent
        Me.Win32PrioritySeparationGroup.Controls.Add(Me.Win32PrioritySeparation)
        Me.Win32PrioritySeparationGroup.Controls.Add(Me.Win32PrioritySeparationCombo)
        Me.Win32PrioritySeparationGroup.Location = New System.Drawing.Point(25, 294)
        Me.Win32PrioritySeparationGroup.Name = "GroupBox1"
        Me.Win32PrioritySeparationGroup.Size = New System.Drawing.Size(625, 76)
        Me.Win32PrioritySeparationGroup.TabIndex = 7
        Me.Win32PrioritySeparationGroup.TabStop = False
        Me.Win32PrioritySeparationGroup.Text = "Priority scheduling for Win32 process"
        '
        'Win32PrioritySeparation
        '
        Me.Win32PrioritySeparation.AutoSize = True
        Me.HelpBalloonTip.SetBalloonCaption(Me.Win32PrioritySeparation, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.Win32PrioritySeparation, resources.GetString("chkWin32PrioritySeparation.BalloonText"))
        Me.Win32PrioritySeparation.Location = New System.Drawing.Point(24, 36)
        Me.Win32PrioritySeparation.Name = "chkWin32PrioritySeparation"
        Me.Win32PrioritySeparation.Size = New System.Drawing.Size(335, 21)
        Me.Win32PrioritySeparation.TabIndex = 0
        Me.Win32PrioritySeparation.Text = "Choose foreground application process priority level"
        '
        'Win32PrioritySeparationCombo
        '
        Me.Win32PrioritySeparationCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Win32PrioritySeparationCombo.Enabled = False
        Me.Win32PrioritySeparationCombo.FormattingEnabled = True
        Me.Win32PrioritySeparationCombo.Location = New System.Drawing.Point(362, 34)
        Me.Win32PrioritySeparationCombo.Name = "cmbWin32PrioritySeparation"
        Me.Win32PrioritySeparationCombo.Size = New System.Drawing.Size(146, 25)
        Me.Win32PrioritySeparationCombo.TabIndex = 1
        '
        'PerformanceVisualIcon
        '
        Me.PerformanceVisualIcon.BackColor = System.Drawing.Color.Transparent
        Me.PerformanceVisualIcon.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PerformanceVisualIcon.Location = New System.Drawing.Point(28, 386)
        Me.PerformanceVisualIcon.Name = "PictureBox3"
        Me.PerformanceVisualIcon.Size = New System.Drawing.Size(24, 24)
        Me.PerformanceVisualIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PerformanceVisualIcon.TabIndex = 188
        Me.PerformanceVisualIcon.TabStop = False
        '
        'PerformanceVisualLink
        '
        Me.PerformanceVisualLink.AutoSize = True
        Me.PerformanceVisualLink.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.PerformanceVisualLink, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.PerformanceVisualLink, "Go to Change Windows appearance and performance setting screen")
        Me.PerformanceVisualLink.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PerformanceVisualLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.PerformanceVisualLink.Location = New System.Drawing.Point(56, 389)
        Me.PerformanceVisualLink.Name = "llPerformanceVisual"
        Me.PerformanceVisualLink.Size = New System.Drawing.Size(182, 17)
        Me.PerformanceVisualLink.TabIndex = 8
        Me.PerformanceVisualLink.TabStop = True
        Me.PerformanceVisualLink.Text = "Performance Visual Effects"
        '
        'SystemIcon
        '
        Me.SystemIcon.BackColor = System.Drawing.Color.Transparent
        Me.SystemIcon.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.SystemIcon.Location = New System.Drawing.Point(596, 11)
        Me.SystemIcon.Name = "PictureBox1"
        Me.SystemIcon.Size = New System.Drawing.Size(96, 96)
        Me.SystemIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SystemIcon.TabIndex = 81
        Me.SystemIcon.TabStop = False
        '
        'DisablePca
        '
        Me.DisablePca.AutoSize = True
        Me.DisablePca.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.DisablePca, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.DisablePca, resources.GetString("chkDisablePCA.BalloonText"))
        Me.DisablePca.Location = New System.Drawing.Point(31, 222)
        Me.DisablePca.Name = "chkDisablePCA"
        Me.DisablePca.Size = New System.Drawing.Size(317, 21)
        Me.DisablePca.TabIndex = 5
        Me.DisablePca.Text = "Disable Program Compatibility Assistant (PcaSvc)"
        Me.DisablePca.UseVisualStyleBackColor = False
        '
        'CloseZip
        '
        Me.CloseZip.AutoSize = True
        Me.CloseZip.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.CloseZip, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.CloseZip, resources.GetString("chkCloseZip.BalloonText"))
        Me.CloseZip.Location = New System.Drawing.Point(31, 188)
        Me.CloseZip.Name = "chkCloseZip"
        Me.CloseZip.Size = New System.Drawing.Size(327, 21)
        Me.CloseZip.TabIndex = 4
        Me.CloseZip.Text = "Ensure your favorite zip program launched correctly"
        Me.CloseZip.UseVisualStyleBackColor = False
        '
        'WindowsSearchServiceDisable
        '
        Me.WindowsSearchServiceDisable.AutoSize = True
        Me.WindowsSearchServiceDisable.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.WindowsSearchServiceDisable, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.WindowsSearchServiceDisable, resources.GetString("chkWindowsSearchServiceDisable.BalloonText"))
        Me.WindowsSearchServiceDisable.Location = New System.Drawing.Point(31, 154)
        Me.WindowsSearchServiceDisable.Name = "chkWindowsSearchServiceDisable"
        Me.WindowsSearchServiceDisable.Size = New System.Drawing.Size(185, 21)
        Me.WindowsSearchServiceDisable.TabIndex = 3
        Me.WindowsSearchServiceDisable.Text = "Disable Windows Search Service"
        Me.WindowsSearchServiceDisable.UseVisualStyleBackColor = False
        '
        'DisableAutoReboot
        '
        Me.DisableAutoReboot.AutoSize = True
        Me.DisableAutoReboot.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.DisableAutoReboot, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.DisableAutoReboot, resources.GetString("chkDisableAutoReboot.BalloonText"))
        Me.DisableAutoReboot.Location = New System.Drawing.Point(31, 120)
        Me.DisableAutoReboot.Name = "chkDisableAutoReboot"
        Me.DisableAutoReboot.Size = New System.Drawing.Size(361, 21)
        Me.DisableAutoReboot.TabIndex = 2
        Me.DisableAutoReboot.Text = "Disable auto reboot after fatal system error (Blue Screen)"
        Me.DisableAutoReboot.UseVisualStyleBackColor = False
        '
        'AlwaysUnloadDll
        '
        Me.AlwaysUnloadDll.AutoSize = True
        Me.AlwaysUnloadDll.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.AlwaysUnloadDll, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.AlwaysUnloadDll, resources.GetString("chkAlwaysUnloadDll.BalloonText"))
        Me.AlwaysUnloadDll.Location = New System.Drawing.Point(31, 52)
        Me.AlwaysUnloadDll.Name = "chkAlwaysUnloadDll"
        Me.AlwaysUnloadDll.Size = New System.Drawing.Size(215, 21)
        Me.AlwaysUnloadDll.TabIndex = 1
        Me.AlwaysUnloadDll.Text = "Always unload DLL from memory"
        Me.AlwaysUnloadDll.UseVisualStyleBackColor = False
        '
        'AutoRestartShell
        '
        Me.AutoRestartShell.AutoSize = True
        Me.AutoRestartShell.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.AutoRestartShell, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.AutoRestartShell, resources.GetString("chkAutoRestartShell.BalloonText"))
        Me.AutoRestartShell.Location = New System.Drawing.Point(31, 18)
        Me.AutoRestartShell.Name = "chkAutoRestartShell"
        Me.AutoRestartShell.Size = New System.Drawing.Size(201, 21)
        Me.AutoRestartShell.TabIndex = 0
        Me.AutoRestartShell.Text = "Automatically restart shell process"
        Me.AutoRestartShell.UseVisualStyleBackColor = False
        '
        'AllowBlockingAppsAtShutdown
        '
        Me.AllowBlockingAppsAtShutdown.AutoSize = True
        Me.AllowBlockingAppsAtShutdown.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.AllowBlockingAppsAtShutdown, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.AllowBlockingAppsAtShutdown, resources.GetString("chkAllowBlockingAppsAtShutdown.BalloonText"))
        Me.AllowBlockingAppsAtShutdown.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AllowBlockingAppsAtShutdown.Location = New System.Drawing.Point(22, 301)
        Me.AllowBlockingAppsAtShutdown.Name = "chkAllowBlockingAppsAtShutdown"
        Me.AllowBlockingAppsAtShutdown.Size = New System.Drawing.Size(352, 21)
        Me.AllowBlockingAppsAtShutdown.TabIndex = 4
        Me.AllowBlockingAppsAtShutdown.Text = "Allow blocking applications at shut down without notice"
        Me.AllowBlockingAppsAtShutdown.UseVisualStyleBackColor = False
        '
        'AutoEndTask
        '
        Me.AutoEndTask.AutoSize = True
        Me.AutoEndTask.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.AutoEndTask, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.AutoEndTask, "Automatically force quit applications after shut down, just like Force shut down a" & _
        "pplication			")
        Me.AutoEndTask.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AutoEndTask.Location = New System.Drawing.Point(22, 267)
        Me.AutoEndTask.Name = "chkAutoEndTask"
        Me.AutoEndTask.Size = New System.Drawing.Size(316, 21)
        Me.AutoEndTask.TabIndex = 3
        Me.AutoEndTask.Text = "Automatically close applications at shut down"
        Me.AutoEndTask.UseVisualStyleBackColor = False
        '
        'HangTimeGroup
        '
        Me.HangTimeGroup.BackColor = System.Drawing.Color.Transparent
        Me.HangTimeGroup.Controls.Add(Me.HungAppTimeSlider)
        Me.HangTimeGroup.Controls.Add(Me.HangSlowLabel)
        Me.HangTimeGroup.Controls.Add(Me.HangFastLabel)
        Me.HangTimeGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HangTimeGroup.Location = New System.Drawing.Point(16, 17)
        Me.HangTimeGroup.Name = "grpHangTime"
        Me.HangTimeGroup.Size = New System.Drawing.Size(673, 70)
        Me.HangTimeGroup.TabIndex = 0
        Me.HangTimeGroup.TabStop = False
        Me.HangTimeGroup.Text = "Wait time for an unresponsive application before closing an application"
        '
        'HungAppTimeSlider
        '
        Me.HungAppTimeSlider.BackColor = System.Drawing.Color.Transparent
        Me.HungAppTimeSlider.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.HungAppTimeSlider.LabelVisible = False
        Me.HungAppTimeSlider.Location = New System.Drawing.Point(95, 28)
        Me.HungAppTimeSlider.Minimum = 1
        Me.HungAppTimeSlider.Name = "sliHungAppTime"
        Me.HungAppTimeSlider.Size = New System.Drawing.Size(472, 27)
        Me.HungAppTimeSlider.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.HungAppTimeSlider.TabIndex = 1
        Me.HungAppTimeSlider.Value = 10
        '
        'HangSlowLabel
        '
        Me.HangSlowLabel.AutoSize = True
        Me.HangSlowLabel.Location = New System.Drawing.Point(580, 31)
        Me.HangSlowLabel.Name = "lblHangSlow"
        Me.HangSlowLabel.Size = New System.Drawing.Size(35, 17)
        Me.HangSlowLabel.TabIndex = 2
        Me.HangSlowLabel.Text = "Slow"
        '
        'HangFastLabel
        '
        Me.HangFastLabel.AutoSize = True
        Me.HangFastLabel.Location = New System.Drawing.Point(51, 29)
        Me.HangFastLabel.Name = "lblHangFast"
        Me.HangFastLabel.Size = New System.Drawing.Size(31, 17)
        Me.HangFastLabel.TabIndex = 0
        Me.HangFastLabel.Text = "Fast"
        '
        'ErrorTimeGroup
        '
        Me.ErrorTimeGroup.BackColor = System.Drawing.Color.Transparent
        Me.ErrorTimeGroup.Controls.Add(Me.WaitKillAppTimeSlider)
        Me.ErrorTimeGroup.Controls.Add(Me.ErrorSlowLabel)
        Me.ErrorTimeGroup.Controls.Add(Me.ErrorFastLabel)
        Me.ErrorTimeGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ErrorTimeGroup.Location = New System.Drawing.Point(16, 181)
        Me.ErrorTimeGroup.Name = "grpErrorTime"
        Me.ErrorTimeGroup.Size = New System.Drawing.Size(673, 70)
        Me.ErrorTimeGroup.TabIndex = 2
        Me.ErrorTimeGroup.TabStop = False
        Me.ErrorTimeGroup.Text = "Wait time for a service to stop before displaying the error dialog box"
        '
        'WaitKillAppTimeSlider
        '
        Me.WaitKillAppTimeSlider.BackColor = System.Drawing.Color.Transparent
        Me.WaitKillAppTimeSlider.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WaitKillAppTimeSlider.LabelVisible = False
        Me.WaitKillAppTimeSlider.Location = New System.Drawing.Point(95, 30)
        Me.WaitKillAppTimeSlider.Minimum = 1
        Me.WaitKillAppTimeSlider.Name = "sliWaitKillAppTime"
        Me.WaitKillAppTimeSlider.Size = New System.Drawing.Size(472, 27)
        Me.WaitKillAppTimeSlider.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.WaitKillAppTimeSlider.TabIndex = 1
        Me.WaitKillAppTimeSlider.Value = 10
        '
        'ErrorSlowLabel
        '
        Me.ErrorSlowLabel.AutoSize = True
        Me.ErrorSlowLabel.Location = New System.Drawing.Point(580, 33)
        Me.ErrorSlowLabel.Name = "lblErrorSlow"
        Me.ErrorSlowLabel.Size = New System.Drawing.Size(35, 17)
        Me.ErrorSlowLabel.TabIndex = 2
        Me.ErrorSlowLabel.Text = "Slow"
        '
        'ErrorFastLabel
        '
        Me.ErrorFastLabel.AutoSize = True
        Me.ErrorFastLabel.Location = New System.Drawing.Point(51, 33)
        Me.ErrorFastLabel.Name = "lblErrorFast"
        Me.ErrorFastLabel.Size = New System.Drawing.Size(31, 17)
        Me.ErrorFastLabel.TabIndex = 0
        Me.ErrorFastLabel.Text = "Fast"
        '
        'KillTimeGroup
        '
        Me.KillTimeGroup.BackColor = System.Drawing.Color.Transparent
        Me.KillTimeGroup.Controls.Add(Me.WaitKillServiceTimeSlider)
        Me.KillTimeGroup.Controls.Add(Me.KillSlowLabel)
        Me.KillTimeGroup.Controls.Add(Me.KillFastLabel)
        Me.KillTimeGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.KillTimeGroup.Location = New System.Drawing.Point(16, 99)
        Me.KillTimeGroup.Name = "grpKillTime"
        Me.KillTimeGroup.Size = New System.Drawing.Size(673, 70)
        Me.KillTimeGroup.TabIndex = 1
        Me.KillTimeGroup.TabStop = False
        Me.KillTimeGroup.Text = "Wait time for a hung app to quit before forcing it to close during shutdown"
        '
        'WaitKillServiceTimeSlider
        '
        Me.WaitKillServiceTimeSlider.BackColor = System.Drawing.Color.Transparent
        Me.WaitKillServiceTimeSlider.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WaitKillServiceTimeSlider.LabelVisible = False
        Me.WaitKillServiceTimeSlider.Location = New System.Drawing.Point(95, 29)
        Me.WaitKillServiceTimeSlider.Minimum = 1
        Me.WaitKillServiceTimeSlider.Name = "sliWaitKillServiceTime"
        Me.WaitKillServiceTimeSlider.Size = New System.Drawing.Size(472, 27)
        Me.WaitKillServiceTimeSlider.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.WaitKillServiceTimeSlider.TabIndex = 1
        Me.WaitKillServiceTimeSlider.Value = 10
        '
        'KillSlowLabel
        '
        Me.KillSlowLabel.AutoSize = True
        Me.KillSlowLabel.Location = New System.Drawing.Point(580, 32)
        Me.KillSlowLabel.Name = "lblKillSlow"
        Me.KillSlowLabel.Size = New System.Drawing.Size(35, 17)
        Me.KillSlowLabel.TabIndex = 2
        Me.KillSlowLabel.Text = "Slow"
        '
        'KillFastLabel
        '
        Me.KillFastLabel.AutoSize = True
        Me.KillFastLabel.Location = New System.Drawing.Point(51, 32)
        Me.KillFastLabel.Name = "lblKillFast"
        Me.KillFastLabel.Size = New System.Drawing.Size(31, 17)
        Me.KillFastLabel.TabIndex = 0
        Me.KillFastLabel.Text = "Fast"
        '
        'GoDesktop
        '
        Me.GoDesktop.AutoSize = True
        Me.GoDesktop.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.GoDesktop, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.GoDesktop, "Change Windows Vista default startup behavior, and go to Desktop immediately")
        Me.GoDesktop.Location = New System.Drawing.Point(30, 244)
        Me.GoDesktop.Name = "chbGoDesktop"
        Me.GoDesktop.Size = New System.Drawing.Size(345, 21)
        Me.GoDesktop.TabIndex = 8
        Me.GoDesktop.Text = "Go to desktop instead of Getting Started at Windows startup"
        Me.GoDesktop.UseVisualStyleBackColor = False
        '
        'DisableBootOptimizeFunction
        '
        Me.DisableBootOptimizeFunction.AutoSize = True
        Me.DisableBootOptimizeFunction.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.DisableBootOptimizeFunction, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.DisableBootOptimizeFunction, resources.GetString("chbDisableBootOptimizeFunction.BalloonText"))
        Me.DisableBootOptimizeFunction.Location = New System.Drawing.Point(30, 170)
        Me.DisableBootOptimizeFunction.Name = "chbDisableBootOptimizeFunction"
        Me.DisableBootOptimizeFunction.Size = New System.Drawing.Size(290, 21)
        Me.DisableBootOptimizeFunction.TabIndex = 3
        Me.DisableBootOptimizeFunction.Text = "Disable Windows Vista boot optimize function"
        Me.DisableBootOptimizeFunction.UseVisualStyleBackColor = False
        '
        'AutoChkTimeOutValue
        '
        Me.AutoChkTimeOutValue.Enabled = False
        Me.AutoChkTimeOutValue.Location = New System.Drawing.Point(335, 279)
        Me.AutoChkTimeOutValue.Maximum = New Decimal(New Integer() {259200, 0, 0, 0})
        Me.AutoChkTimeOutValue.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.AutoChkTimeOutValue.Name = "nudAutoChkTimeOut"
        Me.AutoChkTimeOutValue.Size = New System.Drawing.Size(67, 24)
        Me.AutoChkTimeOutValue.TabIndex = 6
        Me.AutoChkTimeOutValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AutoChkTimeOutValue.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'AutoChkTimeOutEnabled
        '
        Me.AutoChkTimeOutEnabled.AutoSize = True
        Me.AutoChkTimeOutEnabled.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.AutoChkTimeOutEnabled, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.AutoChkTimeOutEnabled, resources.GetString("chbAutoChkTimeOut.BalloonText"))
        Me.AutoChkTimeOutEnabled.Location = New System.Drawing.Point(30, 281)
        Me.AutoChkTimeOutEnabled.Name = "chbAutoChkTimeOut"
        Me.AutoChkTimeOutEnabled.Size = New System.Drawing.Size(305, 21)
        Me.AutoChkTimeOutEnabled.TabIndex = 5
        Me.AutoChkTimeOutEnabled.Text = "AutoCheck time out of disk checking screen changed to"
        Me.AutoChkTimeOutEnabled.UseVisualStyleBackColor = False
        '
        'TimeUnitLabel
        '
        Me.TimeUnitLabel.AutoSize = True
        Me.TimeUnitLabel.BackColor = System.Drawing.Color.Transparent
        Me.TimeUnitLabel.Location = New System.Drawing.Point(407, 282)
        Me.TimeUnitLabel.Name = "Label1"
        Me.TimeUnitLabel.Size = New System.Drawing.Size(56, 17)
        Me.TimeUnitLabel.TabIndex = 7
        Me.TimeUnitLabel.Text = "seconds"
        '
        'StartupIcon
        '
        Me.StartupIcon.BackColor = System.Drawing.Color.Transparent
        Me.StartupIcon.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.StartupIcon.Location = New System.Drawing.Point(596, 11)
        Me.StartupIcon.Name = "PictureBox2"
        Me.StartupIcon.Size = New System.Drawing.Size(96, 96)
        Me.StartupIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.StartupIcon.TabIndex = 136
        Me.StartupIcon.TabStop = False
        '
        'SynchronousMachineGroupPolicy
        '
        Me.SynchronousMachineGroupPolicy.AutoSize = True
        Me.SynchronousMachineGroupPolicy.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.SynchronousMachineGroupPolicy, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.SynchronousMachineGroupPolicy, resources.GetString("chkSynchronousMachineGroupPolicy.BalloonText"))
        Me.SynchronousMachineGroupPolicy.Location = New System.Drawing.Point(30, 59)
        Me.SynchronousMachineGroupPolicy.Name = "chkSynchronousMachineGroupPolicy"
        Me.SynchronousMachineGroupPolicy.Size = New System.Drawing.Size(291, 21)
        Me.SynchronousMachineGroupPolicy.TabIndex = 0
        Me.SynchronousMachineGroupPolicy.Text = "Setup windows to not apply group policies at boot"
        Me.SynchronousMachineGroupPolicy.UseVisualStyleBackColor = False
        '
        'EnablePrefetcher
        '
        Me.EnablePrefetcher.AutoSize = True
        Me.EnablePrefetcher.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.EnablePrefetcher, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.EnablePrefetcher, "Turn the prefetcher on or off to change how Windows preloads files at boot")
        Me.EnablePrefetcher.Location = New System.Drawing.Point(30, 133)
        Me.EnablePrefetcher.Name = "chkEnablePrefetcher"
        Me.EnablePrefetcher.Size = New System.Drawing.Size(330, 21)
        Me.EnablePrefetcher.TabIndex = 2
        Me.EnablePrefetcher.Text = "Enable (Disable) enhancing speed for (boot) prefetcher"
        Me.EnablePrefetcher.UseVisualStyleBackColor = False
        '
        'LogEvent
        '
        Me.LogEvent.AutoSize = True
        Me.LogEvent.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.LogEvent, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.LogEvent, "Write the boot events to a log file while Windows starts")
        Me.LogEvent.Location = New System.Drawing.Point(30, 96)
        Me.LogEvent.Name = "chkLogEvent"
        Me.LogEvent.Size = New System.Drawing.Size(274, 21)
        Me.LogEvent.TabIndex = 1
        Me.LogEvent.Text = "Log Event while starting up with boot xml file"
        Me.LogEvent.UseVisualStyleBackColor = False
        '
        'ReportBootOk
        '
        Me.ReportBootOk.AutoSize = True
        Me.ReportBootOk.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.ReportBootOk, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.ReportBootOk, "Let Windows report that the boot was successful once it has started correctly")
        Me.ReportBootOk.Location = New System.Drawing.Point(30, 207)
        Me.ReportBootOk.Name = "chkReportBootOk"
        Me.ReportBootOk.Size = New System.Drawing.Size(327, 21)
        Me.ReportBootOk.TabIndex = 4
        Me.ReportBootOk.Text = "Report Boot is ok when windows booting correctly"
        Me.ReportBootOk.UseVisualStyleBackColor = False
        '
        'NtfsMemoryUsage
        '
        Me.NtfsMemoryUsage.AutoSize = True
        Me.NtfsMemoryUsage.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.NtfsMemoryUsage, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.NtfsMemoryUsage, resources.GetString("chbNtfsMemoryUsage.BalloonText"))
        Me.NtfsMemoryUsage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NtfsMemoryUsage.Location = New System.Drawing.Point(31, 86)
        Me.NtfsMemoryUsage.Name = "chbNtfsMemoryUsage"
        Me.NtfsMemoryUsage.Size = New System.Drawing.Size(328, 21)
        Me.NtfsMemoryUsage.TabIndex = 194
        Me.NtfsMemoryUsage.Text = "Charge NTFS Memory Usage level from 2 to 4 level"
        Me.NtfsMemoryUsage.UseVisualStyleBackColor = False
        '
        'CancelDiskCheckLink
        '
        Me.CancelDiskCheckLink.AutoSize = True
        Me.CancelDiskCheckLink.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.CancelDiskCheckLink, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.CancelDiskCheckLink, "Cancel a scheduled disk check so that it does not run at the next boot")
        Me.CancelDiskCheckLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.CancelDiskCheckLink.Location = New System.Drawing.Point(55, 389)
        Me.CancelDiskCheckLink.Name = "llCancelDiskCheck"
        Me.CancelDiskCheckLink.Size = New System.Drawing.Size(325, 17)
        Me.CancelDiskCheckLink.TabIndex = 204
        Me.CancelDiskCheckLink.TabStop = True
        Me.CancelDiskCheckLink.Text = "Cancel Disk check option at disk check time out at next boot"
        '
        'CancelChangesButton
        '
        Me.CancelChangesButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CancelChangesButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.CancelChangesButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelChangesButton.Location = New System.Drawing.Point(609, 465)
        Me.CancelChangesButton.Name = "btnXCancel"
        Me.CancelChangesButton.Size = New System.Drawing.Size(86, 29)
        Me.CancelChangesButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CancelChangesButton.TabIndex = 76
        Me.CancelChangesButton.Text = "Close"
        '
        'RestoreDefaultsButton
        '
        Me.RestoreDefaultsButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RestoreDefaultsButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.RestoreDefaultsButton.Location = New System.Drawing.Point(425, 465)
        Me.RestoreDefaultsButton.Name = "btnXRestore"
        Me.RestoreDefaultsButton.Size = New System.Drawing.Size(86, 29)
        Me.RestoreDefaultsButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RestoreDefaultsButton.TabIndex = 74
        Me.RestoreDefaultsButton.Text = "Restore"
        '
        'SaveButton
        '
        Me.SaveButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SaveButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.SaveButton.Location = New System.Drawing.Point(517, 465)
        Me.SaveButton.Name = "btnXSave"
        Me.SaveButton.Size = New System.Drawing.Size(86, 29)
        Me.SaveButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SaveButton.TabIndex = 75
        Me.SaveButton.Text = "Save"
        '
        'SettingsTabControl
        '
        '
        '
        '
        Me.SettingsTabControl.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SettingsTabControl.ControlBox.MenuBox.Name = ""
        Me.SettingsTabControl.ControlBox.Name = ""
        Me.SettingsTabControl.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SettingsTabControl.ControlBox.MenuBox, Me.SettingsTabControl.ControlBox.CloseBox})
        Me.SettingsTabControl.ControlBox.Visible = False
        Me.SettingsTabControl.Controls.Add(Me.StartupTabPanel)
        Me.SettingsTabControl.Controls.Add(Me.SystemTabPanel)
        Me.SettingsTabControl.Controls.Add(Me.ShutdownTabPanel)
        Me.SettingsTabControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.SettingsTabControl.Location = New System.Drawing.Point(0, 0)
        Me.SettingsTabControl.Name = "SuperTabControl1"
        Me.SettingsTabControl.ReorderTabsEnabled = True
        Me.SettingsTabControl.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Bold)
        Me.SettingsTabControl.SelectedTabIndex = 0
        Me.SettingsTabControl.Size = New System.Drawing.Size(704, 459)
        Me.SettingsTabControl.TabFont = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SettingsTabControl.TabHorizontalSpacing = 8
        Me.SettingsTabControl.TabIndex = 0
        Me.SettingsTabControl.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SystemTabItem, Me.StartupTabItem, Me.ShutdownTabItem})
        Me.SettingsTabControl.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        '
        'SystemTabPanel
        '
        Me.SystemTabPanel.Controls.Add(Me.NtfsMemoryUsage)
        Me.SystemTabPanel.Controls.Add(Me.SystemIcon)
        Me.SystemTabPanel.Controls.Add(Me.PerformanceVisualIcon)
        Me.SystemTabPanel.Controls.Add(Me.PerformanceVisualLink)
        Me.SystemTabPanel.Controls.Add(Me.LinkResolveIgnoreLinkInfo)
        Me.SystemTabPanel.Controls.Add(Me.AutoRestartShell)
        Me.SystemTabPanel.Controls.Add(Me.Win32PrioritySeparationGroup)
        Me.SystemTabPanel.Controls.Add(Me.AlwaysUnloadDll)
        Me.SystemTabPanel.Controls.Add(Me.DisableAutoReboot)
        Me.SystemTabPanel.Controls.Add(Me.WindowsSearchServiceDisable)
        Me.SystemTabPanel.Controls.Add(Me.CloseZip)
        Me.SystemTabPanel.Controls.Add(Me.DisablePca)
        Me.SystemTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SystemTabPanel.Location = New System.Drawing.Point(0, 29)
        Me.SystemTabPanel.Name = "stcpSystem"
        Me.SystemTabPanel.Size = New System.Drawing.Size(704, 430)
        Me.SystemTabPanel.TabIndex = 0
        Me.SystemTabPanel.TabItem = Me.SystemTabItem
        '
        'SystemTabItem
        '
        Me.SystemTabItem.AttachedControl = Me.SystemTabPanel
        Me.SystemTabItem.GlobalItem = False
        Me.SystemTabItem.Name = "stiSystem"
        Me.SystemTabItem.Text = "System"
        '
        'StartupTabPanel
        '
        Me.StartupTabPanel.Controls.Add(Me.TurnOffFastStartup)
        Me.StartupTabPanel.Controls.Add(Me.CancelDiskCheckIcon)
        Me.StartupTabPanel.Controls.Add(Me.CancelDiskCheckLink)
        Me.StartupTabPanel.Controls.Add(Me.GoDesktop)
        Me.StartupTabPanel.Controls.Add(Me.SynchronousMachineGroupPolicy)
        Me.StartupTabPanel.Controls.Add(Me.DisableBootOptimizeFunction)
        Me.StartupTabPanel.Controls.Add(Me.ReportBootOk)
        Me.StartupTabPanel.Controls.Add(Me.AutoChkTimeOutValue)
        Me.StartupTabPanel.Controls.Add(Me.LogEvent)
        Me.StartupTabPanel.Controls.Add(Me.AutoChkTimeOutEnabled)
        Me.StartupTabPanel.Controls.Add(Me.EnablePrefetcher)
        Me.StartupTabPanel.Controls.Add(Me.TimeUnitLabel)
        Me.StartupTabPanel.Controls.Add(Me.StartupIcon)
        Me.StartupTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StartupTabPanel.Location = New System.Drawing.Point(0, 29)
        Me.StartupTabPanel.Name = "stcpStartup"
        Me.StartupTabPanel.Size = New System.Drawing.Size(704, 430)
        Me.StartupTabPanel.TabIndex = 0
        Me.StartupTabPanel.TabItem = Me.StartupTabItem
        '
        'CancelDiskCheckIcon
        '
        Me.CancelDiskCheckIcon.BackColor = System.Drawing.Color.Transparent
        Me.CancelDiskCheckIcon.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.CancelDiskCheckIcon.Location = New System.Drawing.Point(27, 385)
        Me.CancelDiskCheckIcon.Name = "PictureBox4"
        Me.CancelDiskCheckIcon.Size = New System.Drawing.Size(24, 24)
        Me.CancelDiskCheckIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CancelDiskCheckIcon.TabIndex = 205
        Me.CancelDiskCheckIcon.TabStop = False
        '
        'StartupTabItem
        '
        Me.StartupTabItem.AttachedControl = Me.StartupTabPanel
        Me.StartupTabItem.GlobalItem = False
        Me.StartupTabItem.Name = "stiStartup"
        Me.StartupTabItem.Text = "Startup"
        '
        'ShutdownTabPanel
        '
        Me.ShutdownTabPanel.Controls.Add(Me.AllowBlockingAppsAtShutdown)
        Me.ShutdownTabPanel.Controls.Add(Me.HangTimeGroup)
        Me.ShutdownTabPanel.Controls.Add(Me.AutoEndTask)
        Me.ShutdownTabPanel.Controls.Add(Me.KillTimeGroup)
        Me.ShutdownTabPanel.Controls.Add(Me.ErrorTimeGroup)
        Me.ShutdownTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ShutdownTabPanel.Location = New System.Drawing.Point(0, 0)
        Me.ShutdownTabPanel.Name = "stcpShutdown"
        Me.ShutdownTabPanel.Size = New System.Drawing.Size(704, 459)
        Me.ShutdownTabPanel.TabIndex = 0
        Me.ShutdownTabPanel.TabItem = Me.ShutdownTabItem
        '
        'ShutdownTabItem
        '
        Me.ShutdownTabItem.AttachedControl = Me.ShutdownTabPanel
        Me.ShutdownTabItem.GlobalItem = False
        Me.ShutdownTabItem.Name = "stiShutdown"
        Me.ShutdownTabItem.Text = "Shutdown"
        '
        'TurnOffFastStartup
        '
        Me.TurnOffFastStartup.AutoSize = True
        Me.TurnOffFastStartup.BackColor = System.Drawing.Color.Transparent
        Me.HelpBalloonTip.SetBalloonCaption(Me.TurnOffFastStartup, Nothing)
        Me.HelpBalloonTip.SetBalloonText(Me.TurnOffFastStartup, resources.GetString("cbTurnOffFastStartup.BalloonText"))
        Me.TurnOffFastStartup.Location = New System.Drawing.Point(30, 22)
        Me.TurnOffFastStartup.Name = "cbTurnOffFastStartup"
        Me.TurnOffFastStartup.Size = New System.Drawing.Size(205, 21)
        Me.TurnOffFastStartup.TabIndex = 206
        Me.TurnOffFastStartup.Text = "Turn off windows 8 fast startup"
        Me.TurnOffFastStartup.UseVisualStyleBackColor = False
        '
        'frmSystemSpeed
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.CancelChangesButton
        Me.ClientSize = New System.Drawing.Size(704, 501)
        Me.Controls.Add(Me.SettingsTabControl)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.RestoreDefaultsButton)
        Me.Controls.Add(Me.CancelChangesButton)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSystemSpeed"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System Speed Manager"
        Me.Win32PrioritySeparationGroup.ResumeLayout(False)
        Me.Win32PrioritySeparationGroup.PerformLayout()
        CType(Me.PerformanceVisualIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HangTimeGroup.ResumeLayout(False)
        Me.HangTimeGroup.PerformLayout()
        Me.ErrorTimeGroup.ResumeLayout(False)
        Me.ErrorTimeGroup.PerformLayout()
        Me.KillTimeGroup.ResumeLayout(False)
        Me.KillTimeGroup.PerformLayout()
        CType(Me.AutoChkTimeOutValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartupIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTabControl.ResumeLayout(False)
        Me.SystemTabPanel.ResumeLayout(False)
        Me.SystemTabPanel.PerformLayout()
        Me.StartupTabPanel.ResumeLayout(False)
        Me.StartupTabPanel.PerformLayout()
        CType(Me.CancelDiskCheckIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ShutdownTabPanel.ResumeLayout(False)
        Me.ShutdownTabPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LinkResolveIgnoreLinkInfo As System.Windows.Forms.CheckBox
    Friend WithEvents HelpBalloonTip As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents Win32PrioritySeparationGroup As System.Windows.Forms.GroupBox
    Friend WithEvents Win32PrioritySeparation As System.Windows.Forms.CheckBox
    Friend WithEvents Win32PrioritySeparationCombo As System.Windows.Forms.ComboBox
    Friend WithEvents PerformanceVisualIcon As System.Windows.Forms.PictureBox
    Friend WithEvents PerformanceVisualLink As System.Windows.Forms.LinkLabel
    Friend WithEvents SystemIcon As System.Windows.Forms.PictureBox
    Friend WithEvents DisablePca As System.Windows.Forms.CheckBox
    Friend WithEvents CloseZip As System.Windows.Forms.CheckBox
    Friend WithEvents WindowsSearchServiceDisable As System.Windows.Forms.CheckBox
    Friend WithEvents DisableAutoReboot As System.Windows.Forms.CheckBox
    Friend WithEvents AlwaysUnloadDll As System.Windows.Forms.CheckBox
    Friend WithEvents AutoRestartShell As System.Windows.Forms.CheckBox
    Friend WithEvents AllowBlockingAppsAtShutdown As System.Windows.Forms.CheckBox
    Friend WithEvents AutoEndTask As System.Windows.Forms.CheckBox
    Friend WithEvents HangTimeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ErrorTimeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ErrorSlowLabel As System.Windows.Forms.Label
    Friend WithEvents ErrorFastLabel As System.Windows.Forms.Label
    Friend WithEvents KillTimeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents KillSlowLabel As System.Windows.Forms.Label
    Friend WithEvents KillFastLabel As System.Windows.Forms.Label
    Friend WithEvents GoDesktop As System.Windows.Forms.CheckBox
    Friend WithEvents DisableBootOptimizeFunction As System.Windows.Forms.CheckBox
    Friend WithEvents AutoChkTimeOutValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents AutoChkTimeOutEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents TimeUnitLabel As System.Windows.Forms.Label
    Friend WithEvents StartupIcon As System.Windows.Forms.PictureBox
    Friend WithEvents SynchronousMachineGroupPolicy As System.Windows.Forms.CheckBox
    Friend WithEvents EnablePrefetcher As System.Windows.Forms.CheckBox
    Friend WithEvents LogEvent As System.Windows.Forms.CheckBox
    Friend WithEvents ReportBootOk As System.Windows.Forms.CheckBox
    Friend WithEvents CancelChangesButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RestoreDefaultsButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SaveButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SettingsTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SystemTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SystemTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ShutdownTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ShutdownTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents StartupTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents StartupTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents HungAppTimeSlider As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents HangSlowLabel As System.Windows.Forms.Label
    Friend WithEvents HangFastLabel As System.Windows.Forms.Label
    Friend WithEvents WaitKillServiceTimeSlider As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents WaitKillAppTimeSlider As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents NtfsMemoryUsage As System.Windows.Forms.CheckBox
    Friend WithEvents CancelDiskCheckIcon As System.Windows.Forms.PictureBox
    Friend WithEvents CancelDiskCheckLink As System.Windows.Forms.LinkLabel
    Friend WithEvents TurnOffFastStartup As System.Windows.Forms.CheckBox

End Class
