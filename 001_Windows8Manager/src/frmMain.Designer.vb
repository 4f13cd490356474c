Imports DevComponents.DotNetBar
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    '''<summary>Required method for Designer support - do not modify
    '''the contents of this method with the code editor.</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pHeader = New DevComponents.DotNetBar.PanelEx()
        Me.pHeader_c = New DevComponents.DotNetBar.PanelEx()
        Me.lblCaption1 = New System.Windows.Forms.Label()
        Me.lblCaption2 = New System.Windows.Forms.Label()
        Me.btnReboot = New DevComponents.DotNetBar.ButtonX()
        Me.butPower = New DevComponents.DotNetBar.ButtonItem()
        Me.bLock = New DevComponents.DotNetBar.ButtonItem()
        Me.bReboot = New DevComponents.DotNetBar.ButtonItem()
        Me.bPowerOff = New DevComponents.DotNetBar.ButtonItem()
        Me.btnHelp = New DevComponents.DotNetBar.ButtonX()
        Me.btnMin = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.PictureBox()
        Me.ImgLogo = New System.Windows.Forms.PictureBox()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.pSidebar = New DevComponents.DotNetBar.PanelEx()
        Me.bckGrd = New DevComponents.DotNetBar.PanelEx()
        Me.BG_Panel = New DevComponents.DotNetBar.PanelEx()
        Me.LoadWorker = New System.ComponentModel.BackgroundWorker()
        Me.SaveWorker = New System.ComponentModel.BackgroundWorker()
        Me.tc = New DevComponents.DotNetBar.SuperTabControl()
        Me.tcMTweaks = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnDWS = New DevComponents.DotNetBar.ButtonX()
        Me.bOptimize = New DevComponents.DotNetBar.ButtonItem()
        Me.bShortcuts = New DevComponents.DotNetBar.ButtonItem()
        Me.btnHTPC = New DevComponents.DotNetBar.ButtonX()
        Me.btnTaskManager = New DevComponents.DotNetBar.ButtonX()
        Me.btnProcessCleaner = New DevComponents.DotNetBar.ButtonX()
        Me.btnStartupManager = New DevComponents.DotNetBar.ButtonX()
        Me.btnTaskScheduler = New DevComponents.DotNetBar.ButtonX()
        Me.tiMiscTweaks = New DevComponents.DotNetBar.SuperTabItem()
        Me.tcSecurity = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnPasswordChanger = New DevComponents.DotNetBar.ButtonX()
        Me.btnUserAccountControl = New DevComponents.DotNetBar.ButtonX()
        Me.btnActionCenter = New DevComponents.DotNetBar.ButtonX()
        Me.btnSmartScreenFilter = New DevComponents.DotNetBar.ButtonX()
        Me.btnUserManager = New DevComponents.DotNetBar.ButtonX()
        Me.btnHungAppManager = New DevComponents.DotNetBar.ButtonX()
        Me.btnFavoritesManager = New DevComponents.DotNetBar.ButtonX()
        Me.btnContextMenuManager = New DevComponents.DotNetBar.ButtonX()
        Me.tiSecurity = New DevComponents.DotNetBar.SuperTabItem()
        Me.tcAppTweaks = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnStartScreenTweaks2 = New DevComponents.DotNetBar.ButtonX()
        Me.btniBlock = New DevComponents.DotNetBar.ButtonX()
        Me.btnServiceManager = New DevComponents.DotNetBar.ButtonX()
        Me.DisconnectButton = New DevComponents.DotNetBar.ButtonX()
        Me.btnOtherTweaks = New DevComponents.DotNetBar.ButtonX()
        Me.btnExplorerTweaker = New DevComponents.DotNetBar.ButtonX()
        Me.btnWallpaperChanger = New DevComponents.DotNetBar.ButtonX()
        Me.btnInternetExplorerTweaker = New DevComponents.DotNetBar.ButtonX()
        Me.btnSystemInfo = New DevComponents.DotNetBar.ButtonX()
        Me.tiAppTweaks = New DevComponents.DotNetBar.SuperTabItem()
        Me.tcGameMode = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ClearButton = New DevComponents.DotNetBar.ButtonX()
        Me.RetryButton = New DevComponents.DotNetBar.ButtonX()
        Me.StopButton2 = New DevComponents.DotNetBar.ButtonX()
        Me.StartButton = New DevComponents.DotNetBar.ButtonX()
        Me.btnGameMode = New DevComponents.DotNetBar.ButtonX()
        Me.tiGameMode = New DevComponents.DotNetBar.SuperTabItem()
        Me.tcThumbnails = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnThumbnailEditor = New DevComponents.DotNetBar.ButtonX()
        Me.btnDriversUpdater = New DevComponents.DotNetBar.ButtonX()
        Me.btnNetworkPortScanner = New DevComponents.DotNetBar.ButtonX()
        Me.btnProgramUninstallerManager = New DevComponents.DotNetBar.ButtonX()
        Me.btnWindowsFeaturesManager = New DevComponents.DotNetBar.ButtonX()
        Me.tiThumbnails = New DevComponents.DotNetBar.SuperTabItem()
        Me.tcHome = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnHostsEditor = New DevComponents.DotNetBar.ButtonX()
        Me.btnContextMenuEditor = New DevComponents.DotNetBar.ButtonX()
        Me.btnJunkRemover = New DevComponents.DotNetBar.ButtonX()
        Me.RefreshButton = New DevComponents.DotNetBar.ButtonX()
        Me.btnPowerManagement = New DevComponents.DotNetBar.ButtonX()
        Me.tiHome = New DevComponents.DotNetBar.SuperTabItem()
        Me.tcFirstTab = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.btnUninstallerManager = New DevComponents.DotNetBar.ButtonX()
        Me.btnLibraryManager = New DevComponents.DotNetBar.ButtonX()
        Me.btnhWidgetsManager = New DevComponents.DotNetBar.ButtonX()
        Me.btnConsoleScripting = New DevComponents.DotNetBar.ButtonX()
        Me.btnBingWallpaper = New DevComponents.DotNetBar.ButtonX()
        Me.btnAppDependencies = New DevComponents.DotNetBar.ButtonX()
        Me.btnMassDesktopLauncher = New DevComponents.DotNetBar.ButtonX()
        Me.tiFirstTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.tcShutdown = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tcSettings = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ReportTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.StatusLabelItem = New DevComponents.DotNetBar.LabelItem()
        Me.pHeader.SuspendLayout()
        Me.pHeader_c.SuspendLayout()
        CType(Me.btnMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tc.SuspendLayout()
        Me.tcMTweaks.SuspendLayout()
        Me.tcSecurity.SuspendLayout()
        Me.tcAppTweaks.SuspendLayout()
        Me.tcGameMode.SuspendLayout()
        Me.tcThumbnails.SuspendLayout()
        Me.tcHome.SuspendLayout()
        Me.tcFirstTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'pHeader
        '
        Me.pHeader.CanvasColor = System.Drawing.SystemColors.Control
        Me.pHeader.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pHeader.Controls.Add(Me.pHeader_c)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(826, 65)
        Me.pHeader.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pHeader.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pHeader.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pHeader.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pHeader.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pHeader.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pHeader.Style.GradientAngle = 90
        Me.pHeader.TabIndex = 0
        '
        'pHeader_c
        '
        Me.pHeader_c.CanvasColor = System.Drawing.SystemColors.Control
        Me.pHeader_c.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pHeader_c.Controls.Add(Me.lblCaption1)
        Me.pHeader_c.Controls.Add(Me.lblCaption2)
        Me.pHeader_c.Controls.Add(Me.btnReboot)
        Me.pHeader_c.Controls.Add(Me.btnHelp)
        Me.pHeader_c.Controls.Add(Me.btnMin)
        Me.pHeader_c.Controls.Add(Me.btnClose)
        Me.pHeader_c.Controls.Add(Me.ImgLogo)
        Me.pHeader_c.Controls.Add(Me.lblCaption)
        Me.pHeader_c.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader_c.Location = New System.Drawing.Point(0, 0)
        Me.pHeader_c.Name = "pHeader_c"
        Me.pHeader_c.Size = New System.Drawing.Size(826, 65)
        Me.pHeader_c.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pHeader_c.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pHeader_c.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pHeader_c.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pHeader_c.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pHeader_c.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pHeader_c.Style.GradientAngle = 90
        Me.pHeader_c.TabIndex = 2
        '
        'lblCaption1
        '
        Me.lblCaption1.AutoSize = True
        Me.lblCaption1.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblCaption1.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblCaption1.Location = New System.Drawing.Point(409, 37)
        Me.lblCaption1.Name = "lblCaption1"
        Me.lblCaption1.Size = New System.Drawing.Size(100, 20)
        Me.lblCaption1.TabIndex = 30
        Me.lblCaption1.Text = "Manager"
        '
        'lblCaption2
        '
        Me.lblCaption2.AutoSize = True
        Me.lblCaption2.BackColor = System.Drawing.Color.Transparent
        Me.lblCaption2.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaption2.ForeColor = System.Drawing.Color.White
        Me.lblCaption2.Location = New System.Drawing.Point(540, 38)
        Me.lblCaption2.Name = "lblCaption2"
        Me.lblCaption2.Size = New System.Drawing.Size(61, 20)
        Me.lblCaption2.TabIndex = 1
        Me.lblCaption2.Text = "v1.5.5"
        '
        'btnReboot
        '
        Me.btnReboot.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReboot.AutoExpandOnClick = True
        Me.btnReboot.BackColor = System.Drawing.Color.Transparent
        Me.btnReboot.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnReboot.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReboot.Image = CType(resources.GetObject("btnReboot.Image"), System.Drawing.Image)
        Me.btnReboot.ImageFixedSize = New System.Drawing.Size(18, 18)
        Me.btnReboot.Location = New System.Drawing.Point(732, 39)
        Me.btnReboot.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReboot.Name = "btnReboot"
        Me.btnReboot.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.btnReboot.Size = New System.Drawing.Size(84, 21)
        Me.btnReboot.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReboot.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.butPower, Me.bLock, Me.bReboot, Me.bPowerOff})
        Me.btnReboot.TabIndex = 3
        Me.btnReboot.Text = "Menu"
        Me.btnReboot.TextColor = System.Drawing.Color.White
        '
        'butPower
        '
        Me.butPower.Name = "butPower"
        Me.butPower.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.butPower.Text = "Menu"
        '
        'bLock
        '
        Me.bLock.Name = "bLock"
        Me.bLock.Text = "Lock"
        '
        'bReboot
        '
        Me.bReboot.Name = "bReboot"
        Me.bReboot.Text = "Reboot"
        '
        'bPowerOff
        '
        Me.bPowerOff.Name = "bPowerOff"
        Me.bPowerOff.Text = "Power Off"
        '
        'btnHelp
        '
        Me.btnHelp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnHelp.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.ImageFixedSize = New System.Drawing.Size(18, 18)
        Me.btnHelp.Location = New System.Drawing.Point(627, 39)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(88, 21)
        Me.btnHelp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnHelp.TabIndex = 2
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextColor = System.Drawing.Color.White
        '
        'btnMin
        '
        Me.btnMin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMin.BackColor = System.Drawing.Color.Transparent
        Me.btnMin.Image = CType(resources.GetObject("btnMin.Image"), System.Drawing.Image)
        Me.btnMin.Location = New System.Drawing.Point(750, 4)
        Me.btnMin.Name = "btnMin"
        Me.btnMin.Size = New System.Drawing.Size(28, 28)
        Me.btnMin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnMin.TabIndex = 27
        Me.btnMin.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(788, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(28, 28)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnClose.TabIndex = 28
        Me.btnClose.TabStop = False
        '
        'ImgLogo
        '
        Me.ImgLogo.Image = CType(resources.GetObject("ImgLogo.Image"), System.Drawing.Image)
        Me.ImgLogo.Location = New System.Drawing.Point(34, 11)
        Me.ImgLogo.Name = "ImgLogo"
        Me.ImgLogo.Size = New System.Drawing.Size(45, 45)
        Me.ImgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgLogo.TabIndex = 26
        Me.ImgLogo.TabStop = False
        '
        'lblCaption
        '
        Me.lblCaption.AutoSize = True
        Me.lblCaption.BackColor = System.Drawing.Color.Transparent
        Me.lblCaption.Font = New System.Drawing.Font("Calibri", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblCaption.ForeColor = System.Drawing.Color.White
        Me.lblCaption.Location = New System.Drawing.Point(99, 13)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(281, 37)
        Me.lblCaption.TabIndex = 0
        Me.lblCaption.Text = "Windows  8   Manager"
        '
        'pSidebar
        '
        Me.pSidebar.CanvasColor = System.Drawing.SystemColors.Control
        Me.pSidebar.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pSidebar.Dock = System.Windows.Forms.DockStyle.Left
        Me.pSidebar.Location = New System.Drawing.Point(0, 65)
        Me.pSidebar.Name = "pSidebar"
        Me.pSidebar.Size = New System.Drawing.Size(1, 513)
        Me.pSidebar.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pSidebar.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pSidebar.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pSidebar.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pSidebar.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pSidebar.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pSidebar.Style.GradientAngle = 90
        Me.pSidebar.TabIndex = 7
        '
        'bckGrd
        '
        Me.bckGrd.CanvasColor = System.Drawing.SystemColors.Control
        Me.bckGrd.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.bckGrd.Dock = System.Windows.Forms.DockStyle.Right
        Me.bckGrd.Location = New System.Drawing.Point(825, 65)
        Me.bckGrd.Name = "bckGrd"
        Me.bckGrd.Size = New System.Drawing.Size(1, 513)
        Me.bckGrd.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.bckGrd.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.bckGrd.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.bckGrd.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.bckGrd.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.bckGrd.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.bckGrd.Style.GradientAngle = 90
        Me.bckGrd.TabIndex = 8
        '
        'BG_Panel
        '
        Me.BG_Panel.CanvasColor = System.Drawing.SystemColors.Control
        Me.BG_Panel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BG_Panel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BG_Panel.Location = New System.Drawing.Point(1, 577)
        Me.BG_Panel.Name = "BG_Panel"
        Me.BG_Panel.Size = New System.Drawing.Size(824, 1)
        Me.BG_Panel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.BG_Panel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.BG_Panel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.BG_Panel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.BG_Panel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.BG_Panel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.BG_Panel.Style.GradientAngle = 90
        Me.BG_Panel.TabIndex = 9
        '
        'tc
        '
        Me.tc.ControlBox.CloseBox.Name = ""
        Me.tc.ControlBox.MenuBox.Name = ""
        Me.tc.ControlBox.Name = ""
        Me.tc.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tc.ControlBox.MenuBox, Me.tc.ControlBox.CloseBox})
        Me.tc.ControlBox.Visible = False
        Me.tc.Controls.Add(Me.tcMTweaks)
        Me.tc.Controls.Add(Me.tcSecurity)
        Me.tc.Controls.Add(Me.tcAppTweaks)
        Me.tc.Controls.Add(Me.tcGameMode)
        Me.tc.Controls.Add(Me.tcThumbnails)
        Me.tc.Controls.Add(Me.tcHome)
        Me.tc.Controls.Add(Me.tcFirstTab)
        Me.tc.Controls.Add(Me.tcShutdown)
        Me.tc.Controls.Add(Me.tcSettings)
        Me.tc.Controls.Add(Me.ReportTabPanel)
        Me.tc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tc.FixedTabSize = New System.Drawing.Size(185, 58)
        Me.tc.Font = New System.Drawing.Font("Calibri", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tc.Location = New System.Drawing.Point(1, 65)
        Me.tc.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.tc.Name = "tc"
        Me.tc.ReorderTabsEnabled = True
        Me.tc.SelectedTabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.tc.SelectedTabIndex = 0
        Me.tc.Size = New System.Drawing.Size(824, 512)
        Me.tc.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.tc.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tc.TabIndex = 10
        Me.tc.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tiMiscTweaks, Me.tiThumbnails, Me.tiSecurity, Me.tiAppTweaks, Me.tiFirstTab, Me.tiHome, Me.tiGameMode, Me.StatusLabelItem})
        Me.tc.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.tc.Text = "tc"
        '
        'tcMTweaks
        '
        Me.tcMTweaks.Controls.Add(Me.btnDWS)
        Me.tcMTweaks.Controls.Add(Me.btnHTPC)
        Me.tcMTweaks.Controls.Add(Me.btnTaskManager)
        Me.tcMTweaks.Controls.Add(Me.btnProcessCleaner)
        Me.tcMTweaks.Controls.Add(Me.btnStartupManager)
        Me.tcMTweaks.Controls.Add(Me.btnTaskScheduler)
        Me.tcMTweaks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMTweaks.Location = New System.Drawing.Point(187, 0)
        Me.tcMTweaks.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.tcMTweaks.Name = "tcMTweaks"
        Me.tcMTweaks.Size = New System.Drawing.Size(637, 512)
        Me.tcMTweaks.TabIndex = 0
        Me.tcMTweaks.TabItem = Me.tiMiscTweaks
        '
        'btnDWS
        '
        Me.btnDWS.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDWS.AutoExpandOnClick = True
        Me.btnDWS.BackColor = System.Drawing.Color.Transparent
        Me.btnDWS.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnDWS.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnDWS.Image = CType(resources.GetObject("btnDWS.Image"), System.Drawing.Image)
        Me.btnDWS.ImageTextSpacing = 6
        Me.btnDWS.Location = New System.Drawing.Point(25, 9)
        Me.btnDWS.Name = "btnDWS"
        Me.btnDWS.Size = New System.Drawing.Size(275, 80)
        Me.btnDWS.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDWS.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bOptimize, Me.bShortcuts})
        Me.btnDWS.TabIndex = 20
        Me.btnDWS.Text = "Desktop Widgets" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnDWS.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnDWS.TextColor = System.Drawing.Color.Black
        '
        'bOptimize
        '
        Me.bOptimize.GlobalItem = False
        Me.bOptimize.Name = "bOptimize"
        Me.bOptimize.Text = "Default desktop icons cleanup"
        '
        'bShortcuts
        '
        Me.bShortcuts.GlobalItem = False
        Me.bShortcuts.Name = "bShortcuts"
        Me.bShortcuts.Text = "Restore other shortcuts"
        '
        'btnHTPC
        '
        Me.btnHTPC.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnHTPC.BackColor = System.Drawing.Color.Transparent
        Me.btnHTPC.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnHTPC.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnHTPC.Image = CType(resources.GetObject("btnHTPC.Image"), System.Drawing.Image)
        Me.btnHTPC.ImageTextSpacing = 6
        Me.btnHTPC.Location = New System.Drawing.Point(321, 203)
        Me.btnHTPC.Name = "btnHTPC"
        Me.btnHTPC.Size = New System.Drawing.Size(275, 80)
        Me.btnHTPC.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnHTPC.TabIndex = 11
        Me.btnHTPC.Text = "HTPC Boot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnHTPC.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnHTPC.TextColor = System.Drawing.Color.Black
        '
        'btnTaskManager
        '
        Me.btnTaskManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTaskManager.BackColor = System.Drawing.Color.Transparent
        Me.btnTaskManager.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnTaskManager.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnTaskManager.Image = CType(resources.GetObject("btnTaskManager.Image"), System.Drawing.Image)
        Me.btnTaskManager.ImageTextSpacing = 6
        Me.btnTaskManager.Location = New System.Drawing.Point(321, 106)
        Me.btnTaskManager.Name = "btnTaskManager"
        Me.btnTaskManager.Size = New System.Drawing.Size(275, 80)
        Me.btnTaskManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnTaskManager.TabIndex = 2
        Me.btnTaskManager.Text = "Advanced CPU" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "& Memory Control"
        Me.btnTaskManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnTaskManager.TextColor = System.Drawing.Color.Black
        '
        'btnProcessCleaner
        '
        Me.btnProcessCleaner.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnProcessCleaner.BackColor = System.Drawing.Color.Transparent
        Me.btnProcessCleaner.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnProcessCleaner.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnProcessCleaner.Image = CType(resources.GetObject("btnProcessCleaner.Image"), System.Drawing.Image)
        Me.btnProcessCleaner.ImageTextSpacing = 6
        Me.btnProcessCleaner.Location = New System.Drawing.Point(25, 203)
        Me.btnProcessCleaner.Name = "btnProcessCleaner"
        Me.btnProcessCleaner.Size = New System.Drawing.Size(275, 80)
        Me.btnProcessCleaner.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnProcessCleaner.TabIndex = 1
        Me.btnProcessCleaner.Text = "System Process" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cleaner"
        Me.btnProcessCleaner.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnProcessCleaner.TextColor = System.Drawing.Color.Black
        '
        'btnStartupManager
        '
        Me.btnStartupManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnStartupManager.BackColor = System.Drawing.Color.Transparent
        Me.btnStartupManager.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnStartupManager.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnStartupManager.Image = CType(resources.GetObject("btnStartupManager.Image"), System.Drawing.Image)
        Me.btnStartupManager.ImageTextSpacing = 6
        Me.btnStartupManager.Location = New System.Drawing.Point(25, 106)
        Me.btnStartupManager.Name = "btnStartupManager"
        Me.btnStartupManager.Size = New System.Drawing.Size(275, 80)
        Me.btnStartupManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnStartupManager.TabIndex = 1
        Me.btnStartupManager.Text = "Windows Startup" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnStartupManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnStartupManager.TextColor = System.Drawing.Color.Black
        '
        'btnTaskScheduler
        '
        Me.btnTaskScheduler.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTaskScheduler.BackColor = System.Drawing.Color.Transparent
        Me.btnTaskScheduler.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnTaskScheduler.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnTaskScheduler.Image = CType(resources.GetObject("btnTaskScheduler.Image"), System.Drawing.Image)
        Me.btnTaskScheduler.ImageTextSpacing = 6
        Me.btnTaskScheduler.Location = New System.Drawing.Point(321, 9)
        Me.btnTaskScheduler.Name = "btnTaskScheduler"
        Me.btnTaskScheduler.Size = New System.Drawing.Size(275, 80)
        Me.btnTaskScheduler.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnTaskScheduler.TabIndex = 0
        Me.btnTaskScheduler.Text = "Windows Task" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Scheduler Manager"
        Me.btnTaskScheduler.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnTaskScheduler.TextColor = System.Drawing.Color.Black
        '
        'tiMiscTweaks
        '
        Me.tiMiscTweaks.AttachedControl = Me.tcMTweaks
        Me.tiMiscTweaks.CanCustomize = False
        Me.tiMiscTweaks.CloseButtonVisible = False
        Me.tiMiscTweaks.GlobalItem = False
        Me.tiMiscTweaks.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleLeft
        Me.tiMiscTweaks.Name = "tiMiscTweaks"
        Me.tiMiscTweaks.Stretch = True
        Me.tiMiscTweaks.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tiMiscTweaks.Text = "Win8Manager Tasks"
        Me.tiMiscTweaks.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'tcSecurity
        '
        Me.tcSecurity.Controls.Add(Me.btnPasswordChanger)
        Me.tcSecurity.Controls.Add(Me.btnUserAccountControl)
        Me.tcSecurity.Controls.Add(Me.btnActionCenter)
        Me.tcSecurity.Controls.Add(Me.btnSmartScreenFilter)
        Me.tcSecurity.Controls.Add(Me.btnUserManager)
        Me.tcSecurity.Controls.Add(Me.btnHungAppManager)
        Me.tcSecurity.Controls.Add(Me.btnFavoritesManager)
        Me.tcSecurity.Controls.Add(Me.btnContextMenuManager)
        Me.tcSecurity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcSecurity.Location = New System.Drawing.Point(187, 0)
        Me.tcSecurity.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.tcSecurity.Name = "tcSecurity"
        Me.tcSecurity.Size = New System.Drawing.Size(637, 512)
        Me.tcSecurity.TabIndex = 2
        Me.tcSecurity.TabItem = Me.tiSecurity
        '
        'btnPasswordChanger
        '
        Me.btnPasswordChanger.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPasswordChanger.BackColor = System.Drawing.Color.Transparent
        Me.btnPasswordChanger.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnPasswordChanger.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnPasswordChanger.Image = CType(resources.GetObject("btnPasswordChanger.Image"), System.Drawing.Image)
        Me.btnPasswordChanger.ImageTextSpacing = 6
        Me.btnPasswordChanger.Location = New System.Drawing.Point(321, 8)
        Me.btnPasswordChanger.Name = "btnPasswordChanger"
        Me.btnPasswordChanger.Size = New System.Drawing.Size(275, 80)
        Me.btnPasswordChanger.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPasswordChanger.TabIndex = 14
        Me.btnPasswordChanger.Text = "User Password" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnPasswordChanger.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnPasswordChanger.TextColor = System.Drawing.Color.Black
        '
        'btnUserAccountControl
        '
        Me.btnUserAccountControl.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnUserAccountControl.BackColor = System.Drawing.Color.Transparent
        Me.btnUserAccountControl.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnUserAccountControl.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnUserAccountControl.Image = CType(resources.GetObject("btnUserAccountControl.Image"), System.Drawing.Image)
        Me.btnUserAccountControl.ImageTextSpacing = 6
        Me.btnUserAccountControl.Location = New System.Drawing.Point(321, 284)
        Me.btnUserAccountControl.Name = "btnUserAccountControl"
        Me.btnUserAccountControl.Size = New System.Drawing.Size(275, 80)
        Me.btnUserAccountControl.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnUserAccountControl.TabIndex = 13
        Me.btnUserAccountControl.Text = "User Account" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Control"
        Me.btnUserAccountControl.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnUserAccountControl.TextColor = System.Drawing.Color.Black
        '
        'btnActionCenter
        '
        Me.btnActionCenter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnActionCenter.BackColor = System.Drawing.Color.Transparent
        Me.btnActionCenter.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnActionCenter.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnActionCenter.Image = CType(resources.GetObject("btnActionCenter.Image"), System.Drawing.Image)
        Me.btnActionCenter.ImageTextSpacing = 6
        Me.btnActionCenter.Location = New System.Drawing.Point(25, 284)
        Me.btnActionCenter.Name = "btnActionCenter"
        Me.btnActionCenter.Size = New System.Drawing.Size(275, 80)
        Me.btnActionCenter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnActionCenter.TabIndex = 12
        Me.btnActionCenter.Text = "Action" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Center"
        Me.btnActionCenter.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnActionCenter.TextColor = System.Drawing.Color.Black
        '
        'btnSmartScreenFilter
        '
        Me.btnSmartScreenFilter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSmartScreenFilter.BackColor = System.Drawing.Color.Transparent
        Me.btnSmartScreenFilter.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnSmartScreenFilter.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnSmartScreenFilter.Image = CType(resources.GetObject("btnSmartScreenFilter.Image"), System.Drawing.Image)
        Me.btnSmartScreenFilter.ImageTextSpacing = 6
        Me.btnSmartScreenFilter.Location = New System.Drawing.Point(321, 192)
        Me.btnSmartScreenFilter.Name = "btnSmartScreenFilter"
        Me.btnSmartScreenFilter.Size = New System.Drawing.Size(275, 80)
        Me.btnSmartScreenFilter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSmartScreenFilter.TabIndex = 11
        Me.btnSmartScreenFilter.Text = "Smart Screen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Filter"
        Me.btnSmartScreenFilter.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnSmartScreenFilter.TextColor = System.Drawing.Color.Black
        '
        'btnUserManager
        '
        Me.btnUserManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnUserManager.BackColor = System.Drawing.Color.Transparent
        Me.btnUserManager.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnUserManager.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnUserManager.Image = CType(resources.GetObject("btnUserManager.Image"), System.Drawing.Image)
        Me.btnUserManager.ImageTextSpacing = 6
        Me.btnUserManager.Location = New System.Drawing.Point(25, 192)
        Me.btnUserManager.Name = "btnUserManager"
        Me.btnUserManager.Size = New System.Drawing.Size(275, 80)
        Me.btnUserManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnUserManager.TabIndex = 10
        Me.btnUserManager.Text = "User Account" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnUserManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnUserManager.TextColor = System.Drawing.Color.Black
        '
        'btnHungAppManager
        '
        Me.btnHungAppManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnHungAppManager.BackColor = System.Drawing.Color.Transparent
        Me.btnHungAppManager.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnHungAppManager.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnHungAppManager.Image = CType(resources.GetObject("btnHungAppManager.Image"), System.Drawing.Image)
        Me.btnHungAppManager.ImageTextSpacing = 6
        Me.btnHungAppManager.Location = New System.Drawing.Point(321, 100)
        Me.btnHungAppManager.Name = "btnHungAppManager"
        Me.btnHungAppManager.Size = New System.Drawing.Size(275, 80)
        Me.btnHungAppManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnHungAppManager.TabIndex = 9
        Me.btnHungAppManager.Text = "Hung Application" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnHungAppManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnHungAppManager.TextColor = System.Drawing.Color.Black
        '
        'btnFavoritesManager
        '
        Me.btnFavoritesManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFavoritesManager.BackColor = System.Drawing.Color.Transparent
        Me.btnFavoritesManager.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnFavoritesManager.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnFavoritesManager.Image = CType(resources.GetObject("btnFavoritesManager.Image"), System.Drawing.Image)
        Me.btnFavoritesManager.ImageTextSpacing = 6
        Me.btnFavoritesManager.Location = New System.Drawing.Point(25, 100)
        Me.btnFavoritesManager.Name = "btnFavoritesManager"
        Me.btnFavoritesManager.Size = New System.Drawing.Size(275, 80)
        Me.btnFavoritesManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnFavoritesManager.TabIndex = 8
        Me.btnFavoritesManager.Text = "Favorite" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnFavoritesManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnFavoritesManager.TextColor = System.Drawing.Color.Black
        '
        'btnContextMenuManager
        '
        Me.btnContextMenuManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnContextMenuManager.BackColor = System.Drawing.Color.Transparent
        Me.btnContextMenuManager.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnContextMenuManager.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnContextMenuManager.Image = CType(resources.GetObject("btnContextMenuManager.Image"), System.Drawing.Image)
        Me.btnContextMenuManager.ImageTextSpacing = 6
        Me.btnContextMenuManager.Location = New System.Drawing.Point(25, 8)
        Me.btnContextMenuManager.Name = "btnContextMenuManager"
        Me.btnContextMenuManager.Size = New System.Drawing.Size(275, 80)
        Me.btnContextMenuManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnContextMenuManager.TabIndex = 7
        Me.btnContextMenuManager.Text = "Context Menu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnContextMenuManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnContextMenuManager.TextColor = System.Drawing.Color.Black
        '
        'tiSecurity
        '
        Me.tiSecurity.AttachedControl = Me.tcSecurity
        Me.tiSecurity.CanCustomize = False
        Me.tiSecurity.CloseButtonVisible = False
        Me.tiSecurity.GlobalItem = False
        Me.tiSecurity.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleLeft
        Me.tiSecurity.Name = "tiSecurity"
        Me.tiSecurity.Stretch = True
        Me.tiSecurity.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tiSecurity.Text = "Security Tasks"
        Me.tiSecurity.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'tcAppTweaks
        '
        Me.tcAppTweaks.Controls.Add(Me.btnStartScreenTweaks2)
        Me.tcAppTweaks.Controls.Add(Me.btniBlock)
        Me.tcAppTweaks.Controls.Add(Me.btnServiceManager)
        Me.tcAppTweaks.Controls.Add(Me.DisconnectButton)
        Me.tcAppTweaks.Controls.Add(Me.btnOtherTweaks)
        Me.tcAppTweaks.Controls.Add(Me.btnExplorerTweaker)
        Me.tcAppTweaks.Controls.Add(Me.btnWallpaperChanger)
        Me.tcAppTweaks.Controls.Add(Me.btnInternetExplorerTweaker)
        Me.tcAppTweaks.Controls.Add(Me.btnSystemInfo)
        Me.tcAppTweaks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcAppTweaks.Location = New System.Drawing.Point(187, 0)
        Me.tcAppTweaks.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.tcAppTweaks.Name = "tcAppTweaks"
        Me.tcAppTweaks.Size = New System.Drawing.Size(637, 512)
        Me.tcAppTweaks.TabIndex = 3
        Me.tcAppTweaks.TabItem = Me.tiAppTweaks
        '
        'btnStartScreenTweaks2
        '
        Me.btnStartScreenTweaks2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnStartScreenTweaks2.BackColor = System.Drawing.Color.Transparent
        Me.btnStartScreenTweaks2.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnStartScreenTweaks2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnStartScreenTweaks2.Image = CType(resources.GetObject("btnStartScreenTweaks2.Image"), System.Drawing.Image)
        Me.btnStartScreenTweaks2.ImageTextSpacing = 6
        Me.btnStartScreenTweaks2.Location = New System.Drawing.Point(321, 9)
        Me.btnStartScreenTweaks2.Name = "btnStartScreenTweaks2"
        Me.btnStartScreenTweaks2.Size = New System.Drawing.Size(275, 80)
        Me.btnStartScreenTweaks2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnStartScreenTweaks2.TabIndex = 16
        Me.btnStartScreenTweaks2.Text = "Metro UI Style" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tweaks"
        Me.btnStartScreenTweaks2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnStartScreenTweaks2.TextColor = System.Drawing.Color.Black
        '
        'btniBlock
        '
        Me.btniBlock.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btniBlock.BackColor = System.Drawing.Color.Transparent
        Me.btniBlock.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btniBlock.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btniBlock.Image = CType(resources.GetObject("btniBlock.Image"), System.Drawing.Image)
        Me.btniBlock.ImageTextSpacing = 6
        Me.btniBlock.Location = New System.Drawing.Point(25, 377)
        Me.btniBlock.Name = "btniBlock"
        Me.btniBlock.Size = New System.Drawing.Size(275, 80)
        Me.btniBlock.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btniBlock.TabIndex = 15
        Me.btniBlock.Text = "Privacy & Security" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Insurance (iBlock)"
        Me.btniBlock.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btniBlock.TextColor = System.Drawing.Color.Black
        '
        'btnServiceManager
        '
        Me.btnServiceManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnServiceManager.BackColor = System.Drawing.Color.Transparent
        Me.btnServiceManager.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnServiceManager.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnServiceManager.Image = CType(resources.GetObject("btnServiceManager.Image"), System.Drawing.Image)
        Me.btnServiceManager.ImageTextSpacing = 6
        Me.btnServiceManager.Location = New System.Drawing.Point(321, 285)
        Me.btnServiceManager.Name = "btnServiceManager"
        Me.btnServiceManager.Size = New System.Drawing.Size(275, 80)
        Me.btnServiceManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnServiceManager.TabIndex = 14
        Me.btnServiceManager.Text = "Services" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnServiceManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnServiceManager.TextColor = System.Drawing.Color.Black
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
        'btnOtherTweaks
        '
        Me.btnOtherTweaks.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOtherTweaks.BackColor = System.Drawing.Color.Transparent
        Me.btnOtherTweaks.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnOtherTweaks.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnOtherTweaks.Image = CType(resources.GetObject("btnOtherTweaks.Image"), System.Drawing.Image)
        Me.btnOtherTweaks.ImageTextSpacing = 6
        Me.btnOtherTweaks.Location = New System.Drawing.Point(321, 193)
        Me.btnOtherTweaks.Name = "btnOtherTweaks"
        Me.btnOtherTweaks.Size = New System.Drawing.Size(275, 80)
        Me.btnOtherTweaks.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOtherTweaks.TabIndex = 12
        Me.btnOtherTweaks.Text = "Windows Features" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "& Lock Screen Tweaker"
        Me.btnOtherTweaks.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnOtherTweaks.TextColor = System.Drawing.Color.Black
        '
        'btnExplorerTweaker
        '
        Me.btnExplorerTweaker.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExplorerTweaker.BackColor = System.Drawing.Color.Transparent
        Me.btnExplorerTweaker.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnExplorerTweaker.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnExplorerTweaker.Image = CType(resources.GetObject("btnExplorerTweaker.Image"), System.Drawing.Image)
        Me.btnExplorerTweaker.ImageTextSpacing = 6
        Me.btnExplorerTweaker.Location = New System.Drawing.Point(25, 193)
        Me.btnExplorerTweaker.Name = "btnExplorerTweaker"
        Me.btnExplorerTweaker.Size = New System.Drawing.Size(275, 80)
        Me.btnExplorerTweaker.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExplorerTweaker.TabIndex = 11
        Me.btnExplorerTweaker.Text = "Windows Explorer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tweaker"
        Me.btnExplorerTweaker.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnExplorerTweaker.TextColor = System.Drawing.Color.Black
        '
        'btnWallpaperChanger
        '
        Me.btnWallpaperChanger.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnWallpaperChanger.BackColor = System.Drawing.Color.Transparent
        Me.btnWallpaperChanger.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnWallpaperChanger.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnWallpaperChanger.Image = CType(resources.GetObject("btnWallpaperChanger.Image"), System.Drawing.Image)
        Me.btnWallpaperChanger.ImageTextSpacing = 6
        Me.btnWallpaperChanger.Location = New System.Drawing.Point(321, 101)
        Me.btnWallpaperChanger.Name = "btnWallpaperChanger"
        Me.btnWallpaperChanger.Size = New System.Drawing.Size(275, 80)
        Me.btnWallpaperChanger.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnWallpaperChanger.TabIndex = 10
        Me.btnWallpaperChanger.Text = "Wallpaper" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Changer"
        Me.btnWallpaperChanger.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnWallpaperChanger.TextColor = System.Drawing.Color.Black
        '
        'btnInternetExplorerTweaker
        '
        Me.btnInternetExplorerTweaker.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnInternetExplorerTweaker.BackColor = System.Drawing.Color.Transparent
        Me.btnInternetExplorerTweaker.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnInternetExplorerTweaker.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnInternetExplorerTweaker.Image = CType(resources.GetObject("btnInternetExplorerTweaker.Image"), System.Drawing.Image)
        Me.btnInternetExplorerTweaker.ImageTextSpacing = 6
        Me.btnInternetExplorerTweaker.Location = New System.Drawing.Point(25, 101)
        Me.btnInternetExplorerTweaker.Name = "btnInternetExplorerTweaker"
        Me.btnInternetExplorerTweaker.Size = New System.Drawing.Size(275, 80)
        Me.btnInternetExplorerTweaker.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnInternetExplorerTweaker.TabIndex = 9
        Me.btnInternetExplorerTweaker.Text = "Internet Explorer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tweaker"
        Me.btnInternetExplorerTweaker.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnInternetExplorerTweaker.TextColor = System.Drawing.Color.Black
        '
        'btnSystemInfo
        '
        Me.btnSystemInfo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSystemInfo.BackColor = System.Drawing.Color.Transparent
        Me.btnSystemInfo.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnSystemInfo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnSystemInfo.Image = CType(resources.GetObject("btnSystemInfo.Image"), System.Drawing.Image)
        Me.btnSystemInfo.ImageTextSpacing = 6
        Me.btnSystemInfo.Location = New System.Drawing.Point(25, 9)
        Me.btnSystemInfo.Name = "btnSystemInfo"
        Me.btnSystemInfo.Size = New System.Drawing.Size(275, 80)
        Me.btnSystemInfo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSystemInfo.TabIndex = 8
        Me.btnSystemInfo.Text = "System" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Information"
        Me.btnSystemInfo.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnSystemInfo.TextColor = System.Drawing.Color.Black
        '
        'tiAppTweaks
        '
        Me.tiAppTweaks.AttachedControl = Me.tcAppTweaks
        Me.tiAppTweaks.CanCustomize = False
        Me.tiAppTweaks.CloseButtonVisible = False
        Me.tiAppTweaks.GlobalItem = False
        Me.tiAppTweaks.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleLeft
        Me.tiAppTweaks.Name = "tiAppTweaks"
        Me.tiAppTweaks.Stretch = True
        Me.tiAppTweaks.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tiAppTweaks.Text = "Windows 8 Tasks"
        Me.tiAppTweaks.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'tcGameMode
        '
        Me.tcGameMode.Controls.Add(Me.ClearButton)
        Me.tcGameMode.Controls.Add(Me.RetryButton)
        Me.tcGameMode.Controls.Add(Me.StopButton2)
        Me.tcGameMode.Controls.Add(Me.StartButton)
        Me.tcGameMode.Controls.Add(Me.btnGameMode)
        Me.tcGameMode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcGameMode.Location = New System.Drawing.Point(187, 0)
        Me.tcGameMode.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.tcGameMode.Name = "tcGameMode"
        Me.tcGameMode.Size = New System.Drawing.Size(637, 512)
        Me.tcGameMode.TabIndex = 6
        Me.tcGameMode.TabItem = Me.tiGameMode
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
        'btnGameMode
        '
        Me.btnGameMode.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGameMode.BackColor = System.Drawing.Color.Transparent
        Me.btnGameMode.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnGameMode.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnGameMode.Image = CType(resources.GetObject("btnGameMode.Image"), System.Drawing.Image)
        Me.btnGameMode.ImageTextSpacing = 6
        Me.btnGameMode.Location = New System.Drawing.Point(25, 9)
        Me.btnGameMode.Name = "btnGameMode"
        Me.btnGameMode.Size = New System.Drawing.Size(275, 80)
        Me.btnGameMode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnGameMode.TabIndex = 0
        Me.btnGameMode.Text = "btnGameMode"
        Me.btnGameMode.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnGameMode.TextColor = System.Drawing.Color.Black
        '
        'tiGameMode
        '
        Me.tiGameMode.AttachedControl = Me.tcGameMode
        Me.tiGameMode.CanCustomize = False
        Me.tiGameMode.CloseButtonVisible = False
        Me.tiGameMode.GlobalItem = False
        Me.tiGameMode.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleLeft
        Me.tiGameMode.Name = "tiGameMode"
        Me.tiGameMode.Stretch = True
        Me.tiGameMode.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tiGameMode.Text = "tiGameMode"
        Me.tiGameMode.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'tcThumbnails
        '
        Me.tcThumbnails.Controls.Add(Me.btnThumbnailEditor)
        Me.tcThumbnails.Controls.Add(Me.btnDriversUpdater)
        Me.tcThumbnails.Controls.Add(Me.btnNetworkPortScanner)
        Me.tcThumbnails.Controls.Add(Me.btnProgramUninstallerManager)
        Me.tcThumbnails.Controls.Add(Me.btnWindowsFeaturesManager)
        Me.tcThumbnails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcThumbnails.Location = New System.Drawing.Point(187, 0)
        Me.tcThumbnails.Name = "tcThumbnails"
        Me.tcThumbnails.Size = New System.Drawing.Size(637, 512)
        Me.tcThumbnails.TabIndex = 0
        Me.tcThumbnails.TabItem = Me.tiThumbnails
        '
        'btnThumbnailEditor
        '
        Me.btnThumbnailEditor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnThumbnailEditor.BackColor = System.Drawing.Color.Transparent
        Me.btnThumbnailEditor.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnThumbnailEditor.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnThumbnailEditor.Image = CType(resources.GetObject("btnThumbnailEditor.Image"), System.Drawing.Image)
        Me.btnThumbnailEditor.ImageTextSpacing = 6
        Me.btnThumbnailEditor.Location = New System.Drawing.Point(25, 193)
        Me.btnThumbnailEditor.Name = "btnThumbnailEditor"
        Me.btnThumbnailEditor.Size = New System.Drawing.Size(275, 80)
        Me.btnThumbnailEditor.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnThumbnailEditor.TabIndex = 9
        Me.btnThumbnailEditor.Text = "App Shortcut" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Thumbnails Editor"
        Me.btnThumbnailEditor.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnThumbnailEditor.TextColor = System.Drawing.Color.Black
        '
        'btnDriversUpdater
        '
        Me.btnDriversUpdater.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDriversUpdater.BackColor = System.Drawing.Color.Transparent
        Me.btnDriversUpdater.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnDriversUpdater.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnDriversUpdater.Image = CType(resources.GetObject("btnDriversUpdater.Image"), System.Drawing.Image)
        Me.btnDriversUpdater.ImageTextSpacing = 6
        Me.btnDriversUpdater.Location = New System.Drawing.Point(321, 101)
        Me.btnDriversUpdater.Name = "btnDriversUpdater"
        Me.btnDriversUpdater.Size = New System.Drawing.Size(275, 80)
        Me.btnDriversUpdater.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDriversUpdater.TabIndex = 8
        Me.btnDriversUpdater.Text = "Local & Online" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Drivers Updater"
        Me.btnDriversUpdater.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnDriversUpdater.TextColor = System.Drawing.Color.Black
        '
        'btnNetworkPortScanner
        '
        Me.btnNetworkPortScanner.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNetworkPortScanner.BackColor = System.Drawing.Color.Transparent
        Me.btnNetworkPortScanner.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnNetworkPortScanner.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnNetworkPortScanner.Image = CType(resources.GetObject("btnNetworkPortScanner.Image"), System.Drawing.Image)
        Me.btnNetworkPortScanner.ImageTextSpacing = 6
        Me.btnNetworkPortScanner.Location = New System.Drawing.Point(25, 101)
        Me.btnNetworkPortScanner.Name = "btnNetworkPortScanner"
        Me.btnNetworkPortScanner.Size = New System.Drawing.Size(275, 80)
        Me.btnNetworkPortScanner.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNetworkPortScanner.TabIndex = 7
        Me.btnNetworkPortScanner.Text = "Network Port" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Scanner"
        Me.btnNetworkPortScanner.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnNetworkPortScanner.TextColor = System.Drawing.Color.Black
        '
        'btnProgramUninstallerManager
        '
        Me.btnProgramUninstallerManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnProgramUninstallerManager.BackColor = System.Drawing.Color.Transparent
        Me.btnProgramUninstallerManager.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnProgramUninstallerManager.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnProgramUninstallerManager.Image = CType(resources.GetObject("btnProgramUninstallerManager.Image"), System.Drawing.Image)
        Me.btnProgramUninstallerManager.ImageTextSpacing = 6
        Me.btnProgramUninstallerManager.Location = New System.Drawing.Point(321, 9)
        Me.btnProgramUninstallerManager.Name = "btnProgramUninstallerManager"
        Me.btnProgramUninstallerManager.Size = New System.Drawing.Size(275, 80)
        Me.btnProgramUninstallerManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnProgramUninstallerManager.TabIndex = 6
        Me.btnProgramUninstallerManager.Text = "Software" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Uninstaller"
        Me.btnProgramUninstallerManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnProgramUninstallerManager.TextColor = System.Drawing.Color.Black
        '
        'btnWindowsFeaturesManager
        '
        Me.btnWindowsFeaturesManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnWindowsFeaturesManager.BackColor = System.Drawing.Color.Transparent
        Me.btnWindowsFeaturesManager.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnWindowsFeaturesManager.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnWindowsFeaturesManager.Image = CType(resources.GetObject("btnWindowsFeaturesManager.Image"), System.Drawing.Image)
        Me.btnWindowsFeaturesManager.ImageTextSpacing = 6
        Me.btnWindowsFeaturesManager.Location = New System.Drawing.Point(25, 9)
        Me.btnWindowsFeaturesManager.Name = "btnWindowsFeaturesManager"
        Me.btnWindowsFeaturesManager.Size = New System.Drawing.Size(275, 80)
        Me.btnWindowsFeaturesManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnWindowsFeaturesManager.TabIndex = 5
        Me.btnWindowsFeaturesManager.Text = "Windows Features" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnWindowsFeaturesManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnWindowsFeaturesManager.TextColor = System.Drawing.Color.Black
        '
        'tiThumbnails
        '
        Me.tiThumbnails.AttachedControl = Me.tcThumbnails
        Me.tiThumbnails.GlobalItem = False
        Me.tiThumbnails.Name = "tiThumbnails"
        Me.tiThumbnails.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.tiThumbnails.Text = "Utilities"
        '
        'tcHome
        '
        Me.tcHome.Controls.Add(Me.btnHostsEditor)
        Me.tcHome.Controls.Add(Me.btnContextMenuEditor)
        Me.tcHome.Controls.Add(Me.btnJunkRemover)
        Me.tcHome.Controls.Add(Me.RefreshButton)
        Me.tcHome.Controls.Add(Me.btnPowerManagement)
        Me.tcHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcHome.Location = New System.Drawing.Point(187, 0)
        Me.tcHome.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.tcHome.Name = "tcHome"
        Me.tcHome.Size = New System.Drawing.Size(637, 512)
        Me.tcHome.TabIndex = 5
        Me.tcHome.TabItem = Me.tiHome
        '
        'btnHostsEditor
        '
        Me.btnHostsEditor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnHostsEditor.BackColor = System.Drawing.Color.Transparent
        Me.btnHostsEditor.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnHostsEditor.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnHostsEditor.Image = CType(resources.GetObject("btnHostsEditor.Image"), System.Drawing.Image)
        Me.btnHostsEditor.ImageTextSpacing = 6
        Me.btnHostsEditor.Location = New System.Drawing.Point(25, 193)
        Me.btnHostsEditor.Name = "btnHostsEditor"
        Me.btnHostsEditor.Size = New System.Drawing.Size(275, 80)
        Me.btnHostsEditor.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnHostsEditor.TabIndex = 9
        Me.btnHostsEditor.Text = "Windows Registry" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnHostsEditor.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnHostsEditor.TextColor = System.Drawing.Color.Black
        '
        'btnContextMenuEditor
        '
        Me.btnContextMenuEditor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnContextMenuEditor.BackColor = System.Drawing.Color.Transparent
        Me.btnContextMenuEditor.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnContextMenuEditor.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnContextMenuEditor.Image = CType(resources.GetObject("btnContextMenuEditor.Image"), System.Drawing.Image)
        Me.btnContextMenuEditor.ImageTextSpacing = 6
        Me.btnContextMenuEditor.Location = New System.Drawing.Point(321, 101)
        Me.btnContextMenuEditor.Name = "btnContextMenuEditor"
        Me.btnContextMenuEditor.Size = New System.Drawing.Size(275, 80)
        Me.btnContextMenuEditor.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnContextMenuEditor.TabIndex = 8
        Me.btnContextMenuEditor.Text = "Shell" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Extensions "
        Me.btnContextMenuEditor.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnContextMenuEditor.TextColor = System.Drawing.Color.Black
        '
        'btnJunkRemover
        '
        Me.btnJunkRemover.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnJunkRemover.BackColor = System.Drawing.Color.Transparent
        Me.btnJunkRemover.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnJunkRemover.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnJunkRemover.Image = CType(resources.GetObject("btnJunkRemover.Image"), System.Drawing.Image)
        Me.btnJunkRemover.ImageTextSpacing = 6
        Me.btnJunkRemover.Location = New System.Drawing.Point(25, 101)
        Me.btnJunkRemover.Name = "btnJunkRemover"
        Me.btnJunkRemover.Size = New System.Drawing.Size(275, 80)
        Me.btnJunkRemover.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnJunkRemover.TabIndex = 7
        Me.btnJunkRemover.Text = "Auto Junk" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Remover"
        Me.btnJunkRemover.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnJunkRemover.TextColor = System.Drawing.Color.Black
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
        'btnPowerManagement
        '
        Me.btnPowerManagement.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPowerManagement.BackColor = System.Drawing.Color.Transparent
        Me.btnPowerManagement.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnPowerManagement.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnPowerManagement.Image = CType(resources.GetObject("btnPowerManagement.Image"), System.Drawing.Image)
        Me.btnPowerManagement.ImageTextSpacing = 6
        Me.btnPowerManagement.Location = New System.Drawing.Point(25, 9)
        Me.btnPowerManagement.Name = "btnPowerManagement"
        Me.btnPowerManagement.Size = New System.Drawing.Size(275, 80)
        Me.btnPowerManagement.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPowerManagement.TabIndex = 5
        Me.btnPowerManagement.Text = "System Power" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnPowerManagement.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnPowerManagement.TextColor = System.Drawing.Color.Black
        '
        'tiHome
        '
        Me.tiHome.AttachedControl = Me.tcHome
        Me.tiHome.CanCustomize = False
        Me.tiHome.CloseButtonVisible = False
        Me.tiHome.GlobalItem = False
        Me.tiHome.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleLeft
        Me.tiHome.Name = "tiHome"
        Me.tiHome.Stretch = True
        Me.tiHome.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tiHome.Text = "System Configuration"
        Me.tiHome.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'tcFirstTab
        '
        Me.tcFirstTab.Controls.Add(Me.btnUninstallerManager)
        Me.tcFirstTab.Controls.Add(Me.btnLibraryManager)
        Me.tcFirstTab.Controls.Add(Me.btnhWidgetsManager)
        Me.tcFirstTab.Controls.Add(Me.btnConsoleScripting)
        Me.tcFirstTab.Controls.Add(Me.btnBingWallpaper)
        Me.tcFirstTab.Controls.Add(Me.btnAppDependencies)
        Me.tcFirstTab.Controls.Add(Me.btnMassDesktopLauncher)
        Me.tcFirstTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcFirstTab.Location = New System.Drawing.Point(187, 0)
        Me.tcFirstTab.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.tcFirstTab.Name = "tcFirstTab"
        Me.tcFirstTab.Size = New System.Drawing.Size(637, 512)
        Me.tcFirstTab.TabIndex = 4
        Me.tcFirstTab.TabItem = Me.tiFirstTab
        '
        'btnUninstallerManager
        '
        Me.btnUninstallerManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnUninstallerManager.BackColor = System.Drawing.Color.Transparent
        Me.btnUninstallerManager.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnUninstallerManager.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnUninstallerManager.Image = CType(resources.GetObject("btnUninstallerManager.Image"), System.Drawing.Image)
        Me.btnUninstallerManager.ImageTextSpacing = 6
        Me.btnUninstallerManager.Location = New System.Drawing.Point(322, 193)
        Me.btnUninstallerManager.Name = "btnUninstallerManager"
        Me.btnUninstallerManager.Size = New System.Drawing.Size(275, 80)
        Me.btnUninstallerManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnUninstallerManager.TabIndex = 12
        Me.btnUninstallerManager.Text = "Software Uninstaller" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnUninstallerManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnUninstallerManager.TextColor = System.Drawing.Color.Black
        '
        'btnLibraryManager
        '
        Me.btnLibraryManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnLibraryManager.BackColor = System.Drawing.Color.Transparent
        Me.btnLibraryManager.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnLibraryManager.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnLibraryManager.Image = CType(resources.GetObject("btnLibraryManager.Image"), System.Drawing.Image)
        Me.btnLibraryManager.ImageTextSpacing = 6
        Me.btnLibraryManager.Location = New System.Drawing.Point(322, 101)
        Me.btnLibraryManager.Name = "btnLibraryManager"
        Me.btnLibraryManager.Size = New System.Drawing.Size(275, 80)
        Me.btnLibraryManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnLibraryManager.TabIndex = 10
        Me.btnLibraryManager.Text = "Windows Library" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnLibraryManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnLibraryManager.TextColor = System.Drawing.Color.Black
        '
        'btnhWidgetsManager
        '
        Me.btnhWidgetsManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnhWidgetsManager.BackColor = System.Drawing.Color.Transparent
        Me.btnhWidgetsManager.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnhWidgetsManager.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnhWidgetsManager.Image = CType(resources.GetObject("btnhWidgetsManager.Image"), System.Drawing.Image)
        Me.btnhWidgetsManager.ImageTextSpacing = 6
        Me.btnhWidgetsManager.Location = New System.Drawing.Point(322, 9)
        Me.btnhWidgetsManager.Name = "btnhWidgetsManager"
        Me.btnhWidgetsManager.Size = New System.Drawing.Size(275, 80)
        Me.btnhWidgetsManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnhWidgetsManager.TabIndex = 8
        Me.btnhWidgetsManager.Text = "Desktop Widegts" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnhWidgetsManager.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnhWidgetsManager.TextColor = System.Drawing.Color.Black
        '
        'btnConsoleScripting
        '
        Me.btnConsoleScripting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnConsoleScripting.BackColor = System.Drawing.Color.Transparent
        Me.btnConsoleScripting.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnConsoleScripting.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnConsoleScripting.Image = CType(resources.GetObject("btnConsoleScripting.Image"), System.Drawing.Image)
        Me.btnConsoleScripting.ImageTextSpacing = 6
        Me.btnConsoleScripting.Location = New System.Drawing.Point(26, 285)
        Me.btnConsoleScripting.Name = "btnConsoleScripting"
        Me.btnConsoleScripting.Size = New System.Drawing.Size(275, 80)
        Me.btnConsoleScripting.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnConsoleScripting.TabIndex = 13
        Me.btnConsoleScripting.Text = "Console Command" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Custom Scripts"
        Me.btnConsoleScripting.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnConsoleScripting.TextColor = System.Drawing.Color.Black
        '
        'btnBingWallpaper
        '
        Me.btnBingWallpaper.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBingWallpaper.BackColor = System.Drawing.Color.Transparent
        Me.btnBingWallpaper.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnBingWallpaper.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnBingWallpaper.Image = CType(resources.GetObject("btnBingWallpaper.Image"), System.Drawing.Image)
        Me.btnBingWallpaper.ImageTextSpacing = 6
        Me.btnBingWallpaper.Location = New System.Drawing.Point(26, 193)
        Me.btnBingWallpaper.Name = "btnBingWallpaper"
        Me.btnBingWallpaper.Size = New System.Drawing.Size(275, 80)
        Me.btnBingWallpaper.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBingWallpaper.TabIndex = 11
        Me.btnBingWallpaper.Text = "Bing Wallpaper" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manager"
        Me.btnBingWallpaper.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnBingWallpaper.TextColor = System.Drawing.Color.Black
        '
        'btnAppDependencies
        '
        Me.btnAppDependencies.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAppDependencies.BackColor = System.Drawing.Color.Transparent
        Me.btnAppDependencies.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnAppDependencies.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnAppDependencies.Image = CType(resources.GetObject("btnAppDependencies.Image"), System.Drawing.Image)
        Me.btnAppDependencies.ImageTextSpacing = 6
        Me.btnAppDependencies.Location = New System.Drawing.Point(26, 101)
        Me.btnAppDependencies.Name = "btnAppDependencies"
        Me.btnAppDependencies.Size = New System.Drawing.Size(275, 80)
        Me.btnAppDependencies.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAppDependencies.TabIndex = 9
        Me.btnAppDependencies.Text = "Software" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dependencies"
        Me.btnAppDependencies.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnAppDependencies.TextColor = System.Drawing.Color.Black
        '
        'btnMassDesktopLauncher
        '
        Me.btnMassDesktopLauncher.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMassDesktopLauncher.BackColor = System.Drawing.Color.Transparent
        Me.btnMassDesktopLauncher.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnMassDesktopLauncher.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnMassDesktopLauncher.Image = CType(resources.GetObject("btnMassDesktopLauncher.Image"), System.Drawing.Image)
        Me.btnMassDesktopLauncher.ImageTextSpacing = 6
        Me.btnMassDesktopLauncher.Location = New System.Drawing.Point(26, 9)
        Me.btnMassDesktopLauncher.Name = "btnMassDesktopLauncher"
        Me.btnMassDesktopLauncher.Size = New System.Drawing.Size(275, 80)
        Me.btnMassDesktopLauncher.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnMassDesktopLauncher.TabIndex = 7
        Me.btnMassDesktopLauncher.Text = "Mass Taskbar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Launcher"
        Me.btnMassDesktopLauncher.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.btnMassDesktopLauncher.TextColor = System.Drawing.Color.Black
        '
        'tiFirstTab
        '
        Me.tiFirstTab.AttachedControl = Me.tcFirstTab
        Me.tiFirstTab.CanCustomize = False
        Me.tiFirstTab.CloseButtonVisible = False
        Me.tiFirstTab.GlobalItem = False
        Me.tiFirstTab.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleLeft
        Me.tiFirstTab.Name = "tiFirstTab"
        Me.tiFirstTab.Stretch = True
        Me.tiFirstTab.TabFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.tiFirstTab.Text = "Tweaking Tools"
        Me.tiFirstTab.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'tcShutdown
        '
        Me.tcShutdown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcShutdown.Location = New System.Drawing.Point(187, 0)
        Me.tcShutdown.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.tcShutdown.Name = "tcShutdown"
        Me.tcShutdown.Size = New System.Drawing.Size(637, 512)
        Me.tcShutdown.TabIndex = 0
        '
        'tcSettings
        '
        Me.tcSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcSettings.Location = New System.Drawing.Point(187, 0)
        Me.tcSettings.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.tcSettings.Name = "tcSettings"
        Me.tcSettings.Size = New System.Drawing.Size(637, 512)
        Me.tcSettings.TabIndex = 0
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
        Me.Controls.Add(Me.tc)
        Me.Controls.Add(Me.BG_Panel)
        Me.Controls.Add(Me.bckGrd)
        Me.Controls.Add(Me.pSidebar)
        Me.Controls.Add(Me.pHeader)
        Me.Font = New System.Drawing.Font("Calibri", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pHeader.ResumeLayout(False)
        Me.pHeader_c.ResumeLayout(False)
        Me.pHeader_c.PerformLayout()
        CType(Me.btnMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tc.ResumeLayout(False)
        Me.tcMTweaks.ResumeLayout(False)
        Me.tcSecurity.ResumeLayout(False)
        Me.tcAppTweaks.ResumeLayout(False)
        Me.tcGameMode.ResumeLayout(False)
        Me.tcThumbnails.ResumeLayout(False)
        Me.tcHome.ResumeLayout(False)
        Me.tcFirstTab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
