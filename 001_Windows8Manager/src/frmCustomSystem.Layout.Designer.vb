Partial Class frmCustomSystem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'The layout: six SuperTab tabs holding the controls that the code uses, under the names the
    'code uses. frmCustomSystem.vb's original names tell what each control is.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.BalloonTip = New DevComponents.DotNetBar.BalloonTip()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialogPicker = New System.Windows.Forms.OpenFileDialog()
        Me.InsertMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.MainTabControl = New DevComponents.DotNetBar.SuperTabControl()
        Me.SaveButton = New DevComponents.DotNetBar.ButtonX()
        Me.ResetButton = New DevComponents.DotNetBar.ButtonX()
        Me.AdvancedTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.AdvancedTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.GeneralTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.GeneralTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.AboutTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.AboutTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.BackupTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.BackupTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.StartupTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.StartupTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.CheckboxPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ThemeTabItem = New DevComponents.DotNetBar.SuperTabItem()
        Me.GroupPower = New System.Windows.Forms.GroupBox()
        Me.CheckBoxSleepOnIdle = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVerboseLog = New System.Windows.Forms.CheckBox()
        Me.CheckBoxConfirmExit = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRememberSize = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDarkTheme = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCompactView = New System.Windows.Forms.CheckBox()
        Me.CheckBoxScheduleBackup = New System.Windows.Forms.CheckBox()
        Me.NumericIdleMinutes = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxHighContrast = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShowTooltips = New System.Windows.Forms.CheckBox()
        Me.CheckBoxUseProxy = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCheckUpdates = New System.Windows.Forms.CheckBox()
        Me.LinkSupport = New System.Windows.Forms.LinkLabel()
        Me.CheckBoxEnableLogging = New System.Windows.Forms.CheckBox()
        Me.GroupAdvanced = New System.Windows.Forms.GroupBox()
        Me.CheckBoxShowNotifications = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStartMinimized = New System.Windows.Forms.CheckBox()
        Me.LinkHelp = New System.Windows.Forms.LinkLabel()
        Me.AdvancedOptionsPanel = New DevComponents.DotNetBar.ExpandablePanel()
        Me.EnableTimeoutCheckBox = New System.Windows.Forms.CheckBox()
        Me.TimeoutModeComboBox = New System.Windows.Forms.ComboBox()
        Me.TimeoutUpDown = New System.Windows.Forms.NumericUpDown()
        Me.EnableThresholdCheckBox = New System.Windows.Forms.CheckBox()
        Me.ThresholdUpDown = New System.Windows.Forms.NumericUpDown()
        Me.EnableSelectionCheckBox = New System.Windows.Forms.CheckBox()
        Me.PriorityComboBox = New System.Windows.Forms.ComboBox()
        Me.WebsiteLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.ConfirmCheckBox = New System.Windows.Forms.CheckBox()
        Me.ScheduleCheckBox = New System.Windows.Forms.CheckBox()
        Me.ExpertComboBox = New System.Windows.Forms.ComboBox()
        Me.NotifyCheckBox = New System.Windows.Forms.CheckBox()
        Me.LanguageComboBox = New System.Windows.Forms.ComboBox()
        Me.MinimizeToTrayCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShadowGroupBox = New System.Windows.Forms.GroupBox()
        Me.SecondaryOptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckableComboBox = New PresentationControls.CheckBoxComboBox()
        Me.CheckBoxHideDesktop = New System.Windows.Forms.CheckBox()
        Me.AnimationSpeedCheckBox = New System.Windows.Forms.CheckBox()
        Me.AnimationCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShadowEffectCheckBox = New System.Windows.Forms.CheckBox()
        Me.ThemeComboBox = New System.Windows.Forms.ComboBox()
        Me.ThemeCheckBox = New System.Windows.Forms.CheckBox()
        Me.BackupComboBox = New System.Windows.Forms.ComboBox()
        Me.ShadowCheckBox = New System.Windows.Forms.CheckBox()
        Me.HelpLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.CloseToTrayCheckBox = New System.Windows.Forms.CheckBox()
        Me.TrayGroupBox = New System.Windows.Forms.GroupBox()
        Me.BackupCheckBox = New System.Windows.Forms.CheckBox()
        Me.DebugCheckBox = New System.Windows.Forms.CheckBox()
        Me.LogCheckBox = New System.Windows.Forms.CheckBox()
        Me.UpdateCheckBox = New System.Windows.Forms.CheckBox()
        Me.TrayComboBox = New System.Windows.Forms.ComboBox()
        Me.CheckBoxRunOnBoot = New System.Windows.Forms.CheckBox()
        Me.StartupComboBox = New System.Windows.Forms.ComboBox()
        Me.ApplyButton = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonApply = New DevComponents.DotNetBar.ButtonX()
        Me.CloseButton = New DevComponents.DotNetBar.ButtonX()
        Me.AdvancedOptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.ShowTipsCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBoxConfirmDelete = New System.Windows.Forms.CheckBox()
        Me.CheckBoxNotifyErrors = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAllowDrag = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLogRotation = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTrayOnly = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWarnLowDisk = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFullScreenOff = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLargeFonts = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWakeTimers = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLockOnStart = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFolderWatch = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoUpdate = New System.Windows.Forms.CheckBox()
        Me.AutoStartCheckBox = New System.Windows.Forms.CheckBox()
        Me.ServiceComboBox = New System.Windows.Forms.ComboBox()
        Me.CheckBoxMultiUser = New System.Windows.Forms.CheckBox()
        Me.GroupExtras = New System.Windows.Forms.GroupBox()
        Me.CheckBoxAllowRemote = New System.Windows.Forms.CheckBox()
        Me.CheckBoxScheduleEnabled = New System.Windows.Forms.CheckBox()
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.EnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPortable = New System.Windows.Forms.CheckBox()
        Me.ComboBoxProfiles = New PresentationControls.CheckBoxComboBox()
        Me.CheckBoxDeleteOld = New System.Windows.Forms.CheckBox()
        Me.CheckBoxKeepHistory = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEncryptBackups = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSyncClock = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVerifyChecksum = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSoundAlerts = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCompressBackups = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBackupOnExit = New System.Windows.Forms.CheckBox()
        Me.TertiaryOptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPreviewMode = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShowHidden = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOption11 = New System.Windows.Forms.CheckBox()
        Me.GroupPanel3 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxOption13 = New System.Windows.Forms.CheckBox()
        Me.SelectionList2 = New System.Windows.Forms.ComboBox()
        Me.CheckBoxOption23 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOption21 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOption22 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOption7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOption10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOption9 = New System.Windows.Forms.CheckBox()
        Me.FourthGroup = New System.Windows.Forms.GroupBox()
        Me.CheckBoxOption25 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOption26 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOption8 = New System.Windows.Forms.CheckBox()
        Me.GroupStartup = New System.Windows.Forms.GroupBox()
        Me.CheckBoxAutoStart = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMinimizeToTray = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOption24 = New System.Windows.Forms.CheckBox()
        Me.NumericInput8 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxOption12 = New System.Windows.Forms.CheckBox()
        Me.GroupPanel5 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxOption16 = New System.Windows.Forms.CheckBox()
        Me.NumericInput3 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxOption17 = New System.Windows.Forms.CheckBox()
        Me.NumericInput4 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxOption20 = New System.Windows.Forms.CheckBox()
        Me.NumericInput7 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxOption19 = New System.Windows.Forms.CheckBox()
        Me.NumericInput6 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxOption18 = New System.Windows.Forms.CheckBox()
        Me.NumericInput5 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxOption15 = New System.Windows.Forms.CheckBox()
        Me.NumericInput1 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxOption14 = New System.Windows.Forms.CheckBox()
        Me.NumericInput2 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxOption1 = New System.Windows.Forms.CheckBox()
        Me.FirstGroup = New System.Windows.Forms.GroupBox()
        Me.CheckBoxOption3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxComboList = New PresentationControls.CheckBoxComboBox()
        Me.CheckBoxOption4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOption5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOption6 = New System.Windows.Forms.CheckBox()
        Me.CustomOptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOption2 = New System.Windows.Forms.CheckBox()
        Me.GroupPanel2 = New System.Windows.Forms.GroupBox()
        Me.KeyTextBox = New System.Windows.Forms.TextBox()
        Me.KeyCombo = New System.Windows.Forms.ComboBox()
        Me.NoteTextBox = New System.Windows.Forms.TextBox()
        Me.ActionButton1 = New System.Windows.Forms.Button()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.AdvancedTabPanel.SuspendLayout()
        Me.GeneralTabPanel.SuspendLayout()
        Me.AboutTabPanel.SuspendLayout()
        Me.BackupTabPanel.SuspendLayout()
        Me.StartupTabPanel.SuspendLayout()
        Me.CheckboxPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.ControlBox.CloseBox.Name = ""
        Me.MainTabControl.ControlBox.MenuBox.Name = ""
        Me.MainTabControl.ControlBox.Name = ""
        Me.MainTabControl.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MainTabControl.ControlBox.MenuBox, Me.MainTabControl.ControlBox.CloseBox})
        Me.MainTabControl.ControlBox.Visible = False
        Me.MainTabControl.Controls.Add(Me.AdvancedTabPanel)
        Me.MainTabControl.Controls.Add(Me.GeneralTabPanel)
        Me.MainTabControl.Controls.Add(Me.AboutTabPanel)
        Me.MainTabControl.Controls.Add(Me.BackupTabPanel)
        Me.MainTabControl.Controls.Add(Me.StartupTabPanel)
        Me.MainTabControl.Controls.Add(Me.CheckboxPanel)
        Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedTabIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(640, 460)
        Me.MainTabControl.TabIndex = 0
        Me.MainTabControl.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.AdvancedTabItem, Me.GeneralTabItem, Me.AboutTabItem, Me.BackupTabItem, Me.StartupTabItem, Me.ThemeTabItem})
        Me.MainTabControl.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        '
        'AdvancedTabPanel
        '
        Me.AdvancedTabPanel.Controls.Add(Me.GroupPower)
        Me.AdvancedTabPanel.Controls.Add(Me.LinkSupport)
        Me.AdvancedTabPanel.Controls.Add(Me.CheckBoxEnableLogging)
        Me.AdvancedTabPanel.Controls.Add(Me.GroupAdvanced)
        Me.AdvancedTabPanel.Controls.Add(Me.AdvancedOptionsPanel)
        Me.AdvancedTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvancedTabPanel.Name = "AdvancedTabPanel"
        Me.AdvancedTabPanel.TabItem = Me.AdvancedTabItem
        '
        'AdvancedTabItem
        '
        Me.AdvancedTabItem.AttachedControl = Me.AdvancedTabPanel
        Me.AdvancedTabItem.GlobalItem = False
        Me.AdvancedTabItem.Name = "AdvancedTabItem"
        Me.AdvancedTabItem.Text = "System"
        '
        'GeneralTabPanel
        '
        Me.GeneralTabPanel.Controls.Add(Me.MinimizeToTrayCheckBox)
        Me.GeneralTabPanel.Controls.Add(Me.ShadowGroupBox)
        Me.GeneralTabPanel.Controls.Add(Me.ShadowEffectCheckBox)
        Me.GeneralTabPanel.Controls.Add(Me.ThemeComboBox)
        Me.GeneralTabPanel.Controls.Add(Me.ThemeCheckBox)
        Me.GeneralTabPanel.Controls.Add(Me.BackupComboBox)
        Me.GeneralTabPanel.Controls.Add(Me.ShadowCheckBox)
        Me.GeneralTabPanel.Controls.Add(Me.HelpLinkLabel)
        Me.GeneralTabPanel.Controls.Add(Me.CloseToTrayCheckBox)
        Me.GeneralTabPanel.Controls.Add(Me.TrayGroupBox)
        Me.GeneralTabPanel.Controls.Add(Me.CheckBoxRunOnBoot)
        Me.GeneralTabPanel.Controls.Add(Me.StartupComboBox)
        Me.GeneralTabPanel.Controls.Add(Me.ApplyButton)
        Me.GeneralTabPanel.Controls.Add(Me.ButtonApply)
        Me.GeneralTabPanel.Controls.Add(Me.CloseButton)
        Me.GeneralTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeneralTabPanel.Name = "GeneralTabPanel"
        Me.GeneralTabPanel.TabItem = Me.GeneralTabItem
        '
        'GeneralTabItem
        '
        Me.GeneralTabItem.AttachedControl = Me.GeneralTabPanel
        Me.GeneralTabItem.GlobalItem = False
        Me.GeneralTabItem.Name = "GeneralTabItem"
        Me.GeneralTabItem.Text = "Explorer 1"
        '
        'AboutTabPanel
        '
        Me.AboutTabPanel.Controls.Add(Me.AdvancedOptionCheckBox)
        Me.AboutTabPanel.Controls.Add(Me.ShowTipsCheckBox)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxConfirmDelete)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxNotifyErrors)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxAllowDrag)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxLogRotation)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxTrayOnly)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxWarnLowDisk)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxFullScreenOff)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxLargeFonts)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxWakeTimers)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxLockOnStart)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxFolderWatch)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxAutoUpdate)
        Me.AboutTabPanel.Controls.Add(Me.AutoStartCheckBox)
        Me.AboutTabPanel.Controls.Add(Me.ServiceComboBox)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxMultiUser)
        Me.AboutTabPanel.Controls.Add(Me.GroupExtras)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxScheduleEnabled)
        Me.AboutTabPanel.Controls.Add(Me.OptionsGroupBox)
        Me.AboutTabPanel.Controls.Add(Me.CheckBoxPortable)
        Me.AboutTabPanel.Controls.Add(Me.ComboBoxProfiles)
        Me.AboutTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AboutTabPanel.Name = "AboutTabPanel"
        Me.AboutTabPanel.TabItem = Me.AboutTabItem
        '
        'AboutTabItem
        '
        Me.AboutTabItem.AttachedControl = Me.AboutTabPanel
        Me.AboutTabItem.GlobalItem = False
        Me.AboutTabItem.Name = "AboutTabItem"
        Me.AboutTabItem.Text = "Explorer 2"
        '
        'BackupTabPanel
        '
        Me.BackupTabPanel.Controls.Add(Me.CheckBoxDeleteOld)
        Me.BackupTabPanel.Controls.Add(Me.CheckBoxKeepHistory)
        Me.BackupTabPanel.Controls.Add(Me.CheckBoxEncryptBackups)
        Me.BackupTabPanel.Controls.Add(Me.CheckBoxSyncClock)
        Me.BackupTabPanel.Controls.Add(Me.CheckBoxVerifyChecksum)
        Me.BackupTabPanel.Controls.Add(Me.CheckBoxSoundAlerts)
        Me.BackupTabPanel.Controls.Add(Me.CheckBoxCompressBackups)
        Me.BackupTabPanel.Controls.Add(Me.CheckBoxBackupOnExit)
        Me.BackupTabPanel.Controls.Add(Me.TertiaryOptionCheckBox)
        Me.BackupTabPanel.Controls.Add(Me.CheckBoxPreviewMode)
        Me.BackupTabPanel.Controls.Add(Me.CheckBoxShowHidden)
        Me.BackupTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BackupTabPanel.Name = "BackupTabPanel"
        Me.BackupTabPanel.TabItem = Me.BackupTabItem
        '
        'BackupTabItem
        '
        Me.BackupTabItem.AttachedControl = Me.BackupTabPanel
        Me.BackupTabItem.GlobalItem = False
        Me.BackupTabItem.Name = "BackupTabItem"
        Me.BackupTabItem.Text = "Desktop"
        '
        'StartupTabPanel
        '
        Me.StartupTabPanel.Controls.Add(Me.CheckBoxOption11)
        Me.StartupTabPanel.Controls.Add(Me.GroupPanel3)
        Me.StartupTabPanel.Controls.Add(Me.CheckBoxOption23)
        Me.StartupTabPanel.Controls.Add(Me.CheckBoxOption21)
        Me.StartupTabPanel.Controls.Add(Me.CheckBoxOption22)
        Me.StartupTabPanel.Controls.Add(Me.CheckBoxOption7)
        Me.StartupTabPanel.Controls.Add(Me.CheckBoxOption10)
        Me.StartupTabPanel.Controls.Add(Me.CheckBoxOption9)
        Me.StartupTabPanel.Controls.Add(Me.FourthGroup)
        Me.StartupTabPanel.Controls.Add(Me.CheckBoxOption8)
        Me.StartupTabPanel.Controls.Add(Me.GroupStartup)
        Me.StartupTabPanel.Controls.Add(Me.CheckBoxOption24)
        Me.StartupTabPanel.Controls.Add(Me.NumericInput8)
        Me.StartupTabPanel.Controls.Add(Me.CheckBoxOption12)
        Me.StartupTabPanel.Controls.Add(Me.GroupPanel5)
        Me.StartupTabPanel.Controls.Add(Me.CheckBoxOption15)
        Me.StartupTabPanel.Controls.Add(Me.NumericInput1)
        Me.StartupTabPanel.Controls.Add(Me.CheckBoxOption14)
        Me.StartupTabPanel.Controls.Add(Me.NumericInput2)
        Me.StartupTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StartupTabPanel.Name = "StartupTabPanel"
        Me.StartupTabPanel.TabItem = Me.StartupTabItem
        '
        'StartupTabItem
        '
        Me.StartupTabItem.AttachedControl = Me.StartupTabPanel
        Me.StartupTabItem.GlobalItem = False
        Me.StartupTabItem.Name = "StartupTabItem"
        Me.StartupTabItem.Text = "Taskbar"
        '
        'CheckboxPanel
        '
        Me.CheckboxPanel.Controls.Add(Me.CheckBoxOption1)
        Me.CheckboxPanel.Controls.Add(Me.FirstGroup)
        Me.CheckboxPanel.Controls.Add(Me.CheckBoxOption6)
        Me.CheckboxPanel.Controls.Add(Me.CustomOptionCheckBox)
        Me.CheckboxPanel.Controls.Add(Me.CheckBoxOption2)
        Me.CheckboxPanel.Controls.Add(Me.GroupPanel2)
        Me.CheckboxPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckboxPanel.Name = "CheckboxPanel"
        Me.CheckboxPanel.TabItem = Me.ThemeTabItem
        '
        'ThemeTabItem
        '
        Me.ThemeTabItem.AttachedControl = Me.CheckboxPanel
        Me.ThemeTabItem.GlobalItem = False
        Me.ThemeTabItem.Name = "ThemeTabItem"
        Me.ThemeTabItem.Text = "Notification"
        '
        'GroupPower
        '
        Me.GroupPower.Location = New System.Drawing.Point(8, 8)
        Me.GroupPower.Name = "GroupPower"
        Me.GroupPower.Size = New System.Drawing.Size(305, 308)
        Me.GroupPower.TabIndex = 0
        Me.GroupPower.Text = "System"
        '
        'CheckBoxSleepOnIdle
        '
        Me.CheckBoxSleepOnIdle.AutoSize = True
        Me.CheckBoxSleepOnIdle.Location = New System.Drawing.Point(8, 18)
        Me.CheckBoxSleepOnIdle.Name = "CheckBoxSleepOnIdle"
        Me.CheckBoxSleepOnIdle.TabIndex = 1
        Me.CheckBoxSleepOnIdle.Text = "Desktop apps always launch a new instance"
        Me.CheckBoxSleepOnIdle.UseVisualStyleBackColor = True
        '
        'CheckBoxVerboseLog
        '
        Me.CheckBoxVerboseLog.AutoSize = True
        Me.CheckBoxVerboseLog.Location = New System.Drawing.Point(8, 44)
        Me.CheckBoxVerboseLog.Name = "CheckBoxVerboseLog"
        Me.CheckBoxVerboseLog.TabIndex = 2
        Me.CheckBoxVerboseLog.Text = "Show desktop apps first"
        Me.CheckBoxVerboseLog.UseVisualStyleBackColor = True
        '
        'CheckBoxConfirmExit
        '
        Me.CheckBoxConfirmExit.AutoSize = True
        Me.CheckBoxConfirmExit.Location = New System.Drawing.Point(8, 70)
        Me.CheckBoxConfirmExit.Name = "CheckBoxConfirmExit"
        Me.CheckBoxConfirmExit.TabIndex = 3
        Me.CheckBoxConfirmExit.Text = "Verbose status messages"
        Me.CheckBoxConfirmExit.UseVisualStyleBackColor = True
        '
        'CheckBoxRememberSize
        '
        Me.CheckBoxRememberSize.AutoSize = True
        Me.CheckBoxRememberSize.Location = New System.Drawing.Point(8, 96)
        Me.CheckBoxRememberSize.Name = "CheckBoxRememberSize"
        Me.CheckBoxRememberSize.TabIndex = 4
        Me.CheckBoxRememberSize.Text = "Do nothing when other sounds play"
        Me.CheckBoxRememberSize.UseVisualStyleBackColor = True
        '
        'CheckBoxDarkTheme
        '
        Me.CheckBoxDarkTheme.AutoSize = True
        Me.CheckBoxDarkTheme.Location = New System.Drawing.Point(8, 122)
        Me.CheckBoxDarkTheme.Name = "CheckBoxDarkTheme"
        Me.CheckBoxDarkTheme.TabIndex = 5
        Me.CheckBoxDarkTheme.Text = "Prevent device metadata retrieval"
        Me.CheckBoxDarkTheme.UseVisualStyleBackColor = True
        '
        'CheckBoxCompactView
        '
        Me.CheckBoxCompactView.AutoSize = True
        Me.CheckBoxCompactView.Location = New System.Drawing.Point(8, 148)
        Me.CheckBoxCompactView.Name = "CheckBoxCompactView"
        Me.CheckBoxCompactView.TabIndex = 6
        Me.CheckBoxCompactView.Text = "Update NTFS last access time"
        Me.CheckBoxCompactView.UseVisualStyleBackColor = True
        '
        'CheckBoxScheduleBackup
        '
        Me.CheckBoxScheduleBackup.AutoSize = True
        Me.CheckBoxScheduleBackup.Location = New System.Drawing.Point(8, 174)
        Me.CheckBoxScheduleBackup.Name = "CheckBoxScheduleBackup"
        Me.CheckBoxScheduleBackup.TabIndex = 7
        Me.CheckBoxScheduleBackup.Text = "Message duration (s)"
        Me.CheckBoxScheduleBackup.UseVisualStyleBackColor = True
        '
        'NumericIdleMinutes
        '
        Me.NumericIdleMinutes.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericIdleMinutes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericIdleMinutes.Enabled = False
        Me.NumericIdleMinutes.Location = New System.Drawing.Point(198, 174)
        Me.NumericIdleMinutes.Name = "NumericIdleMinutes"
        Me.NumericIdleMinutes.Size = New System.Drawing.Size(60, 21)
        Me.NumericIdleMinutes.TabIndex = 8
        '
        'CheckBoxHighContrast
        '
        Me.CheckBoxHighContrast.AutoSize = True
        Me.CheckBoxHighContrast.Location = New System.Drawing.Point(8, 200)
        Me.CheckBoxHighContrast.Name = "CheckBoxHighContrast"
        Me.CheckBoxHighContrast.TabIndex = 9
        Me.CheckBoxHighContrast.Text = "Search only in apps"
        Me.CheckBoxHighContrast.UseVisualStyleBackColor = True
        '
        'CheckBoxShowTooltips
        '
        Me.CheckBoxShowTooltips.AutoSize = True
        Me.CheckBoxShowTooltips.Location = New System.Drawing.Point(8, 226)
        Me.CheckBoxShowTooltips.Name = "CheckBoxShowTooltips"
        Me.CheckBoxShowTooltips.TabIndex = 10
        Me.CheckBoxShowTooltips.Text = "Show system folders in apps"
        Me.CheckBoxShowTooltips.UseVisualStyleBackColor = True
        '
        'CheckBoxUseProxy
        '
        Me.CheckBoxUseProxy.AutoSize = True
        Me.CheckBoxUseProxy.Location = New System.Drawing.Point(8, 252)
        Me.CheckBoxUseProxy.Name = "CheckBoxUseProxy"
        Me.CheckBoxUseProxy.TabIndex = 11
        Me.CheckBoxUseProxy.Text = "Disable top-left hot corner"
        Me.CheckBoxUseProxy.UseVisualStyleBackColor = True
        '
        'CheckBoxCheckUpdates
        '
        Me.CheckBoxCheckUpdates.AutoSize = True
        Me.CheckBoxCheckUpdates.Location = New System.Drawing.Point(8, 278)
        Me.CheckBoxCheckUpdates.Name = "CheckBoxCheckUpdates"
        Me.CheckBoxCheckUpdates.TabIndex = 12
        Me.CheckBoxCheckUpdates.Text = "Disable top-right hot corner"
        Me.CheckBoxCheckUpdates.UseVisualStyleBackColor = True
        '
        'LinkSupport
        '
        Me.LinkSupport.AutoSize = True
        Me.LinkSupport.Location = New System.Drawing.Point(8, 325)
        Me.LinkSupport.Name = "LinkSupport"
        Me.LinkSupport.TabIndex = 13
        Me.LinkSupport.Text = "Drag file action..."
        '
        'CheckBoxEnableLogging
        '
        Me.CheckBoxEnableLogging.AutoSize = True
        Me.CheckBoxEnableLogging.Location = New System.Drawing.Point(325, 8)
        Me.CheckBoxEnableLogging.Name = "CheckBoxEnableLogging"
        Me.CheckBoxEnableLogging.TabIndex = 14
        Me.CheckBoxEnableLogging.Text = "Power settings"
        Me.CheckBoxEnableLogging.UseVisualStyleBackColor = True
        '
        'GroupAdvanced
        '
        Me.GroupAdvanced.Enabled = False
        Me.GroupAdvanced.Location = New System.Drawing.Point(325, 34)
        Me.GroupAdvanced.Name = "GroupAdvanced"
        Me.GroupAdvanced.Size = New System.Drawing.Size(305, 100)
        Me.GroupAdvanced.TabIndex = 15
        Me.GroupAdvanced.Text = "Power"
        '
        'CheckBoxShowNotifications
        '
        Me.CheckBoxShowNotifications.AutoSize = True
        Me.CheckBoxShowNotifications.Location = New System.Drawing.Point(8, 18)
        Me.CheckBoxShowNotifications.Name = "CheckBoxShowNotifications"
        Me.CheckBoxShowNotifications.TabIndex = 16
        Me.CheckBoxShowNotifications.Text = "Away mode"
        Me.CheckBoxShowNotifications.UseVisualStyleBackColor = True
        '
        'CheckBoxStartMinimized
        '
        Me.CheckBoxStartMinimized.AutoSize = True
        Me.CheckBoxStartMinimized.Location = New System.Drawing.Point(8, 44)
        Me.CheckBoxStartMinimized.Name = "CheckBoxStartMinimized"
        Me.CheckBoxStartMinimized.TabIndex = 17
        Me.CheckBoxStartMinimized.Text = "Disable hibernation"
        Me.CheckBoxStartMinimized.UseVisualStyleBackColor = True
        '
        'LinkHelp
        '
        Me.LinkHelp.AutoSize = True
        Me.LinkHelp.Location = New System.Drawing.Point(8, 73)
        Me.LinkHelp.Name = "LinkHelp"
        Me.LinkHelp.TabIndex = 18
        Me.LinkHelp.Text = "Restore default power plans"
        '
        'AdvancedOptionsPanel
        '
        Me.AdvancedOptionsPanel.Expanded = True
        Me.AdvancedOptionsPanel.ExpandedBounds = New System.Drawing.Rectangle(325, 140, 305, 210)
        Me.AdvancedOptionsPanel.TitleText = "Mouse and keyboard"
        Me.AdvancedOptionsPanel.Location = New System.Drawing.Point(325, 140)
        Me.AdvancedOptionsPanel.Name = "AdvancedOptionsPanel"
        Me.AdvancedOptionsPanel.Size = New System.Drawing.Size(305, 210)
        Me.AdvancedOptionsPanel.TabIndex = 19
        '
        'EnableTimeoutCheckBox
        '
        Me.EnableTimeoutCheckBox.AutoSize = True
        Me.EnableTimeoutCheckBox.Location = New System.Drawing.Point(8, 30)
        Me.EnableTimeoutCheckBox.Name = "EnableTimeoutCheckBox"
        Me.EnableTimeoutCheckBox.TabIndex = 20
        Me.EnableTimeoutCheckBox.Text = "Wheel scroll lines"
        Me.EnableTimeoutCheckBox.UseVisualStyleBackColor = True
        '
        'TimeoutModeComboBox
        '
        Me.TimeoutModeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TimeoutModeComboBox.Enabled = False
        Me.TimeoutModeComboBox.Location = New System.Drawing.Point(148, 30)
        Me.TimeoutModeComboBox.Name = "TimeoutModeComboBox"
        Me.TimeoutModeComboBox.Size = New System.Drawing.Size(70, 21)
        Me.TimeoutModeComboBox.TabIndex = 21
        '
        'TimeoutUpDown
        '
        Me.TimeoutUpDown.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TimeoutUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.TimeoutUpDown.Enabled = False
        Me.TimeoutUpDown.Location = New System.Drawing.Point(223, 30)
        Me.TimeoutUpDown.Name = "TimeoutUpDown"
        Me.TimeoutUpDown.Size = New System.Drawing.Size(50, 21)
        Me.TimeoutUpDown.TabIndex = 22
        '
        'EnableThresholdCheckBox
        '
        Me.EnableThresholdCheckBox.AutoSize = True
        Me.EnableThresholdCheckBox.Location = New System.Drawing.Point(8, 56)
        Me.EnableThresholdCheckBox.Name = "EnableThresholdCheckBox"
        Me.EnableThresholdCheckBox.TabIndex = 23
        Me.EnableThresholdCheckBox.Text = "Hover time (ms)"
        Me.EnableThresholdCheckBox.UseVisualStyleBackColor = True
        '
        'ThresholdUpDown
        '
        Me.ThresholdUpDown.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.ThresholdUpDown.Enabled = False
        Me.ThresholdUpDown.Location = New System.Drawing.Point(148, 56)
        Me.ThresholdUpDown.Name = "ThresholdUpDown"
        Me.ThresholdUpDown.Size = New System.Drawing.Size(70, 21)
        Me.ThresholdUpDown.TabIndex = 24
        '
        'EnableSelectionCheckBox
        '
        Me.EnableSelectionCheckBox.AutoSize = True
        Me.EnableSelectionCheckBox.Location = New System.Drawing.Point(8, 82)
        Me.EnableSelectionCheckBox.Name = "EnableSelectionCheckBox"
        Me.EnableSelectionCheckBox.TabIndex = 25
        Me.EnableSelectionCheckBox.Text = "Sensitivity"
        Me.EnableSelectionCheckBox.UseVisualStyleBackColor = True
        '
        'PriorityComboBox
        '
        Me.PriorityComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PriorityComboBox.Enabled = False
        Me.PriorityComboBox.Location = New System.Drawing.Point(148, 82)
        Me.PriorityComboBox.Name = "PriorityComboBox"
        Me.PriorityComboBox.Size = New System.Drawing.Size(130, 21)
        Me.PriorityComboBox.TabIndex = 26
        '
        'WebsiteLinkLabel
        '
        Me.WebsiteLinkLabel.AutoSize = True
        Me.WebsiteLinkLabel.Location = New System.Drawing.Point(8, 111)
        Me.WebsiteLinkLabel.Name = "WebsiteLinkLabel"
        Me.WebsiteLinkLabel.TabIndex = 27
        Me.WebsiteLinkLabel.Text = "Mouse settings"
        '
        'ConfirmCheckBox
        '
        Me.ConfirmCheckBox.AutoSize = True
        Me.ConfirmCheckBox.Location = New System.Drawing.Point(8, 134)
        Me.ConfirmCheckBox.Name = "ConfirmCheckBox"
        Me.ConfirmCheckBox.TabIndex = 28
        Me.ConfirmCheckBox.Text = "Disable Windows keys"
        Me.ConfirmCheckBox.UseVisualStyleBackColor = True
        '
        'ScheduleCheckBox
        '
        Me.ScheduleCheckBox.AutoSize = True
        Me.ScheduleCheckBox.Location = New System.Drawing.Point(8, 160)
        Me.ScheduleCheckBox.Name = "ScheduleCheckBox"
        Me.ScheduleCheckBox.TabIndex = 29
        Me.ScheduleCheckBox.Text = "Keyboard indicators"
        Me.ScheduleCheckBox.UseVisualStyleBackColor = True
        '
        'ExpertComboBox
        '
        Me.ExpertComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ExpertComboBox.Enabled = False
        Me.ExpertComboBox.Location = New System.Drawing.Point(148, 160)
        Me.ExpertComboBox.Name = "ExpertComboBox"
        Me.ExpertComboBox.Size = New System.Drawing.Size(130, 21)
        Me.ExpertComboBox.TabIndex = 30
        '
        'NotifyCheckBox
        '
        Me.NotifyCheckBox.AutoSize = True
        Me.NotifyCheckBox.Location = New System.Drawing.Point(8, 186)
        Me.NotifyCheckBox.Name = "NotifyCheckBox"
        Me.NotifyCheckBox.TabIndex = 31
        Me.NotifyCheckBox.Text = "Disable system keys"
        Me.NotifyCheckBox.UseVisualStyleBackColor = True
        '
        'LanguageComboBox
        '
        Me.LanguageComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LanguageComboBox.Enabled = False
        Me.LanguageComboBox.Location = New System.Drawing.Point(148, 186)
        Me.LanguageComboBox.Name = "LanguageComboBox"
        Me.LanguageComboBox.Size = New System.Drawing.Size(130, 21)
        Me.LanguageComboBox.TabIndex = 32
        '
        'MinimizeToTrayCheckBox
        '
        Me.MinimizeToTrayCheckBox.AutoSize = True
        Me.MinimizeToTrayCheckBox.Location = New System.Drawing.Point(8, 8)
        Me.MinimizeToTrayCheckBox.Name = "MinimizeToTrayCheckBox"
        Me.MinimizeToTrayCheckBox.TabIndex = 33
        Me.MinimizeToTrayCheckBox.Text = "Turn off navigation pane"
        Me.MinimizeToTrayCheckBox.UseVisualStyleBackColor = True
        '
        'ShadowGroupBox
        '
        Me.ShadowGroupBox.Location = New System.Drawing.Point(8, 34)
        Me.ShadowGroupBox.Name = "ShadowGroupBox"
        Me.ShadowGroupBox.Size = New System.Drawing.Size(305, 152)
        Me.ShadowGroupBox.TabIndex = 34
        Me.ShadowGroupBox.Text = "Navigation pane"
        '
        'SecondaryOptionCheckBox
        '
        Me.SecondaryOptionCheckBox.AutoSize = True
        Me.SecondaryOptionCheckBox.Location = New System.Drawing.Point(8, 18)
        Me.SecondaryOptionCheckBox.Name = "SecondaryOptionCheckBox"
        Me.SecondaryOptionCheckBox.TabIndex = 35
        Me.SecondaryOptionCheckBox.Text = "Remove navigation pane items"
        Me.SecondaryOptionCheckBox.UseVisualStyleBackColor = True
        '
        'CheckableComboBox
        '
        Me.CheckableComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CheckableComboBox.Enabled = False
        Me.CheckableComboBox.Location = New System.Drawing.Point(28, 44)
        Me.CheckableComboBox.Name = "CheckableComboBox"
        Me.CheckableComboBox.Size = New System.Drawing.Size(250, 21)
        Me.CheckableComboBox.TabIndex = 36
        '
        'CheckBoxHideDesktop
        '
        Me.CheckBoxHideDesktop.AutoSize = True
        Me.CheckBoxHideDesktop.Location = New System.Drawing.Point(8, 70)
        Me.CheckBoxHideDesktop.Name = "CheckBoxHideDesktop"
        Me.CheckBoxHideDesktop.TabIndex = 37
        Me.CheckBoxHideDesktop.Text = "Libraries above This PC"
        Me.CheckBoxHideDesktop.UseVisualStyleBackColor = True
        '
        'AnimationSpeedCheckBox
        '
        Me.AnimationSpeedCheckBox.AutoSize = True
        Me.AnimationSpeedCheckBox.Location = New System.Drawing.Point(8, 96)
        Me.AnimationSpeedCheckBox.Name = "AnimationSpeedCheckBox"
        Me.AnimationSpeedCheckBox.TabIndex = 38
        Me.AnimationSpeedCheckBox.Text = "Expand to current folder"
        Me.AnimationSpeedCheckBox.UseVisualStyleBackColor = True
        '
        'AnimationCheckBox
        '
        Me.AnimationCheckBox.AutoSize = True
        Me.AnimationCheckBox.Location = New System.Drawing.Point(8, 122)
        Me.AnimationCheckBox.Name = "AnimationCheckBox"
        Me.AnimationCheckBox.TabIndex = 39
        Me.AnimationCheckBox.Text = "Show all folders"
        Me.AnimationCheckBox.UseVisualStyleBackColor = True
        '
        'ShadowEffectCheckBox
        '
        Me.ShadowEffectCheckBox.AutoSize = True
        Me.ShadowEffectCheckBox.Location = New System.Drawing.Point(8, 192)
        Me.ShadowEffectCheckBox.Name = "ShadowEffectCheckBox"
        Me.ShadowEffectCheckBox.TabIndex = 40
        Me.ShadowEffectCheckBox.Text = "Folder type"
        Me.ShadowEffectCheckBox.UseVisualStyleBackColor = True
        '
        'ThemeComboBox
        '
        Me.ThemeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ThemeComboBox.Enabled = False
        Me.ThemeComboBox.Location = New System.Drawing.Point(148, 192)
        Me.ThemeComboBox.Name = "ThemeComboBox"
        Me.ThemeComboBox.Size = New System.Drawing.Size(150, 21)
        Me.ThemeComboBox.TabIndex = 41
        '
        'ThemeCheckBox
        '
        Me.ThemeCheckBox.AutoSize = True
        Me.ThemeCheckBox.Location = New System.Drawing.Point(8, 218)
        Me.ThemeCheckBox.Name = "ThemeCheckBox"
        Me.ThemeCheckBox.TabIndex = 42
        Me.ThemeCheckBox.Text = "Auto arrange"
        Me.ThemeCheckBox.UseVisualStyleBackColor = True
        '
        'BackupComboBox
        '
        Me.BackupComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BackupComboBox.Enabled = False
        Me.BackupComboBox.Location = New System.Drawing.Point(148, 218)
        Me.BackupComboBox.Name = "BackupComboBox"
        Me.BackupComboBox.Size = New System.Drawing.Size(150, 21)
        Me.BackupComboBox.TabIndex = 43
        '
        'ShadowCheckBox
        '
        Me.ShadowCheckBox.AutoSize = True
        Me.ShadowCheckBox.Location = New System.Drawing.Point(8, 244)
        Me.ShadowCheckBox.Name = "ShadowCheckBox"
        Me.ShadowCheckBox.TabIndex = 44
        Me.ShadowCheckBox.Text = "No numerical sorting"
        Me.ShadowCheckBox.UseVisualStyleBackColor = True
        '
        'HelpLinkLabel
        '
        Me.HelpLinkLabel.AutoSize = True
        Me.HelpLinkLabel.Location = New System.Drawing.Point(8, 273)
        Me.HelpLinkLabel.Name = "HelpLinkLabel"
        Me.HelpLinkLabel.TabIndex = 45
        Me.HelpLinkLabel.Text = "Reset all folder views"
        '
        'CloseToTrayCheckBox
        '
        Me.CloseToTrayCheckBox.AutoSize = True
        Me.CloseToTrayCheckBox.Location = New System.Drawing.Point(325, 8)
        Me.CloseToTrayCheckBox.Name = "CloseToTrayCheckBox"
        Me.CloseToTrayCheckBox.TabIndex = 46
        Me.CloseToTrayCheckBox.Text = "Disable thumbnails"
        Me.CloseToTrayCheckBox.UseVisualStyleBackColor = True
        '
        'TrayGroupBox
        '
        Me.TrayGroupBox.Location = New System.Drawing.Point(325, 34)
        Me.TrayGroupBox.Name = "TrayGroupBox"
        Me.TrayGroupBox.Size = New System.Drawing.Size(305, 126)
        Me.TrayGroupBox.TabIndex = 47
        Me.TrayGroupBox.Text = "Thumbnails"
        '
        'BackupCheckBox
        '
        Me.BackupCheckBox.AutoSize = True
        Me.BackupCheckBox.Location = New System.Drawing.Point(8, 18)
        Me.BackupCheckBox.Name = "BackupCheckBox"
        Me.BackupCheckBox.TabIndex = 48
        Me.BackupCheckBox.Text = "Disable image thumbnails"
        Me.BackupCheckBox.UseVisualStyleBackColor = True
        '
        'DebugCheckBox
        '
        Me.DebugCheckBox.AutoSize = True
        Me.DebugCheckBox.Location = New System.Drawing.Point(8, 44)
        Me.DebugCheckBox.Name = "DebugCheckBox"
        Me.DebugCheckBox.TabIndex = 49
        Me.DebugCheckBox.Text = "No thumbnails on network folders"
        Me.DebugCheckBox.UseVisualStyleBackColor = True
        '
        'LogCheckBox
        '
        Me.LogCheckBox.AutoSize = True
        Me.LogCheckBox.Location = New System.Drawing.Point(8, 70)
        Me.LogCheckBox.Name = "LogCheckBox"
        Me.LogCheckBox.TabIndex = 50
        Me.LogCheckBox.Text = "No thumbnail cache"
        Me.LogCheckBox.UseVisualStyleBackColor = True
        '
        'UpdateCheckBox
        '
        Me.UpdateCheckBox.AutoSize = True
        Me.UpdateCheckBox.Location = New System.Drawing.Point(8, 96)
        Me.UpdateCheckBox.Name = "UpdateCheckBox"
        Me.UpdateCheckBox.TabIndex = 51
        Me.UpdateCheckBox.Text = "Thumbnail border"
        Me.UpdateCheckBox.UseVisualStyleBackColor = True
        '
        'TrayComboBox
        '
        Me.TrayComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TrayComboBox.Enabled = False
        Me.TrayComboBox.Location = New System.Drawing.Point(148, 96)
        Me.TrayComboBox.Name = "TrayComboBox"
        Me.TrayComboBox.Size = New System.Drawing.Size(130, 21)
        Me.TrayComboBox.TabIndex = 52
        '
        'CheckBoxRunOnBoot
        '
        Me.CheckBoxRunOnBoot.AutoSize = True
        Me.CheckBoxRunOnBoot.Location = New System.Drawing.Point(325, 166)
        Me.CheckBoxRunOnBoot.Name = "CheckBoxRunOnBoot"
        Me.CheckBoxRunOnBoot.TabIndex = 53
        Me.CheckBoxRunOnBoot.Text = "Ribbon starts minimized"
        Me.CheckBoxRunOnBoot.UseVisualStyleBackColor = True
        '
        'StartupComboBox
        '
        Me.StartupComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StartupComboBox.Enabled = False
        Me.StartupComboBox.Location = New System.Drawing.Point(485, 166)
        Me.StartupComboBox.Name = "StartupComboBox"
        Me.StartupComboBox.Size = New System.Drawing.Size(130, 21)
        Me.StartupComboBox.TabIndex = 54
        '
        'ApplyButton
        '
        Me.ApplyButton.Location = New System.Drawing.Point(325, 192)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(90, 24)
        Me.ApplyButton.TabIndex = 55
        Me.ApplyButton.Text = "Backup QAT"
        '
        'ButtonApply
        '
        Me.ButtonApply.Location = New System.Drawing.Point(420, 192)
        Me.ButtonApply.Name = "ButtonApply"
        Me.ButtonApply.Size = New System.Drawing.Size(90, 24)
        Me.ButtonApply.TabIndex = 56
        Me.ButtonApply.Text = "Restore QAT"
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(515, 192)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(90, 24)
        Me.CloseButton.TabIndex = 57
        Me.CloseButton.Text = "Reset QAT"
        '
        'AdvancedOptionCheckBox
        '
        Me.AdvancedOptionCheckBox.AutoSize = True
        Me.AdvancedOptionCheckBox.Location = New System.Drawing.Point(8, 8)
        Me.AdvancedOptionCheckBox.Name = "AdvancedOptionCheckBox"
        Me.AdvancedOptionCheckBox.TabIndex = 58
        Me.AdvancedOptionCheckBox.Text = "Show drives with no media"
        Me.AdvancedOptionCheckBox.UseVisualStyleBackColor = True
        '
        'ShowTipsCheckBox
        '
        Me.ShowTipsCheckBox.AutoSize = True
        Me.ShowTipsCheckBox.Location = New System.Drawing.Point(8, 34)
        Me.ShowTipsCheckBox.Name = "ShowTipsCheckBox"
        Me.ShowTipsCheckBox.TabIndex = 59
        Me.ShowTipsCheckBox.Text = "Check boxes to select items"
        Me.ShowTipsCheckBox.UseVisualStyleBackColor = True
        '
        'CheckBoxConfirmDelete
        '
        Me.CheckBoxConfirmDelete.AutoSize = True
        Me.CheckBoxConfirmDelete.Location = New System.Drawing.Point(8, 60)
        Me.CheckBoxConfirmDelete.Name = "CheckBoxConfirmDelete"
        Me.CheckBoxConfirmDelete.TabIndex = 60
        Me.CheckBoxConfirmDelete.Text = "Append completion"
        Me.CheckBoxConfirmDelete.UseVisualStyleBackColor = True
        '
        'CheckBoxNotifyErrors
        '
        Me.CheckBoxNotifyErrors.AutoSize = True
        Me.CheckBoxNotifyErrors.Location = New System.Drawing.Point(8, 86)
        Me.CheckBoxNotifyErrors.Name = "CheckBoxNotifyErrors"
        Me.CheckBoxNotifyErrors.TabIndex = 61
        Me.CheckBoxNotifyErrors.Text = "Restore folder windows at logon"
        Me.CheckBoxNotifyErrors.UseVisualStyleBackColor = True
        '
        'CheckBoxAllowDrag
        '
        Me.CheckBoxAllowDrag.AutoSize = True
        Me.CheckBoxAllowDrag.Location = New System.Drawing.Point(8, 112)
        Me.CheckBoxAllowDrag.Name = "CheckBoxAllowDrag"
        Me.CheckBoxAllowDrag.TabIndex = 62
        Me.CheckBoxAllowDrag.Text = "Folder windows in a separate process"
        Me.CheckBoxAllowDrag.UseVisualStyleBackColor = True
        '
        'CheckBoxLogRotation
        '
        Me.CheckBoxLogRotation.AutoSize = True
        Me.CheckBoxLogRotation.Location = New System.Drawing.Point(8, 138)
        Me.CheckBoxLogRotation.Name = "CheckBoxLogRotation"
        Me.CheckBoxLogRotation.TabIndex = 63
        Me.CheckBoxLogRotation.Text = "Show hidden files"
        Me.CheckBoxLogRotation.UseVisualStyleBackColor = True
        '
        'CheckBoxTrayOnly
        '
        Me.CheckBoxTrayOnly.AutoSize = True
        Me.CheckBoxTrayOnly.Location = New System.Drawing.Point(8, 164)
        Me.CheckBoxTrayOnly.Name = "CheckBoxTrayOnly"
        Me.CheckBoxTrayOnly.TabIndex = 64
        Me.CheckBoxTrayOnly.Text = "Show protected system files"
        Me.CheckBoxTrayOnly.UseVisualStyleBackColor = True
        '
        'CheckBoxWarnLowDisk
        '
        Me.CheckBoxWarnLowDisk.AutoSize = True
        Me.CheckBoxWarnLowDisk.Location = New System.Drawing.Point(8, 190)
        Me.CheckBoxWarnLowDisk.Name = "CheckBoxWarnLowDisk"
        Me.CheckBoxWarnLowDisk.TabIndex = 65
        Me.CheckBoxWarnLowDisk.Text = "Show file extensions"
        Me.CheckBoxWarnLowDisk.UseVisualStyleBackColor = True
        '
        'CheckBoxFullScreenOff
        '
        Me.CheckBoxFullScreenOff.AutoSize = True
        Me.CheckBoxFullScreenOff.Location = New System.Drawing.Point(8, 216)
        Me.CheckBoxFullScreenOff.Name = "CheckBoxFullScreenOff"
        Me.CheckBoxFullScreenOff.TabIndex = 66
        Me.CheckBoxFullScreenOff.Text = "Show compressed files in color"
        Me.CheckBoxFullScreenOff.UseVisualStyleBackColor = True
        '
        'CheckBoxLargeFonts
        '
        Me.CheckBoxLargeFonts.AutoSize = True
        Me.CheckBoxLargeFonts.Location = New System.Drawing.Point(8, 242)
        Me.CheckBoxLargeFonts.Name = "CheckBoxLargeFonts"
        Me.CheckBoxLargeFonts.TabIndex = 67
        Me.CheckBoxLargeFonts.Text = "Don't show extracted ZIP files"
        Me.CheckBoxLargeFonts.UseVisualStyleBackColor = True
        '
        'CheckBoxWakeTimers
        '
        Me.CheckBoxWakeTimers.AutoSize = True
        Me.CheckBoxWakeTimers.Location = New System.Drawing.Point(8, 268)
        Me.CheckBoxWakeTimers.Name = "CheckBoxWakeTimers"
        Me.CheckBoxWakeTimers.TabIndex = 68
        Me.CheckBoxWakeTimers.Text = "Full path in title bar"
        Me.CheckBoxWakeTimers.UseVisualStyleBackColor = True
        '
        'CheckBoxLockOnStart
        '
        Me.CheckBoxLockOnStart.AutoSize = True
        Me.CheckBoxLockOnStart.Location = New System.Drawing.Point(8, 294)
        Me.CheckBoxLockOnStart.Name = "CheckBoxLockOnStart"
        Me.CheckBoxLockOnStart.TabIndex = 69
        Me.CheckBoxLockOnStart.Text = "Show pop-up descriptions"
        Me.CheckBoxLockOnStart.UseVisualStyleBackColor = True
        '
        'CheckBoxFolderWatch
        '
        Me.CheckBoxFolderWatch.AutoSize = True
        Me.CheckBoxFolderWatch.Location = New System.Drawing.Point(8, 320)
        Me.CheckBoxFolderWatch.Name = "CheckBoxFolderWatch"
        Me.CheckBoxFolderWatch.TabIndex = 70
        Me.CheckBoxFolderWatch.Text = "Don't look for an app in the Store"
        Me.CheckBoxFolderWatch.UseVisualStyleBackColor = True
        '
        'CheckBoxAutoUpdate
        '
        Me.CheckBoxAutoUpdate.AutoSize = True
        Me.CheckBoxAutoUpdate.Location = New System.Drawing.Point(8, 346)
        Me.CheckBoxAutoUpdate.Name = "CheckBoxAutoUpdate"
        Me.CheckBoxAutoUpdate.TabIndex = 71
        Me.CheckBoxAutoUpdate.Text = "Type ahead in list view"
        Me.CheckBoxAutoUpdate.UseVisualStyleBackColor = True
        '
        'AutoStartCheckBox
        '
        Me.AutoStartCheckBox.AutoSize = True
        Me.AutoStartCheckBox.Location = New System.Drawing.Point(325, 8)
        Me.AutoStartCheckBox.Name = "AutoStartCheckBox"
        Me.AutoStartCheckBox.TabIndex = 72
        Me.AutoStartCheckBox.Text = "Drive letters first"
        Me.AutoStartCheckBox.UseVisualStyleBackColor = True
        '
        'ServiceComboBox
        '
        Me.ServiceComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ServiceComboBox.Enabled = False
        Me.ServiceComboBox.Location = New System.Drawing.Point(465, 8)
        Me.ServiceComboBox.Name = "ServiceComboBox"
        Me.ServiceComboBox.Size = New System.Drawing.Size(130, 21)
        Me.ServiceComboBox.TabIndex = 73
        '
        'CheckBoxMultiUser
        '
        Me.CheckBoxMultiUser.AutoSize = True
        Me.CheckBoxMultiUser.Location = New System.Drawing.Point(325, 34)
        Me.CheckBoxMultiUser.Name = "CheckBoxMultiUser"
        Me.CheckBoxMultiUser.TabIndex = 74
        Me.CheckBoxMultiUser.Text = "Remove Folder Options"
        Me.CheckBoxMultiUser.UseVisualStyleBackColor = True
        '
        'GroupExtras
        '
        Me.GroupExtras.Location = New System.Drawing.Point(325, 60)
        Me.GroupExtras.Name = "GroupExtras"
        Me.GroupExtras.Size = New System.Drawing.Size(305, 48)
        Me.GroupExtras.TabIndex = 75
        Me.GroupExtras.Text = "Folder Options"
        '
        'CheckBoxAllowRemote
        '
        Me.CheckBoxAllowRemote.AutoSize = True
        Me.CheckBoxAllowRemote.Location = New System.Drawing.Point(8, 18)
        Me.CheckBoxAllowRemote.Name = "CheckBoxAllowRemote"
        Me.CheckBoxAllowRemote.TabIndex = 76
        Me.CheckBoxAllowRemote.Text = "Remove the hidden files option"
        Me.CheckBoxAllowRemote.UseVisualStyleBackColor = True
        '
        'CheckBoxScheduleEnabled
        '
        Me.CheckBoxScheduleEnabled.AutoSize = True
        Me.CheckBoxScheduleEnabled.Location = New System.Drawing.Point(325, 114)
        Me.CheckBoxScheduleEnabled.Name = "CheckBoxScheduleEnabled"
        Me.CheckBoxScheduleEnabled.TabIndex = 77
        Me.CheckBoxScheduleEnabled.Text = "Remove the View context menu"
        Me.CheckBoxScheduleEnabled.UseVisualStyleBackColor = True
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.Location = New System.Drawing.Point(325, 140)
        Me.OptionsGroupBox.Name = "OptionsGroupBox"
        Me.OptionsGroupBox.Size = New System.Drawing.Size(305, 48)
        Me.OptionsGroupBox.TabIndex = 78
        Me.OptionsGroupBox.Text = "Context menu"
        '
        'EnableCheckBox
        '
        Me.EnableCheckBox.AutoSize = True
        Me.EnableCheckBox.Location = New System.Drawing.Point(8, 18)
        Me.EnableCheckBox.Name = "EnableCheckBox"
        Me.EnableCheckBox.TabIndex = 79
        Me.EnableCheckBox.Text = "Raise the multiple-open prompt limit"
        Me.EnableCheckBox.UseVisualStyleBackColor = True
        '
        'CheckBoxPortable
        '
        Me.CheckBoxPortable.AutoSize = True
        Me.CheckBoxPortable.Location = New System.Drawing.Point(325, 194)
        Me.CheckBoxPortable.Name = "CheckBoxPortable"
        Me.CheckBoxPortable.TabIndex = 80
        Me.CheckBoxPortable.Text = "Remove file properties tabs"
        Me.CheckBoxPortable.UseVisualStyleBackColor = True
        '
        'ComboBoxProfiles
        '
        Me.ComboBoxProfiles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxProfiles.Enabled = False
        Me.ComboBoxProfiles.Location = New System.Drawing.Point(345, 220)
        Me.ComboBoxProfiles.Name = "ComboBoxProfiles"
        Me.ComboBoxProfiles.Size = New System.Drawing.Size(250, 21)
        Me.ComboBoxProfiles.TabIndex = 81
        '
        'CheckBoxDeleteOld
        '
        Me.CheckBoxDeleteOld.AutoSize = True
        Me.CheckBoxDeleteOld.Location = New System.Drawing.Point(8, 8)
        Me.CheckBoxDeleteOld.Name = "CheckBoxDeleteOld"
        Me.CheckBoxDeleteOld.TabIndex = 82
        Me.CheckBoxDeleteOld.Text = "Show Windows version on desktop"
        Me.CheckBoxDeleteOld.UseVisualStyleBackColor = True
        '
        'CheckBoxKeepHistory
        '
        Me.CheckBoxKeepHistory.AutoSize = True
        Me.CheckBoxKeepHistory.Location = New System.Drawing.Point(8, 34)
        Me.CheckBoxKeepHistory.Name = "CheckBoxKeepHistory"
        Me.CheckBoxKeepHistory.TabIndex = 83
        Me.CheckBoxKeepHistory.Text = "Remove shortcut arrows"
        Me.CheckBoxKeepHistory.UseVisualStyleBackColor = True
        '
        'CheckBoxEncryptBackups
        '
        Me.CheckBoxEncryptBackups.AutoSize = True
        Me.CheckBoxEncryptBackups.Location = New System.Drawing.Point(8, 60)
        Me.CheckBoxEncryptBackups.Name = "CheckBoxEncryptBackups"
        Me.CheckBoxEncryptBackups.TabIndex = 84
        Me.CheckBoxEncryptBackups.Text = "No ""- Shortcut"" suffix"
        Me.CheckBoxEncryptBackups.UseVisualStyleBackColor = True
        '
        'CheckBoxSyncClock
        '
        Me.CheckBoxSyncClock.AutoSize = True
        Me.CheckBoxSyncClock.Location = New System.Drawing.Point(8, 86)
        Me.CheckBoxSyncClock.Name = "CheckBoxSyncClock"
        Me.CheckBoxSyncClock.TabIndex = 85
        Me.CheckBoxSyncClock.Text = "Classic Alt+Tab"
        Me.CheckBoxSyncClock.UseVisualStyleBackColor = True
        '
        'CheckBoxVerifyChecksum
        '
        Me.CheckBoxVerifyChecksum.AutoSize = True
        Me.CheckBoxVerifyChecksum.Location = New System.Drawing.Point(8, 112)
        Me.CheckBoxVerifyChecksum.Name = "CheckBoxVerifyChecksum"
        Me.CheckBoxVerifyChecksum.TabIndex = 86
        Me.CheckBoxVerifyChecksum.Text = "Hide the desktop"
        Me.CheckBoxVerifyChecksum.UseVisualStyleBackColor = True
        '
        'CheckBoxSoundAlerts
        '
        Me.CheckBoxSoundAlerts.AutoSize = True
        Me.CheckBoxSoundAlerts.Location = New System.Drawing.Point(8, 138)
        Me.CheckBoxSoundAlerts.Name = "CheckBoxSoundAlerts"
        Me.CheckBoxSoundAlerts.TabIndex = 87
        Me.CheckBoxSoundAlerts.Text = "Hide desktop icons"
        Me.CheckBoxSoundAlerts.UseVisualStyleBackColor = True
        '
        'CheckBoxCompressBackups
        '
        Me.CheckBoxCompressBackups.AutoSize = True
        Me.CheckBoxCompressBackups.Location = New System.Drawing.Point(325, 8)
        Me.CheckBoxCompressBackups.Name = "CheckBoxCompressBackups"
        Me.CheckBoxCompressBackups.TabIndex = 88
        Me.CheckBoxCompressBackups.Text = "Disable window arrangement"
        Me.CheckBoxCompressBackups.UseVisualStyleBackColor = True
        '
        'CheckBoxBackupOnExit
        '
        Me.CheckBoxBackupOnExit.AutoSize = True
        Me.CheckBoxBackupOnExit.Location = New System.Drawing.Point(325, 34)
        Me.CheckBoxBackupOnExit.Name = "CheckBoxBackupOnExit"
        Me.CheckBoxBackupOnExit.TabIndex = 89
        Me.CheckBoxBackupOnExit.Text = "Disable window minimizing shortcuts"
        Me.CheckBoxBackupOnExit.UseVisualStyleBackColor = True
        '
        'TertiaryOptionCheckBox
        '
        Me.TertiaryOptionCheckBox.AutoSize = True
        Me.TertiaryOptionCheckBox.Location = New System.Drawing.Point(325, 60)
        Me.TertiaryOptionCheckBox.Name = "TertiaryOptionCheckBox"
        Me.TertiaryOptionCheckBox.TabIndex = 90
        Me.TertiaryOptionCheckBox.Text = "Disable drag from maximize"
        Me.TertiaryOptionCheckBox.UseVisualStyleBackColor = True
        '
        'CheckBoxPreviewMode
        '
        Me.CheckBoxPreviewMode.AutoSize = True
        Me.CheckBoxPreviewMode.Location = New System.Drawing.Point(325, 86)
        Me.CheckBoxPreviewMode.Name = "CheckBoxPreviewMode"
        Me.CheckBoxPreviewMode.TabIndex = 91
        Me.CheckBoxPreviewMode.Text = "Enable desktop preview"
        Me.CheckBoxPreviewMode.UseVisualStyleBackColor = True
        '
        'CheckBoxShowHidden
        '
        Me.CheckBoxShowHidden.AutoSize = True
        Me.CheckBoxShowHidden.Location = New System.Drawing.Point(325, 112)
        Me.CheckBoxShowHidden.Name = "CheckBoxShowHidden"
        Me.CheckBoxShowHidden.TabIndex = 92
        Me.CheckBoxShowHidden.Text = "Glass material"
        Me.CheckBoxShowHidden.UseVisualStyleBackColor = True
        '
        'CheckBoxOption11
        '
        Me.CheckBoxOption11.AutoSize = True
        Me.CheckBoxOption11.Location = New System.Drawing.Point(8, 8)
        Me.CheckBoxOption11.Name = "CheckBoxOption11"
        Me.CheckBoxOption11.TabIndex = 93
        Me.CheckBoxOption11.Text = "No task grouping"
        Me.CheckBoxOption11.UseVisualStyleBackColor = True
        '
        'GroupPanel3
        '
        Me.GroupPanel3.Location = New System.Drawing.Point(8, 34)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(305, 48)
        Me.GroupPanel3.TabIndex = 94
        Me.GroupPanel3.Text = "Grouping"
        '
        'CheckBoxOption13
        '
        Me.CheckBoxOption13.AutoSize = True
        Me.CheckBoxOption13.Location = New System.Drawing.Point(8, 18)
        Me.CheckBoxOption13.Name = "CheckBoxOption13"
        Me.CheckBoxOption13.TabIndex = 95
        Me.CheckBoxOption13.Text = "Combine buttons"
        Me.CheckBoxOption13.UseVisualStyleBackColor = True
        '
        'SelectionList2
        '
        Me.SelectionList2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelectionList2.Enabled = False
        Me.SelectionList2.Location = New System.Drawing.Point(148, 18)
        Me.SelectionList2.Name = "SelectionList2"
        Me.SelectionList2.Size = New System.Drawing.Size(130, 21)
        Me.SelectionList2.TabIndex = 96
        '
        'CheckBoxOption23
        '
        Me.CheckBoxOption23.AutoSize = True
        Me.CheckBoxOption23.Location = New System.Drawing.Point(8, 88)
        Me.CheckBoxOption23.Name = "CheckBoxOption23"
        Me.CheckBoxOption23.TabIndex = 97
        Me.CheckBoxOption23.Text = "Small icons"
        Me.CheckBoxOption23.UseVisualStyleBackColor = True
        '
        'CheckBoxOption21
        '
        Me.CheckBoxOption21.AutoSize = True
        Me.CheckBoxOption21.Location = New System.Drawing.Point(8, 114)
        Me.CheckBoxOption21.Name = "CheckBoxOption21"
        Me.CheckBoxOption21.TabIndex = 98
        Me.CheckBoxOption21.Text = "Click opens the last active window"
        Me.CheckBoxOption21.UseVisualStyleBackColor = True
        '
        'CheckBoxOption22
        '
        Me.CheckBoxOption22.AutoSize = True
        Me.CheckBoxOption22.Location = New System.Drawing.Point(8, 140)
        Me.CheckBoxOption22.Name = "CheckBoxOption22"
        Me.CheckBoxOption22.TabIndex = 99
        Me.CheckBoxOption22.Text = "No pinned list"
        Me.CheckBoxOption22.UseVisualStyleBackColor = True
        '
        'CheckBoxOption7
        '
        Me.CheckBoxOption7.AutoSize = True
        Me.CheckBoxOption7.Location = New System.Drawing.Point(8, 166)
        Me.CheckBoxOption7.Name = "CheckBoxOption7"
        Me.CheckBoxOption7.TabIndex = 100
        Me.CheckBoxOption7.Text = "Store apps on taskbar"
        Me.CheckBoxOption7.UseVisualStyleBackColor = True
        '
        'CheckBoxOption10
        '
        Me.CheckBoxOption10.AutoSize = True
        Me.CheckBoxOption10.Location = New System.Drawing.Point(8, 192)
        Me.CheckBoxOption10.Name = "CheckBoxOption10"
        Me.CheckBoxOption10.TabIndex = 101
        Me.CheckBoxOption10.Text = "Lock all taskbar settings"
        Me.CheckBoxOption10.UseVisualStyleBackColor = True
        '
        'CheckBoxOption9
        '
        Me.CheckBoxOption9.AutoSize = True
        Me.CheckBoxOption9.Location = New System.Drawing.Point(8, 218)
        Me.CheckBoxOption9.Name = "CheckBoxOption9"
        Me.CheckBoxOption9.TabIndex = 102
        Me.CheckBoxOption9.Text = "Lock the taskbar"
        Me.CheckBoxOption9.UseVisualStyleBackColor = True
        '
        'FourthGroup
        '
        Me.FourthGroup.Location = New System.Drawing.Point(8, 244)
        Me.FourthGroup.Name = "FourthGroup"
        Me.FourthGroup.Size = New System.Drawing.Size(305, 74)
        Me.FourthGroup.TabIndex = 103
        Me.FourthGroup.Text = "Locked taskbar"
        '
        'CheckBoxOption25
        '
        Me.CheckBoxOption25.AutoSize = True
        Me.CheckBoxOption25.Location = New System.Drawing.Point(8, 18)
        Me.CheckBoxOption25.Name = "CheckBoxOption25"
        Me.CheckBoxOption25.TabIndex = 104
        Me.CheckBoxOption25.Text = "No redock"
        Me.CheckBoxOption25.UseVisualStyleBackColor = True
        '
        'CheckBoxOption26
        '
        Me.CheckBoxOption26.AutoSize = True
        Me.CheckBoxOption26.Location = New System.Drawing.Point(8, 44)
        Me.CheckBoxOption26.Name = "CheckBoxOption26"
        Me.CheckBoxOption26.TabIndex = 105
        Me.CheckBoxOption26.Text = "No resize"
        Me.CheckBoxOption26.UseVisualStyleBackColor = True
        '
        'CheckBoxOption8
        '
        Me.CheckBoxOption8.AutoSize = True
        Me.CheckBoxOption8.Location = New System.Drawing.Point(8, 324)
        Me.CheckBoxOption8.Name = "CheckBoxOption8"
        Me.CheckBoxOption8.TabIndex = 106
        Me.CheckBoxOption8.Text = "No tray context menu"
        Me.CheckBoxOption8.UseVisualStyleBackColor = True
        '
        'GroupStartup
        '
        Me.GroupStartup.Location = New System.Drawing.Point(8, 350)
        Me.GroupStartup.Name = "GroupStartup"
        Me.GroupStartup.Size = New System.Drawing.Size(305, 74)
        Me.GroupStartup.TabIndex = 107
        Me.GroupStartup.Text = "Taskbar context menu"
        '
        'CheckBoxAutoStart
        '
        Me.CheckBoxAutoStart.AutoSize = True
        Me.CheckBoxAutoStart.Location = New System.Drawing.Point(8, 18)
        Me.CheckBoxAutoStart.Name = "CheckBoxAutoStart"
        Me.CheckBoxAutoStart.TabIndex = 108
        Me.CheckBoxAutoStart.Text = "Lock taskbar item"
        Me.CheckBoxAutoStart.UseVisualStyleBackColor = True
        '
        'CheckBoxMinimizeToTray
        '
        Me.CheckBoxMinimizeToTray.AutoSize = True
        Me.CheckBoxMinimizeToTray.Location = New System.Drawing.Point(8, 44)
        Me.CheckBoxMinimizeToTray.Name = "CheckBoxMinimizeToTray"
        Me.CheckBoxMinimizeToTray.TabIndex = 109
        Me.CheckBoxMinimizeToTray.Text = "No toolbars"
        Me.CheckBoxMinimizeToTray.UseVisualStyleBackColor = True
        '
        'CheckBoxOption24
        '
        Me.CheckBoxOption24.AutoSize = True
        Me.CheckBoxOption24.Location = New System.Drawing.Point(325, 8)
        Me.CheckBoxOption24.Name = "CheckBoxOption24"
        Me.CheckBoxOption24.TabIndex = 110
        Me.CheckBoxOption24.Text = "Jump list items"
        Me.CheckBoxOption24.UseVisualStyleBackColor = True
        '
        'NumericInput8
        '
        Me.NumericInput8.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericInput8.Enabled = False
        Me.NumericInput8.Location = New System.Drawing.Point(515, 8)
        Me.NumericInput8.Name = "NumericInput8"
        Me.NumericInput8.Size = New System.Drawing.Size(60, 21)
        Me.NumericInput8.TabIndex = 111
        '
        'CheckBoxOption12
        '
        Me.CheckBoxOption12.AutoSize = True
        Me.CheckBoxOption12.Location = New System.Drawing.Point(325, 34)
        Me.CheckBoxOption12.Name = "CheckBoxOption12"
        Me.CheckBoxOption12.TabIndex = 112
        Me.CheckBoxOption12.Text = "Disable thumbnail preview"
        Me.CheckBoxOption12.UseVisualStyleBackColor = True
        '
        'GroupPanel5
        '
        Me.GroupPanel5.Location = New System.Drawing.Point(325, 60)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(305, 152)
        Me.GroupPanel5.TabIndex = 113
        Me.GroupPanel5.Text = "Thumbnail preview"
        '
        'CheckBoxOption16
        '
        Me.CheckBoxOption16.AutoSize = True
        Me.CheckBoxOption16.Location = New System.Drawing.Point(8, 18)
        Me.CheckBoxOption16.Name = "CheckBoxOption16"
        Me.CheckBoxOption16.TabIndex = 114
        Me.CheckBoxOption16.Text = "Number of thumbnails"
        Me.CheckBoxOption16.UseVisualStyleBackColor = True
        '
        'NumericInput3
        '
        Me.NumericInput3.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericInput3.Enabled = False
        Me.NumericInput3.Location = New System.Drawing.Point(188, 18)
        Me.NumericInput3.Name = "NumericInput3"
        Me.NumericInput3.Size = New System.Drawing.Size(60, 21)
        Me.NumericInput3.TabIndex = 115
        '
        'CheckBoxOption17
        '
        Me.CheckBoxOption17.AutoSize = True
        Me.CheckBoxOption17.Location = New System.Drawing.Point(8, 44)
        Me.CheckBoxOption17.Name = "CheckBoxOption17"
        Me.CheckBoxOption17.TabIndex = 116
        Me.CheckBoxOption17.Text = "Hover time (ms)"
        Me.CheckBoxOption17.UseVisualStyleBackColor = True
        '
        'NumericInput4
        '
        Me.NumericInput4.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericInput4.Enabled = False
        Me.NumericInput4.Location = New System.Drawing.Point(188, 44)
        Me.NumericInput4.Name = "NumericInput4"
        Me.NumericInput4.Size = New System.Drawing.Size(60, 21)
        Me.NumericInput4.TabIndex = 117
        '
        'CheckBoxOption20
        '
        Me.CheckBoxOption20.AutoSize = True
        Me.CheckBoxOption20.Location = New System.Drawing.Point(8, 70)
        Me.CheckBoxOption20.Name = "CheckBoxOption20"
        Me.CheckBoxOption20.TabIndex = 118
        Me.CheckBoxOption20.Text = "Thumbnail size (px)"
        Me.CheckBoxOption20.UseVisualStyleBackColor = True
        '
        'NumericInput7
        '
        Me.NumericInput7.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericInput7.Enabled = False
        Me.NumericInput7.Location = New System.Drawing.Point(188, 70)
        Me.NumericInput7.Name = "NumericInput7"
        Me.NumericInput7.Size = New System.Drawing.Size(60, 21)
        Me.NumericInput7.TabIndex = 119
        '
        'CheckBoxOption19
        '
        Me.CheckBoxOption19.AutoSize = True
        Me.CheckBoxOption19.Location = New System.Drawing.Point(8, 96)
        Me.CheckBoxOption19.Name = "CheckBoxOption19"
        Me.CheckBoxOption19.TabIndex = 120
        Me.CheckBoxOption19.Text = "Spacing X (px)"
        Me.CheckBoxOption19.UseVisualStyleBackColor = True
        '
        'NumericInput6
        '
        Me.NumericInput6.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericInput6.Enabled = False
        Me.NumericInput6.Location = New System.Drawing.Point(188, 96)
        Me.NumericInput6.Name = "NumericInput6"
        Me.NumericInput6.Size = New System.Drawing.Size(60, 21)
        Me.NumericInput6.TabIndex = 121
        '
        'CheckBoxOption18
        '
        Me.CheckBoxOption18.AutoSize = True
        Me.CheckBoxOption18.Location = New System.Drawing.Point(8, 122)
        Me.CheckBoxOption18.Name = "CheckBoxOption18"
        Me.CheckBoxOption18.TabIndex = 122
        Me.CheckBoxOption18.Text = "Spacing Y (px)"
        Me.CheckBoxOption18.UseVisualStyleBackColor = True
        '
        'NumericInput5
        '
        Me.NumericInput5.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericInput5.Enabled = False
        Me.NumericInput5.Location = New System.Drawing.Point(188, 122)
        Me.NumericInput5.Name = "NumericInput5"
        Me.NumericInput5.Size = New System.Drawing.Size(60, 21)
        Me.NumericInput5.TabIndex = 123
        '
        'CheckBoxOption15
        '
        Me.CheckBoxOption15.AutoSize = True
        Me.CheckBoxOption15.Location = New System.Drawing.Point(325, 218)
        Me.CheckBoxOption15.Name = "CheckBoxOption15"
        Me.CheckBoxOption15.TabIndex = 124
        Me.CheckBoxOption15.Text = "Foreground flash count"
        Me.CheckBoxOption15.UseVisualStyleBackColor = True
        '
        'NumericInput1
        '
        Me.NumericInput1.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericInput1.Enabled = False
        Me.NumericInput1.Location = New System.Drawing.Point(515, 218)
        Me.NumericInput1.Name = "NumericInput1"
        Me.NumericInput1.Size = New System.Drawing.Size(60, 21)
        Me.NumericInput1.TabIndex = 125
        '
        'CheckBoxOption14
        '
        Me.CheckBoxOption14.AutoSize = True
        Me.CheckBoxOption14.Location = New System.Drawing.Point(325, 244)
        Me.CheckBoxOption14.Name = "CheckBoxOption14"
        Me.CheckBoxOption14.TabIndex = 126
        Me.CheckBoxOption14.Text = "Foreground lock timeout (s)"
        Me.CheckBoxOption14.UseVisualStyleBackColor = True
        '
        'NumericInput2
        '
        Me.NumericInput2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericInput2.Enabled = False
        Me.NumericInput2.Location = New System.Drawing.Point(515, 244)
        Me.NumericInput2.Name = "NumericInput2"
        Me.NumericInput2.Size = New System.Drawing.Size(60, 21)
        Me.NumericInput2.TabIndex = 127
        '
        'CheckBoxOption1
        '
        Me.CheckBoxOption1.AutoSize = True
        Me.CheckBoxOption1.Location = New System.Drawing.Point(8, 8)
        Me.CheckBoxOption1.Name = "CheckBoxOption1"
        Me.CheckBoxOption1.TabIndex = 128
        Me.CheckBoxOption1.Text = "Hide the notification area"
        Me.CheckBoxOption1.UseVisualStyleBackColor = True
        '
        'FirstGroup
        '
        Me.FirstGroup.Location = New System.Drawing.Point(8, 34)
        Me.FirstGroup.Name = "FirstGroup"
        Me.FirstGroup.Size = New System.Drawing.Size(305, 126)
        Me.FirstGroup.TabIndex = 129
        Me.FirstGroup.Text = "Notification area"
        '
        'CheckBoxOption3
        '
        Me.CheckBoxOption3.AutoSize = True
        Me.CheckBoxOption3.Location = New System.Drawing.Point(8, 18)
        Me.CheckBoxOption3.Name = "CheckBoxOption3"
        Me.CheckBoxOption3.TabIndex = 130
        Me.CheckBoxOption3.Text = "Hide notification icons"
        Me.CheckBoxOption3.UseVisualStyleBackColor = True
        '
        'CheckBoxComboList
        '
        Me.CheckBoxComboList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CheckBoxComboList.Enabled = False
        Me.CheckBoxComboList.Location = New System.Drawing.Point(28, 44)
        Me.CheckBoxComboList.Name = "CheckBoxComboList"
        Me.CheckBoxComboList.Size = New System.Drawing.Size(250, 21)
        Me.CheckBoxComboList.TabIndex = 131
        '
        'CheckBoxOption4
        '
        Me.CheckBoxOption4.AutoSize = True
        Me.CheckBoxOption4.Location = New System.Drawing.Point(8, 70)
        Me.CheckBoxOption4.Name = "CheckBoxOption4"
        Me.CheckBoxOption4.TabIndex = 132
        Me.CheckBoxOption4.Text = "Hide inactive icons"
        Me.CheckBoxOption4.UseVisualStyleBackColor = True
        '
        'CheckBoxOption5
        '
        Me.CheckBoxOption5.AutoSize = True
        Me.CheckBoxOption5.Location = New System.Drawing.Point(8, 96)
        Me.CheckBoxOption5.Name = "CheckBoxOption5"
        Me.CheckBoxOption5.TabIndex = 133
        Me.CheckBoxOption5.Text = "No auto tray notify"
        Me.CheckBoxOption5.UseVisualStyleBackColor = True
        '
        'CheckBoxOption6
        '
        Me.CheckBoxOption6.AutoSize = True
        Me.CheckBoxOption6.Location = New System.Drawing.Point(8, 166)
        Me.CheckBoxOption6.Name = "CheckBoxOption6"
        Me.CheckBoxOption6.TabIndex = 134
        Me.CheckBoxOption6.Text = "No notifications"
        Me.CheckBoxOption6.UseVisualStyleBackColor = True
        '
        'CustomOptionCheckBox
        '
        Me.CustomOptionCheckBox.AutoSize = True
        Me.CustomOptionCheckBox.Location = New System.Drawing.Point(8, 192)
        Me.CustomOptionCheckBox.Name = "CustomOptionCheckBox"
        Me.CustomOptionCheckBox.TabIndex = 135
        Me.CustomOptionCheckBox.Text = "Disable touch keyboard"
        Me.CustomOptionCheckBox.UseVisualStyleBackColor = True
        '
        'CheckBoxOption2
        '
        Me.CheckBoxOption2.AutoSize = True
        Me.CheckBoxOption2.Location = New System.Drawing.Point(325, 8)
        Me.CheckBoxOption2.Name = "CheckBoxOption2"
        Me.CheckBoxOption2.TabIndex = 136
        Me.CheckBoxOption2.Text = "Hide clock"
        Me.CheckBoxOption2.UseVisualStyleBackColor = True
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Location = New System.Drawing.Point(325, 34)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(305, 74)
        Me.GroupPanel2.TabIndex = 137
        Me.GroupPanel2.Text = "Time text, time format, date format"
        '
        'KeyTextBox
        '
        Me.KeyTextBox.Location = New System.Drawing.Point(8, 18)
        Me.KeyTextBox.Name = "KeyTextBox"
        Me.KeyTextBox.Size = New System.Drawing.Size(120, 21)
        Me.KeyTextBox.TabIndex = 138
        '
        'KeyCombo
        '
        Me.KeyCombo.Location = New System.Drawing.Point(138, 18)
        Me.KeyCombo.Name = "KeyCombo"
        Me.KeyCombo.Size = New System.Drawing.Size(140, 21)
        Me.KeyCombo.TabIndex = 139
        '
        'NoteTextBox
        '
        Me.NoteTextBox.Location = New System.Drawing.Point(8, 44)
        Me.NoteTextBox.Name = "NoteTextBox"
        Me.NoteTextBox.Size = New System.Drawing.Size(230, 21)
        Me.NoteTextBox.TabIndex = 140
        '
        'ActionButton1
        '
        Me.ActionButton1.Location = New System.Drawing.Point(248, 44)
        Me.ActionButton1.Name = "ActionButton1"
        Me.ActionButton1.Size = New System.Drawing.Size(30, 24)
        Me.ActionButton1.TabIndex = 141
        Me.ActionButton1.Text = "+"
        Me.ActionButton1.UseVisualStyleBackColor = True
        Me.GroupPower.Controls.Add(Me.CheckBoxSleepOnIdle)
        Me.GroupPower.Controls.Add(Me.CheckBoxVerboseLog)
        Me.GroupPower.Controls.Add(Me.CheckBoxConfirmExit)
        Me.GroupPower.Controls.Add(Me.CheckBoxRememberSize)
        Me.GroupPower.Controls.Add(Me.CheckBoxDarkTheme)
        Me.GroupPower.Controls.Add(Me.CheckBoxCompactView)
        Me.GroupPower.Controls.Add(Me.CheckBoxScheduleBackup)
        Me.GroupPower.Controls.Add(Me.NumericIdleMinutes)
        Me.GroupPower.Controls.Add(Me.CheckBoxHighContrast)
        Me.GroupPower.Controls.Add(Me.CheckBoxShowTooltips)
        Me.GroupPower.Controls.Add(Me.CheckBoxUseProxy)
        Me.GroupPower.Controls.Add(Me.CheckBoxCheckUpdates)
        Me.GroupAdvanced.Controls.Add(Me.CheckBoxShowNotifications)
        Me.GroupAdvanced.Controls.Add(Me.CheckBoxStartMinimized)
        Me.GroupAdvanced.Controls.Add(Me.LinkHelp)
        Me.AdvancedOptionsPanel.Controls.Add(Me.EnableTimeoutCheckBox)
        Me.AdvancedOptionsPanel.Controls.Add(Me.TimeoutModeComboBox)
        Me.AdvancedOptionsPanel.Controls.Add(Me.TimeoutUpDown)
        Me.AdvancedOptionsPanel.Controls.Add(Me.EnableThresholdCheckBox)
        Me.AdvancedOptionsPanel.Controls.Add(Me.ThresholdUpDown)
        Me.AdvancedOptionsPanel.Controls.Add(Me.EnableSelectionCheckBox)
        Me.AdvancedOptionsPanel.Controls.Add(Me.PriorityComboBox)
        Me.AdvancedOptionsPanel.Controls.Add(Me.WebsiteLinkLabel)
        Me.AdvancedOptionsPanel.Controls.Add(Me.ConfirmCheckBox)
        Me.AdvancedOptionsPanel.Controls.Add(Me.ScheduleCheckBox)
        Me.AdvancedOptionsPanel.Controls.Add(Me.ExpertComboBox)
        Me.AdvancedOptionsPanel.Controls.Add(Me.NotifyCheckBox)
        Me.AdvancedOptionsPanel.Controls.Add(Me.LanguageComboBox)
        Me.ShadowGroupBox.Controls.Add(Me.SecondaryOptionCheckBox)
        Me.ShadowGroupBox.Controls.Add(Me.CheckableComboBox)
        Me.ShadowGroupBox.Controls.Add(Me.CheckBoxHideDesktop)
        Me.ShadowGroupBox.Controls.Add(Me.AnimationSpeedCheckBox)
        Me.ShadowGroupBox.Controls.Add(Me.AnimationCheckBox)
        Me.TrayGroupBox.Controls.Add(Me.BackupCheckBox)
        Me.TrayGroupBox.Controls.Add(Me.DebugCheckBox)
        Me.TrayGroupBox.Controls.Add(Me.LogCheckBox)
        Me.TrayGroupBox.Controls.Add(Me.UpdateCheckBox)
        Me.TrayGroupBox.Controls.Add(Me.TrayComboBox)
        Me.GroupExtras.Controls.Add(Me.CheckBoxAllowRemote)
        Me.OptionsGroupBox.Controls.Add(Me.EnableCheckBox)
        Me.GroupPanel3.Controls.Add(Me.CheckBoxOption13)
        Me.GroupPanel3.Controls.Add(Me.SelectionList2)
        Me.FourthGroup.Controls.Add(Me.CheckBoxOption25)
        Me.FourthGroup.Controls.Add(Me.CheckBoxOption26)
        Me.GroupStartup.Controls.Add(Me.CheckBoxAutoStart)
        Me.GroupStartup.Controls.Add(Me.CheckBoxMinimizeToTray)
        Me.GroupPanel5.Controls.Add(Me.CheckBoxOption16)
        Me.GroupPanel5.Controls.Add(Me.NumericInput3)
        Me.GroupPanel5.Controls.Add(Me.CheckBoxOption17)
        Me.GroupPanel5.Controls.Add(Me.NumericInput4)
        Me.GroupPanel5.Controls.Add(Me.CheckBoxOption20)
        Me.GroupPanel5.Controls.Add(Me.NumericInput7)
        Me.GroupPanel5.Controls.Add(Me.CheckBoxOption19)
        Me.GroupPanel5.Controls.Add(Me.NumericInput6)
        Me.GroupPanel5.Controls.Add(Me.CheckBoxOption18)
        Me.GroupPanel5.Controls.Add(Me.NumericInput5)
        Me.FirstGroup.Controls.Add(Me.CheckBoxOption3)
        Me.FirstGroup.Controls.Add(Me.CheckBoxComboList)
        Me.FirstGroup.Controls.Add(Me.CheckBoxOption4)
        Me.FirstGroup.Controls.Add(Me.CheckBoxOption5)
        Me.GroupPanel2.Controls.Add(Me.KeyTextBox)
        Me.GroupPanel2.Controls.Add(Me.KeyCombo)
        Me.GroupPanel2.Controls.Add(Me.NoteTextBox)
        Me.GroupPanel2.Controls.Add(Me.ActionButton1)
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(540, 466)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(90, 26)
        Me.SaveButton.TabIndex = 1
        Me.SaveButton.Text = "&Save"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(8, 466)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(120, 26)
        Me.ResetButton.TabIndex = 2
        Me.ResetButton.Text = "&Restore defaults"
        '
        'frmCustomSystem
        '
        Me.ClientSize = New System.Drawing.Size(640, 500)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.ResetButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomSystem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Custom System"
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AdvancedTabPanel.ResumeLayout(False)
        Me.AdvancedTabPanel.PerformLayout()
        Me.GeneralTabPanel.ResumeLayout(False)
        Me.GeneralTabPanel.PerformLayout()
        Me.AboutTabPanel.ResumeLayout(False)
        Me.AboutTabPanel.PerformLayout()
        Me.BackupTabPanel.ResumeLayout(False)
        Me.BackupTabPanel.PerformLayout()
        Me.StartupTabPanel.ResumeLayout(False)
        Me.StartupTabPanel.PerformLayout()
        Me.CheckboxPanel.ResumeLayout(False)
        Me.CheckboxPanel.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
