<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSecurityFile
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSecurityFile))
        Me.KnownFolderNameHeader = New System.Windows.Forms.ColumnHeader()
        Me.ScreenshotIndexUpDown = New System.Windows.Forms.NumericUpDown()
        Me.DisablePersonalDirCheckBox = New System.Windows.Forms.CheckBox()
        Me.GuidHeader = New System.Windows.Forms.ColumnHeader()
        Me.DefaultPathHeader = New System.Windows.Forms.ColumnHeader()
        Me.OpenButton = New DevComponents.DotNetBar.ButtonX()
        Me.ChangeButton = New DevComponents.DotNetBar.ButtonX()
        Me.SystemFolderHelpPicture = New System.Windows.Forms.PictureBox()
        Me.KnownFolderList = New System.Windows.Forms.ListView()
        Me.KnownFolderPathHeader = New System.Windows.Forms.ColumnHeader()
        Me.KnownFolderImages = New System.Windows.Forms.ImageList(Me.components)
        Me.KnownFolderLabel = New System.Windows.Forms.Label()
        Me.FileSecurityButton = New DevComponents.DotNetBar.ButtonX()
        Me.FileShredderGroup = New System.Windows.Forms.GroupBox()
        Me.ShredderDescriptionLabel = New System.Windows.Forms.Label()
        Me.ShredderPictureBox = New System.Windows.Forms.PictureBox()
        Me.EncryptFileGroup = New System.Windows.Forms.GroupBox()
        Me.EncryptDescriptionLabel = New System.Windows.Forms.Label()
        Me.EncryptPictureBox = New System.Windows.Forms.PictureBox()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BalloonTip = New DevComponents.DotNetBar.BalloonTip()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.RefreshImageFileButton = New DevComponents.DotNetBar.ButtonX()
        Me.AddImageFileButton = New DevComponents.DotNetBar.ButtonX()
        Me.DeleteImageFileButton = New DevComponents.DotNetBar.ButtonX()
        Me.ImageHijackHelpPicture = New System.Windows.Forms.PictureBox()
        Me.ImageFileList = New System.Windows.Forms.ListView()
        Me.ImageFileNameHeader = New System.Windows.Forms.ColumnHeader()
        Me.TrueRunFileHeader = New System.Windows.Forms.ColumnHeader()
        Me.RecommendHeader = New System.Windows.Forms.ColumnHeader()
        Me.CloseButton = New DevComponents.DotNetBar.ButtonX()
        Me.MainTabControl = New DevComponents.DotNetBar.SuperTabControl()
        Me.FileSecurityTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ImageHijackGroup = New System.Windows.Forms.GroupBox()
        Me.ImageHijackLabel = New System.Windows.Forms.Label()
        Me.ImageHijackPictureBox = New System.Windows.Forms.PictureBox()
        Me.FileSecurityTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.ImageHijackTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ImageHijackTab = New DevComponents.DotNetBar.SuperTabItem()
        Me.MoveFoldersTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.MoveFoldersTab = New DevComponents.DotNetBar.SuperTabItem()
        CType(Me.ScreenshotIndexUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemFolderHelpPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FileShredderGroup.SuspendLayout()
        CType(Me.ShredderPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EncryptFileGroup.SuspendLayout()
        CType(Me.EncryptPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageHijackHelpPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.FileSecurityTabPanel.SuspendLayout()
        Me.ImageHijackGroup.SuspendLayout()
        CType(Me.ImageHijackPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ImageHijackTabPanel.SuspendLayout()
        Me.MoveFoldersTabPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'KnownFolderNameHeader
        '
        Me.KnownFolderNameHeader.Tag = "CHFolderNanme"
        Me.KnownFolderNameHeader.Text = "Folder Name"
        Me.KnownFolderNameHeader.Width = 135
        '
        'ScreenshotIndexUpDown
        '
        Me.ScreenshotIndexUpDown.Location = New System.Drawing.Point(181, 390)
        Me.ScreenshotIndexUpDown.Name = "nudScreenshotIndex"
        Me.ScreenshotIndexUpDown.Size = New System.Drawing.Size(49, 24)
        Me.ScreenshotIndexUpDown.TabIndex = 3
        Me.ScreenshotIndexUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ScreenshotIndexUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'DisablePersonalDirCheckBox
        '
        Me.DisablePersonalDirCheckBox.AutoSize = True
        Me.DisablePersonalDirCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip.SetBalloonCaption(Me.DisablePersonalDirCheckBox, Nothing)
        Me.BalloonTip.SetBalloonText(Me.DisablePersonalDirCheckBox, "When this option is checked, you can use the hidden shortcut key to delete the fi" & _
        "le automaticly.")
        Me.DisablePersonalDirCheckBox.Location = New System.Drawing.Point(9, 362)
        Me.DisablePersonalDirCheckBox.Name = "chkDisablePersonalDirChange"
        Me.DisablePersonalDirCheckBox.Size = New System.Drawing.Size(282, 21)
        Me.DisablePersonalDirCheckBox.TabIndex = 1
        Me.DisablePersonalDirCheckBox.Text = "Enable shortcut key to shred file automatically"
        Me.DisablePersonalDirCheckBox.UseVisualStyleBackColor = False
        '
        'GuidHeader
        '
        Me.GuidHeader.Tag = "CHGUID"
        Me.GuidHeader.Text = ""
        Me.GuidHeader.Width = 0
        '
        'DefaultPathHeader
        '
        Me.DefaultPathHeader.Tag = "CHDefaultPath"
        Me.DefaultPathHeader.Text = ""
        Me.DefaultPathHeader.Width = 0
        '
        'OpenButton
        '
        Me.OpenButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OpenButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.OpenButton.Enabled = False
        Me.OpenButton.Location = New System.Drawing.Point(520, 372)
        Me.OpenButton.Name = "btnXOpen"
        Me.OpenButton.Size = New System.Drawing.Size(84, 29)
        Me.OpenButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OpenButton.TabIndex = 4
        Me.OpenButton.Text = "Remove"
        '
        'ChangeButton
        '
        Me.ChangeButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ChangeButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ChangeButton.Enabled = False
        Me.ChangeButton.Location = New System.Drawing.Point(610, 372)
        Me.ChangeButton.Name = "btnXChange"
        Me.ChangeButton.Size = New System.Drawing.Size(84, 29)
        Me.ChangeButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ChangeButton.TabIndex = 5
        Me.ChangeButton.Text = "Change"
        '
        'SystemFolderHelpPicture
        '
        Me.SystemFolderHelpPicture.BackColor = System.Drawing.Color.Transparent
        Me.SystemFolderHelpPicture.Image = CType(resources.GetObject("picSystemFolderHelp.Image"), System.Drawing.Image)
        Me.SystemFolderHelpPicture.Location = New System.Drawing.Point(481, 374)
        Me.SystemFolderHelpPicture.Name = "picSystemFolderHelp"
        Me.SystemFolderHelpPicture.Size = New System.Drawing.Size(24, 24)
        Me.SystemFolderHelpPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SystemFolderHelpPicture.TabIndex = 139
        Me.SystemFolderHelpPicture.TabStop = False
        '
        'KnownFolderList
        '
        Me.KnownFolderList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.KnownFolderNameHeader, Me.KnownFolderPathHeader, Me.GuidHeader, Me.DefaultPathHeader})
        Me.KnownFolderList.Dock = System.Windows.Forms.DockStyle.Top
        Me.KnownFolderList.FullRowSelect = True
        Me.KnownFolderList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.KnownFolderList.Location = New System.Drawing.Point(0, 0)
        Me.KnownFolderList.MultiSelect = False
        Me.KnownFolderList.Name = "LivKnownFolder"
        Me.KnownFolderList.Size = New System.Drawing.Size(704, 356)
        Me.KnownFolderList.SmallImageList = Me.KnownFolderImages
        Me.KnownFolderList.TabIndex = 0
        Me.KnownFolderList.UseCompatibleStateImageBehavior = False
        Me.KnownFolderList.View = System.Windows.Forms.View.Details
        '
        'KnownFolderPathHeader
        '
        Me.KnownFolderPathHeader.Tag = "CHFolderPath"
        Me.KnownFolderPathHeader.Text = "Folder Path"
        Me.KnownFolderPathHeader.Width = 520
        '
        'KnownFolderImages
        '
        Me.KnownFolderImages.ImageStream = CType(resources.GetObject("ilKnownFolder.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.KnownFolderImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'KnownFolderLabel
        '
        Me.KnownFolderLabel.AutoSize = True
        Me.KnownFolderLabel.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip.SetBalloonCaption(Me.KnownFolderLabel, Nothing)
        Me.BalloonTip.SetBalloonText(Me.KnownFolderLabel, resources.GetString("Label3.BalloonText"))
        Me.KnownFolderLabel.Location = New System.Drawing.Point(9, 393)
        Me.KnownFolderLabel.Name = "Label3"
        Me.KnownFolderLabel.Size = New System.Drawing.Size(169, 17)
        Me.KnownFolderLabel.TabIndex = 2
        Me.KnownFolderLabel.Text = "Screenshots store folder index"
        '
        'FileSecurityButton
        '
        Me.FileSecurityButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.FileSecurityButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.FileSecurityButton.Location = New System.Drawing.Point(204, 382)
        Me.FileSecurityButton.Name = "btnXFileSecurity"
        Me.FileSecurityButton.Size = New System.Drawing.Size(296, 31)
        Me.FileSecurityButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.FileSecurityButton.TabIndex = 2
        Me.FileSecurityButton.Text = "Open the 3rd party utility"
        '
        'FileShredderGroup
        '
        Me.FileShredderGroup.BackColor = System.Drawing.Color.Transparent
        Me.FileShredderGroup.Controls.Add(Me.ShredderDescriptionLabel)
        Me.FileShredderGroup.Controls.Add(Me.ShredderPictureBox)
        Me.FileShredderGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FileShredderGroup.Location = New System.Drawing.Point(12, 128)
        Me.FileShredderGroup.Name = "grbFileShredder"
        Me.FileShredderGroup.Size = New System.Drawing.Size(680, 118)
        Me.FileShredderGroup.TabIndex = 1
        Me.FileShredderGroup.TabStop = False
        Me.FileShredderGroup.Text = "File shredder"
        '
        'ShredderDescriptionLabel
        '
        Me.ShredderDescriptionLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShredderDescriptionLabel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ShredderDescriptionLabel.Location = New System.Drawing.Point(111, 34)
        Me.ShredderDescriptionLabel.Name = "Label2"
        Me.ShredderDescriptionLabel.Size = New System.Drawing.Size(553, 64)
        Me.ShredderDescriptionLabel.TabIndex = 0
        Me.ShredderDescriptionLabel.Text = "Windows Delete only removes a shortcut to the file instead of the file, and the f" & _
    "ile can be recovered. The security wipe on this option (on the shredder Toolbar)" & _
    " shred files, not only delete them from the operating system." & vbCrLf
        '
        'ShredderPictureBox
        '
        Me.ShredderPictureBox.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.ShredderPictureBox.Location = New System.Drawing.Point(27, 34)
        Me.ShredderPictureBox.Name = "PictureBox2"
        Me.ShredderPictureBox.Size = New System.Drawing.Size(64, 64)
        Me.ShredderPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ShredderPictureBox.TabIndex = 4
        Me.ShredderPictureBox.TabStop = False
        '
        'EncryptFileGroup
        '
        Me.EncryptFileGroup.BackColor = System.Drawing.Color.Transparent
        Me.EncryptFileGroup.Controls.Add(Me.EncryptDescriptionLabel)
        Me.EncryptFileGroup.Controls.Add(Me.EncryptPictureBox)
        Me.EncryptFileGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EncryptFileGroup.Location = New System.Drawing.Point(12, 6)
        Me.EncryptFileGroup.Name = "grbEncryptFile"
        Me.EncryptFileGroup.Size = New System.Drawing.Size(680, 112)
        Me.EncryptFileGroup.TabIndex = 0
        Me.EncryptFileGroup.TabStop = False
        Me.EncryptFileGroup.Text = "Encrypt file"
        '
        'EncryptDescriptionLabel
        '
        Me.EncryptDescriptionLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EncryptDescriptionLabel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.EncryptDescriptionLabel.Location = New System.Drawing.Point(111, 32)
        Me.EncryptDescriptionLabel.Name = "Label1"
        Me.EncryptDescriptionLabel.Size = New System.Drawing.Size(553, 55)
        Me.EncryptDescriptionLabel.TabIndex = 0
        Me.EncryptDescriptionLabel.Text = "Many windows users make use of tools to encrypt their data. Today, file encryptio" & _
    "n has become essential, particularly for users dealing with confidential data."
        '
        'EncryptPictureBox
        '
        Me.EncryptPictureBox.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.EncryptPictureBox.Location = New System.Drawing.Point(27, 30)
        Me.EncryptPictureBox.Name = "PictureBox1"
        Me.EncryptPictureBox.Size = New System.Drawing.Size(64, 64)
        Me.EncryptPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.EncryptPictureBox.TabIndex = 2
        Me.EncryptPictureBox.TabStop = False
        '
        'RefreshTimer
        '
        '
        'RefreshImageFileButton
        '
        Me.RefreshImageFileButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RefreshImageFileButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.RefreshImageFileButton.Location = New System.Drawing.Point(428, 386)
        Me.RefreshImageFileButton.Name = "btnXRefreshImageFile"
        Me.RefreshImageFileButton.Size = New System.Drawing.Size(86, 29)
        Me.RefreshImageFileButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RefreshImageFileButton.TabIndex = 1
        Me.RefreshImageFileButton.Text = "Change"
        '
        'AddImageFileButton
        '
        Me.AddImageFileButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.AddImageFileButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.AddImageFileButton.Location = New System.Drawing.Point(519, 386)
        Me.AddImageFileButton.Name = "btnXAddImageFile"
        Me.AddImageFileButton.Size = New System.Drawing.Size(86, 29)
        Me.AddImageFileButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AddImageFileButton.TabIndex = 2
        Me.AddImageFileButton.Text = "Add"
        '
        'DeleteImageFileButton
        '
        Me.DeleteImageFileButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.DeleteImageFileButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.DeleteImageFileButton.Enabled = False
        Me.DeleteImageFileButton.Location = New System.Drawing.Point(610, 386)
        Me.DeleteImageFileButton.Name = "btnXDeleteImageFile"
        Me.DeleteImageFileButton.Size = New System.Drawing.Size(86, 29)
        Me.DeleteImageFileButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DeleteImageFileButton.TabIndex = 3
        Me.DeleteImageFileButton.Text = "Delete"
        '
        'ImageHijackHelpPicture
        '
        Me.ImageHijackHelpPicture.BackColor = System.Drawing.Color.Transparent
        Me.ImageHijackHelpPicture.Image = CType(resources.GetObject("picHijiackHelp.Image"), System.Drawing.Image)
        Me.ImageHijackHelpPicture.Location = New System.Drawing.Point(8, 386)
        Me.ImageHijackHelpPicture.Name = "picHijiackHelp"
        Me.ImageHijackHelpPicture.Size = New System.Drawing.Size(24, 24)
        Me.ImageHijackHelpPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageHijackHelpPicture.TabIndex = 62
        Me.ImageHijackHelpPicture.TabStop = False
        '
        'ImageFileList
        '
        Me.ImageFileList.CheckBoxes = True
        Me.ImageFileList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ImageFileNameHeader, Me.TrueRunFileHeader, Me.RecommendHeader})
        Me.ImageFileList.Dock = System.Windows.Forms.DockStyle.Top
        Me.ImageFileList.FullRowSelect = True
        Me.ImageFileList.Location = New System.Drawing.Point(0, 0)
        Me.ImageFileList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ImageFileList.MultiSelect = False
        Me.ImageFileList.Name = "livImageFile"
        Me.ImageFileList.Size = New System.Drawing.Size(704, 380)
        Me.ImageFileList.TabIndex = 0
        Me.ImageFileList.UseCompatibleStateImageBehavior = False
        Me.ImageFileList.View = System.Windows.Forms.View.Details
        '
        'ImageFileNameHeader
        '
        Me.ImageFileNameHeader.Tag = "CHImageFileName"
        Me.ImageFileNameHeader.Text = "Exe File Name"
        Me.ImageFileNameHeader.Width = 200
        '
        'TrueRunFileHeader
        '
        Me.TrueRunFileHeader.Tag = "CHTureRunFile"
        Me.TrueRunFileHeader.Text = "True Exe File Path"
        Me.TrueRunFileHeader.Width = 320
        '
        'RecommendHeader
        '
        Me.RecommendHeader.Tag = "CHRecommand"
        Me.RecommendHeader.Text = "Recommandation"
        Me.RecommendHeader.Width = 140
        '
        'CloseButton
        '
        Me.CloseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CloseButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Location = New System.Drawing.Point(611, 467)
        Me.CloseButton.Name = "btnXCancel"
        Me.CloseButton.Size = New System.Drawing.Size(86, 29)
        Me.CloseButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CloseButton.TabIndex = 98
        Me.CloseButton.Text = "Finish"
        '
        'MainTabControl
        '
        '
        '
        '
        '
        '
        '
        Me.MainTabControl.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.MainTabControl.ControlBox.MenuBox.Name = ""
        Me.MainTabControl.ControlBox.Name = ""
        Me.MainTabControl.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MainTabControl.ControlBox.MenuBox, Me.MainTabControl.ControlBox.CloseBox})
        Me.MainTabControl.ControlBox.Visible = False
        Me.MainTabControl.Controls.Add(Me.FileSecurityTabPanel)
        Me.MainTabControl.Controls.Add(Me.ImageHijackTabPanel)
        Me.MainTabControl.Controls.Add(Me.MoveFoldersTabPanel)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainTabControl.Name = "SuperTabControl1"
        Me.MainTabControl.ReorderTabsEnabled = True
        Me.MainTabControl.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Bold)
        Me.MainTabControl.SelectedTabIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(704, 461)
        Me.MainTabControl.TabFont = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MainTabControl.TabHorizontalSpacing = 8
        Me.MainTabControl.TabIndex = 97
        Me.MainTabControl.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.FileSecurityTab, Me.MoveFoldersTab, Me.ImageHijackTab})
        Me.MainTabControl.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        '
        'FileSecurityTabPanel
        '
        Me.FileSecurityTabPanel.Controls.Add(Me.ImageHijackGroup)
        Me.FileSecurityTabPanel.Controls.Add(Me.FileSecurityButton)
        Me.FileSecurityTabPanel.Controls.Add(Me.EncryptFileGroup)
        Me.FileSecurityTabPanel.Controls.Add(Me.FileShredderGroup)
        Me.FileSecurityTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileSecurityTabPanel.Location = New System.Drawing.Point(0, 29)
        Me.FileSecurityTabPanel.Name = "stcpFileSecurity"
        Me.FileSecurityTabPanel.Size = New System.Drawing.Size(704, 432)
        Me.FileSecurityTabPanel.TabIndex = 0
        Me.FileSecurityTabPanel.TabItem = Me.FileSecurityTab
        '
        'ImageHijackGroup
        '
        Me.ImageHijackGroup.BackColor = System.Drawing.Color.Transparent
        Me.ImageHijackGroup.Controls.Add(Me.ImageHijackLabel)
        Me.ImageHijackGroup.Controls.Add(Me.ImageHijackPictureBox)
        Me.ImageHijackGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ImageHijackGroup.Location = New System.Drawing.Point(12, 256)
        Me.ImageHijackGroup.Name = "GroupBox1"
        Me.ImageHijackGroup.Size = New System.Drawing.Size(680, 118)
        Me.ImageHijackGroup.TabIndex = 3
        Me.ImageHijackGroup.TabStop = False
        Me.ImageHijackGroup.Text = "Create a shortcut to this location in Properties command."
        '
        'ImageHijackLabel
        '
        Me.ImageHijackLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageHijackLabel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ImageHijackLabel.Location = New System.Drawing.Point(111, 34)
        Me.ImageHijackLabel.Name = "Label4"
        Me.ImageHijackLabel.Size = New System.Drawing.Size(553, 64)
        Me.ImageHijackLabel.TabIndex = 0
        Me.ImageHijackLabel.Text = "You can create a shortcut that will not be removed to the location of a removed s" & _
    "ystem folder, which is needed to run a version of Window 8 program."
        '
        'ImageHijackPictureBox
        '
        Me.ImageHijackPictureBox.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.ImageHijackPictureBox.Location = New System.Drawing.Point(27, 35)
        Me.ImageHijackPictureBox.Name = "PictureBox3"
        Me.ImageHijackPictureBox.Size = New System.Drawing.Size(64, 64)
        Me.ImageHijackPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ImageHijackPictureBox.TabIndex = 4
        Me.ImageHijackPictureBox.TabStop = False
        '
        'FileSecurityTab
        '
        Me.FileSecurityTab.AttachedControl = Me.FileSecurityTabPanel
        Me.FileSecurityTab.GlobalItem = False
        Me.FileSecurityTab.Name = "stiFileSecurity"
        Me.FileSecurityTab.Text = "File Security"
        '
        'ImageHijackTabPanel
        '
        Me.ImageHijackTabPanel.Controls.Add(Me.RefreshImageFileButton)
        Me.ImageHijackTabPanel.Controls.Add(Me.ImageFileList)
        Me.ImageHijackTabPanel.Controls.Add(Me.AddImageFileButton)
        Me.ImageHijackTabPanel.Controls.Add(Me.ImageHijackHelpPicture)
        Me.ImageHijackTabPanel.Controls.Add(Me.DeleteImageFileButton)
        Me.ImageHijackTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImageHijackTabPanel.Location = New System.Drawing.Point(0, 0)
        Me.ImageHijackTabPanel.Name = "stcpImageHijack"
        Me.ImageHijackTabPanel.Size = New System.Drawing.Size(704, 461)
        Me.ImageHijackTabPanel.TabIndex = 0
        Me.ImageHijackTabPanel.TabItem = Me.ImageHijackTab
        '
        'ImageHijackTab
        '
        Me.ImageHijackTab.AttachedControl = Me.ImageHijackTabPanel
        Me.ImageHijackTab.GlobalItem = False
        Me.ImageHijackTab.Name = "stiImageHijack"
        Me.ImageHijackTab.Text = "IFEO"
        '
        'MoveFoldersTabPanel
        '
        Me.MoveFoldersTabPanel.Controls.Add(Me.OpenButton)
        Me.MoveFoldersTabPanel.Controls.Add(Me.KnownFolderList)
        Me.MoveFoldersTabPanel.Controls.Add(Me.ChangeButton)
        Me.MoveFoldersTabPanel.Controls.Add(Me.KnownFolderLabel)
        Me.MoveFoldersTabPanel.Controls.Add(Me.ScreenshotIndexUpDown)
        Me.MoveFoldersTabPanel.Controls.Add(Me.SystemFolderHelpPicture)
        Me.MoveFoldersTabPanel.Controls.Add(Me.DisablePersonalDirCheckBox)
        Me.MoveFoldersTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MoveFoldersTabPanel.Location = New System.Drawing.Point(0, 0)
        Me.MoveFoldersTabPanel.Name = "stcpMoveFolders"
        Me.MoveFoldersTabPanel.Size = New System.Drawing.Size(704, 461)
        Me.MoveFoldersTabPanel.TabIndex = 0
        Me.MoveFoldersTabPanel.TabItem = Me.MoveFoldersTab
        '
        'MoveFoldersTab
        '
        Me.MoveFoldersTab.AttachedControl = Me.MoveFoldersTabPanel
        Me.MoveFoldersTab.GlobalItem = False
        Me.MoveFoldersTab.Name = "stiMoveFolders"
        Me.MoveFoldersTab.Text = "Move Personal system folder"
        '
        'frmSecurityFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(704, 501)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.CloseButton)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(0, 6, 0, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSecurityFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "File Security"
        CType(Me.ScreenshotIndexUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemFolderHelpPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FileShredderGroup.ResumeLayout(False)
        Me.FileShredderGroup.PerformLayout()
        CType(Me.ShredderPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EncryptFileGroup.ResumeLayout(False)
        Me.EncryptFileGroup.PerformLayout()
        CType(Me.EncryptPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageHijackHelpPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.FileSecurityTabPanel.ResumeLayout(False)
        Me.ImageHijackGroup.ResumeLayout(False)
        Me.ImageHijackGroup.PerformLayout()
        CType(Me.ImageHijackPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ImageHijackTabPanel.ResumeLayout(False)
        Me.MoveFoldersTabPanel.ResumeLayout(False)
        Me.MoveFoldersTabPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KnownFolderNameHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents ScreenshotIndexUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents DisablePersonalDirCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BalloonTip As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents GuidHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents DefaultPathHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents SystemFolderHelpPicture As System.Windows.Forms.PictureBox
    Friend WithEvents KnownFolderList As System.Windows.Forms.ListView
    Friend WithEvents KnownFolderPathHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents KnownFolderImages As System.Windows.Forms.ImageList
    Friend WithEvents KnownFolderLabel As System.Windows.Forms.Label
    Friend WithEvents FileShredderGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ShredderDescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents ShredderPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents EncryptFileGroup As System.Windows.Forms.GroupBox
    Friend WithEvents EncryptDescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents EncryptPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ImageHijackHelpPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ImageFileList As System.Windows.Forms.ListView
    Friend WithEvents ImageFileNameHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents TrueRunFileHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents RecommendHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents CloseButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents FileSecurityButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OpenButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ChangeButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents AddImageFileButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DeleteImageFileButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RefreshImageFileButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents MainTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents FileSecurityTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents FileSecurityTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents MoveFoldersTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents MoveFoldersTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ImageHijackTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ImageHijackTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ImageHijackGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ImageHijackLabel As System.Windows.Forms.Label
    Friend WithEvents ImageHijackPictureBox As System.Windows.Forms.PictureBox
End Class
