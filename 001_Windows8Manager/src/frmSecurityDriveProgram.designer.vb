Imports App

Partial Public Class frmSecurityDriveProgram
    Inherits System.Windows.Forms.Form

    'НЕОБХОДИМО: следующая процедура является обязательной для конструктора форм Windows Forms
    'Можно изменять в конструкторе форм.  
    'Не изменяйте в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Me._components = New System.ComponentModel.Container()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSecurityDriveProgram))
Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81656), "", "", "", "", ""}, -1)
Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81663), "", "", "", "", ""}, -1)
Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81670), "", "", "", "", ""}, -1)
Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81677), "", "", "", "", ""}, -1)
Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81684), "", "", "", "", ""}, -1)
Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81691), "", "", "", "", ""}, -1)
Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81698), "", "", "", "", ""}, -1)
Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81705), "", "", "", "", ""}, -1)
Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81712), "", "", "", "", ""}, -1)
Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81719), "", "", "", "", ""}, -1)
Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81726), "", "", "", "", ""}, -1)
Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81733), "", "", "", "", ""}, -1)
Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81740), "", "", "", "", ""}, -1)
Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81747), "", "", "", "", ""}, -1)
Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81754), "", "", "", "", ""}, -1)
Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81761), "", "", "", "", ""}, -1)
Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81768), "", "", "", "", ""}, -1)
Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81775), "", "", "", "", ""}, -1)
Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81782), "", "", "", "", ""}, -1)
Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81789), "", "", "", "", ""}, -1)
Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81796), "", "", "", "", ""}, -1)
Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81803), "", "", "", "", ""}, -1)
Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81810), "", "", "", "", ""}, -1)
Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81817), "", "", "", "", ""}, -1)
Dim ListViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81824), "", "", "", "", ""}, -1)
Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {StringTable.GetString(81831), "", "", "", "", ""}, -1)
Dim CheckBoxProperties3 As PresentationControls.CheckBoxProperties = New PresentationControls.CheckBoxProperties()
Dim CheckBoxProperties1 As PresentationControls.CheckBoxProperties = New PresentationControls.CheckBoxProperties()
Dim CheckBoxProperties2 As PresentationControls.CheckBoxProperties = New PresentationControls.CheckBoxProperties()
Me.DriveNameHeader = New System.Windows.Forms.ColumnHeader()
Me.DriveSizeHeader = New System.Windows.Forms.ColumnHeader()
Me.DriveStatusHeader = New System.Windows.Forms.ColumnHeader()
Me.RunExeListView = New System.Windows.Forms.ListView()
Me.FirstStepPictureBox = New System.Windows.Forms.PictureBox()
Me.SecondStepPictureBox = New System.Windows.Forms.PictureBox()
Me.ProtectionGroupBox = New System.Windows.Forms.GroupBox()
Me.ActionButtonSeven = New DevComponents.DotNetBar.ButtonX()
Me.ActionButtonEight = New DevComponents.DotNetBar.ButtonX()
Me.ActionButtonNine = New DevComponents.DotNetBar.ButtonX()
Me.ResultGroupBox = New System.Windows.Forms.GroupBox()
Me.ActionButtonSix = New DevComponents.DotNetBar.ButtonX()
Me.ActionButtonFive = New DevComponents.DotNetBar.ButtonX()
Me.ActionButtonFour = New DevComponents.DotNetBar.ButtonX()
Me.RestrictExeListView = New System.Windows.Forms.ListView()
Me.PartitionNameHeader = New System.Windows.Forms.ColumnHeader()
Me.PartitionSizeHeader = New System.Windows.Forms.ColumnHeader()
Me.ThirdStepPictureBox = New System.Windows.Forms.PictureBox()
Me.OptionsGroupBox2 = New System.Windows.Forms.GroupBox()
Me.ActionButtonOne = New DevComponents.DotNetBar.ButtonX()
Me.ActionItemThree = New DevComponents.DotNetBar.ButtonItem()
Me.ActionItemFour = New DevComponents.DotNetBar.ButtonItem()
Me.CloseButton = New DevComponents.DotNetBar.ButtonX()
Me.ActionItemOne = New DevComponents.DotNetBar.ButtonItem()
Me.ActionItemTwo = New DevComponents.DotNetBar.ButtonItem()
Me.CopyButton = New DevComponents.DotNetBar.ButtonX()
Me.ProtectMenuItem = New DevComponents.DotNetBar.ButtonItem()
Me.LockSetItem = New DevComponents.DotNetBar.ButtonItem()
Me.CancelButton = New DevComponents.DotNetBar.ButtonX()
Me.RefreshMenuItem = New DevComponents.DotNetBar.ButtonItem()
Me.ExitMenuItem = New DevComponents.DotNetBar.ButtonItem()
Me.BackButton = New DevComponents.DotNetBar.ButtonX()
Me.FileListView = New System.Windows.Forms.ListView()
Me.FileNameHeader = New System.Windows.Forms.ColumnHeader()
Me.FilePathHeader = New System.Windows.Forms.ColumnHeader()
Me.FileSizeHeader = New System.Windows.Forms.ColumnHeader()
Me.FileTypeHeader = New System.Windows.Forms.ColumnHeader()
Me.FileDateHeader = New System.Windows.Forms.ColumnHeader()
Me.IconImageList = New System.Windows.Forms.ImageList(Me._components)
Me.HintBalloonTip = New DevComponents.DotNetBar.BalloonTip()
Me.ProtectCheckBox = New System.Windows.Forms.CheckBox()
Me.EncryptCheckBox = New System.Windows.Forms.CheckBox()
Me.HidePartitionCheckBox = New System.Windows.Forms.CheckBox()
Me.ReadOnlyCheckBox = New System.Windows.Forms.CheckBox()
Me.AutoMountCheckBox = New System.Windows.Forms.CheckBox()
Me.HideDriveCheckBox = New System.Windows.Forms.CheckBox()
Me.DisableUsbCheckBox = New System.Windows.Forms.CheckBox()
Me.ActionButtonThree = New DevComponents.DotNetBar.ButtonX()
Me.ActionButtonTwo = New DevComponents.DotNetBar.ButtonX()
Me.AdvancedGroupBox = New System.Windows.Forms.GroupBox()
Me.SummaryGroupBox = New System.Windows.Forms.GroupBox()
Me.CategoryComboBox = New PresentationControls.CheckBoxComboBox()
Me.FileSystemComboBox = New PresentationControls.CheckBoxComboBox()
Me.AccessModeComboBox = New PresentationControls.CheckBoxComboBox()
Me.FourthStepPictureBox = New System.Windows.Forms.PictureBox()
Me.RemovableCheckBox = New System.Windows.Forms.CheckBox()
Me.ActionButtonTen = New DevComponents.DotNetBar.ButtonX()
Me.ActionButtonEleven = New DevComponents.DotNetBar.ButtonX()
Me.WarningPictureBox = New System.Windows.Forms.PictureBox()
Me.HelpLinkLabel = New System.Windows.Forms.LinkLabel()
Me.ImmunityDriveListView = New System.Windows.Forms.ListView()
Me.ItemNameHeader = New System.Windows.Forms.ColumnHeader()
Me.ItemSizeHeader = New System.Windows.Forms.ColumnHeader()
Me.ItemPathHeader = New System.Windows.Forms.ColumnHeader()
Me.ItemStatusHeader = New System.Windows.Forms.ColumnHeader()
Me.ItemTimeHeader = New System.Windows.Forms.ColumnHeader()
Me.StatusImageList = New System.Windows.Forms.ImageList(Me._components)
Me.ImageOpenDialog = New System.Windows.Forms.OpenFileDialog()
Me.NextButton = New DevComponents.DotNetBar.ButtonX()
Me.MainTabControl = New DevComponents.DotNetBar.SuperTabControl()
Me.RemovableDrivePanel = New DevComponents.DotNetBar.SuperTabControlPanel()
Me.HelpPictureBox = New System.Windows.Forms.PictureBox()
Me.OptionsGroupBox = New System.Windows.Forms.GroupBox()
Me.ActionButtonTwelve = New DevComponents.DotNetBar.ButtonX()
Me.ActionButtonThirteen = New DevComponents.DotNetBar.ButtonX()
Me.DriveListView2 = New System.Windows.Forms.ListView()
Me.DriveColumnHeader = New System.Windows.Forms.ColumnHeader()
Me.SizeColumnHeader = New System.Windows.Forms.ColumnHeader()
Me.TypeColumnHeader = New System.Windows.Forms.ColumnHeader()
Me.StatusColumnHeader = New System.Windows.Forms.ColumnHeader()
Me.HideDriveTab = New DevComponents.DotNetBar.SuperTabItem()
Me.DiskImmunityPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
Me.DiskImmunityTab = New DevComponents.DotNetBar.SuperTabItem()
Me.DisablePanel = New DevComponents.DotNetBar.SuperTabControlPanel()
Me.DisableTab = New DevComponents.DotNetBar.SuperTabItem()
Me.HideDrivePanel = New DevComponents.DotNetBar.SuperTabControlPanel()
Me.RemovableDriveTab = New DevComponents.DotNetBar.SuperTabItem()
CType(Me.FirstStepPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.SecondStepPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
Me.ProtectionGroupBox.SuspendLayout()
Me.ResultGroupBox.SuspendLayout()
CType(Me.ThirdStepPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
Me.OptionsGroupBox2.SuspendLayout()
Me.AdvancedGroupBox.SuspendLayout()
Me.SummaryGroupBox.SuspendLayout()
CType(Me.FourthStepPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.WarningPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
Me.MainTabControl.SuspendLayout()
Me.RemovableDrivePanel.SuspendLayout()
CType(Me.HelpPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
Me.OptionsGroupBox.SuspendLayout()
Me.DiskImmunityPanel.SuspendLayout()
Me.DisablePanel.SuspendLayout()
Me.HideDrivePanel.SuspendLayout()
Me.SuspendLayout()
'
'DriveNameHeader
'
Me.DriveNameHeader.Tag = "Kategorie"
Me.DriveNameHeader.Text = StringTable.GetString(81873)
Me.DriveNameHeader.Width = 105
'
'DriveSizeHeader
'
Me.DriveSizeHeader.Tag = "Beschreibung"
Me.DriveSizeHeader.Text = StringTable.GetString(81894)
Me.DriveSizeHeader.Width = 450
'
'DriveStatusHeader
'
Me.DriveStatusHeader.Tag = "Letzte Änderung"
Me.DriveStatusHeader.Text = StringTable.GetString(3368)
'
'RunExeListView
'
Me.RunExeListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DriveStatusHeader, Me.DriveSizeHeader})
Me.RunExeListView.FullRowSelect = True
Me.RunExeListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
Me.RunExeListView.Location = New System.Drawing.Point(13, 25)
Me.RunExeListView.MultiSelect = False
Me.RunExeListView.Name = "ListView1"
Me.RunExeListView.Size = New System.Drawing.Size(559, 154)
Me.RunExeListView.TabIndex = 0
Me.RunExeListView.UseCompatibleStateImageBehavior = False
Me.RunExeListView.View = System.Windows.Forms.View.Details
'
'FirstStepPictureBox
'
Me.FirstStepPictureBox.BackColor = System.Drawing.Color.Transparent
Me.FirstStepPictureBox.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
Me.FirstStepPictureBox.Location = New System.Drawing.Point(659, 211)
Me.FirstStepPictureBox.Name = "PictureBox18"
Me.FirstStepPictureBox.Size = New System.Drawing.Size(24, 24)
Me.FirstStepPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.FirstStepPictureBox.TabIndex = 65
Me.FirstStepPictureBox.TabStop = False
'
'SecondStepPictureBox
'
Me.SecondStepPictureBox.BackColor = System.Drawing.Color.Transparent
Me.SecondStepPictureBox.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
Me.SecondStepPictureBox.Location = New System.Drawing.Point(657, 5)
Me.SecondStepPictureBox.Name = "PictureBox19"
Me.SecondStepPictureBox.Size = New System.Drawing.Size(24, 24)
Me.SecondStepPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.SecondStepPictureBox.TabIndex = 64
Me.SecondStepPictureBox.TabStop = False
'
'ProtectionGroupBox
'
Me.ProtectionGroupBox.BackColor = System.Drawing.Color.Transparent
Me.ProtectionGroupBox.Controls.Add(Me.ActionButtonSeven)
Me.ProtectionGroupBox.Controls.Add(Me.ActionButtonEight)
Me.ProtectionGroupBox.Controls.Add(Me.ActionButtonNine)
Me.ProtectionGroupBox.Controls.Add(Me.RunExeListView)
Me.ProtectionGroupBox.Location = New System.Drawing.Point(11, 215)
Me.ProtectionGroupBox.Name = "GroupBox20"
Me.ProtectionGroupBox.Size = New System.Drawing.Size(682, 190)
Me.ProtectionGroupBox.TabIndex = 1
Me.ProtectionGroupBox.TabStop = False
Me.ProtectionGroupBox.Text = "Letzte Änderungen"
'
'ActionButtonSeven
'
Me.ActionButtonSeven.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.ActionButtonSeven.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.ActionButtonSeven.Location = New System.Drawing.Point(586, 149)
Me.ActionButtonSeven.Name = "ButtonX25"
Me.ActionButtonSeven.Size = New System.Drawing.Size(84, 29)
Me.ActionButtonSeven.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.ActionButtonSeven.TabIndex = 3
Me.ActionButtonSeven.Text = StringTable.GetString(3695)
'
'ActionButtonEight
'
Me.ActionButtonEight.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.ActionButtonEight.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.ActionButtonEight.Enabled = False
Me.ActionButtonEight.Location = New System.Drawing.Point(586, 114)
Me.ActionButtonEight.Name = "ButtonX24"
Me.ActionButtonEight.Size = New System.Drawing.Size(84, 29)
Me.ActionButtonEight.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.ActionButtonEight.TabIndex = 2
Me.ActionButtonEight.Text = StringTable.GetString(70026)
'
'ActionButtonNine
'
Me.ActionButtonNine.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.ActionButtonNine.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.ActionButtonNine.Location = New System.Drawing.Point(586, 79)
Me.ActionButtonNine.Name = "ButtonX23"
Me.ActionButtonNine.Size = New System.Drawing.Size(84, 29)
Me.ActionButtonNine.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.ActionButtonNine.TabIndex = 1
Me.ActionButtonNine.Text = StringTable.GetString(3182)
'
'ResultGroupBox
'
Me.ResultGroupBox.BackColor = System.Drawing.Color.Transparent
Me.ResultGroupBox.Controls.Add(Me.ActionButtonSix)
Me.ResultGroupBox.Controls.Add(Me.ActionButtonFive)
Me.ResultGroupBox.Controls.Add(Me.ActionButtonFour)
Me.ResultGroupBox.Controls.Add(Me.RestrictExeListView)
Me.ResultGroupBox.Location = New System.Drawing.Point(11, 10)
Me.ResultGroupBox.Name = "GroupBox4"
Me.ResultGroupBox.Size = New System.Drawing.Size(682, 190)
Me.ResultGroupBox.TabIndex = 0
Me.ResultGroupBox.TabStop = False
Me.ResultGroupBox.Text = "Vorlagen"
'
'ActionButtonSix
'
Me.ActionButtonSix.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.ActionButtonSix.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.ActionButtonSix.Location = New System.Drawing.Point(586, 148)
Me.ActionButtonSix.Name = "ButtonX26"
Me.ActionButtonSix.Size = New System.Drawing.Size(84, 29)
Me.ActionButtonSix.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.ActionButtonSix.TabIndex = 3
Me.ActionButtonSix.Text = StringTable.GetString(3695)
'
'ActionButtonFive
'
Me.ActionButtonFive.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.ActionButtonFive.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.ActionButtonFive.Enabled = False
Me.ActionButtonFive.Location = New System.Drawing.Point(586, 113)
Me.ActionButtonFive.Name = "ButtonX20"
Me.ActionButtonFive.Size = New System.Drawing.Size(84, 29)
Me.ActionButtonFive.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.ActionButtonFive.TabIndex = 2
Me.ActionButtonFive.Text = StringTable.GetString(70026)
'
'ActionButtonFour
'
Me.ActionButtonFour.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.ActionButtonFour.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.ActionButtonFour.Location = New System.Drawing.Point(586, 78)
Me.ActionButtonFour.Name = "ButtonX31"
Me.ActionButtonFour.Size = New System.Drawing.Size(84, 29)
Me.ActionButtonFour.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.ActionButtonFour.TabIndex = 1
Me.ActionButtonFour.Text = StringTable.GetString(3182)
'
'RestrictExeListView
'
Me.RestrictExeListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PartitionNameHeader, Me.PartitionSizeHeader})
Me.RestrictExeListView.FullRowSelect = True
Me.RestrictExeListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
Me.RestrictExeListView.Location = New System.Drawing.Point(13, 25)
Me.RestrictExeListView.MultiSelect = False
Me.RestrictExeListView.Name = "ListView4"
Me.RestrictExeListView.Size = New System.Drawing.Size(559, 155)
Me.RestrictExeListView.TabIndex = 0
Me.RestrictExeListView.UseCompatibleStateImageBehavior = False
Me.RestrictExeListView.View = System.Windows.Forms.View.Details
'
'PartitionNameHeader
'
Me.PartitionNameHeader.Tag = "Kategorie"
Me.PartitionNameHeader.Text = StringTable.GetString(70077)
Me.PartitionNameHeader.Width = 142
'
'PartitionSizeHeader
'
Me.PartitionSizeHeader.Tag = "Beschreibung"
Me.PartitionSizeHeader.Text = StringTable.GetString(3337)
Me.PartitionSizeHeader.Width = 360
'
'ThirdStepPictureBox
'
Me.ThirdStepPictureBox.BackColor = System.Drawing.Color.Transparent
Me.ThirdStepPictureBox.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
Me.ThirdStepPictureBox.Location = New System.Drawing.Point(659, 5)
Me.ThirdStepPictureBox.Name = "PictureBox24"
Me.ThirdStepPictureBox.Size = New System.Drawing.Size(24, 24)
Me.ThirdStepPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.ThirdStepPictureBox.TabIndex = 117
Me.ThirdStepPictureBox.TabStop = False
'
'OptionsGroupBox2
'
Me.OptionsGroupBox2.BackColor = System.Drawing.Color.Transparent
Me.OptionsGroupBox2.Controls.Add(Me.ActionButtonOne)
Me.OptionsGroupBox2.Controls.Add(Me.CloseButton)
Me.OptionsGroupBox2.Controls.Add(Me.CopyButton)
Me.OptionsGroupBox2.Controls.Add(Me.CancelButton)
Me.OptionsGroupBox2.Controls.Add(Me.BackButton)
Me.OptionsGroupBox2.Controls.Add(Me.FileListView)
Me.OptionsGroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
Me.OptionsGroupBox2.Location = New System.Drawing.Point(12, 9)
Me.OptionsGroupBox2.Name = "GroupBox21"
Me.OptionsGroupBox2.Size = New System.Drawing.Size(681, 191)
Me.OptionsGroupBox2.TabIndex = 1
Me.OptionsGroupBox2.TabStop = False
Me.OptionsGroupBox2.Text = "Schutzmöglichkeiten"
'
'ActionButtonOne
'
Me.ActionButtonOne.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.ActionButtonOne.AutoExpandOnClick = True
Me.ActionButtonOne.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.ActionButtonOne.Enabled = False
Me.ActionButtonOne.Location = New System.Drawing.Point(104, 152)
Me.ActionButtonOne.Name = "ButtonX27"
Me.ActionButtonOne.Size = New System.Drawing.Size(84, 29)
Me.ActionButtonOne.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.ActionButtonOne.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ActionItemThree, Me.ActionItemFour})
Me.ActionButtonOne.TabIndex = 2
Me.ActionButtonOne.Text = StringTable.GetString(82814)
'
'ActionItemThree
'
Me.ActionItemThree.GlobalItem = False
Me.ActionItemThree.Name = "ButtonItem4"
Me.ActionItemThree.Text = StringTable.GetString(82860)
'
'ActionItemFour
'
Me.ActionItemFour.GlobalItem = False
Me.ActionItemFour.Name = "ButtonItem2"
Me.ActionItemFour.Text = StringTable.GetString(82918)
'
'CloseButton
'
Me.CloseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.CloseButton.AutoExpandOnClick = True
Me.CloseButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.CloseButton.Enabled = False
Me.CloseButton.Location = New System.Drawing.Point(14, 152)
Me.CloseButton.Name = "ButtonX3"
Me.CloseButton.Size = New System.Drawing.Size(84, 29)
Me.CloseButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.CloseButton.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ActionItemOne, Me.ActionItemTwo})
Me.CloseButton.TabIndex = 1
Me.CloseButton.Text = StringTable.GetString(82960)
'
'ActionItemOne
'
Me.ActionItemOne.GlobalItem = False
Me.ActionItemOne.Name = "ButtonItem7"
Me.ActionItemOne.Text = StringTable.GetString(82860)
'
'ActionItemTwo
'
Me.ActionItemTwo.GlobalItem = False
Me.ActionItemTwo.Name = "ButtonItem8"
Me.ActionItemTwo.Text = StringTable.GetString(82918)
'
'CopyButton
'
Me.CopyButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.CopyButton.AutoExpandOnClick = True
Me.CopyButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.CopyButton.Enabled = False
Me.CopyButton.Location = New System.Drawing.Point(194, 152)
Me.CopyButton.Name = "ButtonX14"
Me.CopyButton.Size = New System.Drawing.Size(84, 29)
Me.CopyButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.CopyButton.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ProtectMenuItem, Me.LockSetItem})
Me.CopyButton.TabIndex = 3
Me.CopyButton.Text = StringTable.GetString(83058)
'
'ProtectMenuItem
'
Me.ProtectMenuItem.GlobalItem = False
Me.ProtectMenuItem.Name = "ButtonItem11"
Me.ProtectMenuItem.Text = StringTable.GetString(82860)
'
'LockSetItem
'
Me.LockSetItem.GlobalItem = False
Me.LockSetItem.Name = "ButtonItem5"
Me.LockSetItem.Text = StringTable.GetString(82918)
'
'CancelButton
'
Me.CancelButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.CancelButton.AutoExpandOnClick = True
Me.CancelButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.CancelButton.Enabled = False
Me.CancelButton.Location = New System.Drawing.Point(284, 152)
Me.CancelButton.Name = "ButtonX15"
Me.CancelButton.Size = New System.Drawing.Size(84, 29)
Me.CancelButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.CancelButton.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RefreshMenuItem, Me.ExitMenuItem})
Me.CancelButton.TabIndex = 4
Me.CancelButton.Text = StringTable.GetString(83184)
'
'RefreshMenuItem
'
Me.RefreshMenuItem.GlobalItem = False
Me.RefreshMenuItem.Name = "ButtonItem12"
Me.RefreshMenuItem.Text = StringTable.GetString(82860)
'
'ExitMenuItem
'
Me.ExitMenuItem.GlobalItem = False
Me.ExitMenuItem.Name = "ButtonItem9"
Me.ExitMenuItem.Text = StringTable.GetString(82918)
'
'BackButton
'
Me.BackButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.BackButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.BackButton.Location = New System.Drawing.Point(582, 153)
Me.BackButton.Name = "ButtonX16"
Me.BackButton.Size = New System.Drawing.Size(84, 29)
Me.BackButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.BackButton.TabIndex = 5
Me.BackButton.Text = "i"
'
'FileListView
'
Me.FileListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FileNameHeader, Me.FilePathHeader, Me.DriveNameHeader, Me.FileSizeHeader, Me.FileTypeHeader, Me.FileDateHeader})
Me.FileListView.Cursor = System.Windows.Forms.Cursors.Default
Me.FileListView.FullRowSelect = True
Me.FileListView.GridLines = True
Me.FileListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
Me.FileListView.HideSelection = False
ListViewItem1.StateImageIndex = 0
ListViewItem2.StateImageIndex = 0
ListViewItem3.StateImageIndex = 0
ListViewItem4.StateImageIndex = 0
ListViewItem5.StateImageIndex = 0
ListViewItem6.StateImageIndex = 0
ListViewItem7.StateImageIndex = 0
ListViewItem8.StateImageIndex = 0
ListViewItem9.StateImageIndex = 0
ListViewItem10.StateImageIndex = 0
ListViewItem11.StateImageIndex = 0
ListViewItem12.StateImageIndex = 0
ListViewItem13.StateImageIndex = 0
ListViewItem14.StateImageIndex = 0
ListViewItem15.StateImageIndex = 0
ListViewItem16.StateImageIndex = 0
ListViewItem17.StateImageIndex = 0
ListViewItem18.StateImageIndex = 0
ListViewItem19.StateImageIndex = 0
ListViewItem20.StateImageIndex = 0
ListViewItem21.StateImageIndex = 0
ListViewItem22.StateImageIndex = 0
ListViewItem23.StateImageIndex = 0
ListViewItem24.StateImageIndex = 0
ListViewItem25.StateImageIndex = 0
ListViewItem26.StateImageIndex = 0
Me.FileListView.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17, ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem24, ListViewItem25, ListViewItem26})
Me.FileListView.Location = New System.Drawing.Point(12, 27)
Me.FileListView.MultiSelect = False
Me.FileListView.Name = "ListView6"
Me.FileListView.Size = New System.Drawing.Size(657, 118)
Me.FileListView.SmallImageList = Me.IconImageList
Me.FileListView.TabIndex = 0
Me.FileListView.UseCompatibleStateImageBehavior = False
Me.FileListView.View = System.Windows.Forms.View.Details
'
'FileNameHeader
'
Me.FileNameHeader.Tag = "errors"
Me.FileNameHeader.Text = "Tasks"
'
'FilePathHeader
'
Me.FilePathHeader.Tag = "Beschreibung"
Me.FilePathHeader.Text = StringTable.GetString(83453)
Me.FilePathHeader.Width = 120
'
'FileSizeHeader
'
Me.FileSizeHeader.Tag = "errors"
Me.FileSizeHeader.Text = "Datei"
Me.FileSizeHeader.Width = 105
'
'FileTypeHeader
'
Me.FileTypeHeader.Tag = "errors"
Me.FileTypeHeader.Text = "Ordner"
Me.FileTypeHeader.Width = 105
'
'FileDateHeader
'
Me.FileDateHeader.Tag = "errors"
Me.FileDateHeader.Text = "Registry"
Me.FileDateHeader.Width = 105
'
'IconImageList
'
Me.IconImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
Me.IconImageList.ImageSize = New System.Drawing.Size(16, 16)
Me.IconImageList.TransparentColor = System.Drawing.Color.Transparent
'
'ProtectCheckBox
'
Me.ProtectCheckBox.AutoSize = True
Me.HintBalloonTip.SetBalloonCaption(Me.ProtectCheckBox, Nothing)
Me.HintBalloonTip.SetBalloonText(Me.ProtectCheckBox, "Mit einer Systemwiederherstellung und einem Backup könnt ihr auch Dateien von andere" & _
        "n Benutzern zurück bekommen und auch einer Systemsäuberung.")
