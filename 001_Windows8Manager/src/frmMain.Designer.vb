Imports DevComponents.DotNetBar
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    '''<summary>Required method for Designer support - do not modify
    '''the contents of this method with the code editor.</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.HeaderPanel = New DevComponents.DotNetBar.PanelEx()
        Me.ContentPanel = New DevComponents.DotNetBar.PanelEx()
        Me.StatusLabel2 = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.RefreshButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.FileMenuItem = New DevComponents.DotNetBar.ButtonItem()
        Me.EditMenuItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ViewMenuItem = New DevComponents.DotNetBar.ButtonItem()
        Me.HelpMenuItem = New DevComponents.DotNetBar.ButtonItem()
        Me.CloseButton = New DevComponents.DotNetBar.ButtonX()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.IconPictureBox = New System.Windows.Forms.PictureBox()
        Me.BannerPictureBox = New System.Windows.Forms.PictureBox()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.SidebarPanel = New DevComponents.DotNetBar.PanelEx()
        Me.StatusPanel = New DevComponents.DotNetBar.PanelEx()
        Me.ToolbarPanel = New DevComponents.DotNetBar.PanelEx()
        Me.LoadWorker = New System.ComponentModel.BackgroundWorker()
        Me.SaveWorker = New System.ComponentModel.BackgroundWorker()
        Me.MainTabControl = New DevComponents.DotNetBar.SuperTabControl()
        Me.MainTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.BackButton = New DevComponents.DotNetBar.ButtonX()
        Me.MenuButtonItem = New DevComponents.DotNetBar.ButtonItem()
        Me.RunSystemToolItem = New DevComponents.DotNetBar.ButtonItem()
        Me.NextButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.PreviousButton = New DevComponents.DotNetBar.ButtonX()
        Me.ApplyButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.CancelButton = New DevComponents.DotNetBar.ButtonX()
        Me.OkButton = New DevComponents.DotNetBar.ButtonX()
        Me.GeneralTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.LogTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ExtraActionButton = New DevComponents.DotNetBar.ButtonX()
        Me.ClearLogButton = New DevComponents.DotNetBar.ButtonX()
        Me.CopyButton = New DevComponents.DotNetBar.ButtonX()
        Me.PasteButton = New DevComponents.DotNetBar.ButtonX()
        Me.UndoButton = New DevComponents.DotNetBar.ButtonX()
        Me.RedoButton = New DevComponents.DotNetBar.ButtonX()
        Me.PreviewButton = New DevComponents.DotNetBar.ButtonX()
        Me.PrintButton = New DevComponents.DotNetBar.ButtonX()
        Me.ToolsTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.SettingsTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.NextButton = New DevComponents.DotNetBar.ButtonX()
        Me.BrowseButton = New DevComponents.DotNetBar.ButtonX()
        Me.ConnectButton = New DevComponents.DotNetBar.ButtonX()
        Me.DisconnectButton = New DevComponents.DotNetBar.ButtonX()
        Me.HelpButton = New DevComponents.DotNetBar.ButtonX()
        Me.AboutButton = New DevComponents.DotNetBar.ButtonX()
        Me.UpdateButton = New DevComponents.DotNetBar.ButtonX()
        Me.ImportButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.ExportButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.LogTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.HistoryTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ClearButton = New DevComponents.DotNetBar.ButtonX()
        Me.RetryButton = New DevComponents.DotNetBar.ButtonX()
        Me.StopButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.StartButton = New DevComponents.DotNetBar.ButtonX()
        Me.PauseButton = New DevComponents.DotNetBar.ButtonX()
        Me.SettingsTab2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.GeneralTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.BrowseButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.AddButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.RemoveButton = New DevComponents.DotNetBar.ButtonX()
        Me.ExportButton = New DevComponents.DotNetBar.ButtonX()
        Me.ImportButton = New DevComponents.DotNetBar.ButtonX()
        Me.HistoryTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.SettingsTabPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ResetButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.StartButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.StopButton = New DevComponents.DotNetBar.ButtonX()
        Me.RefreshButton = New DevComponents.DotNetBar.ButtonX()
        Me.ExitButton = New DevComponents.DotNetBar.ButtonX()
        Me.MainTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.MainTabPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SaveButton = New DevComponents.DotNetBar.ButtonX()
        Me.CancelButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.ApplyButton = New DevComponents.DotNetBar.ButtonX()
        Me.ResetButton = New DevComponents.DotNetBar.ButtonX()
        Me.DeleteButton = New DevComponents.DotNetBar.ButtonX()
        Me.EditButton = New DevComponents.DotNetBar.ButtonX()
        Me.AddButton = New DevComponents.DotNetBar.ButtonX()
        Me.SettingsTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.ToolsTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.HomeTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ReportTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.StatusLabelItem = New DevComponents.DotNetBar.LabelItem()
        Me.HeaderPanel.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BannerPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.MainTabPanel.SuspendLayout()
        Me.LogTabPanel.SuspendLayout()
        Me.SettingsTabPanel.SuspendLayout()
        Me.HistoryTabPanel.SuspendLayout()
        Me.GeneralTabPanel.SuspendLayout()
        Me.SettingsTabPanel2.SuspendLayout()
        Me.MainTabPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeaderPanel
        '
        Me.HeaderPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.HeaderPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.HeaderPanel.Controls.Add(Me.ContentPanel)
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel.Name = "pHeader"
        Me.HeaderPanel.Size = New System.Drawing.Size(826, 65)
        Me.HeaderPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.HeaderPanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.HeaderPanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.HeaderPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.HeaderPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.HeaderPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.HeaderPanel.Style.GradientAngle = 90
        Me.HeaderPanel.TabIndex = 0
        '
        'ContentPanel
        '
        Me.ContentPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.ContentPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContentPanel.Controls.Add(Me.StatusLabel2)
        Me.ContentPanel.Controls.Add(Me.StatusLabel)
        Me.ContentPanel.Controls.Add(Me.RefreshButton2)
        Me.ContentPanel.Controls.Add(Me.CloseButton)
        Me.ContentPanel.Controls.Add(Me.LogoPictureBox)
        Me.ContentPanel.Controls.Add(Me.IconPictureBox)
        Me.ContentPanel.Controls.Add(Me.BannerPictureBox)
        Me.ContentPanel.Controls.Add(Me.CaptionLabel)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ContentPanel.Location = New System.Drawing.Point(0, 0)
        Me.ContentPanel.Name = "pHeader_c"
        Me.ContentPanel.Size = New System.Drawing.Size(826, 65)
        Me.ContentPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ContentPanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ContentPanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ContentPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ContentPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ContentPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ContentPanel.Style.GradientAngle = 90
        Me.ContentPanel.TabIndex = 2
        '
        'StatusLabel2
        '
        Me.StatusLabel2.AutoSize = True
        Me.StatusLabel2.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.StatusLabel2.ForeColor = System.Drawing.Color.DarkOrange
        Me.StatusLabel2.Location = New System.Drawing.Point(409, 37)
        Me.StatusLabel2.Name = "lblCaption1"
        Me.StatusLabel2.Size = New System.Drawing.Size(100, 20)
        Me.StatusLabel2.TabIndex = 30
        Me.StatusLabel2.Text = "Manager"
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.White
        Me.StatusLabel.Location = New System.Drawing.Point(540, 38)
        Me.StatusLabel.Name = "lblCaption2"
        Me.StatusLabel.Size = New System.Drawing.Size(61, 20)
        Me.StatusLabel.TabIndex = 1
        Me.StatusLabel.Text = "v1.5.5"
        '
        'RefreshButton2
        '
        Me.RefreshButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RefreshButton2.AutoExpandOnClick = True
        Me.RefreshButton2.BackColor = System.Drawing.Color.Transparent
        Me.RefreshButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.RefreshButton2.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshButton2.Image = CType(resources.GetObject("btnReboot.Image"), System.Drawing.Image)
        Me.RefreshButton2.ImageFixedSize = New System.Drawing.Size(18, 18)
        Me.RefreshButton2.Location = New System.Drawing.Point(732, 39)
        Me.RefreshButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RefreshButton2.Name = "btnReboot"
        Me.RefreshButton2.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.RefreshButton2.Size = New System.Drawing.Size(84, 21)
        Me.RefreshButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RefreshButton2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.FileMenuItem, Me.EditMenuItem, Me.ViewMenuItem, Me.HelpMenuItem})
        Me.RefreshButton2.TabIndex = 3
        Me.RefreshButton2.Text = "Menu"
        Me.RefreshButton2.TextColor = System.Drawing.Color.White
        '
        'FileMenuItem
        '
        Me.FileMenuItem.Name = "butPower"
        Me.FileMenuItem.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.FileMenuItem.Text = "Menu"
        '
        'EditMenuItem
        '
        Me.EditMenuItem.Name = "bLock"
        Me.EditMenuItem.Text = "Lock"
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.Name = "bReboot"
        Me.ViewMenuItem.Text = "Reboot"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Name = "bPowerOff"
        Me.HelpMenuItem.Text = "Power Off"
        '
        'CloseButton
        '
        Me.CloseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CloseButton.BackColor = System.Drawing.Color.Transparent
        Me.CloseButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CloseButton.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.CloseButton.ImageFixedSize = New System.Drawing.Size(18, 18)
        Me.CloseButton.Location = New System.Drawing.Point(627, 39)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CloseButton.Name = "btnHelp"
        Me.CloseButton.Size = New System.Drawing.Size(88, 21)
        Me.CloseButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CloseButton.TabIndex = 2
        Me.CloseButton.Text = "Help"
        Me.CloseButton.TextColor = System.Drawing.Color.White
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.LogoPictureBox.Image = CType(resources.GetObject("btnMin.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(750, 4)
        Me.LogoPictureBox.Name = "btnMin"
        Me.LogoPictureBox.Size = New System.Drawing.Size(28, 28)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 27
        Me.LogoPictureBox.TabStop = False
        '
        'IconPictureBox
        '
        Me.IconPictureBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.IconPictureBox.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.IconPictureBox.Location = New System.Drawing.Point(788, 4)
        Me.IconPictureBox.Name = "btnClose"
        Me.IconPictureBox.Size = New System.Drawing.Size(28, 28)
        Me.IconPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IconPictureBox.TabIndex = 28
        Me.IconPictureBox.TabStop = False
        '
        'BannerPictureBox
        '
        Me.BannerPictureBox.Image = CType(resources.GetObject("ImgLogo.Image"), System.Drawing.Image)
        Me.BannerPictureBox.Location = New System.Drawing.Point(34, 11)
        Me.BannerPictureBox.Name = "ImgLogo"
        Me.BannerPictureBox.Size = New System.Drawing.Size(45, 45)
        Me.BannerPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BannerPictureBox.TabIndex = 26
        Me.BannerPictureBox.TabStop = False
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.BackColor = System.Drawing.Color.Transparent
        Me.CaptionLabel.Font = New System.Drawing.Font("Calibri", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CaptionLabel.ForeColor = System.Drawing.Color.White
        Me.CaptionLabel.Location = New System.Drawing.Point(99, 13)
        Me.CaptionLabel.Name = "lblCaption"
        Me.CaptionLabel.Size = New System.Drawing.Size(281, 37)
        Me.CaptionLabel.TabIndex = 0
        Me.CaptionLabel.Text = "Windows  8   Manager"
        '
        'SidebarPanel
        '
        Me.SidebarPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.SidebarPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SidebarPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.SidebarPanel.Location = New System.Drawing.Point(0, 65)
        Me.SidebarPanel.Name = "pSidebar"
        Me.SidebarPanel.Size = New System.Drawing.Size(1, 513)
        Me.SidebarPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.SidebarPanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.SidebarPanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.SidebarPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.SidebarPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.SidebarPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.SidebarPanel.Style.GradientAngle = 90
        Me.SidebarPanel.TabIndex = 7
        '
        'StatusPanel
        '
        Me.StatusPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.StatusPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.StatusPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.StatusPanel.Location = New System.Drawing.Point(825, 65)
        Me.StatusPanel.Name = "bckGrd"
        Me.StatusPanel.Size = New System.Drawing.Size(1, 513)
        Me.StatusPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.StatusPanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.StatusPanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.StatusPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.StatusPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.StatusPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.StatusPanel.Style.GradientAngle = 90
        Me.StatusPanel.TabIndex = 8
        '
        'ToolbarPanel
        '
        Me.ToolbarPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.ToolbarPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ToolbarPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolbarPanel.Location = New System.Drawing.Point(1, 577)
        Me.ToolbarPanel.Name = "BG_Panel"
        Me.ToolbarPanel.Size = New System.Drawing.Size(824, 1)
        Me.ToolbarPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ToolbarPanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ToolbarPanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ToolbarPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ToolbarPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ToolbarPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ToolbarPanel.Style.GradientAngle = 90
        Me.ToolbarPanel.TabIndex = 9
        '
        'MainTabControl
        '
        Me.MainTabControl.ControlBox.CloseBox.Name = ""
        Me.MainTabControl.ControlBox.MenuBox.Name = ""
        Me.MainTabControl.ControlBox.Name = ""
        Me.MainTabControl.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MainTabControl.ControlBox.MenuBox, Me.MainTabControl.ControlBox.CloseBox})
        Me.MainTabControl.ControlBox.Visible = False
        Me.MainTabControl.Controls.Add(Me.MainTabPanel)
        Me.MainTabControl.Controls.Add(Me.LogTabPanel)
        Me.MainTabControl.Controls.Add(Me.SettingsTabPanel)
        Me.MainTabControl.Controls.Add(Me.HistoryTabPanel)
        Me.MainTabControl.Controls.Add(Me.GeneralTabPanel)
        Me.MainTabControl.Controls.Add(Me.SettingsTabPanel2)
        Me.MainTabControl.Controls.Add(Me.MainTabPanel2)
        Me.MainTabControl.Controls.Add(Me.ToolsTabPanel)
        Me.MainTabControl.Controls.Add(Me.HomeTabPanel)
        Me.MainTabControl.Controls.Add(Me.ReportTabPanel)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.FixedTabSize = New System.Drawing.Size(185, 58)
        Me.MainTabControl.Font = New System.Drawing.Font("Calibri", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MainTabControl.Location = New System.Drawing.Point(1, 65)
        Me.MainTabControl.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MainTabControl.Name = "tc"
        Me.MainTabControl.ReorderTabsEnabled = True
        Me.MainTabControl.SelectedTabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.MainTabControl.SelectedTabIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(824, 512)
        Me.MainTabControl.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.MainTabControl.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MainTabControl.TabIndex = 10
        Me.MainTabControl.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.GeneralTab, Me.HistoryTab, Me.ToolsTab, Me.LogTab, Me.SettingsTab, Me.MainTab, Me.SettingsTab2, Me.StatusLabelItem})
        Me.MainTabControl.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.MainTabControl.Text = "tc"
        '
        'MainTabPanel
        '
        Me.MainTabPanel.Controls.Add(Me.BackButton)
        Me.MainTabPanel.Controls.Add(Me.NextButton2)
        Me.MainTabPanel.Controls.Add(Me.PreviousButton)
        Me.MainTabPanel.Controls.Add(Me.ApplyButton2)
        Me.MainTabPanel.Controls.Add(Me.CancelButton)
        Me.MainTabPanel.Controls.Add(Me.OkButton)
        Me.MainTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabPanel.Location = New System.Drawing.Point(187, 0)
        Me.MainTabPanel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MainTabPanel.Name = "tcMTweaks"
        Me.MainTabPanel.Size = New System.Drawing.Size(637, 512)
        Me.MainTabPanel.TabIndex = 0
        Me.MainTabPanel.TabItem = Me.GeneralTab
        '
        'BackButton
        '
        Me.BackButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BackButton.AutoExpandOnClick = True
        Me.BackButton.BackColor = System.Drawing.Color.Transparent
        Me.BackButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.BackButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BackButton.Image = CType(resources.GetObject("btnDWS.Image"), System.Drawing.Image)
        Me.BackButton.ImageTextSpacing = 6
        Me.BackButton.Location = New System.Drawing.Point(25, 9)
        Me.BackButton.Name = "btnDWS"
        Me.BackButton.Size = New System.Drawing.Size(275, 80)
        Me.BackButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BackButton.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MenuButtonItem, Me.RunSystemToolItem})
        Me.BackButton.TabIndex = 20
        Me.BackButton.Text = "Desktop Widgets" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.BackButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.BackButton.TextColor = System.Drawing.Color.Black
        '
        'MenuButtonItem
        '
        Me.MenuButtonItem.GlobalItem = False
        Me.MenuButtonItem.Name = "bOptimize"
        Me.MenuButtonItem.Text = "Default desktop icons cleanup"
        '
        'RunSystemToolItem
        '
        Me.RunSystemToolItem.GlobalItem = False
        Me.RunSystemToolItem.Name = "bShortcuts"
        Me.RunSystemToolItem.Text = "Restore other shortcuts"
        '
        'NextButton2
        '
        Me.NextButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.NextButton2.BackColor = System.Drawing.Color.Transparent
        Me.NextButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.NextButton2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NextButton2.Image = CType(resources.GetObject("btnHTPC.Image"), System.Drawing.Image)
        Me.NextButton2.ImageTextSpacing = 6
        Me.NextButton2.Location = New System.Drawing.Point(321, 203)
        Me.NextButton2.Name = "btnHTPC"
        Me.NextButton2.Size = New System.Drawing.Size(275, 80)
        Me.NextButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NextButton2.TabIndex = 11
        Me.NextButton2.Text = "HTPC Boot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.NextButton2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.NextButton2.TextColor = System.Drawing.Color.Black
        '
        'PreviousButton
        '
        Me.PreviousButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.PreviousButton.BackColor = System.Drawing.Color.Transparent
        Me.PreviousButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.PreviousButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.PreviousButton.Image = CType(resources.GetObject("btnTaskManager.Image"), System.Drawing.Image)
        Me.PreviousButton.ImageTextSpacing = 6
        Me.PreviousButton.Location = New System.Drawing.Point(321, 106)
        Me.PreviousButton.Name = "btnTaskManager"
        Me.PreviousButton.Size = New System.Drawing.Size(275, 80)
        Me.PreviousButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PreviousButton.TabIndex = 2
        Me.PreviousButton.Text = "Advanced CPU" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "& Memory Control"
        Me.PreviousButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.PreviousButton.TextColor = System.Drawing.Color.Black
        '
        'ApplyButton2
        '
        Me.ApplyButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ApplyButton2.BackColor = System.Drawing.Color.Transparent
        Me.ApplyButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ApplyButton2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ApplyButton2.Image = CType(resources.GetObject("btnProcessCleaner.Image"), System.Drawing.Image)
        Me.ApplyButton2.ImageTextSpacing = 6
        Me.ApplyButton2.Location = New System.Drawing.Point(25, 203)
        Me.ApplyButton2.Name = "btnProcessCleaner"
        Me.ApplyButton2.Size = New System.Drawing.Size(275, 80)
        Me.ApplyButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ApplyButton2.TabIndex = 1
        Me.ApplyButton2.Text = "System Process" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cleaner"
        Me.ApplyButton2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ApplyButton2.TextColor = System.Drawing.Color.Black
        '
        'CancelButton
        '
        Me.CancelButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CancelButton.BackColor = System.Drawing.Color.Transparent
        Me.CancelButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.CancelButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CancelButton.Image = CType(resources.GetObject("btnStartupManager.Image"), System.Drawing.Image)
        Me.CancelButton.ImageTextSpacing = 6
        Me.CancelButton.Location = New System.Drawing.Point(25, 106)
        Me.CancelButton.Name = "btnStartupManager"
        Me.CancelButton.Size = New System.Drawing.Size(275, 80)
        Me.CancelButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "Windows Startup" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.CancelButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.CancelButton.TextColor = System.Drawing.Color.Black
        '
        'OkButton
        '
        Me.OkButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OkButton.BackColor = System.Drawing.Color.Transparent
        Me.OkButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.OkButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.OkButton.Image = CType(resources.GetObject("btnTaskScheduler.Image"), System.Drawing.Image)
        Me.OkButton.ImageTextSpacing = 6
        Me.OkButton.Location = New System.Drawing.Point(321, 9)
        Me.OkButton.Name = "btnTaskScheduler"
        Me.OkButton.Size = New System.Drawing.Size(275, 80)
        Me.OkButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "Windows Task" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Scheduler Manager"
        Me.OkButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.OkButton.TextColor = System.Drawing.Color.Black
        '
        'GeneralTab
        '
        Me.GeneralTab.AttachedControl = Me.MainTabPanel
        Me.GeneralTab.CanCustomize = False
        Me.GeneralTab.CloseButtonVisible = False
        Me.GeneralTab.GlobalItem = False
        Me.GeneralTab.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleLeft
        Me.GeneralTab.Name = "tiMiscTweaks"
        Me.GeneralTab.Stretch = True
        Me.GeneralTab.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GeneralTab.Text = "Win8Manager Tasks"
        Me.GeneralTab.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'LogTabPanel
        '
        Me.LogTabPanel.Controls.Add(Me.ExtraActionButton)
        Me.LogTabPanel.Controls.Add(Me.ClearLogButton)
        Me.LogTabPanel.Controls.Add(Me.CopyButton)
        Me.LogTabPanel.Controls.Add(Me.PasteButton)
        Me.LogTabPanel.Controls.Add(Me.UndoButton)
        Me.LogTabPanel.Controls.Add(Me.RedoButton)
        Me.LogTabPanel.Controls.Add(Me.PreviewButton)
        Me.LogTabPanel.Controls.Add(Me.PrintButton)
        Me.LogTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogTabPanel.Location = New System.Drawing.Point(187, 0)
        Me.LogTabPanel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.LogTabPanel.Name = "tcSecurity"
        Me.LogTabPanel.Size = New System.Drawing.Size(637, 512)
        Me.LogTabPanel.TabIndex = 2
        Me.LogTabPanel.TabItem = Me.ToolsTab
        '
        'ExtraActionButton
        '
        Me.ExtraActionButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ExtraActionButton.BackColor = System.Drawing.Color.Transparent
        Me.ExtraActionButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ExtraActionButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ExtraActionButton.Image = CType(resources.GetObject("btnPasswordChanger.Image"), System.Drawing.Image)
        Me.ExtraActionButton.ImageTextSpacing = 6
        Me.ExtraActionButton.Location = New System.Drawing.Point(321, 8)
        Me.ExtraActionButton.Name = "btnPasswordChanger"
        Me.ExtraActionButton.Size = New System.Drawing.Size(275, 80)
        Me.ExtraActionButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExtraActionButton.TabIndex = 14
        Me.ExtraActionButton.Text = "User Password" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.ExtraActionButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ExtraActionButton.TextColor = System.Drawing.Color.Black
        '
        'ClearLogButton
        '
        Me.ClearLogButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ClearLogButton.BackColor = System.Drawing.Color.Transparent
        Me.ClearLogButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ClearLogButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ClearLogButton.Image = CType(resources.GetObject("btnUserAccountControl.Image"), System.Drawing.Image)
        Me.ClearLogButton.ImageTextSpacing = 6
        Me.ClearLogButton.Location = New System.Drawing.Point(321, 284)
        Me.ClearLogButton.Name = "btnUserAccountControl"
        Me.ClearLogButton.Size = New System.Drawing.Size(275, 80)
        Me.ClearLogButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ClearLogButton.TabIndex = 13
        Me.ClearLogButton.Text = "User Account" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Control"
        Me.ClearLogButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ClearLogButton.TextColor = System.Drawing.Color.Black
        '
        'CopyButton
        '
        Me.CopyButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CopyButton.BackColor = System.Drawing.Color.Transparent
        Me.CopyButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.CopyButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CopyButton.Image = CType(resources.GetObject("btnActionCenter.Image"), System.Drawing.Image)
        Me.CopyButton.ImageTextSpacing = 6
        Me.CopyButton.Location = New System.Drawing.Point(25, 284)
        Me.CopyButton.Name = "btnActionCenter"
        Me.CopyButton.Size = New System.Drawing.Size(275, 80)
        Me.CopyButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CopyButton.TabIndex = 12
        Me.CopyButton.Text = "Action" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Center"
        Me.CopyButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.CopyButton.TextColor = System.Drawing.Color.Black
        '
        'PasteButton
        '
        Me.PasteButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.PasteButton.BackColor = System.Drawing.Color.Transparent
        Me.PasteButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.PasteButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.PasteButton.Image = CType(resources.GetObject("btnSmartScreenFilter.Image"), System.Drawing.Image)
        Me.PasteButton.ImageTextSpacing = 6
        Me.PasteButton.Location = New System.Drawing.Point(321, 192)
        Me.PasteButton.Name = "btnSmartScreenFilter"
        Me.PasteButton.Size = New System.Drawing.Size(275, 80)
        Me.PasteButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PasteButton.TabIndex = 11
        Me.PasteButton.Text = "Smart Screen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Filter"
        Me.PasteButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.PasteButton.TextColor = System.Drawing.Color.Black
        '
        'UndoButton
        '
        Me.UndoButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.UndoButton.BackColor = System.Drawing.Color.Transparent
        Me.UndoButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.UndoButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.UndoButton.Image = CType(resources.GetObject("btnUserManager.Image"), System.Drawing.Image)
        Me.UndoButton.ImageTextSpacing = 6
        Me.UndoButton.Location = New System.Drawing.Point(25, 192)
        Me.UndoButton.Name = "btnUserManager"
        Me.UndoButton.Size = New System.Drawing.Size(275, 80)
        Me.UndoButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.UndoButton.TabIndex = 10
        Me.UndoButton.Text = "User Account" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.UndoButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.UndoButton.TextColor = System.Drawing.Color.Black
        '
        'RedoButton
        '
        Me.RedoButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RedoButton.BackColor = System.Drawing.Color.Transparent
        Me.RedoButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.RedoButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RedoButton.Image = CType(resources.GetObject("btnHungAppManager.Image"), System.Drawing.Image)
        Me.RedoButton.ImageTextSpacing = 6
        Me.RedoButton.Location = New System.Drawing.Point(321, 100)
        Me.RedoButton.Name = "btnHungAppManager"
        Me.RedoButton.Size = New System.Drawing.Size(275, 80)
        Me.RedoButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RedoButton.TabIndex = 9
        Me.RedoButton.Text = "Hung Application" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.RedoButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.RedoButton.TextColor = System.Drawing.Color.Black
        '
        'PreviewButton
        '
        Me.PreviewButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.PreviewButton.BackColor = System.Drawing.Color.Transparent
        Me.PreviewButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.PreviewButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.PreviewButton.Image = CType(resources.GetObject("btnFavoritesManager.Image"), System.Drawing.Image)
        Me.PreviewButton.ImageTextSpacing = 6
        Me.PreviewButton.Location = New System.Drawing.Point(25, 100)
        Me.PreviewButton.Name = "btnFavoritesManager"
        Me.PreviewButton.Size = New System.Drawing.Size(275, 80)
        Me.PreviewButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PreviewButton.TabIndex = 8
        Me.PreviewButton.Text = "Favorite" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.PreviewButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.PreviewButton.TextColor = System.Drawing.Color.Black
        '
        'PrintButton
        '
        Me.PrintButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.PrintButton.BackColor = System.Drawing.Color.Transparent
        Me.PrintButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.PrintButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.PrintButton.Image = CType(resources.GetObject("btnContextMenuManager.Image"), System.Drawing.Image)
        Me.PrintButton.ImageTextSpacing = 6
        Me.PrintButton.Location = New System.Drawing.Point(25, 8)
        Me.PrintButton.Name = "btnContextMenuManager"
        Me.PrintButton.Size = New System.Drawing.Size(275, 80)
        Me.PrintButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PrintButton.TabIndex = 7
        Me.PrintButton.Text = "Context Menu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.PrintButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.PrintButton.TextColor = System.Drawing.Color.Black
        '
        'ToolsTab
        '
        Me.ToolsTab.AttachedControl = Me.LogTabPanel
        Me.ToolsTab.CanCustomize = False
        Me.ToolsTab.CloseButtonVisible = False
        Me.ToolsTab.GlobalItem = False
        Me.ToolsTab.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleLeft
        Me.ToolsTab.Name = "tiSecurity"
        Me.ToolsTab.Stretch = True
        Me.ToolsTab.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolsTab.Text = "Security Tasks"
        Me.ToolsTab.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'SettingsTabPanel
        '
        Me.SettingsTabPanel.Controls.Add(Me.NextButton)
        Me.SettingsTabPanel.Controls.Add(Me.BrowseButton)
        Me.SettingsTabPanel.Controls.Add(Me.ConnectButton)
        Me.SettingsTabPanel.Controls.Add(Me.DisconnectButton)
        Me.SettingsTabPanel.Controls.Add(Me.HelpButton)
        Me.SettingsTabPanel.Controls.Add(Me.AboutButton)
        Me.SettingsTabPanel.Controls.Add(Me.UpdateButton)
        Me.SettingsTabPanel.Controls.Add(Me.ImportButton2)
        Me.SettingsTabPanel.Controls.Add(Me.ExportButton2)
        Me.SettingsTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SettingsTabPanel.Location = New System.Drawing.Point(187, 0)
        Me.SettingsTabPanel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.SettingsTabPanel.Name = "tcAppTweaks"
        Me.SettingsTabPanel.Size = New System.Drawing.Size(637, 512)
        Me.SettingsTabPanel.TabIndex = 3
        Me.SettingsTabPanel.TabItem = Me.LogTab
        '
        'NextButton
        '
        Me.NextButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.NextButton.BackColor = System.Drawing.Color.Transparent
        Me.NextButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.NextButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NextButton.Image = CType(resources.GetObject("btnStartScreenTweaks2.Image"), System.Drawing.Image)
        Me.NextButton.ImageTextSpacing = 6
        Me.NextButton.Location = New System.Drawing.Point(321, 9)
        Me.NextButton.Name = "btnStartScreenTweaks2"
        Me.NextButton.Size = New System.Drawing.Size(275, 80)
        Me.NextButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.NextButton.TabIndex = 16
        Me.NextButton.Text = "Metro UI Style" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tweaks"
        Me.NextButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.NextButton.TextColor = System.Drawing.Color.Black
        '
        'BrowseButton
        '
        Me.BrowseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BrowseButton.BackColor = System.Drawing.Color.Transparent
        Me.BrowseButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.BrowseButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BrowseButton.Image = CType(resources.GetObject("btniBlock.Image"), System.Drawing.Image)
        Me.BrowseButton.ImageTextSpacing = 6
        Me.BrowseButton.Location = New System.Drawing.Point(25, 377)
        Me.BrowseButton.Name = "btniBlock"
        Me.BrowseButton.Size = New System.Drawing.Size(275, 80)
        Me.BrowseButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BrowseButton.TabIndex = 15
        Me.BrowseButton.Text = "Privacy & Security" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Insurance (iBlock)"
        Me.BrowseButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.BrowseButton.TextColor = System.Drawing.Color.Black
        '
        'ConnectButton
        '
        Me.ConnectButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ConnectButton.BackColor = System.Drawing.Color.Transparent
        Me.ConnectButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ConnectButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ConnectButton.Image = CType(resources.GetObject("btnServiceManager.Image"), System.Drawing.Image)
        Me.ConnectButton.ImageTextSpacing = 6
        Me.ConnectButton.Location = New System.Drawing.Point(321, 285)
        Me.ConnectButton.Name = "btnServiceManager"
        Me.ConnectButton.Size = New System.Drawing.Size(275, 80)
        Me.ConnectButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ConnectButton.TabIndex = 14
        Me.ConnectButton.Text = "Services" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.ConnectButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ConnectButton.TextColor = System.Drawing.Color.Black
        '
        'DisconnectButton
        '
        Me.DisconnectButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.DisconnectButton.BackColor = System.Drawing.Color.Transparent
        Me.DisconnectButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.DisconnectButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DisconnectButton.Image = CType(resources.GetObject("DisconnectButton.Image"), System.Drawing.Image)
        Me.DisconnectButton.ImageTextSpacing = 6
        Me.DisconnectButton.Location = New System.Drawing.Point(25, 285)
        Me.DisconnectButton.Name = "DisconnectButton"
        Me.DisconnectButton.Size = New System.Drawing.Size(275, 80)
        Me.DisconnectButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DisconnectButton.TabIndex = 13
        Me.DisconnectButton.Text = "DisconnectButton"
        Me.DisconnectButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.DisconnectButton.TextColor = System.Drawing.Color.Black
        '
        'HelpButton
        '
        Me.HelpButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.HelpButton.BackColor = System.Drawing.Color.Transparent
        Me.HelpButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.HelpButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.HelpButton.Image = CType(resources.GetObject("btnOtherTweaks.Image"), System.Drawing.Image)
        Me.HelpButton.ImageTextSpacing = 6
        Me.HelpButton.Location = New System.Drawing.Point(321, 193)
        Me.HelpButton.Name = "btnOtherTweaks"
        Me.HelpButton.Size = New System.Drawing.Size(275, 80)
        Me.HelpButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.HelpButton.TabIndex = 12
        Me.HelpButton.Text = "Windows Features" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "& Lock Screen Tweaker"
        Me.HelpButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.HelpButton.TextColor = System.Drawing.Color.Black
        '
        'AboutButton
        '
        Me.AboutButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.AboutButton.BackColor = System.Drawing.Color.Transparent
        Me.AboutButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.AboutButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.AboutButton.Image = CType(resources.GetObject("btnExplorerTweaker.Image"), System.Drawing.Image)
        Me.AboutButton.ImageTextSpacing = 6
        Me.AboutButton.Location = New System.Drawing.Point(25, 193)
        Me.AboutButton.Name = "btnExplorerTweaker"
        Me.AboutButton.Size = New System.Drawing.Size(275, 80)
        Me.AboutButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AboutButton.TabIndex = 11
        Me.AboutButton.Text = "Windows Explorer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tweaker"
        Me.AboutButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.AboutButton.TextColor = System.Drawing.Color.Black
        '
        'UpdateButton
        '
        Me.UpdateButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.UpdateButton.BackColor = System.Drawing.Color.Transparent
        Me.UpdateButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.UpdateButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.UpdateButton.Image = CType(resources.GetObject("btnWallpaperChanger.Image"), System.Drawing.Image)
        Me.UpdateButton.ImageTextSpacing = 6
        Me.UpdateButton.Location = New System.Drawing.Point(321, 101)
        Me.UpdateButton.Name = "btnWallpaperChanger"
        Me.UpdateButton.Size = New System.Drawing.Size(275, 80)
        Me.UpdateButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.UpdateButton.TabIndex = 10
        Me.UpdateButton.Text = "Wallpaper" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Changer"
        Me.UpdateButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.UpdateButton.TextColor = System.Drawing.Color.Black
        '
        'ImportButton2
        '
        Me.ImportButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ImportButton2.BackColor = System.Drawing.Color.Transparent
        Me.ImportButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ImportButton2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ImportButton2.Image = CType(resources.GetObject("btnInternetExplorerTweaker.Image"), System.Drawing.Image)
        Me.ImportButton2.ImageTextSpacing = 6
        Me.ImportButton2.Location = New System.Drawing.Point(25, 101)
        Me.ImportButton2.Name = "btnInternetExplorerTweaker"
        Me.ImportButton2.Size = New System.Drawing.Size(275, 80)
        Me.ImportButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ImportButton2.TabIndex = 9
        Me.ImportButton2.Text = "Internet Explorer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tweaker"
        Me.ImportButton2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ImportButton2.TextColor = System.Drawing.Color.Black
        '
        'ExportButton2
        '
        Me.ExportButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ExportButton2.BackColor = System.Drawing.Color.Transparent
        Me.ExportButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ExportButton2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ExportButton2.Image = CType(resources.GetObject("btnSystemInfo.Image"), System.Drawing.Image)
        Me.ExportButton2.ImageTextSpacing = 6
        Me.ExportButton2.Location = New System.Drawing.Point(25, 9)
        Me.ExportButton2.Name = "btnSystemInfo"
        Me.ExportButton2.Size = New System.Drawing.Size(275, 80)
        Me.ExportButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExportButton2.TabIndex = 8
        Me.ExportButton2.Text = "System" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Information"
        Me.ExportButton2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ExportButton2.TextColor = System.Drawing.Color.Black
        '
        'LogTab
        '
        Me.LogTab.AttachedControl = Me.SettingsTabPanel
        Me.LogTab.CanCustomize = False
        Me.LogTab.CloseButtonVisible = False
        Me.LogTab.GlobalItem = False
        Me.LogTab.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleLeft
        Me.LogTab.Name = "tiAppTweaks"
        Me.LogTab.Stretch = True
        Me.LogTab.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LogTab.Text = "Windows 8 Tasks"
        Me.LogTab.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'HistoryTabPanel
        '
        Me.HistoryTabPanel.Controls.Add(Me.ClearButton)
        Me.HistoryTabPanel.Controls.Add(Me.RetryButton)
        Me.HistoryTabPanel.Controls.Add(Me.StopButton2)
        Me.HistoryTabPanel.Controls.Add(Me.StartButton)
        Me.HistoryTabPanel.Controls.Add(Me.PauseButton)
        Me.HistoryTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HistoryTabPanel.Location = New System.Drawing.Point(187, 0)
        Me.HistoryTabPanel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.HistoryTabPanel.Name = "tcGameMode"
        Me.HistoryTabPanel.Size = New System.Drawing.Size(637, 512)
        Me.HistoryTabPanel.TabIndex = 6
        Me.HistoryTabPanel.TabItem = Me.SettingsTab2
        '
        'ClearButton
        '
        Me.ClearButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ClearButton.BackColor = System.Drawing.Color.Transparent
        Me.ClearButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ClearButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ClearButton.Image = CType(resources.GetObject("ClearButton.Image"), System.Drawing.Image)
        Me.ClearButton.ImageTextSpacing = 6
        Me.ClearButton.Location = New System.Drawing.Point(25, 193)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(275, 80)
        Me.ClearButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ClearButton.TabIndex = 14
        Me.ClearButton.Text = "ClearButton"
        Me.ClearButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ClearButton.TextColor = System.Drawing.Color.Black
        '
        'RetryButton
        '
        Me.RetryButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RetryButton.BackColor = System.Drawing.Color.Transparent
        Me.RetryButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.RetryButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RetryButton.Image = CType(resources.GetObject("RetryButton.Image"), System.Drawing.Image)
        Me.RetryButton.ImageTextSpacing = 6
        Me.RetryButton.Location = New System.Drawing.Point(321, 101)
        Me.RetryButton.Name = "RetryButton"
        Me.RetryButton.Size = New System.Drawing.Size(275, 80)
        Me.RetryButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RetryButton.TabIndex = 13
        Me.RetryButton.Text = "RetryButton"
        Me.RetryButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.RetryButton.TextColor = System.Drawing.Color.Black
        '
        'StopButton2
        '
        Me.StopButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.StopButton2.BackColor = System.Drawing.Color.Transparent
        Me.StopButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.StopButton2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.StopButton2.Image = CType(resources.GetObject("StopButton2.Image"), System.Drawing.Image)
        Me.StopButton2.ImageTextSpacing = 6
        Me.StopButton2.Location = New System.Drawing.Point(25, 101)
        Me.StopButton2.Name = "StopButton2"
        Me.StopButton2.Size = New System.Drawing.Size(275, 80)
        Me.StopButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.StopButton2.TabIndex = 12
        Me.StopButton2.Text = "StopButton2"
        Me.StopButton2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.StopButton2.TextColor = System.Drawing.Color.Black
        '
        'StartButton
        '
        Me.StartButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.StartButton.BackColor = System.Drawing.Color.Transparent
        Me.StartButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.StartButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.StartButton.Image = CType(resources.GetObject("StartButton.Image"), System.Drawing.Image)
        Me.StartButton.ImageTextSpacing = 6
        Me.StartButton.Location = New System.Drawing.Point(321, 9)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(275, 80)
        Me.StartButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.StartButton.TabIndex = 1
        Me.StartButton.Text = "StartButton"
        Me.StartButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.StartButton.TextColor = System.Drawing.Color.Black
        '
        'PauseButton
        '
        Me.PauseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.PauseButton.BackColor = System.Drawing.Color.Transparent
        Me.PauseButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.PauseButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.PauseButton.Image = CType(resources.GetObject("btnGameMode.Image"), System.Drawing.Image)
        Me.PauseButton.ImageTextSpacing = 6
        Me.PauseButton.Location = New System.Drawing.Point(25, 9)
        Me.PauseButton.Name = "btnGameMode"
        Me.PauseButton.Size = New System.Drawing.Size(275, 80)
        Me.PauseButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PauseButton.TabIndex = 0
        Me.PauseButton.Text = "btnGameMode"
        Me.PauseButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.PauseButton.TextColor = System.Drawing.Color.Black
        '
        'SettingsTab2
        '
        Me.SettingsTab2.AttachedControl = Me.HistoryTabPanel
        Me.SettingsTab2.CanCustomize = False
        Me.SettingsTab2.CloseButtonVisible = False
        Me.SettingsTab2.GlobalItem = False
        Me.SettingsTab2.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleLeft
        Me.SettingsTab2.Name = "tiGameMode"
        Me.SettingsTab2.Stretch = True
        Me.SettingsTab2.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SettingsTab2.Text = "tiGameMode"
        Me.SettingsTab2.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'GeneralTabPanel
        '
        Me.GeneralTabPanel.Controls.Add(Me.BrowseButton2)
        Me.GeneralTabPanel.Controls.Add(Me.AddButton2)
        Me.GeneralTabPanel.Controls.Add(Me.RemoveButton)
        Me.GeneralTabPanel.Controls.Add(Me.ExportButton)
        Me.GeneralTabPanel.Controls.Add(Me.ImportButton)
        Me.GeneralTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeneralTabPanel.Location = New System.Drawing.Point(187, 0)
        Me.GeneralTabPanel.Name = "tcThumbnails"
        Me.GeneralTabPanel.Size = New System.Drawing.Size(637, 512)
        Me.GeneralTabPanel.TabIndex = 0
        Me.GeneralTabPanel.TabItem = Me.HistoryTab
        '
        'BrowseButton2
        '
        Me.BrowseButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BrowseButton2.BackColor = System.Drawing.Color.Transparent
        Me.BrowseButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.BrowseButton2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BrowseButton2.Image = CType(resources.GetObject("btnThumbnailEditor.Image"), System.Drawing.Image)
        Me.BrowseButton2.ImageTextSpacing = 6
        Me.BrowseButton2.Location = New System.Drawing.Point(25, 193)
        Me.BrowseButton2.Name = "btnThumbnailEditor"
        Me.BrowseButton2.Size = New System.Drawing.Size(275, 80)
        Me.BrowseButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BrowseButton2.TabIndex = 9
        Me.BrowseButton2.Text = "App Shortcut" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Thumbnails Editor"
        Me.BrowseButton2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.BrowseButton2.TextColor = System.Drawing.Color.Black
        '
        'AddButton2
        '
        Me.AddButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.AddButton2.BackColor = System.Drawing.Color.Transparent
        Me.AddButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.AddButton2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.AddButton2.Image = CType(resources.GetObject("btnDriversUpdater.Image"), System.Drawing.Image)
        Me.AddButton2.ImageTextSpacing = 6
        Me.AddButton2.Location = New System.Drawing.Point(321, 101)
        Me.AddButton2.Name = "btnDriversUpdater"
        Me.AddButton2.Size = New System.Drawing.Size(275, 80)
        Me.AddButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AddButton2.TabIndex = 8
        Me.AddButton2.Text = "Local & Online" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Drivers Updater"
        Me.AddButton2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.AddButton2.TextColor = System.Drawing.Color.Black
        '
        'RemoveButton
        '
        Me.RemoveButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RemoveButton.BackColor = System.Drawing.Color.Transparent
        Me.RemoveButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.RemoveButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RemoveButton.Image = CType(resources.GetObject("btnNetworkPortScanner.Image"), System.Drawing.Image)
        Me.RemoveButton.ImageTextSpacing = 6
        Me.RemoveButton.Location = New System.Drawing.Point(25, 101)
        Me.RemoveButton.Name = "btnNetworkPortScanner"
        Me.RemoveButton.Size = New System.Drawing.Size(275, 80)
        Me.RemoveButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RemoveButton.TabIndex = 7
        Me.RemoveButton.Text = "Network Port" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Scanner"
        Me.RemoveButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.RemoveButton.TextColor = System.Drawing.Color.Black
        '
        'ExportButton
        '
        Me.ExportButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ExportButton.BackColor = System.Drawing.Color.Transparent
        Me.ExportButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ExportButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ExportButton.Image = CType(resources.GetObject("btnProgramUninstallerManager.Image"), System.Drawing.Image)
        Me.ExportButton.ImageTextSpacing = 6
        Me.ExportButton.Location = New System.Drawing.Point(321, 9)
        Me.ExportButton.Name = "btnProgramUninstallerManager"
        Me.ExportButton.Size = New System.Drawing.Size(275, 80)
        Me.ExportButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExportButton.TabIndex = 6
        Me.ExportButton.Text = "Software" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Uninstaller"
        Me.ExportButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ExportButton.TextColor = System.Drawing.Color.Black
        '
        'ImportButton
        '
        Me.ImportButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ImportButton.BackColor = System.Drawing.Color.Transparent
        Me.ImportButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ImportButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ImportButton.Image = CType(resources.GetObject("btnWindowsFeaturesManager.Image"), System.Drawing.Image)
        Me.ImportButton.ImageTextSpacing = 6
        Me.ImportButton.Location = New System.Drawing.Point(25, 9)
        Me.ImportButton.Name = "btnWindowsFeaturesManager"
        Me.ImportButton.Size = New System.Drawing.Size(275, 80)
        Me.ImportButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ImportButton.TabIndex = 5
        Me.ImportButton.Text = "Windows Features" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.ImportButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ImportButton.TextColor = System.Drawing.Color.Black
        '
        'HistoryTab
        '
        Me.HistoryTab.AttachedControl = Me.GeneralTabPanel
        Me.HistoryTab.GlobalItem = False
        Me.HistoryTab.Name = "tiThumbnails"
        Me.HistoryTab.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.HistoryTab.Text = "Utilities"
        '
        'SettingsTabPanel2
        '
        Me.SettingsTabPanel2.Controls.Add(Me.ResetButton2)
        Me.SettingsTabPanel2.Controls.Add(Me.StartButton2)
        Me.SettingsTabPanel2.Controls.Add(Me.StopButton)
        Me.SettingsTabPanel2.Controls.Add(Me.RefreshButton)
        Me.SettingsTabPanel2.Controls.Add(Me.ExitButton)
        Me.SettingsTabPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SettingsTabPanel2.Location = New System.Drawing.Point(187, 0)
        Me.SettingsTabPanel2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.SettingsTabPanel2.Name = "tcHome"
        Me.SettingsTabPanel2.Size = New System.Drawing.Size(637, 512)
        Me.SettingsTabPanel2.TabIndex = 5
        Me.SettingsTabPanel2.TabItem = Me.MainTab
        '
        'ResetButton2
        '
        Me.ResetButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ResetButton2.BackColor = System.Drawing.Color.Transparent
        Me.ResetButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ResetButton2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ResetButton2.Image = CType(resources.GetObject("btnHostsEditor.Image"), System.Drawing.Image)
        Me.ResetButton2.ImageTextSpacing = 6
        Me.ResetButton2.Location = New System.Drawing.Point(25, 193)
        Me.ResetButton2.Name = "btnHostsEditor"
        Me.ResetButton2.Size = New System.Drawing.Size(275, 80)
        Me.ResetButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ResetButton2.TabIndex = 9
        Me.ResetButton2.Text = "Windows Registry" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.ResetButton2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ResetButton2.TextColor = System.Drawing.Color.Black
        '
        'StartButton2
        '
        Me.StartButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.StartButton2.BackColor = System.Drawing.Color.Transparent
        Me.StartButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.StartButton2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.StartButton2.Image = CType(resources.GetObject("btnContextMenuEditor.Image"), System.Drawing.Image)
        Me.StartButton2.ImageTextSpacing = 6
        Me.StartButton2.Location = New System.Drawing.Point(321, 101)
        Me.StartButton2.Name = "btnContextMenuEditor"
        Me.StartButton2.Size = New System.Drawing.Size(275, 80)
        Me.StartButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.StartButton2.TabIndex = 8
        Me.StartButton2.Text = "Shell" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Extensions "
        Me.StartButton2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.StartButton2.TextColor = System.Drawing.Color.Black
        '
        'StopButton
        '
        Me.StopButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.StopButton.BackColor = System.Drawing.Color.Transparent
        Me.StopButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.StopButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.StopButton.Image = CType(resources.GetObject("btnJunkRemover.Image"), System.Drawing.Image)
        Me.StopButton.ImageTextSpacing = 6
        Me.StopButton.Location = New System.Drawing.Point(25, 101)
        Me.StopButton.Name = "btnJunkRemover"
        Me.StopButton.Size = New System.Drawing.Size(275, 80)
        Me.StopButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.StopButton.TabIndex = 7
        Me.StopButton.Text = "Auto Junk" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Remover"
        Me.StopButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.StopButton.TextColor = System.Drawing.Color.Black
        '
        'RefreshButton
        '
        Me.RefreshButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RefreshButton.BackColor = System.Drawing.Color.Transparent
        Me.RefreshButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.RefreshButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RefreshButton.Image = CType(resources.GetObject("RefreshButton.Image"), System.Drawing.Image)
        Me.RefreshButton.ImageTextSpacing = 6
        Me.RefreshButton.Location = New System.Drawing.Point(321, 9)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(275, 80)
        Me.RefreshButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RefreshButton.TabIndex = 6
        Me.RefreshButton.Text = "RefreshButton"
        Me.RefreshButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.RefreshButton.TextColor = System.Drawing.Color.Black
        '
        'ExitButton
        '
        Me.ExitButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ExitButton.BackColor = System.Drawing.Color.Transparent
        Me.ExitButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ExitButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ExitButton.Image = CType(resources.GetObject("btnPowerManagement.Image"), System.Drawing.Image)
        Me.ExitButton.ImageTextSpacing = 6
        Me.ExitButton.Location = New System.Drawing.Point(25, 9)
        Me.ExitButton.Name = "btnPowerManagement"
        Me.ExitButton.Size = New System.Drawing.Size(275, 80)
        Me.ExitButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExitButton.TabIndex = 5
        Me.ExitButton.Text = "System Power" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.ExitButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ExitButton.TextColor = System.Drawing.Color.Black
        '
        'MainTab
        '
        Me.MainTab.AttachedControl = Me.SettingsTabPanel2
        Me.MainTab.CanCustomize = False
        Me.MainTab.CloseButtonVisible = False
        Me.MainTab.GlobalItem = False
        Me.MainTab.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleLeft
        Me.MainTab.Name = "tiHome"
        Me.MainTab.Stretch = True
        Me.MainTab.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MainTab.Text = "System Configuration"
        Me.MainTab.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'MainTabPanel2
        '
        Me.MainTabPanel2.Controls.Add(Me.SaveButton)
        Me.MainTabPanel2.Controls.Add(Me.CancelButton2)
        Me.MainTabPanel2.Controls.Add(Me.ApplyButton)
        Me.MainTabPanel2.Controls.Add(Me.ResetButton)
        Me.MainTabPanel2.Controls.Add(Me.DeleteButton)
        Me.MainTabPanel2.Controls.Add(Me.EditButton)
        Me.MainTabPanel2.Controls.Add(Me.AddButton)
        Me.MainTabPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabPanel2.Location = New System.Drawing.Point(187, 0)
        Me.MainTabPanel2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MainTabPanel2.Name = "tcFirstTab"
        Me.MainTabPanel2.Size = New System.Drawing.Size(637, 512)
        Me.MainTabPanel2.TabIndex = 4
        Me.MainTabPanel2.TabItem = Me.SettingsTab
        '
        'SaveButton
        '
        Me.SaveButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SaveButton.BackColor = System.Drawing.Color.Transparent
        Me.SaveButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.SaveButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SaveButton.Image = CType(resources.GetObject("btnUninstallerManager.Image"), System.Drawing.Image)
        Me.SaveButton.ImageTextSpacing = 6
        Me.SaveButton.Location = New System.Drawing.Point(322, 193)
        Me.SaveButton.Name = "btnUninstallerManager"
        Me.SaveButton.Size = New System.Drawing.Size(275, 80)
        Me.SaveButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SaveButton.TabIndex = 12
        Me.SaveButton.Text = "Software Uninstaller" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.SaveButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.SaveButton.TextColor = System.Drawing.Color.Black
        '
        'CancelButton2
        '
        Me.CancelButton2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CancelButton2.BackColor = System.Drawing.Color.Transparent
        Me.CancelButton2.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.CancelButton2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CancelButton2.Image = CType(resources.GetObject("btnLibraryManager.Image"), System.Drawing.Image)
        Me.CancelButton2.ImageTextSpacing = 6
        Me.CancelButton2.Location = New System.Drawing.Point(322, 101)
        Me.CancelButton2.Name = "btnLibraryManager"
        Me.CancelButton2.Size = New System.Drawing.Size(275, 80)
        Me.CancelButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CancelButton2.TabIndex = 10
        Me.CancelButton2.Text = "Windows Library" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.CancelButton2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.CancelButton2.TextColor = System.Drawing.Color.Black
        '
        'ApplyButton
        '
        Me.ApplyButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ApplyButton.BackColor = System.Drawing.Color.Transparent
        Me.ApplyButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ApplyButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ApplyButton.Image = CType(resources.GetObject("btnhWidgetsManager.Image"), System.Drawing.Image)
        Me.ApplyButton.ImageTextSpacing = 6
        Me.ApplyButton.Location = New System.Drawing.Point(322, 9)
        Me.ApplyButton.Name = "btnhWidgetsManager"
        Me.ApplyButton.Size = New System.Drawing.Size(275, 80)
        Me.ApplyButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ApplyButton.TabIndex = 8
        Me.ApplyButton.Text = "Desktop Widegts" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.ApplyButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ApplyButton.TextColor = System.Drawing.Color.Black
        '
        'ResetButton
        '
        Me.ResetButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ResetButton.BackColor = System.Drawing.Color.Transparent
        Me.ResetButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.ResetButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ResetButton.Image = CType(resources.GetObject("btnConsoleScripting.Image"), System.Drawing.Image)
        Me.ResetButton.ImageTextSpacing = 6
        Me.ResetButton.Location = New System.Drawing.Point(26, 285)
        Me.ResetButton.Name = "btnConsoleScripting"
        Me.ResetButton.Size = New System.Drawing.Size(275, 80)
        Me.ResetButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ResetButton.TabIndex = 13
        Me.ResetButton.Text = "Console Command" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Custom Scripts"
        Me.ResetButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.ResetButton.TextColor = System.Drawing.Color.Black
        '
        'DeleteButton
        '
        Me.DeleteButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.DeleteButton.BackColor = System.Drawing.Color.Transparent
        Me.DeleteButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.DeleteButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DeleteButton.Image = CType(resources.GetObject("btnBingWallpaper.Image"), System.Drawing.Image)
        Me.DeleteButton.ImageTextSpacing = 6
        Me.DeleteButton.Location = New System.Drawing.Point(26, 193)
        Me.DeleteButton.Name = "btnBingWallpaper"
        Me.DeleteButton.Size = New System.Drawing.Size(275, 80)
        Me.DeleteButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DeleteButton.TabIndex = 11
        Me.DeleteButton.Text = "Bing Wallpaper" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.DeleteButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.DeleteButton.TextColor = System.Drawing.Color.Black
        '
        'EditButton
        '
        Me.EditButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.EditButton.BackColor = System.Drawing.Color.Transparent
        Me.EditButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.EditButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.EditButton.Image = CType(resources.GetObject("btnAppDependencies.Image"), System.Drawing.Image)
        Me.EditButton.ImageTextSpacing = 6
        Me.EditButton.Location = New System.Drawing.Point(26, 101)
        Me.EditButton.Name = "btnAppDependencies"
        Me.EditButton.Size = New System.Drawing.Size(275, 80)
        Me.EditButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.EditButton.TabIndex = 9
        Me.EditButton.Text = "Software" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dependencies"
        Me.EditButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.EditButton.TextColor = System.Drawing.Color.Black
        '
        'AddButton
        '
        Me.AddButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.AddButton.BackColor = System.Drawing.Color.Transparent
        Me.AddButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.AddButton.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.AddButton.Image = CType(resources.GetObject("btnMassDesktopLauncher.Image"), System.Drawing.Image)
        Me.AddButton.ImageTextSpacing = 6
        Me.AddButton.Location = New System.Drawing.Point(26, 9)
        Me.AddButton.Name = "btnMassDesktopLauncher"
        Me.AddButton.Size = New System.Drawing.Size(275, 80)
        Me.AddButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AddButton.TabIndex = 7
        Me.AddButton.Text = "Mass Taskbar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Launcher"
        Me.AddButton.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.AddButton.TextColor = System.Drawing.Color.Black
        '
        'SettingsTab
        '
        Me.SettingsTab.AttachedControl = Me.MainTabPanel2
        Me.SettingsTab.CanCustomize = False
        Me.SettingsTab.CloseButtonVisible = False
        Me.SettingsTab.GlobalItem = False
        Me.SettingsTab.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleLeft
        Me.SettingsTab.Name = "tiFirstTab"
        Me.SettingsTab.Stretch = True
        Me.SettingsTab.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SettingsTab.Text = "Tweaking Tools"
        Me.SettingsTab.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'ToolsTabPanel
        '
        Me.ToolsTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolsTabPanel.Location = New System.Drawing.Point(187, 0)
        Me.ToolsTabPanel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.ToolsTabPanel.Name = "tcShutdown"
        Me.ToolsTabPanel.Size = New System.Drawing.Size(637, 512)
        Me.ToolsTabPanel.TabIndex = 0
        '
        'HomeTabPanel
        '
        Me.HomeTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HomeTabPanel.Location = New System.Drawing.Point(187, 0)
        Me.HomeTabPanel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.HomeTabPanel.Name = "tcSettings"
        Me.HomeTabPanel.Size = New System.Drawing.Size(637, 512)
        Me.HomeTabPanel.TabIndex = 0
        '
        'ReportTabPanel
        '
        Me.ReportTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportTabPanel.Location = New System.Drawing.Point(187, 0)
        Me.ReportTabPanel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.ReportTabPanel.Name = "ReportTabPanel"
        Me.ReportTabPanel.Size = New System.Drawing.Size(637, 512)
        Me.ReportTabPanel.TabIndex = 0
        '
        'StatusLabelItem
        '
        Me.StatusLabelItem.BeginGroup = True
        Me.StatusLabelItem.Font = New System.Drawing.Font("Calibri", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabelItem.Name = "StatusLabelItem"
        Me.StatusLabelItem.TextAlignment = System.Drawing.StringAlignment.Center
        Me.StatusLabelItem.WordWrap = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(826, 578)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.ToolbarPanel)
        Me.Controls.Add(Me.StatusPanel)
        Me.Controls.Add(Me.SidebarPanel)
        Me.Controls.Add(Me.HeaderPanel)
        Me.Font = New System.Drawing.Font("Calibri", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.HeaderPanel.ResumeLayout(False)
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BannerPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.MainTabPanel.ResumeLayout(False)
        Me.LogTabPanel.ResumeLayout(False)
        Me.SettingsTabPanel.ResumeLayout(False)
        Me.HistoryTabPanel.ResumeLayout(False)
        Me.GeneralTabPanel.ResumeLayout(False)
        Me.SettingsTabPanel2.ResumeLayout(False)
        Me.MainTabPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
