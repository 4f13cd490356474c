Partial Class frmSecurityOther
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    Public Sub New()
        InitializeComponent()
        ' frmMain's opener builds this form and then shows it through SecurityDialogHost.Instance.
        App.ApplicationHost.SecurityDialogHost.Instance = Me
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSecurityOther))
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Internet Explorer Options", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup5 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup6 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Virtual Memory", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup7 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Short File Names", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup8 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Last Access Update", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup9 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Autorun Disk Protection", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup10 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Data Execution Prevention", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup11 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Teredo Tunneling Adapter State", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup12 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Windows Security Components", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Other", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Customer Experience Improvement Program", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Windows Defender", System.Windows.Forms.HorizontalAlignment.Left)
        Me.EnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.AutoStartCheckBox = New System.Windows.Forms.CheckBox()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.BrowseButton = New DevComponents.DotNetBar.ButtonX()
        Me.LimitNumeric = New System.Windows.Forms.NumericUpDown()
        Me.LimitLabel = New System.Windows.Forms.Label()
        Me.LimitGroup = New System.Windows.Forms.GroupBox()
        Me.CancelButton = New DevComponents.DotNetBar.ButtonX()
        Me.OkButton = New DevComponents.DotNetBar.ButtonX()
        Me.ShieldPicture = New System.Windows.Forms.PictureBox()
        Me.ModeGroup = New System.Windows.Forms.GroupBox()
        Me.UsageSlider = New DevComponents.DotNetBar.Controls.Slider()
        Me.ModeLabel = New System.Windows.Forms.Label()
        Me.ModeHintLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.PathGroup = New System.Windows.Forms.GroupBox()
        Me.PathLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.ModeComboBox = New System.Windows.Forms.ComboBox()
        Me.ActionGroup = New System.Windows.Forms.GroupBox()
        Me.ScanButton = New DevComponents.DotNetBar.ButtonX()
        Me.RefreshButton = New DevComponents.DotNetBar.ButtonX()
        Me.ActionLabel = New System.Windows.Forms.Label()
        Me.ActionPicture = New System.Windows.Forms.PictureBox()
        Me.FilterGroup = New System.Windows.Forms.GroupBox()
        Me.BackupButton = New DevComponents.DotNetBar.ButtonX()
        Me.RestoreButton = New DevComponents.DotNetBar.ButtonX()
        Me.BannerPicture = New System.Windows.Forms.PictureBox()
        Me.WarningLabel = New System.Windows.Forms.Label()
        Me.ApplyButton = New DevComponents.DotNetBar.ButtonX()
        Me.EnableAppletButton = New DevComponents.DotNetBar.ButtonX()
        Me.MenuSettingsItem = New DevComponents.DotNetBar.ButtonItem()
        Me.MenuExportItem = New DevComponents.DotNetBar.ButtonItem()
        Me.MenuImportItem = New DevComponents.DotNetBar.ButtonItem()
        Me.MenuAboutItem = New DevComponents.DotNetBar.ButtonItem()
        Me.HelpButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.SecondaryMenuItem = New DevComponents.DotNetBar.ButtonItem()
        Me.AddButton = New DevComponents.DotNetBar.ButtonX()
        Me.RemoveButton = New DevComponents.DotNetBar.ButtonX()
        Me.DeleteButton = New DevComponents.DotNetBar.ButtonX()
        Me.AppletList = New System.Windows.Forms.ListView()
        Me.NameColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SizeColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DateColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TypeColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PathColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.OwnerColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AccessColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ModifiedColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IconList = New System.Windows.Forms.ImageList(Me.components)
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.ClearOnExitCheckBox = New System.Windows.Forms.CheckBox()
        Me.HelpGroup = New System.Windows.Forms.GroupBox()
        Me.WarningPicture = New System.Windows.Forms.PictureBox()
        Me.HelpLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.ExportDialog = New System.Windows.Forms.SaveFileDialog()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.NotifyBalloon = New DevComponents.DotNetBar.BalloonTip()
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.ApplyButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.SettingsTabControl = New DevComponents.DotNetBar.SuperTabControl()
        Me.AboutTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.InfoLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.ConfirmButton = New DevComponents.DotNetBar.ButtonX()
        Me.CancelButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.IconPictureBox = New System.Windows.Forms.PictureBox()
        Me.DescriptionLabel2 = New System.Windows.Forms.Label()
        Me.BackupTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.SettingsTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.RestoreTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.ControlPanelTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.BannerPictureBox = New System.Windows.Forms.PictureBox()
        Me.DetailsExpandablePanel = New DevComponents.DotNetBar.ExpandablePanel()
        Me.HelpButton = New DevComponents.DotNetBar.ButtonX()
        Me.CloseButton = New DevComponents.DotNetBar.ButtonX()
        Me.InstalledItemList = New System.Windows.Forms.ListView()
        Me.NameColumnHeader = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusColumnHeader = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PathColumnHeader = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ShadowTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.BackupTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ControlPanelTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.LimitNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LimitGroup.SuspendLayout()
        CType(Me.ShieldPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ModeGroup.SuspendLayout()
        Me.PathGroup.SuspendLayout()
        Me.ActionGroup.SuspendLayout()
        CType(Me.ActionPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.BannerPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HelpGroup.SuspendLayout()
        CType(Me.WarningPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTabControl.SuspendLayout()
        Me.AboutTabPanel.SuspendLayout()
        Me.OptionsGroupBox.SuspendLayout()
        CType(Me.IconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTabPanel.SuspendLayout()
        Me.ControlPanelTabPanel.SuspendLayout()
        CType(Me.BannerPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsExpandablePanel.SuspendLayout()
        Me.BackupTabPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'EnableCheckBox
        '
        Me.EnableCheckBox.AutoSize = True
        Me.NotifyBalloon.SetBalloonCaption(Me.EnableCheckBox, Nothing)
        Me.NotifyBalloon.SetBalloonText(Me.EnableCheckBox, "")
        Me.EnableCheckBox.Location = New System.Drawing.Point(22, 29)
        Me.EnableCheckBox.Name = "chkEnableLastAccess"
        Me.EnableCheckBox.Size = New System.Drawing.Size(238, 21)
        Me.EnableCheckBox.TabIndex = 0
        Me.EnableCheckBox.Text = "Enable Last Access Update"
        Me.EnableCheckBox.UseVisualStyleBackColor = True
        '
        'AutoStartCheckBox
        '
        Me.AutoStartCheckBox.AutoSize = True
        Me.AutoStartCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.AutoStartCheckBox.Location = New System.Drawing.Point(22, 10)
        Me.AutoStartCheckBox.Name = "chkAggressiveNtfs"
        Me.AutoStartCheckBox.Size = New System.Drawing.Size(164, 21)
        Me.AutoStartCheckBox.TabIndex = 2
        Me.AutoStartCheckBox.Text = "Aggressive NTFS Caching"
        Me.AutoStartCheckBox.UseVisualStyleBackColor = False
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.BrowseButton)
        Me.OptionsGroup.Controls.Add(Me.LimitNumeric)
        Me.OptionsGroup.Controls.Add(Me.EnableCheckBox)
        Me.OptionsGroup.Controls.Add(Me.LimitLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(15, 280)
        Me.OptionsGroup.Name = "grpDep"
        Me.OptionsGroup.Size = New System.Drawing.Size(651, 64)
        Me.OptionsGroup.TabIndex = 1
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = "Data Execution Prevention"
        '
        'BrowseButton
        '
        Me.BrowseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BrowseButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BrowseButton.Enabled = False
        Me.BrowseButton.Location = New System.Drawing.Point(549, 22)
        Me.BrowseButton.Name = "cmdApplyDataExecution"
        Me.BrowseButton.Size = New System.Drawing.Size(84, 29)
        Me.BrowseButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BrowseButton.TabIndex = 3
        Me.BrowseButton.Text = "Apply"
        '
        'LimitNumeric
        '
        Me.LimitNumeric.Enabled = False
        Me.LimitNumeric.Location = New System.Drawing.Point(261, 28)
        Me.LimitNumeric.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.LimitNumeric.Name = "numBoot"
        Me.LimitNumeric.Size = New System.Drawing.Size(53, 24)
        Me.LimitNumeric.TabIndex = 1
        Me.LimitNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LimitNumeric.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LimitLabel
        '
        Me.LimitLabel.AutoSize = True
        Me.LimitLabel.Location = New System.Drawing.Point(321, 31)
        Me.LimitLabel.Name = "lblBootLabel"
        Me.LimitLabel.Size = New System.Drawing.Size(43, 17)
        Me.LimitLabel.TabIndex = 2
        Me.LimitLabel.Text = "Boot #"
        '
        'LimitGroup
        '
        Me.LimitGroup.Controls.Add(Me.CancelButton)
        Me.LimitGroup.Controls.Add(Me.OkButton)
        Me.LimitGroup.Controls.Add(Me.ShieldPicture)
        Me.LimitGroup.Controls.Add(Me.ModeGroup)
        Me.LimitGroup.Controls.Add(Me.PathGroup)
        Me.LimitGroup.Controls.Add(Me.ModeComboBox)
        Me.LimitGroup.Location = New System.Drawing.Point(15, 25)
        Me.LimitGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LimitGroup.Name = "grpDefender"
        Me.LimitGroup.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LimitGroup.Size = New System.Drawing.Size(651, 248)
        Me.LimitGroup.TabIndex = 0
        Me.LimitGroup.TabStop = False
        '
        'CancelButton
        '
        Me.CancelButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CancelButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CancelButton.Location = New System.Drawing.Point(459, 213)
        Me.CancelButton.Name = "cmdCancelDefender"
        Me.CancelButton.Size = New System.Drawing.Size(84, 29)
        Me.CancelButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CancelButton.TabIndex = 3
        Me.CancelButton.Text = "Cancel"
        '
        'OkButton
        '
        Me.OkButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OkButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.OkButton.Enabled = False
        Me.OkButton.Location = New System.Drawing.Point(549, 213)
        Me.OkButton.Name = "cmdRebootAppReputation"
        Me.OkButton.Size = New System.Drawing.Size(84, 29)
        Me.OkButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = "Apply"
        '
        'ShieldPicture
        '
        Me.ShieldPicture.Image = CType(resources.GetObject("pctWindowsDefender.Image"), System.Drawing.Image)
        Me.ShieldPicture.Location = New System.Drawing.Point(22, 17)
        Me.ShieldPicture.Name = "pctWindowsDefender"
        Me.ShieldPicture.Size = New System.Drawing.Size(64, 64)
        Me.ShieldPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ShieldPicture.TabIndex = 66
        Me.ShieldPicture.TabStop = False
        '
        'ModeGroup
        '
        Me.ModeGroup.Controls.Add(Me.UsageSlider)
        Me.ModeGroup.Controls.Add(Me.ModeLabel)
        Me.ModeGroup.Controls.Add(Me.ModeHintLabel)
        Me.ModeGroup.Controls.Add(Me.FooterLabel)
        Me.ModeGroup.Location = New System.Drawing.Point(18, 123)
        Me.ModeGroup.Name = "grpBrowserIsolation"
        Me.ModeGroup.Size = New System.Drawing.Size(614, 84)
        Me.ModeGroup.TabIndex = 2
        Me.ModeGroup.TabStop = False
        Me.ModeGroup.Text = "Browser Isolation"
        '
        'UsageSlider
        '
        Me.UsageSlider.BackColor = System.Drawing.Color.Transparent
        Me.UsageSlider.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.UsageSlider.LabelVisible = False
        Me.UsageSlider.Location = New System.Drawing.Point(62, 24)
        Me.UsageSlider.Maximum = 15
        Me.UsageSlider.Minimum = 1
        Me.UsageSlider.Name = "sliderBrowserIsolation"
        Me.UsageSlider.Size = New System.Drawing.Size(472, 27)
        Me.UsageSlider.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.UsageSlider.TabIndex = 0
        Me.UsageSlider.Value = 15
        '
        'ModeLabel
        '
        Me.ModeLabel.AutoSize = True
        Me.ModeLabel.Location = New System.Drawing.Point(279, 57)
        Me.ModeLabel.Name = "lblBrowserIsolationFrequency"
        Me.ModeLabel.Size = New System.Drawing.Size(46, 17)
        Me.ModeLabel.TabIndex = 2
        Me.ModeLabel.Text = "Max %"
        Me.ModeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ModeHintLabel
        '
        Me.ModeHintLabel.AutoSize = True
        Me.ModeHintLabel.Location = New System.Drawing.Point(62, 57)
        Me.ModeHintLabel.Name = "lblBrowserIsolationOff"
        Me.ModeHintLabel.Size = New System.Drawing.Size(30, 17)
        Me.ModeHintLabel.TabIndex = 1
        Me.ModeHintLabel.Text = "Min"
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Location = New System.Drawing.Point(506, 57)
        Me.FooterLabel.Name = "lblBrowserIsolationOn"
        Me.FooterLabel.Size = New System.Drawing.Size(33, 17)
        Me.FooterLabel.TabIndex = 3
        Me.FooterLabel.Text = "Max"
        '
        'PathGroup
        '
        Me.PathGroup.Controls.Add(Me.PathLabel)
        Me.PathGroup.Controls.Add(Me.StatusLabel)
        Me.PathGroup.Controls.Add(Me.DescriptionLabel)
        Me.PathGroup.Location = New System.Drawing.Point(194, 11)
        Me.PathGroup.Name = "grpCustomer"
        Me.PathGroup.Size = New System.Drawing.Size(438, 104)
        Me.PathGroup.TabIndex = 1
        Me.PathGroup.TabStop = False
        '
        'PathLabel
        '
        Me.PathLabel.AutoSize = True
        Me.PathLabel.Location = New System.Drawing.Point(7, 18)
        Me.PathLabel.Name = "lblCeip"
        Me.PathLabel.Size = New System.Drawing.Size(27, 17)
        Me.PathLabel.TabIndex = 0
        Me.PathLabel.Text = "Off"
        Me.PathLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(7, 78)
        Me.StatusLabel.Name = "lblDisable3"
        Me.StatusLabel.Size = New System.Drawing.Size(27, 17)
        Me.StatusLabel.TabIndex = 2
        Me.StatusLabel.Text = "Off"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(7, 48)
        Me.DescriptionLabel.Name = "lblDisable2"
        Me.DescriptionLabel.Size = New System.Drawing.Size(27, 17)
        Me.DescriptionLabel.TabIndex = 1
        Me.DescriptionLabel.Text = "Off"
        Me.DescriptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ModeComboBox
        '
        Me.ModeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModeComboBox.FormattingEnabled = True
        Me.ModeComboBox.Location = New System.Drawing.Point(113, 24)
        Me.ModeComboBox.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.ModeComboBox.Name = "cmbOptinData"
        Me.ModeComboBox.Size = New System.Drawing.Size(68, 25)
        Me.ModeComboBox.TabIndex = 0
        '
        'ActionGroup
        '
        Me.ActionGroup.BackColor = System.Drawing.Color.Transparent
        Me.ActionGroup.Controls.Add(Me.ScanButton)
        Me.ActionGroup.Controls.Add(Me.RefreshButton)
        Me.ActionGroup.Controls.Add(Me.ActionLabel)
        Me.ActionGroup.Controls.Add(Me.ActionPicture)
        Me.ActionGroup.Location = New System.Drawing.Point(12, 217)
        Me.ActionGroup.Name = "grpTeredo"
        Me.ActionGroup.Size = New System.Drawing.Size(680, 195)
        Me.ActionGroup.TabIndex = 1
        Me.ActionGroup.TabStop = False
        Me.ActionGroup.Text = "Teredo Tunneling Adapter State"
        '
        'ScanButton
        '
        Me.ScanButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ScanButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ScanButton.Image = CType(resources.GetObject("cmdApplyTeredo.Image"), System.Drawing.Image)
        Me.ScanButton.Location = New System.Drawing.Point(210, 152)
        Me.ScanButton.Name = "cmdApplyTeredo"
        Me.ScanButton.Size = New System.Drawing.Size(261, 31)
        Me.ScanButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ScanButton.TabIndex = 2
        Me.ScanButton.Text = "Enable Teredo == Disable IPv6"
        '
        'RefreshButton
        '
        Me.RefreshButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RefreshButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.RefreshButton.Image = CType(resources.GetObject("cmdUndoTeredo.Image"), System.Drawing.Image)
        Me.RefreshButton.Location = New System.Drawing.Point(210, 110)
        Me.RefreshButton.Name = "cmdUndoTeredo"
        Me.RefreshButton.Size = New System.Drawing.Size(261, 31)
        Me.RefreshButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RefreshButton.TabIndex = 1
        Me.RefreshButton.Text = "Disable Teredo == Enable IPv6"
        '
        'ActionLabel
        '
        Me.ActionLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ActionLabel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ActionLabel.Location = New System.Drawing.Point(122, 25)
        Me.ActionLabel.Name = "lblAutoRun"
        Me.ActionLabel.Size = New System.Drawing.Size(548, 76)
        Me.ActionLabel.TabIndex = 0
        Me.ActionLabel.Text = resources.GetString("lblAutoRun.Text")
        '
        'ActionPicture
        '
        Me.ActionPicture.Image = CType(resources.GetObject("pctTeredo.Image"), System.Drawing.Image)
        Me.ActionPicture.Location = New System.Drawing.Point(13, 27)
        Me.ActionPicture.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ActionPicture.Name = "pctTeredo"
        Me.ActionPicture.Size = New System.Drawing.Size(96, 96)
        Me.ActionPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ActionPicture.TabIndex = 5
        Me.ActionPicture.TabStop = False
        '
        'FilterGroup
        '
        Me.FilterGroup.BackColor = System.Drawing.Color.Transparent
        Me.FilterGroup.Controls.Add(Me.BackupButton)
        Me.FilterGroup.Controls.Add(Me.RestoreButton)
        Me.FilterGroup.Controls.Add(Me.BannerPicture)
        Me.FilterGroup.Controls.Add(Me.WarningLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 7)
        Me.FilterGroup.Name = "grpDataProtection"
        Me.FilterGroup.Size = New System.Drawing.Size(680, 193)
        Me.FilterGroup.TabIndex = 0
        Me.FilterGroup.TabStop = False
        Me.FilterGroup.Text = "IPv6 Auto-Tunneling"
        '
        'BackupButton
        '
        Me.BackupButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BackupButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BackupButton.Image = CType(resources.GetObject("cmdApplyIpv6AutoTunneling.Image"), System.Drawing.Image)
        Me.BackupButton.Location = New System.Drawing.Point(210, 150)
        Me.BackupButton.Name = "cmdApplyIpv6AutoTunneling"
        Me.BackupButton.Size = New System.Drawing.Size(261, 31)
        Me.BackupButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BackupButton.TabIndex = 2
        Me.BackupButton.Text = "Apply"
        '
        'RestoreButton
        '
        Me.RestoreButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RestoreButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.RestoreButton.Image = CType(resources.GetObject("cmdUndoIpv6AutoTunneling.Image"), System.Drawing.Image)
        Me.RestoreButton.Location = New System.Drawing.Point(210, 108)
        Me.RestoreButton.Name = "cmdUndoIpv6AutoTunneling"
        Me.RestoreButton.Size = New System.Drawing.Size(261, 31)
        Me.RestoreButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RestoreButton.TabIndex = 1
        Me.RestoreButton.Text = "IPv6 Auto-Tunneling"
        '
        'BannerPicture
        '
        Me.BannerPicture.Image = CType(resources.GetObject("pctAutoruns.Image"), System.Drawing.Image)
        Me.BannerPicture.Location = New System.Drawing.Point(13, 28)
        Me.BannerPicture.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BannerPicture.Name = "pctAutoruns"
        Me.BannerPicture.Size = New System.Drawing.Size(96, 96)
        Me.BannerPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BannerPicture.TabIndex = 4
        Me.BannerPicture.TabStop = False
        '
        'WarningLabel
        '
        Me.WarningLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WarningLabel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.WarningLabel.Location = New System.Drawing.Point(122, 22)
        Me.WarningLabel.Name = "lblAutorunText"
        Me.WarningLabel.Size = New System.Drawing.Size(548, 77)
        Me.WarningLabel.TabIndex = 0
        Me.WarningLabel.Text = resources.GetString("lblAutorunText.Text")
        '
        'ApplyButton
        '
        Me.ApplyButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ApplyButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ApplyButton.Enabled = False
        Me.ApplyButton.Location = New System.Drawing.Point(255, 390)
        Me.ApplyButton.Name = "cmdApplyLastAccess"
        Me.ApplyButton.Size = New System.Drawing.Size(84, 29)
        Me.ApplyButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ApplyButton.TabIndex = 2
        Me.ApplyButton.Tag = ""
        Me.ApplyButton.Text = "Apply"
        '
        'EnableAppletButton
        '
        Me.EnableAppletButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.EnableAppletButton.AutoExpandOnClick = True
        Me.EnableAppletButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.EnableAppletButton.Location = New System.Drawing.Point(343, 390)
        Me.EnableAppletButton.Name = "cmdApplyAggressiveNtfs"
        Me.EnableAppletButton.Size = New System.Drawing.Size(84, 29)
        Me.EnableAppletButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.EnableAppletButton.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MenuSettingsItem, Me.MenuExportItem, Me.MenuImportItem, Me.MenuAboutItem, Me.HelpButtonItem, Me.SecondaryMenuItem})
        Me.EnableAppletButton.TabIndex = 3
        Me.EnableAppletButton.Tag = ""
        Me.EnableAppletButton.Text = "Apply"
        '
        'MenuSettingsItem
        '
        Me.MenuSettingsItem.GlobalItem = False
        Me.MenuSettingsItem.Name = "SuperExpandingMenuItem1"
        Me.MenuSettingsItem.Text = "Disable"
        '
        'MenuExportItem
        '
        Me.MenuExportItem.GlobalItem = False
        Me.MenuExportItem.Name = "ButtonItem1"
        Me.MenuExportItem.Text = "All LastAccess Updates Disabled (Maximum File Write Performance)"
        '
        'MenuImportItem
        '
        Me.MenuImportItem.GlobalItem = False
        Me.MenuImportItem.Name = "ButtonItem2"
        Me.MenuImportItem.Text = "User Managed Updates Disabled (Moderate File Write Performance)"
        '
        'MenuAboutItem
        '
        Me.MenuAboutItem.GlobalItem = False
        Me.MenuAboutItem.Name = "ButtonItem3"
        Me.MenuAboutItem.Text = "Reserved"
        '
        'HelpButtonItem
        '
        Me.HelpButtonItem.GlobalItem = False
        Me.HelpButtonItem.Name = "ButtonItem4"
        Me.HelpButtonItem.Text = "All LastAccess Updates Enabled (Minimum File Write Performance)"
        '
        'SecondaryMenuItem
        '
        Me.SecondaryMenuItem.GlobalItem = False
        Me.SecondaryMenuItem.Name = "ButtonItem5"
        Me.SecondaryMenuItem.Text = "User Managed Updates Enabled (Moderate File Write Performance)"
        '
        'AddButton
        '
        Me.AddButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.AddButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.AddButton.Enabled = False
        Me.AddButton.Location = New System.Drawing.Point(431, 390)
        Me.AddButton.Name = "cmdApplyAutorun"
        Me.AddButton.Size = New System.Drawing.Size(84, 29)
        Me.AddButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AddButton.TabIndex = 4
        Me.AddButton.Tag = ""
        Me.AddButton.Text = "Apply"
        '
        'RemoveButton
        '
        Me.RemoveButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RemoveButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.RemoveButton.Enabled = False
        Me.RemoveButton.Location = New System.Drawing.Point(519, 390)
        Me.RemoveButton.Name = "cmdUndoAutorun"
        Me.RemoveButton.Size = New System.Drawing.Size(84, 29)
        Me.RemoveButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RemoveButton.TabIndex = 5
        Me.RemoveButton.Tag = "100"
        Me.RemoveButton.Text = "100"
        '
        'DeleteButton
        '
        Me.DeleteButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.DeleteButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.DeleteButton.Enabled = False
        Me.DeleteButton.Location = New System.Drawing.Point(607, 390)
        Me.DeleteButton.Name = "cmdUndoLastAccess"
        Me.DeleteButton.Size = New System.Drawing.Size(84, 29)
        Me.DeleteButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DeleteButton.TabIndex = 6
        Me.DeleteButton.Text = "Undo"
        '
        'AppletList
        '
        Me.AppletList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumn, Me.SizeColumn, Me.DateColumn, Me.TypeColumn, Me.PathColumn, Me.StatusColumn, Me.OwnerColumn, Me.AccessColumn, Me.ModifiedColumn})
        ListViewGroup1.Header = "Internet Explorer Options"
        ListViewGroup1.Name = "lstvwGroupListViewItem1"
        ListViewGroup5.Header = ""
        ListViewGroup5.Name = ""
        ListViewGroup6.Header = "Virtual Memory"
        ListViewGroup6.Name = "lstvwGroupListViewItem7"
        ListViewGroup7.Header = "Short File Names"
        ListViewGroup7.Name = "lstvwGroupListViewItem8"
        ListViewGroup8.Header = "Last Access Update"
        ListViewGroup8.Name = "lstvwGroupListViewItem9"
        ListViewGroup8.Tag = ""
        ListViewGroup9.Header = "Autorun Disk Protection"
        ListViewGroup9.Name = "lstvwGroupListViewItem12"
        ListViewGroup10.Header = "Data Execution Prevention"
        ListViewGroup10.Name = "lstvwGroupListViewItem15"
        ListViewGroup11.Header = "Teredo Tunneling Adapter State"
        ListViewGroup11.Name = "lstvwGroupListViewItem18"
        ListViewGroup12.Header = "Windows Security Components"
        ListViewGroup12.Name = "lstvwGroupListViewItem22"
        ListViewGroup2.Header = "Other"
        ListViewGroup2.Name = "lstvwGroupListViewItem13"
        ListViewGroup3.Header = "Customer Experience Improvement Program"
        ListViewGroup3.Name = "lstvwGroupListViewItem26"
        ListViewGroup4.Header = "Windows Defender"
        ListViewGroup4.Name = "lstvwGroupListViewItem28"
        Me.AppletList.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup5, ListViewGroup6, ListViewGroup7, ListViewGroup8, ListViewGroup9, ListViewGroup10, ListViewGroup11, ListViewGroup12, ListViewGroup2, ListViewGroup3, ListViewGroup4})
        Me.AppletList.LargeImageList = Me.IconList
        Me.AppletList.Location = New System.Drawing.Point(12, 36)
        Me.AppletList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AppletList.MultiSelect = False
        Me.AppletList.Name = "lstOtherTwo"
        Me.AppletList.ShowItemToolTips = True
        Me.AppletList.Size = New System.Drawing.Size(681, 350)
        Me.AppletList.TabIndex = 1
        Me.AppletList.UseCompatibleStateImageBehavior = False
        '
        'NameColumn
        '
        Me.NameColumn.Text = "Description"
        Me.NameColumn.Width = 87
        '
        'SizeColumn
        '
        Me.SizeColumn.Text = "Current Setting"
        '
        'DateColumn
        '
        Me.DateColumn.Text = "Default Setting"
        '
        'TypeColumn
        '
        Me.TypeColumn.Text = "Desired Setting"
        '
        'PathColumn
        '
        Me.PathColumn.Text = "Terminology Change"
        Me.PathColumn.Width = 124
        '
        'StatusColumn
        '
        Me.StatusColumn.Text = "Future Proof"
        Me.StatusColumn.Width = 90
        '
        'OwnerColumn
        '
        Me.OwnerColumn.Text = "OS Theme Change"
        Me.OwnerColumn.Width = 117
        '
        'AccessColumn
        '
        Me.AccessColumn.Text = "Version Differences"
        '
        'ModifiedColumn
        '
        Me.ModifiedColumn.Text = "OS Over/Under"
        '
        'IconList
        '
        Me.IconList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.IconList.ImageSize = New System.Drawing.Size(32, 32)
        Me.IconList.TransparentColor = System.Drawing.Color.Transparent
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.BackColor = System.Drawing.Color.Transparent
        Me.CountLabel.ForeColor = System.Drawing.Color.Red
        Me.CountLabel.Location = New System.Drawing.Point(601, 11)
        Me.CountLabel.Name = "lblMinTpmVersionNameSubType"
        Me.CountLabel.Size = New System.Drawing.Size(90, 17)
        Me.CountLabel.TabIndex = 1
        Me.CountLabel.Text = "UEFI Only!"
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClearOnExitCheckBox
        '
        Me.ClearOnExitCheckBox.AutoSize = True
        Me.ClearOnExitCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.ClearOnExitCheckBox.Location = New System.Drawing.Point(12, 7)
        Me.ClearOnExitCheckBox.Name = "chkMalware"
        Me.ClearOnExitCheckBox.Size = New System.Drawing.Size(305, 21)
        Me.ClearOnExitCheckBox.TabIndex = 0
        Me.ClearOnExitCheckBox.Text = "Control Customer Experience Improvement Program"
        Me.ClearOnExitCheckBox.UseVisualStyleBackColor = False
        '
        'HelpGroup
        '
        Me.HelpGroup.BackColor = System.Drawing.Color.Transparent
        Me.HelpGroup.Controls.Add(Me.WarningPicture)
        Me.HelpGroup.Controls.Add(Me.LimitGroup)
        Me.HelpGroup.Controls.Add(Me.HelpLinkLabel)
        Me.HelpGroup.Controls.Add(Me.OptionsGroup)
        Me.HelpGroup.Location = New System.Drawing.Point(12, 11)
        Me.HelpGroup.Name = "grpAllOtherOptions"
        Me.HelpGroup.Size = New System.Drawing.Size(680, 383)
        Me.HelpGroup.TabIndex = 0
        Me.HelpGroup.TabStop = False
        '
        'WarningPicture
        '
        Me.WarningPicture.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.WarningPicture.Location = New System.Drawing.Point(476, 351)
        Me.WarningPicture.Name = "PictureBox7"
        Me.WarningPicture.Size = New System.Drawing.Size(24, 24)
        Me.WarningPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WarningPicture.TabIndex = 66
        Me.WarningPicture.TabStop = False
        '
        'HelpLinkLabel
        '
        Me.HelpLinkLabel.AutoSize = True
        Me.HelpLinkLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HelpLinkLabel.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.HelpLinkLabel.Location = New System.Drawing.Point(504, 354)
        Me.HelpLinkLabel.Name = "LinkLabel2"
        Me.HelpLinkLabel.Size = New System.Drawing.Size(162, 17)
        Me.HelpLinkLabel.TabIndex = 2
        Me.HelpLinkLabel.TabStop = True
        Me.HelpLinkLabel.Text = "Check for Security Updates"
        '
        'ApplyButton2
        '
        Me.ApplyButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ApplyButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ApplyButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ApplyButton2.Location = New System.Drawing.Point(610, 468)
        Me.ApplyButton2.Name = "ButtonX23"
        Me.ApplyButton2.Size = New System.Drawing.Size(86, 29)
        Me.ApplyButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ApplyButton2.TabIndex = 67
        Me.ApplyButton2.Text = "Close"
        '
        'SettingsTabControl
        '
        '
        '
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
        Me.SettingsTabControl.Controls.Add(Me.AboutTabPanel)
        Me.SettingsTabControl.Controls.Add(Me.SettingsTabPanel)
        Me.SettingsTabControl.Controls.Add(Me.ControlPanelTabPanel)
        Me.SettingsTabControl.Controls.Add(Me.BackupTabPanel)
        Me.SettingsTabControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.SettingsTabControl.Location = New System.Drawing.Point(0, 0)
        Me.SettingsTabControl.Name = "SuperTabControl1"
        Me.SettingsTabControl.ReorderTabsEnabled = True
        Me.SettingsTabControl.SelectedTabFont = New System.Drawing.Font("Verdana", 9.5!, System.Drawing.FontStyle.Bold)
        Me.SettingsTabControl.SelectedTabIndex = 0
        Me.SettingsTabControl.Size = New System.Drawing.Size(704, 464)
        Me.SettingsTabControl.TabFont = New System.Drawing.Font("Verdana", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SettingsTabControl.TabIndex = 66
        Me.SettingsTabControl.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ShadowTab, Me.ControlPanelTab, Me.RestoreTab, Me.BackupTab})
        Me.SettingsTabControl.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        '
        'AboutTabPanel
        '
        Me.AboutTabPanel.Controls.Add(Me.OptionsGroupBox)
        Me.AboutTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AboutTabPanel.Location = New System.Drawing.Point(0, 29)
        Me.AboutTabPanel.Name = "SuperTabControlPanel2"
        Me.AboutTabPanel.Size = New System.Drawing.Size(704, 435)
        Me.AboutTabPanel.TabIndex = 0
        Me.AboutTabPanel.TabItem = Me.BackupTab
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.OptionsGroupBox.Controls.Add(Me.InfoLinkLabel)
        Me.OptionsGroupBox.Controls.Add(Me.ConfirmButton)
        Me.OptionsGroupBox.Controls.Add(Me.CancelButton2)
        Me.OptionsGroupBox.Controls.Add(Me.IconPictureBox)
        Me.OptionsGroupBox.Controls.Add(Me.DescriptionLabel2)
        Me.OptionsGroupBox.Location = New System.Drawing.Point(12, 7)
        Me.OptionsGroupBox.Name = "Group23"
        Me.OptionsGroupBox.Size = New System.Drawing.Size(680, 209)
        Me.OptionsGroupBox.TabIndex = 1
        Me.OptionsGroupBox.TabStop = False
        Me.OptionsGroupBox.Text = "User Access Control"
        '
        'InfoLinkLabel
        '
        Me.InfoLinkLabel.AutoSize = True
        Me.InfoLinkLabel.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.InfoLinkLabel.Location = New System.Drawing.Point(511, 176)
        Me.InfoLinkLabel.Name = "lblHelpUac"
        Me.InfoLinkLabel.Size = New System.Drawing.Size(157, 17)
        Me.InfoLinkLabel.TabIndex = 5
        Me.InfoLinkLabel.TabStop = True
        Me.InfoLinkLabel.Text = "More About User Access"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ConfirmButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ConfirmButton.Image = CType(resources.GetObject("cmdUndoAppReputation.Image"), System.Drawing.Image)
        Me.ConfirmButton.Location = New System.Drawing.Point(210, 166)
        Me.ConfirmButton.Name = "cmdUndoAppReputation"
        Me.ConfirmButton.Size = New System.Drawing.Size(261, 31)
        Me.ConfirmButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ConfirmButton.TabIndex = 2
        Me.ConfirmButton.Text = "Disable User Access Control == Disable App. Reputation"
        '
        'CancelButton2
        '
        Me.CancelButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CancelButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CancelButton2.Image = CType(resources.GetObject("cmdApplyAppReputation.Image"), System.Drawing.Image)
        Me.CancelButton2.Location = New System.Drawing.Point(210, 124)
        Me.CancelButton2.Name = "cmdApplyAppReputation"
        Me.CancelButton2.Size = New System.Drawing.Size(261, 31)
        Me.CancelButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CancelButton2.TabIndex = 1
        Me.CancelButton2.Text = "User Access Control"
        '
        'IconPictureBox
        '
        Me.IconPictureBox.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.IconPictureBox.Location = New System.Drawing.Point(13, 28)
        Me.IconPictureBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.IconPictureBox.Name = "PictureBox16"
        Me.IconPictureBox.Size = New System.Drawing.Size(96, 96)
        Me.IconPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IconPictureBox.TabIndex = 4
        Me.IconPictureBox.TabStop = False
        '
        'DescriptionLabel2
        '
        Me.DescriptionLabel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DescriptionLabel2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DescriptionLabel2.Location = New System.Drawing.Point(122, 24)
        Me.DescriptionLabel2.Name = "lblUac"
        Me.DescriptionLabel2.Size = New System.Drawing.Size(548, 92)
        Me.DescriptionLabel2.TabIndex = 0
        Me.DescriptionLabel2.Text = resources.GetString("lblUac.Text")
        '
        'BackupTab
        '
        Me.BackupTab.AttachedControl = Me.AboutTabPanel
        Me.BackupTab.GlobalItem = False
        Me.BackupTab.Name = "WindowsDefender"
        Me.BackupTab.Text = "Windows Defender"
        '
        'SettingsTabPanel
        '
        Me.SettingsTabPanel.Controls.Add(Me.ActionGroup)
        Me.SettingsTabPanel.Controls.Add(Me.FilterGroup)
        Me.SettingsTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SettingsTabPanel.Location = New System.Drawing.Point(0, 29)
        Me.SettingsTabPanel.Name = "SuperTabControlPanel1"
        Me.SettingsTabPanel.Size = New System.Drawing.Size(704, 435)
        Me.SettingsTabPanel.TabIndex = 0
        Me.SettingsTabPanel.TabItem = Me.RestoreTab
        '
        'RestoreTab
        '
        Me.RestoreTab.AttachedControl = Me.SettingsTabPanel
        Me.RestoreTab.GlobalItem = False
        Me.RestoreTab.Name = ""
        Me.RestoreTab.Text = ""
        '
        'ControlPanelTabPanel
        '
        Me.ControlPanelTabPanel.Controls.Add(Me.BannerPictureBox)
        Me.ControlPanelTabPanel.Controls.Add(Me.DetailsExpandablePanel)
        Me.ControlPanelTabPanel.Controls.Add(Me.AutoStartCheckBox)
        Me.ControlPanelTabPanel.Controls.Add(Me.HelpGroup)
        Me.ControlPanelTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ControlPanelTabPanel.Location = New System.Drawing.Point(0, 29)
        Me.ControlPanelTabPanel.Name = ""
        Me.ControlPanelTabPanel.Size = New System.Drawing.Size(704, 435)
        Me.ControlPanelTabPanel.TabIndex = 0
        Me.ControlPanelTabPanel.TabItem = Me.ShadowTab
        '
        'BannerPictureBox
        '
        Me.BannerPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.BannerPictureBox.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.BannerPictureBox.Location = New System.Drawing.Point(656, 6)
        Me.BannerPictureBox.Name = "PictureBox4"
        Me.BannerPictureBox.Size = New System.Drawing.Size(24, 24)
        Me.BannerPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BannerPictureBox.TabIndex = 67
        Me.BannerPictureBox.TabStop = False
        '
        'DetailsExpandablePanel
        '
        Me.DetailsExpandablePanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.DetailsExpandablePanel.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.RightToLeft
        Me.DetailsExpandablePanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DetailsExpandablePanel.Controls.Add(Me.HelpButton)
        Me.DetailsExpandablePanel.Controls.Add(Me.CloseButton)
        Me.DetailsExpandablePanel.Controls.Add(Me.InstalledItemList)
        Me.DetailsExpandablePanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DetailsExpandablePanel.Expanded = False
        Me.DetailsExpandablePanel.ExpandedBounds = New System.Drawing.Rectangle(0, 179, 704, 256)
        Me.DetailsExpandablePanel.ExpandOnTitleClick = True
        Me.DetailsExpandablePanel.Location = New System.Drawing.Point(0, 409)
        Me.DetailsExpandablePanel.Name = "ExpandablePanel2"
        Me.DetailsExpandablePanel.Size = New System.Drawing.Size(704, 26)
        Me.DetailsExpandablePanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.DetailsExpandablePanel.Style.BackColor1.Color = System.Drawing.SystemColors.Window
        Me.DetailsExpandablePanel.Style.BackColor2.Color = System.Drawing.SystemColors.Window
        Me.DetailsExpandablePanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.DetailsExpandablePanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DetailsExpandablePanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.DetailsExpandablePanel.Style.GradientAngle = 90
        Me.DetailsExpandablePanel.TabIndex = 153
        Me.DetailsExpandablePanel.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.DetailsExpandablePanel.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DetailsExpandablePanel.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DetailsExpandablePanel.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.DetailsExpandablePanel.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.DetailsExpandablePanel.TitleStyle.Font = New System.Drawing.Font("Verdana", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DetailsExpandablePanel.TitleStyle.ForeColor.Color = System.Drawing.Color.Red
        Me.DetailsExpandablePanel.TitleStyle.GradientAngle = 90
        Me.DetailsExpandablePanel.TitleText = "Undo Microsoft Windows Defender"
        '
        'HelpButton
        '
        Me.HelpButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.HelpButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.HelpButton.Location = New System.Drawing.Point(521, 221)
        Me.HelpButton.Name = "cmdDefender"
        Me.HelpButton.Size = New System.Drawing.Size(84, 29)
        Me.HelpButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.HelpButton.TabIndex = 1
        Me.HelpButton.Text = "Apply"
        '
        'CloseButton
        '
        Me.CloseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CloseButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CloseButton.Enabled = False
        Me.CloseButton.Location = New System.Drawing.Point(611, 221)
        Me.CloseButton.Name = "cmdUndoDefender"
        Me.CloseButton.Size = New System.Drawing.Size(84, 29)
        Me.CloseButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CloseButton.TabIndex = 2
        Me.CloseButton.Text = "Undo"
        '
        'InstalledItemList
        '
        Me.InstalledItemList.CheckBoxes = True
        Me.InstalledItemList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumnHeader, Me.StatusColumnHeader, Me.PathColumnHeader})
        Me.InstalledItemList.Dock = System.Windows.Forms.DockStyle.Top
        Me.InstalledItemList.FullRowSelect = True
        Me.InstalledItemList.Location = New System.Drawing.Point(0, 26)
        Me.InstalledItemList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InstalledItemList.Name = "lstDefender"
        Me.InstalledItemList.Size = New System.Drawing.Size(704, 190)
        Me.InstalledItemList.TabIndex = 0
        Me.InstalledItemList.UseCompatibleStateImageBehavior = False
        Me.InstalledItemList.View = System.Windows.Forms.View.Details
        '
        'NameColumnHeader
        '
        Me.NameColumnHeader.Text = "Service Item"
        Me.NameColumnHeader.Width = 290
        '
        'StatusColumnHeader
        '
        Me.StatusColumnHeader.Text = "Action"
        Me.StatusColumnHeader.Width = 170
        '
        'PathColumnHeader
        '
        Me.PathColumnHeader.Text = "State"
        Me.PathColumnHeader.Width = 190
        '
        'ShadowTab
        '
        Me.ShadowTab.AttachedControl = Me.ControlPanelTabPanel
        Me.ShadowTab.GlobalItem = False
        Me.ShadowTab.Name = "SuperTabItem1"
        Me.ShadowTab.Text = "Other Options"
        '
        'BackupTabPanel
        '
        Me.BackupTabPanel.Controls.Add(Me.ApplyButton)
        Me.BackupTabPanel.Controls.Add(Me.ClearOnExitCheckBox)
        Me.BackupTabPanel.Controls.Add(Me.EnableAppletButton)
        Me.BackupTabPanel.Controls.Add(Me.CountLabel)
        Me.BackupTabPanel.Controls.Add(Me.AddButton)
        Me.BackupTabPanel.Controls.Add(Me.AppletList)
        Me.BackupTabPanel.Controls.Add(Me.RemoveButton)
        Me.BackupTabPanel.Controls.Add(Me.DeleteButton)
        Me.BackupTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BackupTabPanel.Location = New System.Drawing.Point(0, 0)
        Me.BackupTabPanel.Name = "SuperTabControlPanel3"
        Me.BackupTabPanel.Size = New System.Drawing.Size(704, 464)
        Me.BackupTabPanel.TabIndex = 0
        Me.BackupTabPanel.TabItem = Me.ControlPanelTab
        '
        'ControlPanelTab
        '
        Me.ControlPanelTab.AttachedControl = Me.BackupTabPanel
        Me.ControlPanelTab.GlobalItem = False
        Me.ControlPanelTab.Name = "SuperTabItem26"
        Me.ControlPanelTab.Text = "Service Control"
        '
        'frmSecurityOther
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Control
        MyBase.CancelButton = Me.ApplyButton2
        Me.ClientSize = New System.Drawing.Size(704, 501)
        Me.Controls.Add(Me.SettingsTabControl)
        Me.Controls.Add(Me.ApplyButton2)
        Me.Font = New System.Drawing.Font("Verdana", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSecurityOther"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Other Security Hardening Options"
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.LimitNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LimitGroup.ResumeLayout(False)
        Me.LimitGroup.PerformLayout()
        CType(Me.ShieldPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ModeGroup.ResumeLayout(False)
        Me.ModeGroup.PerformLayout()
        Me.PathGroup.ResumeLayout(False)
        Me.PathGroup.PerformLayout()
        Me.ActionGroup.ResumeLayout(False)
        CType(Me.ActionPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        CType(Me.BannerPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HelpGroup.ResumeLayout(False)
        Me.HelpGroup.PerformLayout()
        CType(Me.WarningPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTabControl.ResumeLayout(False)
        Me.AboutTabPanel.ResumeLayout(False)
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox.PerformLayout()
        CType(Me.IconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTabPanel.ResumeLayout(False)
        Me.ControlPanelTabPanel.ResumeLayout(False)
        Me.ControlPanelTabPanel.PerformLayout()
        CType(Me.BannerPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsExpandablePanel.ResumeLayout(False)
        Me.BackupTabPanel.ResumeLayout(False)
        Me.BackupTabPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