Me.ProtectCheckBox.ForeColor = System.Drawing.SystemColors.WindowText
Me.ProtectCheckBox.Location = New System.Drawing.Point(27, 259)
Me.ProtectCheckBox.Name = "chkBackupSystemRestorePoint"
Me.ProtectCheckBox.Size = New System.Drawing.Size(340, 21)
Me.ProtectCheckBox.TabIndex = 3
Me.ProtectCheckBox.Text = "Wiederherstellungspunkt erstellen"
Me.ProtectCheckBox.UseVisualStyleBackColor = True
'
'EncryptCheckBox
'
Me.EncryptCheckBox.AutoSize = True
Me.HintBalloonTip.SetBalloonCaption(Me.EncryptCheckBox, Nothing)
Me.HintBalloonTip.SetBalloonText(Me.EncryptCheckBox, "Ohne Rückfrage können die Inhalte oder Einträge entfernt werden. Dies ist unvorteil" & _
        "haft!")
Me.EncryptCheckBox.Location = New System.Drawing.Point(38, 35)
Me.EncryptCheckBox.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
Me.EncryptCheckBox.Name = "cbAskB4Quarantine"
Me.EncryptCheckBox.Size = New System.Drawing.Size(140, 21)
Me.EncryptCheckBox.TabIndex = 0
Me.EncryptCheckBox.Text = "Nachfragen, wenn"
Me.EncryptCheckBox.UseVisualStyleBackColor = True
'
'HidePartitionCheckBox
'
Me.HidePartitionCheckBox.AutoSize = True
Me.HintBalloonTip.SetBalloonCaption(Me.HidePartitionCheckBox, Nothing)
Me.HintBalloonTip.SetBalloonText(Me.HidePartitionCheckBox, "Sorgt dafür, dass genügend Speicherplatz für Wiederherstellungspunkte ausgehängt wi" & _
        "rd.")
