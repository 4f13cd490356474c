Imports App

Partial Class frmSecuritySystem
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSecuritySystem))
        Dim CheckBoxProperties1 As PresentationControls.CheckBoxProperties = New PresentationControls.CheckBoxProperties
        Me.ComboBoxSetting1 = New System.Windows.Forms.ComboBox
        Me.GeneralOptionsGroup = New System.Windows.Forms.GroupBox
        Me.CheckBoxSetting2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting1 = New System.Windows.Forms.CheckBox
        Me.GroupBoxSetting2 = New System.Windows.Forms.GroupBox
        Me.CredentialTwoBox = New System.Windows.Forms.TextBox
        Me.CredentialOneBox = New System.Windows.Forms.TextBox
        Me.LabelCaption1 = New System.Windows.Forms.Label
        Me.LabelCaption2 = New System.Windows.Forms.Label
        Me.NumericLimit = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxSetting3 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting4 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting5 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting6 = New System.Windows.Forms.CheckBox
        Me.ComboBoxSetting2 = New System.Windows.Forms.ComboBox
        Me.PictureBoxIcon1 = New System.Windows.Forms.PictureBox
        Me.LinkLabelHelp1 = New System.Windows.Forms.LinkLabel
        Me.ComboBoxSetting3 = New System.Windows.Forms.ComboBox
        Me.PictureBoxIcon2 = New System.Windows.Forms.PictureBox
        Me.GroupBoxSetting3 = New System.Windows.Forms.GroupBox
        Me.ComboBoxSetting4 = New System.Windows.Forms.ComboBox
        Me.CheckBoxComboBoxList = New PresentationControls.CheckBoxComboBox
        Me.CheckBoxSetting7 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting8 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting9 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting10 = New System.Windows.Forms.CheckBox
        Me.GroupBoxSetting4 = New System.Windows.Forms.GroupBox
        Me.CheckBoxSetting11 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting12 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting13 = New System.Windows.Forms.CheckBox
        Me.LinkLabelHelp2 = New System.Windows.Forms.LinkLabel
        Me.CheckBoxSetting14 = New System.Windows.Forms.CheckBox
        Me.HelpPictureBox = New System.Windows.Forms.PictureBox
        Me.PictureBoxIcon3 = New System.Windows.Forms.PictureBox
        Me.CheckBoxSetting15 = New System.Windows.Forms.CheckBox
        Me.GroupBoxSetting5 = New System.Windows.Forms.GroupBox
        Me.ModeStrictRadioButton = New System.Windows.Forms.RadioButton
        Me.ModeLooseRadioButton = New System.Windows.Forms.RadioButton
        Me.ModeDefaultRadioButton = New System.Windows.Forms.RadioButton
        Me.LinkLabelHelp3 = New System.Windows.Forms.LinkLabel
        Me.GroupBoxSetting6 = New System.Windows.Forms.GroupBox
        Me.ActionButton05 = New DevComponents.DotNetBar.ButtonX
        Me.CheckBoxSetting16 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting17 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting18 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting19 = New System.Windows.Forms.CheckBox
        Me.GroupBoxSetting7 = New System.Windows.Forms.GroupBox
        Me.CheckBoxSetting20 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting21 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting22 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting23 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting24 = New System.Windows.Forms.CheckBox
        Me.GroupBoxSetting8 = New System.Windows.Forms.GroupBox
        Me.ComboBoxSetting5 = New System.Windows.Forms.ComboBox
        Me.CheckBoxSetting25 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting26 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting27 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting28 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting29 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting30 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting31 = New System.Windows.Forms.CheckBox
        Me.CheckBoxSetting32 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox01 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox02 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox03 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox04 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox05 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox06 = New System.Windows.Forms.CheckBox
        Me.PrimaryCheckBox = New System.Windows.Forms.CheckBox
        Me.StatusLabel01 = New System.Windows.Forms.Label
        Me.OptionGroup01 = New System.Windows.Forms.GroupBox
        Me.ExtendedFlagECheck = New System.Windows.Forms.CheckBox
        Me.ExtendedFlagGCheck = New System.Windows.Forms.CheckBox
        Me.ExtendedFlagFCheck = New System.Windows.Forms.CheckBox
        Me.OptionGroup02 = New System.Windows.Forms.GroupBox
        Me.StatusLabel02 = New System.Windows.Forms.Label
        Me.IntervalNumeric = New System.Windows.Forms.NumericUpDown
        Me.ExtendedFlagDCheck = New System.Windows.Forms.CheckBox
        Me.IntervalEnableCheck = New System.Windows.Forms.CheckBox
        Me.ExtendedFlagCCheck = New System.Windows.Forms.CheckBox
        Me.ExtendedFlagBCheck = New System.Windows.Forms.CheckBox
        Me.ExtendedFlagACheck = New System.Windows.Forms.CheckBox
        Me.IconPicture01 = New System.Windows.Forms.PictureBox
        Me.BalloonTipNotice = New DevComponents.DotNetBar.BalloonTip
        Me.OptionCheckBox15 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox16 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox17 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox18 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox19 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox20 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox21 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox22 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox23 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox24 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox25 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox26 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox27 = New System.Windows.Forms.CheckBox
        Me.ModeEnableCheck = New System.Windows.Forms.CheckBox
        Me.OptionSevenCheckBox = New System.Windows.Forms.CheckBox
        Me.LogonCheckBox = New System.Windows.Forms.CheckBox
        Me.EnableCheckBox = New System.Windows.Forms.CheckBox
        Me.IconPicture02 = New System.Windows.Forms.PictureBox
        Me.OptionGroup03 = New System.Windows.Forms.GroupBox
        Me.ActionButton04 = New DevComponents.DotNetBar.ButtonX
        Me.OptionCheckBox28 = New System.Windows.Forms.CheckBox
        Me.OptionCheckBox29 = New System.Windows.Forms.CheckBox
        Me.IconPicture03 = New System.Windows.Forms.PictureBox
        Me.IconPicture04 = New System.Windows.Forms.PictureBox
        Me.HelpLinkLabel01 = New System.Windows.Forms.LinkLabel
        Me.HelpLinkLabel02 = New System.Windows.Forms.LinkLabel
        Me.ActionButton01 = New DevComponents.DotNetBar.ButtonX
        Me.ActionButton02 = New DevComponents.DotNetBar.ButtonX
        Me.ActionButton03 = New DevComponents.DotNetBar.ButtonX
        Me.SettingsTabControl = New DevComponents.DotNetBar.SuperTabControl
        Me.ExtendedFlagsPanel = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.SettingsTabItem = New DevComponents.DotNetBar.SuperTabItem
        Me.SystemSecurityPanel = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.SystemSecurityTab = New DevComponents.DotNetBar.SuperTabItem
        Me.ThirdPanel = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.UacTab = New DevComponents.DotNetBar.SuperTabItem
        Me.UacPanel = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.ComponentTab = New DevComponents.DotNetBar.SuperTabItem
        Me.GeneralFlagsPanel = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.AdvancedPanel = New DevComponents.DotNetBar.ExpandablePanel
        Me.ModeCombo = New System.Windows.Forms.ComboBox
        Me.CustomTextEnabledCheckBox = New System.Windows.Forms.CheckBox
        Me.CustomTextGroupBox = New System.Windows.Forms.GroupBox
        Me.CustomTextOneTextBox = New System.Windows.Forms.TextBox
        Me.StatusLabel03 = New System.Windows.Forms.Label
        Me.ActionButton = New System.Windows.Forms.Button
        Me.CustomTextThreeTextBox = New System.Windows.Forms.TextBox
        Me.InputLabel = New System.Windows.Forms.Label
        Me.DetailTextBox = New System.Windows.Forms.TextBox
        Me.DetailLabel = New System.Windows.Forms.Label
        Me.ExpiryDaysNumeric = New System.Windows.Forms.NumericUpDown
        Me.ModeDependentGroup = New System.Windows.Forms.GroupBox
        Me.HelpLink = New System.Windows.Forms.LinkLabel
        Me.LogonSecurityTab = New DevComponents.DotNetBar.SuperTabItem
        Me.ComponentCheckBox = New System.Windows.Forms.CheckBox
        Me.GeneralOptionsGroup.SuspendLayout()
        Me.GroupBoxSetting2.SuspendLayout()
        CType(Me.NumericLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIcon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIcon2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSetting3.SuspendLayout()
        Me.GroupBoxSetting4.SuspendLayout()
        CType(Me.HelpPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIcon3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSetting5.SuspendLayout()
        Me.GroupBoxSetting6.SuspendLayout()
        Me.GroupBoxSetting7.SuspendLayout()
        Me.GroupBoxSetting8.SuspendLayout()
        Me.OptionGroup01.SuspendLayout()
        Me.OptionGroup02.SuspendLayout()
        CType(Me.IntervalNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconPicture01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconPicture02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionGroup03.SuspendLayout()
        CType(Me.IconPicture03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconPicture04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTabControl.SuspendLayout()
        Me.ExtendedFlagsPanel.SuspendLayout()
        Me.SystemSecurityPanel.SuspendLayout()
        Me.ThirdPanel.SuspendLayout()
        Me.UacPanel.SuspendLayout()
        Me.GeneralFlagsPanel.SuspendLayout()
        Me.AdvancedPanel.SuspendLayout()
        Me.CustomTextGroupBox.SuspendLayout()
        CType(Me.ExpiryDaysNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ModeDependentGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBoxSetting1
        '
        Me.ComboBoxSetting1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSetting1.Enabled = False
        Me.ComboBoxSetting1.FormattingEnabled = True
        Me.ComboBoxSetting1.Location = New System.Drawing.Point(513, 23)
        Me.ComboBoxSetting1.Name = StringTable.GetString(108101)
        Me.ComboBoxSetting1.Size = New System.Drawing.Size(100, 25)
        Me.ComboBoxSetting1.TabIndex = 3
        '
        'GeneralOptionsGroup
        '
        Me.GeneralOptionsGroup.BackColor = System.Drawing.Color.Transparent
        Me.GeneralOptionsGroup.Controls.Add(Me.CheckBoxSetting2)
        Me.GeneralOptionsGroup.Controls.Add(Me.CheckBoxSetting1)
        Me.GeneralOptionsGroup.Controls.Add(Me.GroupBoxSetting2)
        Me.GeneralOptionsGroup.Controls.Add(Me.NumericLimit)
        Me.GeneralOptionsGroup.Controls.Add(Me.CheckBoxSetting3)
        Me.GeneralOptionsGroup.Controls.Add(Me.CheckBoxSetting4)
        Me.GeneralOptionsGroup.Controls.Add(Me.CheckBoxSetting5)
        Me.GeneralOptionsGroup.Controls.Add(Me.CheckBoxSetting6)
        Me.GeneralOptionsGroup.Location = New System.Drawing.Point(12, 6)
        Me.GeneralOptionsGroup.Name = StringTable.GetString(108134)
        Me.GeneralOptionsGroup.Size = New System.Drawing.Size(681, 182)
        Me.GeneralOptionsGroup.TabIndex = 1
        Me.GeneralOptionsGroup.TabStop = False
        Me.GeneralOptionsGroup.Text = StringTable.GetString(108165)
        '
        'CheckBoxSetting2
        '
        Me.CheckBoxSetting2.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting2, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting2, resources.GetString(StringTable.GetString(108196)))
        Me.CheckBoxSetting2.Location = New System.Drawing.Point(26, 24)
        Me.CheckBoxSetting2.Name = StringTable.GetString(108265)
        Me.CheckBoxSetting2.Size = New System.Drawing.Size(253, 21)
        Me.CheckBoxSetting2.TabIndex = 2
        Me.CheckBoxSetting2.Text = StringTable.GetString(108310)
        Me.CheckBoxSetting2.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting1
        '
        Me.CheckBoxSetting1.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting1, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting1, resources.GetString(StringTable.GetString(108387)))
        Me.CheckBoxSetting1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBoxSetting1.Location = New System.Drawing.Point(19, 154)
        Me.CheckBoxSetting1.Name = StringTable.GetString(108476)
        Me.CheckBoxSetting1.Size = New System.Drawing.Size(250, 21)
        Me.CheckBoxSetting1.TabIndex = 0
        Me.CheckBoxSetting1.Text = StringTable.GetString(108541)
        Me.CheckBoxSetting1.UseVisualStyleBackColor = True
        '
        'GroupBoxSetting2
        '
        Me.GroupBoxSetting2.Controls.Add(Me.CredentialTwoBox)
        Me.GroupBoxSetting2.Controls.Add(Me.CredentialOneBox)
        Me.GroupBoxSetting2.Controls.Add(Me.LabelCaption1)
        Me.GroupBoxSetting2.Controls.Add(Me.LabelCaption2)
        Me.GroupBoxSetting2.Location = New System.Drawing.Point(15, 25)
        Me.GroupBoxSetting2.Name = StringTable.GetString(3070)
        Me.GroupBoxSetting2.Size = New System.Drawing.Size(650, 63)
        Me.GroupBoxSetting2.TabIndex = 1
        Me.GroupBoxSetting2.TabStop = False
        '
        'CredentialTwoBox
        '
        Me.CredentialTwoBox.Enabled = False
        Me.CredentialTwoBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CredentialTwoBox.Location = New System.Drawing.Point(418, 29)
        Me.CredentialTwoBox.Name = StringTable.GetString(108616)
        Me.CredentialTwoBox.Size = New System.Drawing.Size(199, 24)
        Me.CredentialTwoBox.TabIndex = 3
        '
        'CredentialOneBox
        '
        Me.CredentialOneBox.Enabled = False
        Me.CredentialOneBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CredentialOneBox.Location = New System.Drawing.Point(51, 29)
        Me.CredentialOneBox.Name = StringTable.GetString(108653)
        Me.CredentialOneBox.Size = New System.Drawing.Size(205, 24)
        Me.CredentialOneBox.TabIndex = 1
        '
        'LabelCaption1
        '
        Me.LabelCaption1.AutoSize = True
        Me.LabelCaption1.Location = New System.Drawing.Point(348, 32)
        Me.LabelCaption1.Name = StringTable.GetString(108696)
        Me.LabelCaption1.Size = New System.Drawing.Size(67, 17)
        Me.LabelCaption1.TabIndex = 2
        Me.LabelCaption1.Text = StringTable.GetString(108717)
        '
        'LabelCaption2
        '
        Me.LabelCaption2.AutoSize = True
        Me.LabelCaption2.Location = New System.Drawing.Point(14, 32)
        Me.LabelCaption2.Name = StringTable.GetString(44357)
        Me.LabelCaption2.Size = New System.Drawing.Size(32, 17)
        Me.LabelCaption2.TabIndex = 0
        Me.LabelCaption2.Text = StringTable.GetString(108734)
        '
        'NumericLimit
        '
        Me.NumericLimit.Enabled = False
        Me.NumericLimit.Location = New System.Drawing.Point(225, 123)
        Me.NumericLimit.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericLimit.Name = StringTable.GetString(108745)
        Me.NumericLimit.Size = New System.Drawing.Size(48, 24)
        Me.NumericLimit.TabIndex = 6
        Me.NumericLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBoxSetting3
        '
        Me.CheckBoxSetting3.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting3, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting3, resources.GetString(StringTable.GetString(108798)))
        Me.CheckBoxSetting3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBoxSetting3.Location = New System.Drawing.Point(365, 94)
        Me.CheckBoxSetting3.Name = StringTable.GetString(108861)
        Me.CheckBoxSetting3.Size = New System.Drawing.Size(265, 21)
        Me.CheckBoxSetting3.TabIndex = 4
        Me.CheckBoxSetting3.Text = StringTable.GetString(108900)
        Me.CheckBoxSetting3.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting4
        '
        Me.CheckBoxSetting4.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting4, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting4, StringTable.GetString(108971))
        Me.CheckBoxSetting4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBoxSetting4.Location = New System.Drawing.Point(365, 125)
        Me.CheckBoxSetting4.Name = StringTable.GetString(109347)
        Me.CheckBoxSetting4.Size = New System.Drawing.Size(248, 21)
        Me.CheckBoxSetting4.TabIndex = 7
        Me.CheckBoxSetting4.Text = StringTable.GetString(109408)
        Me.CheckBoxSetting4.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting5
        '
        Me.CheckBoxSetting5.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting5, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting5, StringTable.GetString(109477))
        Me.CheckBoxSetting5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBoxSetting5.Location = New System.Drawing.Point(19, 93)
        Me.CheckBoxSetting5.Name = StringTable.GetString(109637)
        Me.CheckBoxSetting5.Size = New System.Drawing.Size(276, 21)
        Me.CheckBoxSetting5.TabIndex = 3
        Me.CheckBoxSetting5.Text = StringTable.GetString(109684)
        Me.CheckBoxSetting5.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting6
        '
        Me.CheckBoxSetting6.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting6, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting6, resources.GetString(StringTable.GetString(109767)))
        Me.CheckBoxSetting6.Location = New System.Drawing.Point(19, 124)
        Me.CheckBoxSetting6.Name = StringTable.GetString(109844)
        Me.CheckBoxSetting6.Size = New System.Drawing.Size(206, 21)
        Me.CheckBoxSetting6.TabIndex = 5
        Me.CheckBoxSetting6.Text = StringTable.GetString(109897)
        Me.CheckBoxSetting6.UseVisualStyleBackColor = True
        '
        'ComboBoxSetting2
        '
        Me.ComboBoxSetting2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSetting2.Enabled = False
        Me.ComboBoxSetting2.FormattingEnabled = True
        Me.ComboBoxSetting2.Location = New System.Drawing.Point(118, 23)
        Me.ComboBoxSetting2.Name = StringTable.GetString(109958)
        Me.ComboBoxSetting2.Size = New System.Drawing.Size(181, 25)
        Me.ComboBoxSetting2.TabIndex = 1
        '
        'PictureBoxIcon1
        '
        Me.PictureBoxIcon1.Image = CType(resources.GetObject(StringTable.GetString(72757)), System.Drawing.Image)
        Me.PictureBoxIcon1.Location = New System.Drawing.Point(365, 82)
        Me.PictureBoxIcon1.Name = StringTable.GetString(72792)
        Me.PictureBoxIcon1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxIcon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxIcon1.TabIndex = 212
        Me.PictureBoxIcon1.TabStop = False
        '
        'LinkLabelHelp1
        '
        Me.LinkLabelHelp1.AutoSize = True
        Me.LinkLabelHelp1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabelHelp1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabelHelp1.Location = New System.Drawing.Point(385, 80)
        Me.LinkLabelHelp1.Name = StringTable.GetString(109989)
        Me.LinkLabelHelp1.Size = New System.Drawing.Size(133, 17)
        Me.LinkLabelHelp1.TabIndex = 6
        Me.LinkLabelHelp1.TabStop = True
        Me.LinkLabelHelp1.Text = StringTable.GetString(110034)
        '
        'ComboBoxSetting3
        '
        Me.ComboBoxSetting3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSetting3.Enabled = False
        Me.ComboBoxSetting3.FormattingEnabled = True
        Me.ComboBoxSetting3.Location = New System.Drawing.Point(510, 21)
        Me.ComboBoxSetting3.Name = StringTable.GetString(110077)
        Me.ComboBoxSetting3.Size = New System.Drawing.Size(84, 25)
        Me.ComboBoxSetting3.TabIndex = 2
        '
        'PictureBoxIcon2
        '
        Me.PictureBoxIcon2.Image = CType(resources.GetObject(StringTable.GetString(18164)), System.Drawing.Image)
        Me.PictureBoxIcon2.Location = New System.Drawing.Point(17, 82)
        Me.PictureBoxIcon2.Name = StringTable.GetString(18199)
        Me.PictureBoxIcon2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxIcon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxIcon2.TabIndex = 208
        Me.PictureBoxIcon2.TabStop = False
        '
        'GroupBoxSetting3
        '
        Me.GroupBoxSetting3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSetting3.Controls.Add(Me.ComboBoxSetting2)
        Me.GroupBoxSetting3.Controls.Add(Me.ComboBoxSetting1)
        Me.GroupBoxSetting3.Controls.Add(Me.ComboBoxSetting4)
        Me.GroupBoxSetting3.Controls.Add(Me.CheckBoxComboBoxList)
        Me.GroupBoxSetting3.Controls.Add(Me.CheckBoxSetting7)
        Me.GroupBoxSetting3.Controls.Add(Me.CheckBoxSetting8)
        Me.GroupBoxSetting3.Controls.Add(Me.CheckBoxSetting9)
        Me.GroupBoxSetting3.Controls.Add(Me.CheckBoxSetting10)
        Me.GroupBoxSetting3.Location = New System.Drawing.Point(12, 194)
        Me.GroupBoxSetting3.Name = StringTable.GetString(110132)
        Me.GroupBoxSetting3.Size = New System.Drawing.Size(681, 83)
        Me.GroupBoxSetting3.TabIndex = 2
        Me.GroupBoxSetting3.TabStop = False
        Me.GroupBoxSetting3.Text = StringTable.GetString(110159)
        '
        'ComboBoxSetting4
        '
        Me.ComboBoxSetting4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSetting4.Enabled = False
        Me.ComboBoxSetting4.FormattingEnabled = True
        Me.ComboBoxSetting4.Location = New System.Drawing.Point(456, 53)
        Me.ComboBoxSetting4.Name = StringTable.GetString(110186)
        Me.ComboBoxSetting4.Size = New System.Drawing.Size(181, 25)
        Me.ComboBoxSetting4.TabIndex = 7
        '
        'CheckBoxComboBoxList
        '
        CheckBoxProperties1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxComboBoxList.CheckBoxProperties = CheckBoxProperties1
        Me.CheckBoxComboBoxList.DisplayMemberSingleItem = ""
        Me.CheckBoxComboBoxList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CheckBoxComboBoxList.Enabled = False
        Me.CheckBoxComboBoxList.FormattingEnabled = True
        Me.CheckBoxComboBoxList.Location = New System.Drawing.Point(118, 53)
        Me.CheckBoxComboBoxList.Name = StringTable.GetString(110239)
        Me.CheckBoxComboBoxList.Size = New System.Drawing.Size(181, 25)
        Me.CheckBoxComboBoxList.TabIndex = 5
        '
        'CheckBoxSetting7
        '
        Me.CheckBoxSetting7.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting7, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting7, StringTable.GetString(110264))
        Me.CheckBoxSetting7.Location = New System.Drawing.Point(19, 25)
        Me.CheckBoxSetting7.Name = StringTable.GetString(110500)
        Me.CheckBoxSetting7.Size = New System.Drawing.Size(101, 21)
        Me.CheckBoxSetting7.TabIndex = 0
        Me.CheckBoxSetting7.Text = StringTable.GetString(110531)
        Me.CheckBoxSetting7.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting8
        '
        Me.CheckBoxSetting8.AutoSize = True
        Me.CheckBoxSetting8.Location = New System.Drawing.Point(365, 25)
        Me.CheckBoxSetting8.Name = StringTable.GetString(110554)
        Me.CheckBoxSetting8.Size = New System.Drawing.Size(148, 21)
        Me.CheckBoxSetting8.TabIndex = 2
        Me.CheckBoxSetting8.Text = StringTable.GetString(110587)
        Me.CheckBoxSetting8.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting9
        '
        Me.CheckBoxSetting9.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting9, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting9, resources.GetString(StringTable.GetString(110632)))
        Me.CheckBoxSetting9.Location = New System.Drawing.Point(365, 55)
        Me.CheckBoxSetting9.Name = StringTable.GetString(110709)
        Me.CheckBoxSetting9.Size = New System.Drawing.Size(87, 21)
        Me.CheckBoxSetting9.TabIndex = 6
        Me.CheckBoxSetting9.Text = StringTable.GetString(110762)
        Me.CheckBoxSetting9.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting10
        '
        Me.CheckBoxSetting10.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting10, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting10, StringTable.GetString(110781))
        Me.CheckBoxSetting10.Location = New System.Drawing.Point(19, 55)
        Me.CheckBoxSetting10.Name = StringTable.GetString(111161)
        Me.CheckBoxSetting10.Size = New System.Drawing.Size(91, 21)
        Me.CheckBoxSetting10.TabIndex = 4
        Me.CheckBoxSetting10.Text = StringTable.GetString(111184)
        Me.CheckBoxSetting10.UseVisualStyleBackColor = True
        '
        'GroupBoxSetting4
        '
        Me.GroupBoxSetting4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSetting4.Controls.Add(Me.PictureBoxIcon1)
        Me.GroupBoxSetting4.Controls.Add(Me.LinkLabelHelp1)
        Me.GroupBoxSetting4.Controls.Add(Me.ComboBoxSetting3)
        Me.GroupBoxSetting4.Controls.Add(Me.CheckBoxSetting11)
        Me.GroupBoxSetting4.Controls.Add(Me.CheckBoxSetting12)
        Me.GroupBoxSetting4.Controls.Add(Me.PictureBoxIcon2)
        Me.GroupBoxSetting4.Controls.Add(Me.CheckBoxSetting13)
        Me.GroupBoxSetting4.Controls.Add(Me.LinkLabelHelp2)
        Me.GroupBoxSetting4.Controls.Add(Me.CheckBoxSetting14)
        Me.GroupBoxSetting4.Location = New System.Drawing.Point(12, 283)
        Me.GroupBoxSetting4.Name = StringTable.GetString(6443)
        Me.GroupBoxSetting4.Size = New System.Drawing.Size(681, 107)
        Me.GroupBoxSetting4.TabIndex = 3
        Me.GroupBoxSetting4.TabStop = False
        Me.GroupBoxSetting4.Text = StringTable.GetString(111205)
        '
        'CheckBoxSetting11
        '
        Me.CheckBoxSetting11.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting11, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting11, resources.GetString(StringTable.GetString(111240)))
        Me.CheckBoxSetting11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBoxSetting11.Location = New System.Drawing.Point(365, 52)
        Me.CheckBoxSetting11.Name = StringTable.GetString(111337)
        Me.CheckBoxSetting11.Size = New System.Drawing.Size(263, 21)
        Me.CheckBoxSetting11.TabIndex = 4
        Me.CheckBoxSetting11.Text = StringTable.GetString(111410)
        Me.CheckBoxSetting11.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting12
        '
        Me.CheckBoxSetting12.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting12, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting12, resources.GetString(StringTable.GetString(111485)))
        Me.CheckBoxSetting12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBoxSetting12.Location = New System.Drawing.Point(19, 24)
        Me.CheckBoxSetting12.Name = StringTable.GetString(111562)
        Me.CheckBoxSetting12.Size = New System.Drawing.Size(274, 21)
        Me.CheckBoxSetting12.TabIndex = 0
        Me.CheckBoxSetting12.Text = StringTable.GetString(111615)
        Me.CheckBoxSetting12.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting13
        '
        Me.CheckBoxSetting13.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting13, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting13, StringTable.GetString(111692))
        Me.CheckBoxSetting13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBoxSetting13.Location = New System.Drawing.Point(19, 52)
        Me.CheckBoxSetting13.Name = StringTable.GetString(112092)
        Me.CheckBoxSetting13.Size = New System.Drawing.Size(179, 21)
        Me.CheckBoxSetting13.TabIndex = 3
        Me.CheckBoxSetting13.Text = StringTable.GetString(112151)
        Me.CheckBoxSetting13.UseVisualStyleBackColor = True
        '
        'LinkLabelHelp2
        '
        Me.LinkLabelHelp2.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.LinkLabelHelp2, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.LinkLabelHelp2, resources.GetString(StringTable.GetString(112202)))
        Me.LinkLabelHelp2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabelHelp2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabelHelp2.Location = New System.Drawing.Point(36, 81)
        Me.LinkLabelHelp2.Name = StringTable.GetString(112243)
        Me.LinkLabelHelp2.Size = New System.Drawing.Size(234, 17)
        Me.LinkLabelHelp2.TabIndex = 5
        Me.LinkLabelHelp2.TabStop = True
        Me.LinkLabelHelp2.Text = StringTable.GetString(112260)
        '
        'CheckBoxSetting14
        '
        Me.CheckBoxSetting14.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting14, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting14, resources.GetString(StringTable.GetString(112335)))
        Me.CheckBoxSetting14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBoxSetting14.Location = New System.Drawing.Point(365, 24)
        Me.CheckBoxSetting14.Name = StringTable.GetString(112414)
        Me.CheckBoxSetting14.Size = New System.Drawing.Size(145, 21)
        Me.CheckBoxSetting14.TabIndex = 1
        Me.CheckBoxSetting14.Text = StringTable.GetString(112469)
        Me.CheckBoxSetting14.UseVisualStyleBackColor = True
        '
        'HelpPictureBox
        '
        Me.HelpPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.HelpPictureBox.Image = CType(resources.GetObject(StringTable.GetString(112508)), System.Drawing.Image)
        Me.HelpPictureBox.Location = New System.Drawing.Point(655, 6)
        Me.HelpPictureBox.Name = StringTable.GetString(112541)
        Me.HelpPictureBox.Size = New System.Drawing.Size(24, 24)
        Me.HelpPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HelpPictureBox.TabIndex = 108
        Me.HelpPictureBox.TabStop = False
        '
        'PictureBoxIcon3
        '
        Me.PictureBoxIcon3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxIcon3.Image = CType(resources.GetObject(StringTable.GetString(112562)), System.Drawing.Image)
        Me.PictureBoxIcon3.Location = New System.Drawing.Point(655, 215)
        Me.PictureBoxIcon3.Name = StringTable.GetString(112611)
        Me.PictureBoxIcon3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBoxIcon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxIcon3.TabIndex = 110
        Me.PictureBoxIcon3.TabStop = False
        '
        'CheckBoxSetting15
        '
        Me.CheckBoxSetting15.AutoSize = True
        Me.CheckBoxSetting15.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting15, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting15, resources.GetString(StringTable.GetString(112648)))
        Me.CheckBoxSetting15.Location = New System.Drawing.Point(23, 9)
        Me.CheckBoxSetting15.Name = StringTable.GetString(112699)
        Me.CheckBoxSetting15.Size = New System.Drawing.Size(209, 21)
        Me.CheckBoxSetting15.TabIndex = 3
        Me.CheckBoxSetting15.Text = StringTable.GetString(112726)
        Me.CheckBoxSetting15.UseVisualStyleBackColor = False
        '
        'GroupBoxSetting5
        '
        Me.GroupBoxSetting5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSetting5.Controls.Add(Me.ModeStrictRadioButton)
        Me.GroupBoxSetting5.Controls.Add(Me.ModeLooseRadioButton)
        Me.GroupBoxSetting5.Controls.Add(Me.ModeDefaultRadioButton)
        Me.GroupBoxSetting5.Location = New System.Drawing.Point(13, 219)
        Me.GroupBoxSetting5.Name = StringTable.GetString(112787)
        Me.GroupBoxSetting5.Size = New System.Drawing.Size(679, 159)
        Me.GroupBoxSetting5.TabIndex = 0
        Me.GroupBoxSetting5.TabStop = False
        Me.GroupBoxSetting5.Text = StringTable.GetString(112816)
        '
        'ModeStrictRadioButton
        '
        Me.ModeStrictRadioButton.Checked = True
        Me.ModeStrictRadioButton.Location = New System.Drawing.Point(64, 108)
        Me.ModeStrictRadioButton.Name = StringTable.GetString(112839)
        Me.ModeStrictRadioButton.Size = New System.Drawing.Size(572, 43)
        Me.ModeStrictRadioButton.TabIndex = 2
        Me.ModeStrictRadioButton.TabStop = True
        Me.ModeStrictRadioButton.Text = StringTable.GetString(112860)
        Me.ModeStrictRadioButton.UseVisualStyleBackColor = True
        '
        'ModeLooseRadioButton
        '
        Me.ModeLooseRadioButton.Location = New System.Drawing.Point(64, 59)
        Me.ModeLooseRadioButton.Name = StringTable.GetString(113084)
        Me.ModeLooseRadioButton.Size = New System.Drawing.Size(572, 41)
        Me.ModeLooseRadioButton.TabIndex = 1
        Me.ModeLooseRadioButton.Text = StringTable.GetString(113111)
        Me.ModeLooseRadioButton.UseVisualStyleBackColor = True
        '
        'ModeDefaultRadioButton
        '
        Me.ModeDefaultRadioButton.AutoSize = True
        Me.ModeDefaultRadioButton.Location = New System.Drawing.Point(64, 29)
        Me.ModeDefaultRadioButton.Name = StringTable.GetString(113335)
        Me.ModeDefaultRadioButton.Size = New System.Drawing.Size(206, 21)
        Me.ModeDefaultRadioButton.TabIndex = 0
        Me.ModeDefaultRadioButton.Text = StringTable.GetString(113360)
        Me.ModeDefaultRadioButton.UseVisualStyleBackColor = True
        '
        'LinkLabelHelp3
        '
        Me.LinkLabelHelp3.AutoSize = True
        Me.LinkLabelHelp3.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelHelp3.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabelHelp3.Location = New System.Drawing.Point(551, 389)
        Me.LinkLabelHelp3.Name = StringTable.GetString(113417)
        Me.LinkLabelHelp3.Size = New System.Drawing.Size(141, 17)
        Me.LinkLabelHelp3.TabIndex = 1
        Me.LinkLabelHelp3.TabStop = True
        Me.LinkLabelHelp3.Text = StringTable.GetString(5380)
        '
        'GroupBoxSetting6
        '
        Me.GroupBoxSetting6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSetting6.Controls.Add(Me.ActionButton05)
        Me.GroupBoxSetting6.Controls.Add(Me.CheckBoxSetting16)
        Me.GroupBoxSetting6.Controls.Add(Me.CheckBoxSetting17)
        Me.GroupBoxSetting6.Controls.Add(Me.CheckBoxSetting18)
        Me.GroupBoxSetting6.Controls.Add(Me.CheckBoxSetting19)
        Me.GroupBoxSetting6.Location = New System.Drawing.Point(13, 10)
        Me.GroupBoxSetting6.Name = StringTable.GetString(113456)
        Me.GroupBoxSetting6.Size = New System.Drawing.Size(679, 199)
        Me.GroupBoxSetting6.TabIndex = 2
        Me.GroupBoxSetting6.TabStop = False
        '
        'ActionButton05
        '
        Me.ActionButton05.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ActionButton05.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ActionButton05.Image = CType(resources.GetObject(StringTable.GetString(113469)), System.Drawing.Image)
        Me.ActionButton05.Location = New System.Drawing.Point(133, 157)
        Me.ActionButton05.Name = StringTable.GetString(113526)
        Me.ActionButton05.Size = New System.Drawing.Size(383, 31)
        Me.ActionButton05.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ActionButton05.TabIndex = 4
        Me.ActionButton05.Text = StringTable.GetString(113571)
        '
        'CheckBoxSetting16
        '
        Me.CheckBoxSetting16.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting16, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting16, resources.GetString(StringTable.GetString(113658)))
        Me.CheckBoxSetting16.Location = New System.Drawing.Point(62, 123)
        Me.CheckBoxSetting16.Name = StringTable.GetString(113751)
        Me.CheckBoxSetting16.Size = New System.Drawing.Size(374, 21)
        Me.CheckBoxSetting16.TabIndex = 3
        Me.CheckBoxSetting16.Text = StringTable.GetString(113820)
        Me.CheckBoxSetting16.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting17
        '
        Me.CheckBoxSetting17.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting17, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting17, resources.GetString(StringTable.GetString(113929)))
        Me.CheckBoxSetting17.Location = New System.Drawing.Point(62, 92)
        Me.CheckBoxSetting17.Name = StringTable.GetString(114012)
        Me.CheckBoxSetting17.Size = New System.Drawing.Size(248, 21)
        Me.CheckBoxSetting17.TabIndex = 2
        Me.CheckBoxSetting17.Text = StringTable.GetString(114071)
        Me.CheckBoxSetting17.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting18
        '
        Me.CheckBoxSetting18.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting18, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting18, StringTable.GetString(114144))
        Me.CheckBoxSetting18.Location = New System.Drawing.Point(62, 61)
        Me.CheckBoxSetting18.Name = StringTable.GetString(114314)
        Me.CheckBoxSetting18.Size = New System.Drawing.Size(351, 21)
        Me.CheckBoxSetting18.TabIndex = 1
        Me.CheckBoxSetting18.Text = StringTable.GetString(114383)
        Me.CheckBoxSetting18.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting19
        '
        Me.CheckBoxSetting19.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting19, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting19, StringTable.GetString(114498))
        Me.CheckBoxSetting19.Location = New System.Drawing.Point(62, 30)
        Me.CheckBoxSetting19.Name = StringTable.GetString(114640)
        Me.CheckBoxSetting19.Size = New System.Drawing.Size(253, 21)
        Me.CheckBoxSetting19.TabIndex = 0
        Me.CheckBoxSetting19.Text = StringTable.GetString(114689)
        Me.CheckBoxSetting19.UseVisualStyleBackColor = True
        '
        'GroupBoxSetting7
        '
        Me.GroupBoxSetting7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSetting7.Controls.Add(Me.CheckBoxSetting20)
        Me.GroupBoxSetting7.Controls.Add(Me.CheckBoxSetting21)
        Me.GroupBoxSetting7.Controls.Add(Me.CheckBoxSetting22)
        Me.GroupBoxSetting7.Controls.Add(Me.CheckBoxSetting23)
        Me.GroupBoxSetting7.Controls.Add(Me.CheckBoxSetting24)
        Me.GroupBoxSetting7.Location = New System.Drawing.Point(11, 289)
        Me.GroupBoxSetting7.Name = StringTable.GetString(114764)
        Me.GroupBoxSetting7.Size = New System.Drawing.Size(682, 115)
        Me.GroupBoxSetting7.TabIndex = 1
        Me.GroupBoxSetting7.TabStop = False
        Me.GroupBoxSetting7.Text = StringTable.GetString(114795)
        '
        'CheckBoxSetting20
        '
        Me.CheckBoxSetting20.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting20, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting20, StringTable.GetString(114842))
        Me.CheckBoxSetting20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSetting20.Location = New System.Drawing.Point(19, 86)
        Me.CheckBoxSetting20.Name = StringTable.GetString(115012)
        Me.CheckBoxSetting20.Size = New System.Drawing.Size(206, 21)
        Me.CheckBoxSetting20.TabIndex = 4
        Me.CheckBoxSetting20.Text = StringTable.GetString(115051)
        Me.CheckBoxSetting20.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting21
        '
        Me.CheckBoxSetting21.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting21, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting21, StringTable.GetString(115110))
        Me.CheckBoxSetting21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSetting21.Location = New System.Drawing.Point(373, 56)
        Me.CheckBoxSetting21.Name = StringTable.GetString(115278)
        Me.CheckBoxSetting21.Size = New System.Drawing.Size(211, 21)
        Me.CheckBoxSetting21.TabIndex = 3
        Me.CheckBoxSetting21.Text = StringTable.GetString(115327)
        Me.CheckBoxSetting21.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting22
        '
        Me.CheckBoxSetting22.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting22, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting22, StringTable.GetString(115384))
        Me.CheckBoxSetting22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSetting22.Location = New System.Drawing.Point(19, 26)
        Me.CheckBoxSetting22.Name = StringTable.GetString(115558)
        Me.CheckBoxSetting22.Size = New System.Drawing.Size(176, 21)
        Me.CheckBoxSetting22.TabIndex = 0
        Me.CheckBoxSetting22.Text = StringTable.GetString(115587)
        Me.CheckBoxSetting22.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting23
        '
        Me.CheckBoxSetting23.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting23, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting23, resources.GetString(StringTable.GetString(115634)))
        Me.CheckBoxSetting23.Location = New System.Drawing.Point(373, 26)
        Me.CheckBoxSetting23.Name = StringTable.GetString(115703)
        Me.CheckBoxSetting23.Size = New System.Drawing.Size(252, 21)
        Me.CheckBoxSetting23.TabIndex = 1
        Me.CheckBoxSetting23.Text = StringTable.GetString(115748)
        Me.CheckBoxSetting23.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting24
        '
        Me.CheckBoxSetting24.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting24, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting24, StringTable.GetString(115819))
        Me.CheckBoxSetting24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSetting24.Location = New System.Drawing.Point(19, 56)
        Me.CheckBoxSetting24.Name = StringTable.GetString(116015)
        Me.CheckBoxSetting24.Size = New System.Drawing.Size(263, 21)
        Me.CheckBoxSetting24.TabIndex = 2
        Me.CheckBoxSetting24.Text = StringTable.GetString(116062)
        Me.CheckBoxSetting24.UseVisualStyleBackColor = True
        '
        'GroupBoxSetting8
        '
        Me.GroupBoxSetting8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSetting8.Controls.Add(Me.ComponentCheckBox)
        Me.GroupBoxSetting8.Controls.Add(Me.ComboBoxSetting5)
        Me.GroupBoxSetting8.Controls.Add(Me.CheckBoxSetting25)
        Me.GroupBoxSetting8.Controls.Add(Me.CheckBoxSetting26)
        Me.GroupBoxSetting8.Controls.Add(Me.CheckBoxSetting27)
        Me.GroupBoxSetting8.Controls.Add(Me.CheckBoxSetting28)
        Me.GroupBoxSetting8.Controls.Add(Me.CheckBoxSetting29)
        Me.GroupBoxSetting8.Controls.Add(Me.CheckBoxSetting30)
        Me.GroupBoxSetting8.Controls.Add(Me.CheckBoxSetting31)
        Me.GroupBoxSetting8.Controls.Add(Me.CheckBoxSetting32)
        Me.GroupBoxSetting8.Controls.Add(Me.OptionCheckBox01)
        Me.GroupBoxSetting8.Controls.Add(Me.OptionCheckBox02)
        Me.GroupBoxSetting8.Controls.Add(Me.OptionCheckBox03)
        Me.GroupBoxSetting8.Controls.Add(Me.OptionCheckBox04)
        Me.GroupBoxSetting8.Controls.Add(Me.OptionCheckBox05)
        Me.GroupBoxSetting8.Controls.Add(Me.OptionCheckBox06)
        Me.GroupBoxSetting8.Controls.Add(Me.PrimaryCheckBox)
        Me.GroupBoxSetting8.Controls.Add(Me.StatusLabel01)
        Me.GroupBoxSetting8.Location = New System.Drawing.Point(11, 7)
        Me.GroupBoxSetting8.Name = StringTable.GetString(116137)
        Me.GroupBoxSetting8.Size = New System.Drawing.Size(682, 274)
        Me.GroupBoxSetting8.TabIndex = 0
        Me.GroupBoxSetting8.TabStop = False
        Me.GroupBoxSetting8.Text = StringTable.GetString(116148)
        '
        'ComboBoxSetting5
        '
        Me.ComboBoxSetting5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSetting5.Enabled = False
        Me.ComboBoxSetting5.FormattingEnabled = True
        Me.ComboBoxSetting5.Location = New System.Drawing.Point(76, 23)
        Me.ComboBoxSetting5.Name = StringTable.GetString(116179)
        Me.ComboBoxSetting5.Size = New System.Drawing.Size(194, 25)
        Me.ComboBoxSetting5.TabIndex = 1
        '
        'CheckBoxSetting25
        '
        Me.CheckBoxSetting25.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting25, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting25, StringTable.GetString(116216))
        Me.CheckBoxSetting25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSetting25.Location = New System.Drawing.Point(19, 57)
        Me.CheckBoxSetting25.Name = StringTable.GetString(116333)
        Me.CheckBoxSetting25.Size = New System.Drawing.Size(204, 21)
        Me.CheckBoxSetting25.TabIndex = 4
        Me.CheckBoxSetting25.Text = StringTable.GetString(116370)
        Me.CheckBoxSetting25.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting26
        '
        Me.CheckBoxSetting26.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting26, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting26, resources.GetString(StringTable.GetString(116433)))
        Me.CheckBoxSetting26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSetting26.Location = New System.Drawing.Point(19, 88)
        Me.CheckBoxSetting26.Name = StringTable.GetString(116506)
        Me.CheckBoxSetting26.Size = New System.Drawing.Size(236, 21)
        Me.CheckBoxSetting26.TabIndex = 6
        Me.CheckBoxSetting26.Text = StringTable.GetString(116555)
        Me.CheckBoxSetting26.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting27
        '
        Me.CheckBoxSetting27.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting27, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting27, StringTable.GetString(116624))
        Me.CheckBoxSetting27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSetting27.Location = New System.Drawing.Point(373, 27)
        Me.CheckBoxSetting27.Name = StringTable.GetString(116946)
        Me.CheckBoxSetting27.Size = New System.Drawing.Size(250, 21)
        Me.CheckBoxSetting27.TabIndex = 3
        Me.CheckBoxSetting27.Text = StringTable.GetString(116987)
        Me.CheckBoxSetting27.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting28
        '
        Me.CheckBoxSetting28.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting28, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting28, StringTable.GetString(117062))
        Me.CheckBoxSetting28.Location = New System.Drawing.Point(373, 183)
        Me.CheckBoxSetting28.Name = StringTable.GetString(117444)
        Me.CheckBoxSetting28.Size = New System.Drawing.Size(257, 21)
        Me.CheckBoxSetting28.TabIndex = 13
        Me.CheckBoxSetting28.Text = StringTable.GetString(117511)
        Me.CheckBoxSetting28.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting29
        '
        Me.CheckBoxSetting29.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting29, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting29, StringTable.GetString(117590))
        Me.CheckBoxSetting29.Location = New System.Drawing.Point(373, 59)
        Me.CheckBoxSetting29.Name = StringTable.GetString(117836)
        Me.CheckBoxSetting29.Size = New System.Drawing.Size(204, 21)
        Me.CheckBoxSetting29.TabIndex = 5
        Me.CheckBoxSetting29.Text = StringTable.GetString(117897)
        Me.CheckBoxSetting29.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting30
        '
        Me.CheckBoxSetting30.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting30, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting30, StringTable.GetString(117958))
        Me.CheckBoxSetting30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxSetting30.Location = New System.Drawing.Point(19, 119)
        Me.CheckBoxSetting30.Name = StringTable.GetString(118104)
        Me.CheckBoxSetting30.Size = New System.Drawing.Size(219, 21)
        Me.CheckBoxSetting30.TabIndex = 8
        Me.CheckBoxSetting30.Text = StringTable.GetString(118131)
        Me.CheckBoxSetting30.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting31
        '
        Me.CheckBoxSetting31.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting31, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting31, resources.GetString(StringTable.GetString(118196)))
        Me.CheckBoxSetting31.Location = New System.Drawing.Point(373, 214)
        Me.CheckBoxSetting31.Name = StringTable.GetString(118271)
        Me.CheckBoxSetting31.Size = New System.Drawing.Size(217, 21)
        Me.CheckBoxSetting31.TabIndex = 15
        Me.CheckBoxSetting31.Text = StringTable.GetString(118322)
        Me.CheckBoxSetting31.UseVisualStyleBackColor = True
        '
        'CheckBoxSetting32
        '
        Me.CheckBoxSetting32.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.CheckBoxSetting32, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.CheckBoxSetting32, resources.GetString(StringTable.GetString(118385)))
        Me.CheckBoxSetting32.Location = New System.Drawing.Point(19, 243)
        Me.CheckBoxSetting32.Name = StringTable.GetString(118458)
        Me.CheckBoxSetting32.Size = New System.Drawing.Size(203, 21)
        Me.CheckBoxSetting32.TabIndex = 16
        Me.CheckBoxSetting32.Text = StringTable.GetString(118507)
        Me.CheckBoxSetting32.UseVisualStyleBackColor = True
        '
        'OptionCheckBox01
        '
        Me.OptionCheckBox01.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox01, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox01, StringTable.GetString(118568))
        Me.OptionCheckBox01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionCheckBox01.Location = New System.Drawing.Point(19, 150)
        Me.OptionCheckBox01.Name = StringTable.GetString(118896)
        Me.OptionCheckBox01.Size = New System.Drawing.Size(256, 21)
        Me.OptionCheckBox01.TabIndex = 10
        Me.OptionCheckBox01.Text = StringTable.GetString(118955)
        Me.OptionCheckBox01.UseVisualStyleBackColor = True
        '
        'OptionCheckBox02
        '
        Me.OptionCheckBox02.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox02, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox02, resources.GetString(StringTable.GetString(119028)))
        Me.OptionCheckBox02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionCheckBox02.Location = New System.Drawing.Point(19, 212)
        Me.OptionCheckBox02.Name = StringTable.GetString(119085)
        Me.OptionCheckBox02.Size = New System.Drawing.Size(286, 21)
        Me.OptionCheckBox02.TabIndex = 14
        Me.OptionCheckBox02.Text = StringTable.GetString(119118)
        Me.OptionCheckBox02.UseVisualStyleBackColor = True
        '
        'OptionCheckBox03
        '
        Me.OptionCheckBox03.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox03, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox03, StringTable.GetString(119205))
        Me.OptionCheckBox03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionCheckBox03.Location = New System.Drawing.Point(19, 181)
        Me.OptionCheckBox03.Name = StringTable.GetString(119571)
        Me.OptionCheckBox03.Size = New System.Drawing.Size(230, 21)
        Me.OptionCheckBox03.TabIndex = 12
        Me.OptionCheckBox03.Text = StringTable.GetString(119614)
        Me.OptionCheckBox03.UseVisualStyleBackColor = True
        '
        'OptionCheckBox04
        '
        Me.OptionCheckBox04.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox04, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox04, StringTable.GetString(119681))
        Me.OptionCheckBox04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionCheckBox04.Location = New System.Drawing.Point(373, 121)
        Me.OptionCheckBox04.Name = StringTable.GetString(119871)
        Me.OptionCheckBox04.Size = New System.Drawing.Size(256, 21)
        Me.OptionCheckBox04.TabIndex = 9
        Me.OptionCheckBox04.Text = StringTable.GetString(119910)
        Me.OptionCheckBox04.UseVisualStyleBackColor = True
        '
        'OptionCheckBox05
        '
        Me.OptionCheckBox05.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox05, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox05, StringTable.GetString(119983))
        Me.OptionCheckBox05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionCheckBox05.Location = New System.Drawing.Point(373, 90)
        Me.OptionCheckBox05.Name = StringTable.GetString(120355)
        Me.OptionCheckBox05.Size = New System.Drawing.Size(188, 21)
        Me.OptionCheckBox05.TabIndex = 7
        Me.OptionCheckBox05.Text = StringTable.GetString(120380)
        Me.OptionCheckBox05.UseVisualStyleBackColor = True
        '
        'OptionCheckBox06
        '
        Me.OptionCheckBox06.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox06, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox06, resources.GetString(StringTable.GetString(120439)))
        Me.OptionCheckBox06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionCheckBox06.Location = New System.Drawing.Point(373, 152)
        Me.OptionCheckBox06.Name = StringTable.GetString(120516)
        Me.OptionCheckBox06.Size = New System.Drawing.Size(254, 21)
        Me.OptionCheckBox06.TabIndex = 11
        Me.OptionCheckBox06.Text = StringTable.GetString(120569)
        Me.OptionCheckBox06.UseVisualStyleBackColor = True
        '
        'PrimaryCheckBox
        '
        Me.PrimaryCheckBox.AutoSize = True
        Me.PrimaryCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrimaryCheckBox.Location = New System.Drawing.Point(19, 25)
        Me.PrimaryCheckBox.Name = StringTable.GetString(120646)
        Me.PrimaryCheckBox.Size = New System.Drawing.Size(56, 21)
        Me.PrimaryCheckBox.TabIndex = 0
        Me.PrimaryCheckBox.Text = StringTable.GetString(120685)
        Me.PrimaryCheckBox.UseVisualStyleBackColor = True
        '
        'StatusLabel01
        '
        Me.StatusLabel01.AutoSize = True
        Me.StatusLabel01.Location = New System.Drawing.Point(276, 27)
        Me.StatusLabel01.Name = StringTable.GetString(120694)
        Me.StatusLabel01.Size = New System.Drawing.Size(42, 17)
        Me.StatusLabel01.TabIndex = 2
        Me.StatusLabel01.Text = StringTable.GetString(120733)
        '
        'OptionGroup01
        '
        Me.OptionGroup01.BackColor = System.Drawing.Color.Transparent
        Me.OptionGroup01.Controls.Add(Me.ExtendedFlagECheck)
        Me.OptionGroup01.Controls.Add(Me.ExtendedFlagGCheck)
        Me.OptionGroup01.Controls.Add(Me.ExtendedFlagFCheck)
        Me.OptionGroup01.Location = New System.Drawing.Point(12, 210)
        Me.OptionGroup01.Name = StringTable.GetString(120746)
        Me.OptionGroup01.Size = New System.Drawing.Size(680, 90)
        Me.OptionGroup01.TabIndex = 1
        Me.OptionGroup01.TabStop = False
        Me.OptionGroup01.Text = StringTable.GetString(120775)
        '
        'ExtendedFlagECheck
        '
        Me.ExtendedFlagECheck.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.ExtendedFlagECheck, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.ExtendedFlagECheck, StringTable.GetString(120818))
        Me.ExtendedFlagECheck.Location = New System.Drawing.Point(31, 27)
        Me.ExtendedFlagECheck.Name = StringTable.GetString(121062)
        Me.ExtendedFlagECheck.Size = New System.Drawing.Size(267, 21)
        Me.ExtendedFlagECheck.TabIndex = 0
        Me.ExtendedFlagECheck.Text = StringTable.GetString(121101)
        Me.ExtendedFlagECheck.UseVisualStyleBackColor = True
        '
        'ExtendedFlagGCheck
        '
        Me.ExtendedFlagGCheck.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.ExtendedFlagGCheck, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.ExtendedFlagGCheck, StringTable.GetString(121184))
        Me.ExtendedFlagGCheck.Location = New System.Drawing.Point(31, 59)
        Me.ExtendedFlagGCheck.Name = StringTable.GetString(121418)
        Me.ExtendedFlagGCheck.Size = New System.Drawing.Size(233, 21)
        Me.ExtendedFlagGCheck.TabIndex = 2
        Me.ExtendedFlagGCheck.Text = StringTable.GetString(121435)
        Me.ExtendedFlagGCheck.UseVisualStyleBackColor = True
        '
        'ExtendedFlagFCheck
        '
        Me.ExtendedFlagFCheck.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.ExtendedFlagFCheck, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.ExtendedFlagFCheck, StringTable.GetString(121506))
        Me.ExtendedFlagFCheck.Location = New System.Drawing.Point(401, 27)
        Me.ExtendedFlagFCheck.Name = StringTable.GetString(121802)
        Me.ExtendedFlagFCheck.Size = New System.Drawing.Size(223, 21)
        Me.ExtendedFlagFCheck.TabIndex = 1
        Me.ExtendedFlagFCheck.Text = StringTable.GetString(121845)
        Me.ExtendedFlagFCheck.UseVisualStyleBackColor = True
        '
        'OptionGroup02
        '
        Me.OptionGroup02.BackColor = System.Drawing.Color.Transparent
        Me.OptionGroup02.Controls.Add(Me.StatusLabel02)
        Me.OptionGroup02.Controls.Add(Me.IntervalNumeric)
        Me.OptionGroup02.Controls.Add(Me.ExtendedFlagDCheck)
        Me.OptionGroup02.Controls.Add(Me.IntervalEnableCheck)
        Me.OptionGroup02.Controls.Add(Me.ExtendedFlagCCheck)
        Me.OptionGroup02.Controls.Add(Me.ExtendedFlagBCheck)
        Me.OptionGroup02.Controls.Add(Me.ExtendedFlagACheck)
        Me.OptionGroup02.Location = New System.Drawing.Point(12, 7)
        Me.OptionGroup02.Name = StringTable.GetString(121908)
        Me.OptionGroup02.Size = New System.Drawing.Size(680, 192)
        Me.OptionGroup02.TabIndex = 0
        Me.OptionGroup02.TabStop = False
        Me.OptionGroup02.Text = StringTable.GetString(121927)
        '
        'StatusLabel02
        '
        Me.StatusLabel02.AutoSize = True
        Me.StatusLabel02.Location = New System.Drawing.Point(369, 126)
        Me.StatusLabel02.Name = StringTable.GetString(121958)
        Me.StatusLabel02.Size = New System.Drawing.Size(53, 17)
        Me.StatusLabel02.TabIndex = 5
        Me.StatusLabel02.Text = StringTable.GetString(121979)
        '
        'IntervalNumeric
        '
        Me.IntervalNumeric.Enabled = False
        Me.IntervalNumeric.Location = New System.Drawing.Point(300, 123)
        Me.IntervalNumeric.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.IntervalNumeric.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.IntervalNumeric.Name = StringTable.GetString(121994)
        Me.IntervalNumeric.Size = New System.Drawing.Size(62, 24)
        Me.IntervalNumeric.TabIndex = 4
        Me.IntervalNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IntervalNumeric.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ExtendedFlagDCheck
        '
        Me.ExtendedFlagDCheck.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.ExtendedFlagDCheck, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.ExtendedFlagDCheck, StringTable.GetString(122043))
        Me.ExtendedFlagDCheck.Location = New System.Drawing.Point(34, 157)
        Me.ExtendedFlagDCheck.Name = StringTable.GetString(122166)
        Me.ExtendedFlagDCheck.Size = New System.Drawing.Size(331, 21)
        Me.ExtendedFlagDCheck.TabIndex = 6
        Me.ExtendedFlagDCheck.Text = StringTable.GetString(122209)
        Me.ExtendedFlagDCheck.UseVisualStyleBackColor = True
        '
        'IntervalEnableCheck
        '
        Me.IntervalEnableCheck.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.IntervalEnableCheck, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.IntervalEnableCheck, StringTable.GetString(122308))
        Me.IntervalEnableCheck.Location = New System.Drawing.Point(34, 125)
        Me.IntervalEnableCheck.Name = StringTable.GetString(122634)
        Me.IntervalEnableCheck.Size = New System.Drawing.Size(265, 21)
        Me.IntervalEnableCheck.TabIndex = 3
        Me.IntervalEnableCheck.Text = StringTable.GetString(122683)
        Me.IntervalEnableCheck.UseVisualStyleBackColor = True
        '
        'ExtendedFlagCCheck
        '
        Me.ExtendedFlagCCheck.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.ExtendedFlagCCheck, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.ExtendedFlagCCheck, resources.GetString(StringTable.GetString(122764)))
        Me.ExtendedFlagCCheck.Location = New System.Drawing.Point(34, 93)
        Me.ExtendedFlagCCheck.Name = StringTable.GetString(122853)
        Me.ExtendedFlagCCheck.Size = New System.Drawing.Size(249, 21)
        Me.ExtendedFlagCCheck.TabIndex = 2
        Me.ExtendedFlagCCheck.Text = StringTable.GetString(122918)
        Me.ExtendedFlagCCheck.UseVisualStyleBackColor = True
        '
        'ExtendedFlagBCheck
        '
        Me.ExtendedFlagBCheck.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.ExtendedFlagBCheck, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.ExtendedFlagBCheck, StringTable.GetString(122995))
        Me.ExtendedFlagBCheck.Location = New System.Drawing.Point(34, 61)
        Me.ExtendedFlagBCheck.Name = StringTable.GetString(123235)
        Me.ExtendedFlagBCheck.Size = New System.Drawing.Size(299, 21)
        Me.ExtendedFlagBCheck.TabIndex = 1
        Me.ExtendedFlagBCheck.Text = StringTable.GetString(123294)
        Me.ExtendedFlagBCheck.UseVisualStyleBackColor = True
        '
        'ExtendedFlagACheck
        '
        Me.ExtendedFlagACheck.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.ExtendedFlagACheck, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.ExtendedFlagACheck, StringTable.GetString(123383))
        Me.ExtendedFlagACheck.Location = New System.Drawing.Point(34, 29)
        Me.ExtendedFlagACheck.Name = StringTable.GetString(123561)
        Me.ExtendedFlagACheck.Size = New System.Drawing.Size(199, 21)
        Me.ExtendedFlagACheck.TabIndex = 0
        Me.ExtendedFlagACheck.Text = StringTable.GetString(123582)
        Me.ExtendedFlagACheck.UseVisualStyleBackColor = True
        '
        'IconPicture01
        '
        Me.IconPicture01.Image = CType(resources.GetObject(StringTable.GetString(37017)), System.Drawing.Image)
        Me.IconPicture01.Location = New System.Drawing.Point(8, 469)
        Me.IconPicture01.Name = StringTable.GetString(37052)
        Me.IconPicture01.Size = New System.Drawing.Size(24, 24)
        Me.IconPicture01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IconPicture01.TabIndex = 93
        Me.IconPicture01.TabStop = False
        '
        'OptionCheckBox15
        '
        Me.OptionCheckBox15.AutoSize = True
        Me.OptionCheckBox15.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox15, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox15, resources.GetString(StringTable.GetString(123639)))
        Me.OptionCheckBox15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionCheckBox15.Location = New System.Drawing.Point(19, 208)
        Me.OptionCheckBox15.Name = StringTable.GetString(123706)
        Me.OptionCheckBox15.Size = New System.Drawing.Size(138, 21)
        Me.OptionCheckBox15.TabIndex = 12
        Me.OptionCheckBox15.Text = StringTable.GetString(123749)
        Me.OptionCheckBox15.UseVisualStyleBackColor = False
        '
        'OptionCheckBox16
        '
        Me.OptionCheckBox16.AutoSize = True
        Me.OptionCheckBox16.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox16, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox16, StringTable.GetString(123790))
        Me.OptionCheckBox16.Location = New System.Drawing.Point(365, 176)
        Me.OptionCheckBox16.Name = StringTable.GetString(124164)
        Me.OptionCheckBox16.Size = New System.Drawing.Size(210, 21)
        Me.OptionCheckBox16.TabIndex = 11
        Me.OptionCheckBox16.Text = StringTable.GetString(124213)
        Me.OptionCheckBox16.UseVisualStyleBackColor = False
        '
        'OptionCheckBox17
        '
        Me.OptionCheckBox17.AutoSize = True
        Me.OptionCheckBox17.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox17, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox17, resources.GetString(StringTable.GetString(124272)))
        Me.OptionCheckBox17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionCheckBox17.Location = New System.Drawing.Point(19, 176)
        Me.OptionCheckBox17.Name = StringTable.GetString(124323)
        Me.OptionCheckBox17.Size = New System.Drawing.Size(221, 21)
        Me.OptionCheckBox17.TabIndex = 10
        Me.OptionCheckBox17.Text = StringTable.GetString(124350)
        Me.OptionCheckBox17.UseVisualStyleBackColor = False
        '
        'OptionCheckBox18
        '
        Me.OptionCheckBox18.AutoSize = True
        Me.OptionCheckBox18.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox18, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox18, StringTable.GetString(124413))
        Me.OptionCheckBox18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionCheckBox18.Location = New System.Drawing.Point(19, 48)
        Me.OptionCheckBox18.Name = StringTable.GetString(124675)
        Me.OptionCheckBox18.Size = New System.Drawing.Size(187, 21)
        Me.OptionCheckBox18.TabIndex = 2
        Me.OptionCheckBox18.Text = StringTable.GetString(124712)
        Me.OptionCheckBox18.UseVisualStyleBackColor = False
        '
        'OptionCheckBox19
        '
        Me.OptionCheckBox19.AutoSize = True
        Me.OptionCheckBox19.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox19, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox19, resources.GetString(StringTable.GetString(124761)))
        Me.OptionCheckBox19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionCheckBox19.Location = New System.Drawing.Point(19, 16)
        Me.OptionCheckBox19.Name = StringTable.GetString(124828)
        Me.OptionCheckBox19.Size = New System.Drawing.Size(185, 21)
        Me.OptionCheckBox19.TabIndex = 0
        Me.OptionCheckBox19.Text = StringTable.GetString(124871)
        Me.OptionCheckBox19.UseVisualStyleBackColor = False
        '
        'OptionCheckBox20
        '
        Me.OptionCheckBox20.AutoSize = True
        Me.OptionCheckBox20.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox20, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox20, StringTable.GetString(124920))
        Me.OptionCheckBox20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionCheckBox20.Location = New System.Drawing.Point(19, 112)
        Me.OptionCheckBox20.Name = StringTable.GetString(125052)
        Me.OptionCheckBox20.Size = New System.Drawing.Size(220, 21)
        Me.OptionCheckBox20.TabIndex = 6
        Me.OptionCheckBox20.Text = StringTable.GetString(125091)
        Me.OptionCheckBox20.UseVisualStyleBackColor = False
        '
        'OptionCheckBox21
        '
        Me.OptionCheckBox21.AutoSize = True
        Me.OptionCheckBox21.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox21, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox21, StringTable.GetString(125154))
        Me.OptionCheckBox21.Location = New System.Drawing.Point(365, 144)
        Me.OptionCheckBox21.Name = StringTable.GetString(125344)
        Me.OptionCheckBox21.Size = New System.Drawing.Size(178, 21)
        Me.OptionCheckBox21.TabIndex = 9
        Me.OptionCheckBox21.Text = StringTable.GetString(125385)
        Me.OptionCheckBox21.UseVisualStyleBackColor = False
        '
        'OptionCheckBox22
        '
        Me.OptionCheckBox22.AutoSize = True
        Me.OptionCheckBox22.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox22, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox22, StringTable.GetString(125434))
        Me.OptionCheckBox22.Location = New System.Drawing.Point(365, 112)
        Me.OptionCheckBox22.Name = StringTable.GetString(125586)
        Me.OptionCheckBox22.Size = New System.Drawing.Size(172, 21)
        Me.OptionCheckBox22.TabIndex = 7
        Me.OptionCheckBox22.Text = StringTable.GetString(125623)
        Me.OptionCheckBox22.UseVisualStyleBackColor = False
        '
        'OptionCheckBox23
        '
        Me.OptionCheckBox23.AutoSize = True
        Me.OptionCheckBox23.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox23, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox23, StringTable.GetString(125668))
        Me.OptionCheckBox23.Location = New System.Drawing.Point(365, 80)
        Me.OptionCheckBox23.Name = StringTable.GetString(126024)
        Me.OptionCheckBox23.Size = New System.Drawing.Size(157, 21)
        Me.OptionCheckBox23.TabIndex = 5
        Me.OptionCheckBox23.Text = StringTable.GetString(126059)
        Me.OptionCheckBox23.UseVisualStyleBackColor = False
        '
        'OptionCheckBox24
        '
        Me.OptionCheckBox24.AutoSize = True
        Me.OptionCheckBox24.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox24, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox24, StringTable.GetString(126100))
        Me.OptionCheckBox24.Location = New System.Drawing.Point(365, 48)
        Me.OptionCheckBox24.Name = StringTable.GetString(126322)
        Me.OptionCheckBox24.Size = New System.Drawing.Size(160, 21)
        Me.OptionCheckBox24.TabIndex = 3
        Me.OptionCheckBox24.Text = StringTable.GetString(126369)
        Me.OptionCheckBox24.UseVisualStyleBackColor = False
        '
        'OptionCheckBox25
        '
        Me.OptionCheckBox25.AutoSize = True
        Me.OptionCheckBox25.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox25, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox25, StringTable.GetString(126416))
        Me.OptionCheckBox25.Location = New System.Drawing.Point(365, 16)
        Me.OptionCheckBox25.Name = StringTable.GetString(126578)
        Me.OptionCheckBox25.Size = New System.Drawing.Size(290, 21)
        Me.OptionCheckBox25.TabIndex = 1
        Me.OptionCheckBox25.Text = StringTable.GetString(126607)
        Me.OptionCheckBox25.UseVisualStyleBackColor = False
        '
        'OptionCheckBox26
        '
        Me.OptionCheckBox26.AutoSize = True
        Me.OptionCheckBox26.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox26, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox26, StringTable.GetString(126696))
        Me.OptionCheckBox26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionCheckBox26.Location = New System.Drawing.Point(19, 144)
        Me.OptionCheckBox26.Name = StringTable.GetString(126826)
        Me.OptionCheckBox26.Size = New System.Drawing.Size(191, 21)
        Me.OptionCheckBox26.TabIndex = 8
        Me.OptionCheckBox26.Text = StringTable.GetString(126849)
        Me.OptionCheckBox26.UseVisualStyleBackColor = False
        '
        'OptionCheckBox27
        '
        Me.OptionCheckBox27.AutoSize = True
        Me.OptionCheckBox27.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionCheckBox27, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionCheckBox27, StringTable.GetString(126902))
        Me.OptionCheckBox27.Location = New System.Drawing.Point(19, 80)
        Me.OptionCheckBox27.Name = StringTable.GetString(127027)
        Me.OptionCheckBox27.Size = New System.Drawing.Size(210, 21)
        Me.OptionCheckBox27.TabIndex = 4
        Me.OptionCheckBox27.Text = StringTable.GetString(127056)
        Me.OptionCheckBox27.UseVisualStyleBackColor = False
        '
        'ModeEnableCheck
        '
        Me.ModeEnableCheck.AutoSize = True
        Me.ModeEnableCheck.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipNotice.SetBalloonCaption(Me.ModeEnableCheck, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.ModeEnableCheck, resources.GetString(StringTable.GetString(127113)))
        Me.ModeEnableCheck.Location = New System.Drawing.Point(20, 166)
        Me.ModeEnableCheck.Name = StringTable.GetString(127178)
        Me.ModeEnableCheck.Size = New System.Drawing.Size(139, 21)
        Me.ModeEnableCheck.TabIndex = 2
        Me.ModeEnableCheck.Text = StringTable.GetString(127219)
        Me.ModeEnableCheck.UseVisualStyleBackColor = False
        '
        'OptionSevenCheckBox
        '
        Me.OptionSevenCheckBox.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.OptionSevenCheckBox, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.OptionSevenCheckBox, resources.GetString(StringTable.GetString(127256)))
        Me.OptionSevenCheckBox.Location = New System.Drawing.Point(384, 57)
        Me.OptionSevenCheckBox.Name = StringTable.GetString(127325)
        Me.OptionSevenCheckBox.Size = New System.Drawing.Size(226, 21)
        Me.OptionSevenCheckBox.TabIndex = 8
        Me.OptionSevenCheckBox.Text = StringTable.GetString(127370)
        Me.OptionSevenCheckBox.UseVisualStyleBackColor = True
        '
        'LogonCheckBox
        '
        Me.LogonCheckBox.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.LogonCheckBox, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.LogonCheckBox, resources.GetString(StringTable.GetString(127441)))
        Me.LogonCheckBox.Location = New System.Drawing.Point(384, 26)
        Me.LogonCheckBox.Name = StringTable.GetString(127500)
        Me.LogonCheckBox.Size = New System.Drawing.Size(173, 21)
        Me.LogonCheckBox.TabIndex = 7
        Me.LogonCheckBox.Text = StringTable.GetString(127535)
        Me.LogonCheckBox.UseVisualStyleBackColor = True
        '
        'EnableCheckBox
        '
        Me.EnableCheckBox.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.EnableCheckBox, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.EnableCheckBox, StringTable.GetString(127586))
        Me.EnableCheckBox.Location = New System.Drawing.Point(384, 88)
        Me.EnableCheckBox.Name = StringTable.GetString(127982)
        Me.EnableCheckBox.Size = New System.Drawing.Size(139, 21)
        Me.EnableCheckBox.TabIndex = 9
        Me.EnableCheckBox.Text = StringTable.GetString(128017)
        Me.EnableCheckBox.UseVisualStyleBackColor = True
        '
        'IconPicture02
        '
        Me.IconPicture02.BackColor = System.Drawing.Color.Transparent
        Me.IconPicture02.Image = CType(resources.GetObject(StringTable.GetString(128056)), System.Drawing.Image)
        Me.IconPicture02.Location = New System.Drawing.Point(655, 237)
        Me.IconPicture02.Name = StringTable.GetString(128123)
        Me.IconPicture02.Size = New System.Drawing.Size(24, 24)
        Me.IconPicture02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IconPicture02.TabIndex = 118
        Me.IconPicture02.TabStop = False
        '
        'OptionGroup03
        '
        Me.OptionGroup03.BackColor = System.Drawing.Color.Transparent
        Me.OptionGroup03.Controls.Add(Me.ActionButton04)
        Me.OptionGroup03.Controls.Add(Me.OptionCheckBox28)
        Me.OptionGroup03.Controls.Add(Me.OptionCheckBox29)
        Me.OptionGroup03.Controls.Add(Me.IconPicture03)
        Me.OptionGroup03.Location = New System.Drawing.Point(14, 241)
        Me.OptionGroup03.Name = StringTable.GetString(6818)
        Me.OptionGroup03.Size = New System.Drawing.Size(677, 134)
        Me.OptionGroup03.TabIndex = 13
        Me.OptionGroup03.TabStop = False
        Me.OptionGroup03.Text = StringTable.GetString(128178)
        '
        'ActionButton04
        '
        Me.ActionButton04.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ActionButton04.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ActionButton04.Location = New System.Drawing.Point(256, 93)
        Me.ActionButton04.Name = StringTable.GetString(128241)
        Me.ActionButton04.Size = New System.Drawing.Size(164, 29)
        Me.ActionButton04.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ActionButton04.TabIndex = 2
        Me.ActionButton04.Text = StringTable.GetString(128270)
        '
        'OptionCheckBox28
        '
        Me.OptionCheckBox28.AutoSize = True
        Me.OptionCheckBox28.Location = New System.Drawing.Point(173, 62)
        Me.OptionCheckBox28.Name = StringTable.GetString(128291)
        Me.OptionCheckBox28.Size = New System.Drawing.Size(349, 21)
        Me.OptionCheckBox28.TabIndex = 1
        Me.OptionCheckBox28.Text = StringTable.GetString(128328)
        Me.OptionCheckBox28.UseVisualStyleBackColor = True
        '
        'OptionCheckBox29
        '
        Me.OptionCheckBox29.AutoSize = True
        Me.OptionCheckBox29.Location = New System.Drawing.Point(173, 30)
        Me.OptionCheckBox29.Name = StringTable.GetString(128429)
        Me.OptionCheckBox29.Size = New System.Drawing.Size(320, 21)
        Me.OptionCheckBox29.TabIndex = 0
        Me.OptionCheckBox29.Text = StringTable.GetString(128466)
        Me.OptionCheckBox29.UseVisualStyleBackColor = True
        '
        'IconPicture03
        '
        Me.IconPicture03.Image = CType(resources.GetObject(StringTable.GetString(128561)), System.Drawing.Image)
        Me.IconPicture03.Location = New System.Drawing.Point(21, 30)
        Me.IconPicture03.Name = StringTable.GetString(128596)
        Me.IconPicture03.Size = New System.Drawing.Size(48, 48)
        Me.IconPicture03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.IconPicture03.TabIndex = 1
        Me.IconPicture03.TabStop = False
        '
        'IconPicture04
        '
        Me.IconPicture04.Image = CType(resources.GetObject(StringTable.GetString(21588)), System.Drawing.Image)
        Me.IconPicture04.Location = New System.Drawing.Point(13, 383)
        Me.IconPicture04.Name = StringTable.GetString(21623)
        Me.IconPicture04.Size = New System.Drawing.Size(24, 24)
        Me.IconPicture04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IconPicture04.TabIndex = 149
        Me.IconPicture04.TabStop = False
        '
        'HelpLinkLabel01
        '
        Me.HelpLinkLabel01.AutoSize = True
        Me.HelpLinkLabel01.BackColor = System.Drawing.Color.Transparent
        Me.HelpLinkLabel01.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HelpLinkLabel01.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.HelpLinkLabel01.Location = New System.Drawing.Point(41, 386)
        Me.HelpLinkLabel01.Name = StringTable.GetString(128619)
        Me.HelpLinkLabel01.Size = New System.Drawing.Size(198, 17)
        Me.HelpLinkLabel01.TabIndex = 14
        Me.HelpLinkLabel01.TabStop = True
        Me.HelpLinkLabel01.Text = StringTable.GetString(128658)
        Me.HelpLinkLabel01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HelpLinkLabel02
        '
        Me.HelpLinkLabel02.AutoSize = True
        Me.HelpLinkLabel02.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HelpLinkLabel02.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.HelpLinkLabel02.Location = New System.Drawing.Point(36, 472)
        Me.HelpLinkLabel02.Name = StringTable.GetString(128721)
        Me.HelpLinkLabel02.Size = New System.Drawing.Size(102, 17)
        Me.HelpLinkLabel02.TabIndex = 98
        Me.HelpLinkLabel02.TabStop = True
        Me.HelpLinkLabel02.Text = StringTable.GetString(128742)
        Me.HelpLinkLabel02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ActionButton01
        '
        Me.ActionButton01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ActionButton01.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ActionButton01.Location = New System.Drawing.Point(426, 467)
        Me.ActionButton01.Name = StringTable.GetString(3704)
        Me.ActionButton01.Size = New System.Drawing.Size(86, 29)
        Me.ActionButton01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ActionButton01.TabIndex = 102
        Me.ActionButton01.Text = StringTable.GetString(3727)
        '
        'ActionButton02
        '
        Me.ActionButton02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ActionButton02.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ActionButton02.Location = New System.Drawing.Point(518, 467)
        Me.ActionButton02.Name = StringTable.GetString(3678)
        Me.ActionButton02.Size = New System.Drawing.Size(86, 29)
        Me.ActionButton02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ActionButton02.TabIndex = 103
        Me.ActionButton02.Text = StringTable.GetString(3695)
        '
        'ActionButton03
        '
        Me.ActionButton03.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ActionButton03.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ActionButton03.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ActionButton03.Location = New System.Drawing.Point(610, 467)
        Me.ActionButton03.Name = StringTable.GetString(2386)
        Me.ActionButton03.Size = New System.Drawing.Size(86, 29)
        Me.ActionButton03.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ActionButton03.TabIndex = 104
        Me.ActionButton03.Text = StringTable.GetString(2407)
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
        Me.SettingsTabControl.Controls.Add(Me.SystemSecurityPanel)
        Me.SettingsTabControl.Controls.Add(Me.ExtendedFlagsPanel)
        Me.SettingsTabControl.Controls.Add(Me.ThirdPanel)
        Me.SettingsTabControl.Controls.Add(Me.UacPanel)
        Me.SettingsTabControl.Controls.Add(Me.GeneralFlagsPanel)
        Me.SettingsTabControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.SettingsTabControl.Location = New System.Drawing.Point(0, 0)
        Me.SettingsTabControl.Name = StringTable.GetString(36661)
        Me.SettingsTabControl.ReorderTabsEnabled = True
        Me.SettingsTabControl.SelectedTabFont = New System.Drawing.Font(StringTable.GetString(1655), 9.5!, System.Drawing.FontStyle.Bold)
        Me.SettingsTabControl.SelectedTabIndex = 0
        Me.SettingsTabControl.Size = New System.Drawing.Size(704, 461)
        Me.SettingsTabControl.TabFont = New System.Drawing.Font(StringTable.GetString(1655), 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SettingsTabControl.TabIndex = 101
        Me.SettingsTabControl.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SystemSecurityTab, Me.ComponentTab, Me.UacTab, Me.LogonSecurityTab, Me.SettingsTabItem})
        Me.SettingsTabControl.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        '
        'ExtendedFlagsPanel
        '
        Me.ExtendedFlagsPanel.Controls.Add(Me.OptionGroup01)
        Me.ExtendedFlagsPanel.Controls.Add(Me.OptionGroup02)
        Me.ExtendedFlagsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExtendedFlagsPanel.Location = New System.Drawing.Point(0, 0)
        Me.ExtendedFlagsPanel.Name = StringTable.GetString(128775)
        Me.ExtendedFlagsPanel.Size = New System.Drawing.Size(704, 461)
        Me.ExtendedFlagsPanel.TabIndex = 0
        Me.ExtendedFlagsPanel.TabItem = Me.SettingsTabItem
        '
        'SettingsTabItem
        '
        Me.SettingsTabItem.AttachedControl = Me.ExtendedFlagsPanel
        Me.SettingsTabItem.GlobalItem = False
        Me.SettingsTabItem.Name = StringTable.GetString(128796)
        Me.SettingsTabItem.Text = StringTable.GetString(128815)
        '
        'SystemSecurityPanel
        '
        Me.SystemSecurityPanel.Controls.Add(Me.GroupBoxSetting7)
        Me.SystemSecurityPanel.Controls.Add(Me.GroupBoxSetting8)
        Me.SystemSecurityPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SystemSecurityPanel.Location = New System.Drawing.Point(0, 29)
        Me.SystemSecurityPanel.Name = StringTable.GetString(36753)
        Me.SystemSecurityPanel.Size = New System.Drawing.Size(704, 432)
        Me.SystemSecurityPanel.TabIndex = 0
        Me.SystemSecurityPanel.TabItem = Me.SystemSecurityTab
        '
        'SystemSecurityTab
        '
        Me.SystemSecurityTab.AttachedControl = Me.SystemSecurityPanel
        Me.SystemSecurityTab.GlobalItem = False
        Me.SystemSecurityTab.Name = StringTable.GetString(37316)
        Me.SystemSecurityTab.Text = StringTable.GetString(37335)
        '
        'ThirdPanel
        '
        Me.ThirdPanel.Controls.Add(Me.CheckBoxSetting15)
        Me.ThirdPanel.Controls.Add(Me.HelpPictureBox)
        Me.ThirdPanel.Controls.Add(Me.GroupBoxSetting6)
        Me.ThirdPanel.Controls.Add(Me.PictureBoxIcon3)
        Me.ThirdPanel.Controls.Add(Me.LinkLabelHelp3)
        Me.ThirdPanel.Controls.Add(Me.GroupBoxSetting5)
        Me.ThirdPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ThirdPanel.Location = New System.Drawing.Point(0, 0)
        Me.ThirdPanel.Name = StringTable.GetString(128848)
        Me.ThirdPanel.Size = New System.Drawing.Size(704, 461)
        Me.ThirdPanel.TabIndex = 0
        Me.ThirdPanel.TabItem = Me.UacTab
        '
        'UacTab
        '
        Me.UacTab.AttachedControl = Me.ThirdPanel
        Me.UacTab.GlobalItem = False
        Me.UacTab.Name = StringTable.GetString(128863)
        Me.UacTab.Text = StringTable.GetString(128876)
        '
        'UacPanel
        '
        Me.UacPanel.Controls.Add(Me.IconPicture02)
        Me.UacPanel.Controls.Add(Me.OptionCheckBox19)
        Me.UacPanel.Controls.Add(Me.OptionGroup03)
        Me.UacPanel.Controls.Add(Me.OptionCheckBox27)
        Me.UacPanel.Controls.Add(Me.OptionCheckBox15)
        Me.UacPanel.Controls.Add(Me.OptionCheckBox26)
        Me.UacPanel.Controls.Add(Me.OptionCheckBox16)
        Me.UacPanel.Controls.Add(Me.HelpLinkLabel01)
        Me.UacPanel.Controls.Add(Me.IconPicture04)
        Me.UacPanel.Controls.Add(Me.OptionCheckBox25)
        Me.UacPanel.Controls.Add(Me.OptionCheckBox17)
        Me.UacPanel.Controls.Add(Me.OptionCheckBox24)
        Me.UacPanel.Controls.Add(Me.OptionCheckBox18)
        Me.UacPanel.Controls.Add(Me.OptionCheckBox23)
        Me.UacPanel.Controls.Add(Me.OptionCheckBox22)
        Me.UacPanel.Controls.Add(Me.OptionCheckBox20)
        Me.UacPanel.Controls.Add(Me.OptionCheckBox21)
        Me.UacPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UacPanel.Location = New System.Drawing.Point(0, 0)
        Me.UacPanel.Name = StringTable.GetString(128913)
        Me.UacPanel.Size = New System.Drawing.Size(704, 461)
        Me.UacPanel.TabIndex = 0
        Me.UacPanel.TabItem = Me.ComponentTab
        '
        'ComponentTab
        '
        Me.ComponentTab.AttachedControl = Me.UacPanel
        Me.ComponentTab.GlobalItem = False
        Me.ComponentTab.Name = StringTable.GetString(128942)
        Me.ComponentTab.Text = StringTable.GetString(128969)
        '
        'GeneralFlagsPanel
        '
        Me.GeneralFlagsPanel.Controls.Add(Me.AdvancedPanel)
        Me.GeneralFlagsPanel.Controls.Add(Me.GeneralOptionsGroup)
        Me.GeneralFlagsPanel.Controls.Add(Me.GroupBoxSetting3)
        Me.GeneralFlagsPanel.Controls.Add(Me.GroupBoxSetting4)
        Me.GeneralFlagsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeneralFlagsPanel.Location = New System.Drawing.Point(0, 0)
        Me.GeneralFlagsPanel.Name = StringTable.GetString(128990)
        Me.GeneralFlagsPanel.Size = New System.Drawing.Size(704, 461)
        Me.GeneralFlagsPanel.TabIndex = 0
        Me.GeneralFlagsPanel.TabItem = Me.LogonSecurityTab
        '
        'AdvancedPanel
        '
        Me.AdvancedPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.AdvancedPanel.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.TopToBottom
        Me.AdvancedPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AdvancedPanel.Controls.Add(Me.ModeCombo)
        Me.AdvancedPanel.Controls.Add(Me.ModeEnableCheck)
        Me.AdvancedPanel.Controls.Add(Me.CustomTextEnabledCheckBox)
        Me.AdvancedPanel.Controls.Add(Me.CustomTextGroupBox)
        Me.AdvancedPanel.Controls.Add(Me.ModeDependentGroup)
        Me.AdvancedPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AdvancedPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AdvancedPanel.Expanded = False
        Me.AdvancedPanel.ExpandedBounds = New System.Drawing.Rectangle(0, 192, 704, 240)
        Me.AdvancedPanel.ExpandOnTitleClick = True
        Me.AdvancedPanel.Location = New System.Drawing.Point(0, 435)
        Me.AdvancedPanel.Name = StringTable.GetString(36774)
        Me.AdvancedPanel.Size = New System.Drawing.Size(704, 26)
        Me.AdvancedPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.AdvancedPanel.Style.BackColor1.Color = System.Drawing.SystemColors.Window
        Me.AdvancedPanel.Style.BackColor2.Color = System.Drawing.SystemColors.Window
        Me.AdvancedPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.AdvancedPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.AdvancedPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.AdvancedPanel.Style.GradientAngle = 90
        Me.AdvancedPanel.TabIndex = 211
        Me.AdvancedPanel.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.AdvancedPanel.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.AdvancedPanel.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.AdvancedPanel.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.AdvancedPanel.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.AdvancedPanel.TitleStyle.Font = New System.Drawing.Font(StringTable.GetString(1655), 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.AdvancedPanel.TitleStyle.ForeColor.Color = System.Drawing.Color.Red
        Me.AdvancedPanel.TitleStyle.GradientAngle = 90
        Me.AdvancedPanel.TitleText = StringTable.GetString(129011)
        '
        'ModeCombo
        '
        Me.ModeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModeCombo.Enabled = False
        Me.ModeCombo.FormattingEnabled = True
        Me.ModeCombo.Location = New System.Drawing.Point(160, 163)
        Me.ModeCombo.Name = StringTable.GetString(129080)
        Me.ModeCombo.Size = New System.Drawing.Size(153, 25)
        Me.ModeCombo.TabIndex = 3
        '
        'CustomTextEnabledCheckBox
        '
        Me.CustomTextEnabledCheckBox.AutoSize = True
        Me.CustomTextEnabledCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.CustomTextEnabledCheckBox.Location = New System.Drawing.Point(20, 37)
        Me.CustomTextEnabledCheckBox.Name = StringTable.GetString(129121)
        Me.CustomTextEnabledCheckBox.Size = New System.Drawing.Size(286, 21)
        Me.CustomTextEnabledCheckBox.TabIndex = 0
        Me.CustomTextEnabledCheckBox.Text = StringTable.GetString(129156)
        Me.CustomTextEnabledCheckBox.UseVisualStyleBackColor = False
        '
        'CustomTextGroupBox
        '
        Me.CustomTextGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.CustomTextGroupBox.Controls.Add(Me.CustomTextOneTextBox)
        Me.CustomTextGroupBox.Controls.Add(Me.StatusLabel03)
        Me.CustomTextGroupBox.Controls.Add(Me.OptionSevenCheckBox)
        Me.CustomTextGroupBox.Controls.Add(Me.LogonCheckBox)
        Me.CustomTextGroupBox.Controls.Add(Me.ActionButton)
        Me.CustomTextGroupBox.Controls.Add(Me.CustomTextThreeTextBox)
        Me.CustomTextGroupBox.Controls.Add(Me.InputLabel)
        Me.CustomTextGroupBox.Controls.Add(Me.DetailTextBox)
        Me.CustomTextGroupBox.Controls.Add(Me.DetailLabel)
        Me.CustomTextGroupBox.Controls.Add(Me.ExpiryDaysNumeric)
        Me.CustomTextGroupBox.Controls.Add(Me.EnableCheckBox)
        Me.CustomTextGroupBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomTextGroupBox.Location = New System.Drawing.Point(12, 38)
        Me.CustomTextGroupBox.Name = StringTable.GetString(129243)
        Me.CustomTextGroupBox.Size = New System.Drawing.Size(681, 118)
        Me.CustomTextGroupBox.TabIndex = 1
        Me.CustomTextGroupBox.TabStop = False
        '
        'CustomTextOneTextBox
        '
        Me.CustomTextOneTextBox.Location = New System.Drawing.Point(116, 30)
        Me.CustomTextOneTextBox.Name = StringTable.GetString(129268)
        Me.CustomTextOneTextBox.Size = New System.Drawing.Size(174, 24)
        Me.CustomTextOneTextBox.TabIndex = 1
        '
        'StatusLabel03
        '
        Me.StatusLabel03.AutoSize = True
        Me.StatusLabel03.Location = New System.Drawing.Point(17, 33)
        Me.StatusLabel03.Name = StringTable.GetString(129309)
        Me.StatusLabel03.Size = New System.Drawing.Size(92, 17)
        Me.StatusLabel03.TabIndex = 0
        Me.StatusLabel03.Text = StringTable.GetString(129336)
        '
        'ActionButton
        '
        Me.ActionButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ActionButton.Enabled = False
        Me.ActionButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ActionButton.Image = CType(resources.GetObject(StringTable.GetString(129359)), System.Drawing.Image)
        Me.ActionButton.Location = New System.Drawing.Point(232, 83)
        Me.ActionButton.Name = StringTable.GetString(129392)
        Me.ActionButton.Size = New System.Drawing.Size(58, 27)
        Me.ActionButton.TabIndex = 6
        '
        'CustomTextThreeTextBox
        '
        Me.CustomTextThreeTextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CustomTextThreeTextBox.Location = New System.Drawing.Point(116, 84)
        Me.CustomTextThreeTextBox.Name = StringTable.GetString(129413)
        Me.CustomTextThreeTextBox.Size = New System.Drawing.Size(111, 24)
        Me.CustomTextThreeTextBox.TabIndex = 5
        Me.CustomTextThreeTextBox.UseSystemPasswordChar = True
        '
        'InputLabel
        '
        Me.InputLabel.AutoSize = True
        Me.InputLabel.Location = New System.Drawing.Point(45, 87)
        Me.InputLabel.Name = StringTable.GetString(129450)
        Me.InputLabel.Size = New System.Drawing.Size(64, 17)
        Me.InputLabel.TabIndex = 4
        Me.InputLabel.Text = StringTable.GetString(129473)
        '
        'DetailTextBox
        '
        Me.DetailTextBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DetailTextBox.Location = New System.Drawing.Point(116, 57)
        Me.DetailTextBox.Name = StringTable.GetString(129490)
        Me.DetailTextBox.Size = New System.Drawing.Size(174, 24)
        Me.DetailTextBox.TabIndex = 3
        '
        'DetailLabel
        '
        Me.DetailLabel.AutoSize = True
        Me.DetailLabel.Location = New System.Drawing.Point(35, 60)
        Me.DetailLabel.Name = StringTable.GetString(129527)
        Me.DetailLabel.Size = New System.Drawing.Size(74, 17)
        Me.DetailLabel.TabIndex = 2
        Me.DetailLabel.Text = StringTable.GetString(129550)
        '
        'ExpiryDaysNumeric
        '
        Me.ExpiryDaysNumeric.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExpiryDaysNumeric.Enabled = False
        Me.ExpiryDaysNumeric.Location = New System.Drawing.Point(522, 87)
        Me.ExpiryDaysNumeric.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.ExpiryDaysNumeric.Name = StringTable.GetString(129569)
        Me.ExpiryDaysNumeric.Size = New System.Drawing.Size(53, 24)
        Me.ExpiryDaysNumeric.TabIndex = 10
        Me.ExpiryDaysNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ModeDependentGroup
        '
        Me.ModeDependentGroup.BackColor = System.Drawing.Color.Transparent
        Me.ModeDependentGroup.Controls.Add(Me.HelpLink)
        Me.ModeDependentGroup.Location = New System.Drawing.Point(12, 168)
        Me.ModeDependentGroup.Name = StringTable.GetString(129596)
        Me.ModeDependentGroup.Size = New System.Drawing.Size(681, 62)
        Me.ModeDependentGroup.TabIndex = 4
        Me.ModeDependentGroup.TabStop = False
        '
        'HelpLink
        '
        Me.HelpLink.AutoSize = True
        Me.HelpLink.BackColor = System.Drawing.Color.Transparent
        Me.HelpLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.HelpLink.LinkColor = System.Drawing.Color.Black
        Me.HelpLink.Location = New System.Drawing.Point(30, 32)
        Me.HelpLink.Name = StringTable.GetString(129635)
        Me.HelpLink.Size = New System.Drawing.Size(231, 17)
        Me.HelpLink.TabIndex = 0
        Me.HelpLink.TabStop = True
        Me.HelpLink.Text = StringTable.GetString(129666)
        '
        'LogonSecurityTab
        '
        Me.LogonSecurityTab.AttachedControl = Me.GeneralFlagsPanel
        Me.LogonSecurityTab.GlobalItem = False
        Me.LogonSecurityTab.Name = StringTable.GetString(129743)
        Me.LogonSecurityTab.Text = StringTable.GetString(129762)
        '
        'ComponentCheckBox
        '
        Me.ComponentCheckBox.AutoSize = True
        Me.BalloonTipNotice.SetBalloonCaption(Me.ComponentCheckBox, Nothing)
        Me.BalloonTipNotice.SetBalloonText(Me.ComponentCheckBox, resources.GetString(StringTable.GetString(129777)))
        Me.ComponentCheckBox.Location = New System.Drawing.Point(373, 243)
        Me.ComponentCheckBox.Name = StringTable.GetString(129832)
        Me.ComponentCheckBox.Size = New System.Drawing.Size(287, 21)
        Me.ComponentCheckBox.TabIndex = 17
        Me.ComponentCheckBox.Text = StringTable.GetString(129863)
        Me.ComponentCheckBox.UseVisualStyleBackColor = True
        '
        'frmSecuritySystem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.ActionButton03
        Me.ClientSize = New System.Drawing.Size(704, 501)
        Me.Controls.Add(Me.SettingsTabControl)
        Me.Controls.Add(Me.ActionButton01)
        Me.Controls.Add(Me.IconPicture01)
        Me.Controls.Add(Me.ActionButton02)
        Me.Controls.Add(Me.HelpLinkLabel02)
        Me.Controls.Add(Me.ActionButton03)
        Me.Font = New System.Drawing.Font(StringTable.GetString(1655), 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringTable.GetString(129950)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.GetString(116148)
        Me.GeneralOptionsGroup.ResumeLayout(False)
        Me.GeneralOptionsGroup.PerformLayout()
        Me.GroupBoxSetting2.ResumeLayout(False)
        Me.GroupBoxSetting2.PerformLayout()
        CType(Me.NumericLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIcon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIcon2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSetting3.ResumeLayout(False)
        Me.GroupBoxSetting3.PerformLayout()
        Me.GroupBoxSetting4.ResumeLayout(False)
        Me.GroupBoxSetting4.PerformLayout()
        CType(Me.HelpPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIcon3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSetting5.ResumeLayout(False)
        Me.GroupBoxSetting5.PerformLayout()
        Me.GroupBoxSetting6.ResumeLayout(False)
        Me.GroupBoxSetting6.PerformLayout()
        Me.GroupBoxSetting7.ResumeLayout(False)
        Me.GroupBoxSetting7.PerformLayout()
        Me.GroupBoxSetting8.ResumeLayout(False)
        Me.GroupBoxSetting8.PerformLayout()
        Me.OptionGroup01.ResumeLayout(False)
        Me.OptionGroup01.PerformLayout()
        Me.OptionGroup02.ResumeLayout(False)
        Me.OptionGroup02.PerformLayout()
        CType(Me.IntervalNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconPicture01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconPicture02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionGroup03.ResumeLayout(False)
        Me.OptionGroup03.PerformLayout()
        CType(Me.IconPicture03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconPicture04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTabControl.ResumeLayout(False)
        Me.ExtendedFlagsPanel.ResumeLayout(False)
        Me.SystemSecurityPanel.ResumeLayout(False)
        Me.ThirdPanel.ResumeLayout(False)
        Me.ThirdPanel.PerformLayout()
        Me.UacPanel.ResumeLayout(False)
        Me.UacPanel.PerformLayout()
        Me.GeneralFlagsPanel.ResumeLayout(False)
        Me.AdvancedPanel.ResumeLayout(False)
        Me.AdvancedPanel.PerformLayout()
        Me.CustomTextGroupBox.ResumeLayout(False)
        Me.CustomTextGroupBox.PerformLayout()
        CType(Me.ExpiryDaysNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ModeDependentGroup.ResumeLayout(False)
        Me.ModeDependentGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