Me.HidePartitionCheckBox.Location = New System.Drawing.Point(38, 75)
Me.HidePartitionCheckBox.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
Me.HidePartitionCheckBox.Name = "chkBackupSystemReg"
Me.HidePartitionCheckBox.Size = New System.Drawing.Size(126, 21)
Me.HidePartitionCheckBox.TabIndex = 2
Me.HidePartitionCheckBox.Text = "Automatisch sichern"
Me.HidePartitionCheckBox.UseVisualStyleBackColor = True
'
'ReadOnlyCheckBox
'
Me.ReadOnlyCheckBox.AutoSize = True
Me.HintBalloonTip.SetBalloonCaption(Me.ReadOnlyCheckBox, Nothing)
Me.HintBalloonTip.SetBalloonText(Me.ReadOnlyCheckBox, "Gerade für Maleware-Security-Programme ein guter Start feature.")
Me.ReadOnlyCheckBox.Location = New System.Drawing.Point(38, 115)
Me.ReadOnlyCheckBox.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
Me.ReadOnlyCheckBox.Name = "chk_enaTaskmgr"
Me.ReadOnlyCheckBox.Size = New System.Drawing.Size(103, 21)
Me.ReadOnlyCheckBox.TabIndex = 4
Me.ReadOnlyCheckBox.Text = "Taskmanager"
Me.ReadOnlyCheckBox.UseVisualStyleBackColor = True
'
'AutoMountCheckBox
'
Me.AutoMountCheckBox.AutoSize = True
Me.AutoMountCheckBox.BackColor = System.Drawing.Color.Transparent
Me.HintBalloonTip.SetBalloonCaption(Me.AutoMountCheckBox, Nothing)
Me.HintBalloonTip.SetBalloonText(Me.AutoMountCheckBox, "Alle Dateien die kopiert oder erstellt werden entsprechen der Größe eines Virus od" & _
        "er mind 1 KB. Wodurch man Zeit spart beim scannen.")
Me.AutoMountCheckBox.Location = New System.Drawing.Point(21, 9)
Me.AutoMountCheckBox.Name = "chkOnlyShareVFiles"
Me.AutoMountCheckBox.Size = New System.Drawing.Size(312, 21)
Me.AutoMountCheckBox.TabIndex = 1
Me.AutoMountCheckBox.Text = "Als Virus genutzt werden kann nur Dokumente von"
Me.AutoMountCheckBox.UseVisualStyleBackColor = False
'
'HideDriveCheckBox
'
Me.HideDriveCheckBox.AutoSize = True
Me.HintBalloonTip.SetBalloonCaption(Me.HideDriveCheckBox, Nothing)
Me.HintBalloonTip.SetBalloonText(Me.HideDriveCheckBox, resources.GetString("chkMakeSystemVFilesCom.BalloonText"))
Me.HideDriveCheckBox.ForeColor = System.Drawing.SystemColors.WindowText
Me.HideDriveCheckBox.Location = New System.Drawing.Point(27, 197)
Me.HideDriveCheckBox.Name = "chkMakeSystemVFilesCom"
Me.HideDriveCheckBox.Size = New System.Drawing.Size(195, 21)
Me.HideDriveCheckBox.TabIndex = 1
Me.HideDriveCheckBox.Text = "Geschützte Dateien läuft"
Me.HideDriveCheckBox.UseVisualStyleBackColor = True
'
'DisableUsbCheckBox
'
Me.DisableUsbCheckBox.AutoSize = True
Me.HintBalloonTip.SetBalloonCaption(Me.DisableUsbCheckBox, Nothing)
Me.HintBalloonTip.SetBalloonText(Me.DisableUsbCheckBox, resources.GetString("chkExportToRegNotReg.BalloonText"))
Me.DisableUsbCheckBox.ForeColor = System.Drawing.SystemColors.WindowText
Me.DisableUsbCheckBox.Location = New System.Drawing.Point(27, 228)
Me.DisableUsbCheckBox.Name = "chkExportToRegNotReg"
Me.DisableUsbCheckBox.Size = New System.Drawing.Size(213, 21)
Me.DisableUsbCheckBox.TabIndex = 2
Me.DisableUsbCheckBox.Text = "Syscheckvorgang alle Schritte auflisten"
Me.DisableUsbCheckBox.UseVisualStyleBackColor = True
'
'ActionButtonThree
'
Me.ActionButtonThree.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.ActionButtonThree.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.ActionButtonThree.Location = New System.Drawing.Point(516, 386)
Me.ActionButtonThree.Name = "ButtonX6"
Me.ActionButtonThree.Size = New System.Drawing.Size(84, 29)
Me.ActionButtonThree.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.ActionButtonThree.TabIndex = 2
Me.ActionButtonThree.Text = StringTable.GetString(3727)
'
'ActionButtonTwo
'
Me.ActionButtonTwo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.ActionButtonTwo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.ActionButtonTwo.Location = New System.Drawing.Point(606, 386)
Me.ActionButtonTwo.Name = "ButtonX7"
Me.ActionButtonTwo.Size = New System.Drawing.Size(84, 29)
Me.ActionButtonTwo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.ActionButtonTwo.TabIndex = 3
Me.ActionButtonTwo.Text = StringTable.GetString(3695)
'
'AdvancedGroupBox
'
Me.AdvancedGroupBox.BackColor = System.Drawing.Color.Transparent
Me.AdvancedGroupBox.Controls.Add(Me.SummaryGroupBox)
Me.AdvancedGroupBox.Controls.Add(Me.ProtectCheckBox)
Me.AdvancedGroupBox.Controls.Add(Me.HideDriveCheckBox)
Me.AdvancedGroupBox.Controls.Add(Me.DisableUsbCheckBox)
Me.AdvancedGroupBox.Location = New System.Drawing.Point(12, 10)
Me.AdvancedGroupBox.Name = "GroupBox3"
Me.AdvancedGroupBox.Size = New System.Drawing.Size(681, 370)
Me.AdvancedGroupBox.TabIndex = 0
Me.AdvancedGroupBox.TabStop = False
'
'SummaryGroupBox
'
Me.SummaryGroupBox.Controls.Add(Me.CategoryComboBox)
Me.SummaryGroupBox.Controls.Add(Me.FileSystemComboBox)
Me.SummaryGroupBox.Controls.Add(Me.AccessModeComboBox)
Me.SummaryGroupBox.Controls.Add(Me.EncryptCheckBox)
Me.SummaryGroupBox.Controls.Add(Me.HidePartitionCheckBox)
Me.SummaryGroupBox.Controls.Add(Me.ReadOnlyCheckBox)
Me.SummaryGroupBox.Location = New System.Drawing.Point(20, 31)
Me.SummaryGroupBox.Name = "GroupBox22"
Me.SummaryGroupBox.Size = New System.Drawing.Size(641, 154)
Me.SummaryGroupBox.TabIndex = 0
Me.SummaryGroupBox.TabStop = False
Me.SummaryGroupBox.Text = "Bevor ein Skript eine System Aktion durchführt soll man:"
'
'CategoryComboBox
'
CheckBoxProperties3.ForeColor = System.Drawing.SystemColors.ControlText
Me.CategoryComboBox.CheckBoxProperties = CheckBoxProperties3
Me.CategoryComboBox.DisplayMemberSingleItem = ""
Me.CategoryComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.CategoryComboBox.Enabled = False
Me.CategoryComboBox.FormattingEnabled = True
Me.CategoryComboBox.Location = New System.Drawing.Point(189, 113)
Me.CategoryComboBox.Name = "CheckBoxComboBox3"
Me.CategoryComboBox.Size = New System.Drawing.Size(408, 25)
Me.CategoryComboBox.TabIndex = 5
'
'FileSystemComboBox
'
CheckBoxProperties1.ForeColor = System.Drawing.SystemColors.ControlText
Me.FileSystemComboBox.CheckBoxProperties = CheckBoxProperties1
Me.FileSystemComboBox.DisplayMemberSingleItem = ""
Me.FileSystemComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.FileSystemComboBox.Enabled = False
Me.FileSystemComboBox.FormattingEnabled = True
Me.FileSystemComboBox.Location = New System.Drawing.Point(189, 74)
Me.FileSystemComboBox.Name = "CheckBoxComboBox2"
Me.FileSystemComboBox.Size = New System.Drawing.Size(408, 25)
Me.FileSystemComboBox.TabIndex = 3
'
'AccessModeComboBox
'
CheckBoxProperties2.ForeColor = System.Drawing.SystemColors.ControlText
Me.AccessModeComboBox.CheckBoxProperties = CheckBoxProperties2
Me.AccessModeComboBox.DisplayMemberSingleItem = ""
Me.AccessModeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.AccessModeComboBox.Enabled = False
Me.AccessModeComboBox.FormattingEnabled = True
Me.AccessModeComboBox.Location = New System.Drawing.Point(189, 35)
Me.AccessModeComboBox.Name = "CheckBoxComboBox1"
Me.AccessModeComboBox.Size = New System.Drawing.Size(408, 25)
Me.AccessModeComboBox.TabIndex = 1
'
'FourthStepPictureBox
'
Me.FourthStepPictureBox.BackColor = System.Drawing.Color.Transparent
Me.FourthStepPictureBox.Image = CType(resources.GetObject("PictureBox43.Image"), System.Drawing.Image)
Me.FourthStepPictureBox.Location = New System.Drawing.Point(97, 386)
Me.FourthStepPictureBox.Name = "PictureBox43"
Me.FourthStepPictureBox.Size = New System.Drawing.Size(24, 24)
Me.FourthStepPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.FourthStepPictureBox.TabIndex = 72
Me.FourthStepPictureBox.TabStop = False
'
'RemovableCheckBox
'
Me.RemovableCheckBox.AutoSize = True
Me.RemovableCheckBox.BackColor = System.Drawing.Color.Transparent
Me.RemovableCheckBox.Location = New System.Drawing.Point(10, 388)
Me.RemovableCheckBox.Name = "CheckBox4"
Me.RemovableCheckBox.Size = New System.Drawing.Size(79, 21)
Me.RemovableCheckBox.TabIndex = 1
Me.RemovableCheckBox.Text = "Einstellg."
Me.RemovableCheckBox.UseVisualStyleBackColor = False
'
'ActionButtonTen
'
Me.ActionButtonTen.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.ActionButtonTen.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.ActionButtonTen.Location = New System.Drawing.Point(517, 385)
Me.ActionButtonTen.Name = "ButtonX8"
Me.ActionButtonTen.Size = New System.Drawing.Size(86, 29)
Me.ActionButtonTen.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.ActionButtonTen.TabIndex = 3
Me.ActionButtonTen.Text = "Refresh"
'
'ActionButtonEleven
'
Me.ActionButtonEleven.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.ActionButtonEleven.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.ActionButtonEleven.Location = New System.Drawing.Point(609, 385)
Me.ActionButtonEleven.Name = "ButtonX9"
Me.ActionButtonEleven.Size = New System.Drawing.Size(86, 29)
Me.ActionButtonEleven.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.ActionButtonEleven.TabIndex = 4
Me.ActionButtonEleven.Text = "Datenbank"
'
'WarningPictureBox
'
Me.WarningPictureBox.BackColor = System.Drawing.Color.Transparent
Me.WarningPictureBox.Image = CType(resources.GetObject("PictureBox39.Image"), System.Drawing.Image)
Me.WarningPictureBox.Location = New System.Drawing.Point(483, 387)
Me.WarningPictureBox.Name = "PictureBox39"
Me.WarningPictureBox.Size = New System.Drawing.Size(24, 24)
Me.WarningPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.WarningPictureBox.TabIndex = 70
Me.WarningPictureBox.TabStop = False
'
'HelpLinkLabel
'
Me.HelpLinkLabel.AutoSize = True
Me.HelpLinkLabel.BackColor = System.Drawing.Color.Transparent
Me.HelpLinkLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
Me.HelpLinkLabel.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
Me.HelpLinkLabel.Location = New System.Drawing.Point(125, 389)
Me.HelpLinkLabel.Name = "LinkLabel1"
Me.HelpLinkLabel.Size = New System.Drawing.Size(62, 17)
Me.HelpLinkLabel.TabIndex = 2
Me.HelpLinkLabel.TabStop = True
Me.HelpLinkLabel.Text = "Sprachen"
Me.HelpLinkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
'
'ImmunityDriveListView
'
Me.ImmunityDriveListView.CheckBoxes = True
Me.ImmunityDriveListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ItemNameHeader, Me.ItemSizeHeader, Me.ItemPathHeader, Me.ItemStatusHeader, Me.ItemTimeHeader})
Me.ImmunityDriveListView.Dock = System.Windows.Forms.DockStyle.Top
Me.ImmunityDriveListView.FullRowSelect = True
Me.ImmunityDriveListView.Location = New System.Drawing.Point(0, 0)
Me.ImmunityDriveListView.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
Me.ImmunityDriveListView.Name = "ListView7"
Me.ImmunityDriveListView.Size = New System.Drawing.Size(704, 379)
Me.ImmunityDriveListView.SmallImageList = Me.StatusImageList
Me.ImmunityDriveListView.TabIndex = 0
Me.ImmunityDriveListView.UseCompatibleStateImageBehavior = False
Me.ImmunityDriveListView.View = System.Windows.Forms.View.Details
'
'ItemNameHeader
'
Me.ItemNameHeader.Tag = "Kategorie"
Me.ItemNameHeader.Text = StringTable.GetString(70077)
Me.ItemNameHeader.Width = 90
'
'ItemSizeHeader
'
Me.ItemSizeHeader.Tag = "Beschreibung"
Me.ItemSizeHeader.Text = StringTable.GetString(85925)
Me.ItemSizeHeader.Width = 180
'
'ItemPathHeader
'
Me.ItemPathHeader.Tag = "Datum"
Me.ItemPathHeader.Text = StringTable.GetString(85975)
Me.ItemPathHeader.Width = 150
'
'ItemStatusHeader
'
Me.ItemStatusHeader.Tag = "Dateiname"
Me.ItemStatusHeader.Text = StringTable.GetString(86021)
Me.ItemStatusHeader.Width = 110
'
'ItemTimeHeader
'
Me.ItemTimeHeader.Tag = "Pfad"
Me.ItemTimeHeader.Text = StringTable.GetString(86065)
Me.ItemTimeHeader.Width = 120
'
'StatusImageList
'
Me.StatusImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
Me.StatusImageList.ImageSize = New System.Drawing.Size(16, 16)
Me.StatusImageList.TransparentColor = System.Drawing.Color.Transparent
'
'ImageOpenDialog
'
Me.ImageOpenDialog.Title = StringTable.GetString(86082)
'
'NextButton
'
Me.NextButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.NextButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.NextButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.NextButton.Location = New System.Drawing.Point(609, 466)
Me.NextButton.Name = "ButtonX32"
Me.NextButton.Size = New System.Drawing.Size(86, 29)
Me.NextButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.NextButton.TabIndex = 98
Me.NextButton.Text = StringTable.GetString(2407)
'
'MainTabControl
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
Me.MainTabControl.Controls.Add(Me.RemovableDrivePanel)
Me.MainTabControl.Controls.Add(Me.DiskImmunityPanel)
Me.MainTabControl.Controls.Add(Me.DisablePanel)
Me.MainTabControl.Controls.Add(Me.HideDrivePanel)
Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Top
Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
Me.MainTabControl.Name = "SuperTabControl1"
Me.MainTabControl.ReorderTabsEnabled = True
Me.MainTabControl.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Bold)
Me.MainTabControl.SelectedTabIndex = 0
Me.MainTabControl.Size = New System.Drawing.Size(704, 460)
Me.MainTabControl.TabFont = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
Me.MainTabControl.TabHorizontalSpacing = 8
Me.MainTabControl.TabIndex = 1
Me.MainTabControl.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.HideDriveTab, Me.RemovableDriveTab, Me.DisableTab, Me.DiskImmunityTab})
Me.MainTabControl.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
'
'RemovableDrivePanel
'
Me.RemovableDrivePanel.Controls.Add(Me.HelpPictureBox)
Me.RemovableDrivePanel.Controls.Add(Me.OptionsGroupBox)
Me.RemovableDrivePanel.Controls.Add(Me.ThirdStepPictureBox)
Me.RemovableDrivePanel.Controls.Add(Me.OptionsGroupBox2)
Me.RemovableDrivePanel.Dock = System.Windows.Forms.DockStyle.Fill
Me.RemovableDrivePanel.Location = New System.Drawing.Point(0, 29)
Me.RemovableDrivePanel.Name = "SuperTabControlPanel1"
Me.RemovableDrivePanel.Size = New System.Drawing.Size(704, 431)
Me.RemovableDrivePanel.TabIndex = 0
Me.RemovableDrivePanel.TabItem = Me.HideDriveTab
'
'HelpPictureBox
'
Me.HelpPictureBox.BackColor = System.Drawing.Color.Transparent
Me.HelpPictureBox.Image = CType(resources.GetObject("PictureBox28.Image"), System.Drawing.Image)
Me.HelpPictureBox.Location = New System.Drawing.Point(659, 215)
Me.HelpPictureBox.Name = "PictureBox28"
Me.HelpPictureBox.Size = New System.Drawing.Size(24, 24)
Me.HelpPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.HelpPictureBox.TabIndex = 119
Me.HelpPictureBox.TabStop = False
'
'OptionsGroupBox
'
Me.OptionsGroupBox.BackColor = System.Drawing.Color.Transparent
Me.OptionsGroupBox.Controls.Add(Me.ActionButtonTwelve)
Me.OptionsGroupBox.Controls.Add(Me.ActionButtonThirteen)
Me.OptionsGroupBox.Controls.Add(Me.DriveListView2)
Me.OptionsGroupBox.Location = New System.Drawing.Point(12, 219)
Me.OptionsGroupBox.Name = "GroupBox16"
Me.OptionsGroupBox.Size = New System.Drawing.Size(681, 191)
Me.OptionsGroupBox.TabIndex = 118
Me.OptionsGroupBox.TabStop = False
Me.OptionsGroupBox.Text = "Autostart"
'
'ActionButtonTwelve
'
Me.ActionButtonTwelve.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.ActionButtonTwelve.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.ActionButtonTwelve.Location = New System.Drawing.Point(493, 155)
Me.ActionButtonTwelve.Name = "ButtonX17"
Me.ActionButtonTwelve.Size = New System.Drawing.Size(84, 29)
Me.ActionButtonTwelve.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.ActionButtonTwelve.TabIndex = 12
Me.ActionButtonTwelve.Text = StringTable.GetString(86407)
'
'ActionButtonThirteen
'
Me.ActionButtonThirteen.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
Me.ActionButtonThirteen.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
Me.ActionButtonThirteen.Location = New System.Drawing.Point(584, 155)
Me.ActionButtonThirteen.Name = "ButtonX19"
Me.ActionButtonThirteen.Size = New System.Drawing.Size(84, 29)
Me.ActionButtonThirteen.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
Me.ActionButtonThirteen.TabIndex = 11
Me.ActionButtonThirteen.Text = StringTable.GetString(3727)
'
'DriveListView2
'
Me.DriveListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DriveColumnHeader, Me.SizeColumnHeader, Me.TypeColumnHeader, Me.StatusColumnHeader})
Me.DriveListView2.FullRowSelect = True
Me.DriveListView2.Location = New System.Drawing.Point(12, 26)
Me.DriveListView2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
Me.DriveListView2.MultiSelect = False
Me.DriveListView2.Name = "ListView5"
Me.DriveListView2.Size = New System.Drawing.Size(657, 122)
Me.DriveListView2.TabIndex = 2
Me.DriveListView2.UseCompatibleStateImageBehavior = False
Me.DriveListView2.View = System.Windows.Forms.View.Details
'
'DriveColumnHeader
'
Me.DriveColumnHeader.Text = StringTable.GetString(86526)
Me.DriveColumnHeader.Width = 250
'
'SizeColumnHeader
'
Me.SizeColumnHeader.Text = StringTable.GetString(86547)
Me.SizeColumnHeader.Width = 100
'
'TypeColumnHeader
'
Me.TypeColumnHeader.Text = StringTable.GetString(4855)
Me.TypeColumnHeader.Width = 180
'
'StatusColumnHeader
'
Me.StatusColumnHeader.Text = StringTable.GetString(86570)
Me.StatusColumnHeader.Width = 70
'
'HideDriveTab
'
Me.HideDriveTab.AttachedControl = Me.RemovableDrivePanel
Me.HideDriveTab.GlobalItem = False
Me.HideDriveTab.Name = "SuperTabItem1"
Me.HideDriveTab.Text = StringTable.GetString(86606)
'
'DiskImmunityPanel
'
Me.DiskImmunityPanel.Controls.Add(Me.ActionButtonTen)
Me.DiskImmunityPanel.Controls.Add(Me.ImmunityDriveListView)
Me.DiskImmunityPanel.Controls.Add(Me.ActionButtonEleven)
Me.DiskImmunityPanel.Controls.Add(Me.HelpLinkLabel)
Me.DiskImmunityPanel.Controls.Add(Me.FourthStepPictureBox)
Me.DiskImmunityPanel.Controls.Add(Me.WarningPictureBox)
Me.DiskImmunityPanel.Controls.Add(Me.RemovableCheckBox)
Me.DiskImmunityPanel.Dock = System.Windows.Forms.DockStyle.Fill
Me.DiskImmunityPanel.Location = New System.Drawing.Point(0, 0)
Me.DiskImmunityPanel.Name = "SuperTabControlPanel2"
Me.DiskImmunityPanel.Size = New System.Drawing.Size(704, 460)
Me.DiskImmunityPanel.TabIndex = 0
Me.DiskImmunityPanel.TabItem = Me.DiskImmunityTab
'
'DiskImmunityTab
'
Me.DiskImmunityTab.AttachedControl = Me.DiskImmunityPanel
Me.DiskImmunityTab.GlobalItem = False
Me.DiskImmunityTab.Name = "SuperTabItem2"
Me.DiskImmunityTab.Text = StringTable.GetString(86693)
'
'DisablePanel
'
Me.DisablePanel.Controls.Add(Me.SecondStepPictureBox)
Me.DisablePanel.Controls.Add(Me.FirstStepPictureBox)
Me.DisablePanel.Controls.Add(Me.ResultGroupBox)
Me.DisablePanel.Controls.Add(Me.ProtectionGroupBox)
Me.DisablePanel.Dock = System.Windows.Forms.DockStyle.Fill
Me.DisablePanel.Location = New System.Drawing.Point(0, 0)
Me.DisablePanel.Name = StringTable.GetString(86720)
Me.DisablePanel.Size = New System.Drawing.Size(704, 460)
Me.DisablePanel.TabIndex = 0
Me.DisablePanel.TabItem = Me.DisableTab
'
'DisableTab
'
Me.DisableTab.AttachedControl = Me.DisablePanel
Me.DisableTab.GlobalItem = False
Me.DisableTab.Name = StringTable.GetString(86761)
Me.DisableTab.Text = StringTable.GetString(86800)
'
'HideDrivePanel
'
Me.HideDrivePanel.Controls.Add(Me.AutoMountCheckBox)
Me.HideDrivePanel.Controls.Add(Me.ActionButtonThree)
Me.HideDrivePanel.Controls.Add(Me.AdvancedGroupBox)
Me.HideDrivePanel.Controls.Add(Me.ActionButtonTwo)
Me.HideDrivePanel.Dock = System.Windows.Forms.DockStyle.Fill
Me.HideDrivePanel.Location = New System.Drawing.Point(0, 0)
Me.HideDrivePanel.Name = "SuperTabControlPanel4"
Me.HideDrivePanel.Size = New System.Drawing.Size(704, 460)
Me.HideDrivePanel.TabIndex = 0
Me.HideDrivePanel.TabItem = Me.RemovableDriveTab
'
'RemovableDriveTab
'
Me.RemovableDriveTab.AttachedControl = Me.HideDrivePanel
Me.RemovableDriveTab.GlobalItem = False
Me.RemovableDriveTab.Name = "SuperTabItem4"
Me.RemovableDriveTab.Text = StringTable.GetString(86863)
'
'frmSecurityDriveProgram
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
MyBase.CancelButton = Me.NextButton
Me.ClientSize = New System.Drawing.Size(704, 501)
Me.Controls.Add(Me.MainTabControl)
Me.Controls.Add(Me.NextButton)
Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmSecurityDriveProgram"
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "NAME SICHERHEITSPROGRAMM"
CType(Me.FirstStepPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.SecondStepPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
Me.ProtectionGroupBox.ResumeLayout(False)
Me.ResultGroupBox.ResumeLayout(False)
CType(Me.ThirdStepPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
Me.OptionsGroupBox2.ResumeLayout(False)
Me.AdvancedGroupBox.ResumeLayout(False)
Me.AdvancedGroupBox.PerformLayout()
Me.SummaryGroupBox.ResumeLayout(False)
Me.SummaryGroupBox.PerformLayout()
CType(Me.FourthStepPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.WarningPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
Me.MainTabControl.ResumeLayout(False)
Me.RemovableDrivePanel.ResumeLayout(False)
CType(Me.HelpPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
Me.OptionsGroupBox.ResumeLayout(False)
Me.DiskImmunityPanel.ResumeLayout(False)
Me.DiskImmunityPanel.PerformLayout()
Me.DisablePanel.ResumeLayout(False)
Me.HideDrivePanel.ResumeLayout(False)
Me.HideDrivePanel.PerformLayout()
Me.ResumeLayout(False)

End Sub
End Class
