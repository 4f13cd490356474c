<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Me.OldPwdBox = New System.Windows.Forms.TextBox()
        Me.OldPwdLabel = New System.Windows.Forms.Label()
        Me.ConfirmPwdLabel = New System.Windows.Forms.Label()
        Me.NewPwdLabel = New System.Windows.Forms.Label()
        Me.NewPwdAgainBox = New System.Windows.Forms.TextBox()
        Me.DisableStartupLiveUpdateCheck = New System.Windows.Forms.CheckBox()
        Me.OldPwdGroup = New System.Windows.Forms.GroupBox()
        Me.PwdOkButton = New DevComponents.DotNetBar.ButtonX()
        Me.NewPwdBox = New System.Windows.Forms.TextBox()
        Me.BalloonForeColorPanel = New System.Windows.Forms.Panel()
        Me.BalloonBorderColorPanel = New System.Windows.Forms.Panel()
        Me.BalloonBackColor2Panel = New System.Windows.Forms.Panel()
        Me.BalloonBackColor1Panel = New System.Windows.Forms.Panel()
        Me.BorderColorLabel = New System.Windows.Forms.Label()
        Me.ForeColorLabel = New System.Windows.Forms.Label()
        Me.BackColor2Label = New System.Windows.Forms.Label()
        Me.BackColor1Label = New System.Windows.Forms.Label()
        Me.BalloonColorGroup = New System.Windows.Forms.GroupBox()
        Me.RestoreBalloonColorButton = New DevComponents.DotNetBar.ButtonX()
        Me.ColorSchemesTypeCombo = New System.Windows.Forms.ComboBox()
        Me.ColorSchemeGroup = New System.Windows.Forms.GroupBox()
        Me.RestoreColorSchemeButton = New DevComponents.DotNetBar.ButtonX()
        Me.OptionsPanel = New System.Windows.Forms.Panel()
        Me.MinToTrayCheck = New System.Windows.Forms.CheckBox()
        Me.ColorPicker = New System.Windows.Forms.ColorDialog()
        Me.BalloonTip = New DevComponents.DotNetBar.BalloonTip()
        Me.CloseButton = New DevComponents.DotNetBar.ButtonX()
        Me.OldPwdGroup.SuspendLayout()
        Me.BalloonColorGroup.SuspendLayout()
        Me.ColorSchemeGroup.SuspendLayout()
        Me.OptionsPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'OldPwdBox
        '
        Me.OldPwdBox.Location = New System.Drawing.Point(159, 32)
        Me.OldPwdBox.Name = "txtOldPwd"
        Me.OldPwdBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.OldPwdBox.Size = New System.Drawing.Size(205, 24)
        Me.OldPwdBox.TabIndex = 1
        Me.OldPwdBox.UseSystemPasswordChar = True
        '
        'OldPwdLabel
        '
        Me.OldPwdLabel.AutoSize = True
        Me.OldPwdLabel.Location = New System.Drawing.Point(64, 34)
        Me.OldPwdLabel.Name = "lblOldPWD"
        Me.OldPwdLabel.Size = New System.Drawing.Size(89, 17)
        Me.OldPwdLabel.TabIndex = 0
        Me.OldPwdLabel.Text = "原有密码："
        Me.OldPwdLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ConfirmPwdLabel
        '
        Me.ConfirmPwdLabel.AutoSize = True
        Me.ConfirmPwdLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ConfirmPwdLabel.Location = New System.Drawing.Point(9, 92)
        Me.ConfirmPwdLabel.Name = "lblConfirmPWD"
        Me.ConfirmPwdLabel.Size = New System.Drawing.Size(144, 17)
        Me.ConfirmPwdLabel.TabIndex = 4
        Me.ConfirmPwdLabel.Text = "请再输入一遍新密码："
        Me.ConfirmPwdLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NewPwdLabel
        '
        Me.NewPwdLabel.AutoSize = True
        Me.NewPwdLabel.Location = New System.Drawing.Point(59, 63)
        Me.NewPwdLabel.Name = "lblNewPWD"
        Me.NewPwdLabel.Size = New System.Drawing.Size(94, 17)
        Me.NewPwdLabel.TabIndex = 2
        Me.NewPwdLabel.Text = "输入新密码："
        Me.NewPwdLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NewPwdAgainBox
        '
        Me.NewPwdAgainBox.Location = New System.Drawing.Point(159, 90)
        Me.NewPwdAgainBox.Name = "txtNewPwdAgain"
        Me.NewPwdAgainBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.NewPwdAgainBox.Size = New System.Drawing.Size(205, 24)
        Me.NewPwdAgainBox.TabIndex = 5
        Me.NewPwdAgainBox.UseSystemPasswordChar = True
        '
        'DisableStartupLiveUpdateCheck
        '
        Me.DisableStartupLiveUpdateCheck.AutoSize = True
        Me.DisableStartupLiveUpdateCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisableStartupLiveUpdateCheck.Location = New System.Drawing.Point(18, 357)
        Me.DisableStartupLiveUpdateCheck.Name = "chkDisableStartupLiveUpdate"
        Me.DisableStartupLiveUpdateCheck.Size = New System.Drawing.Size(351, 21)
        Me.DisableStartupLiveUpdateCheck.TabIndex = 4
        Me.DisableStartupLiveUpdateCheck.Text = "禁用启动时系统的Internet网络连通情况以及服务端软件更新检测"
        Me.DisableStartupLiveUpdateCheck.UseVisualStyleBackColor = True
        '
        'OldPwdGroup
        '
        Me.OldPwdGroup.Controls.Add(Me.PwdOkButton)
        Me.OldPwdGroup.Controls.Add(Me.OldPwdBox)
        Me.OldPwdGroup.Controls.Add(Me.OldPwdLabel)
        Me.OldPwdGroup.Controls.Add(Me.ConfirmPwdLabel)
        Me.OldPwdGroup.Controls.Add(Me.NewPwdLabel)
        Me.OldPwdGroup.Controls.Add(Me.NewPwdAgainBox)
        Me.OldPwdGroup.Controls.Add(Me.NewPwdBox)
        Me.OldPwdGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OldPwdGroup.Location = New System.Drawing.Point(14, 11)
        Me.OldPwdGroup.Name = "grbOldPwd"
        Me.OldPwdGroup.Size = New System.Drawing.Size(377, 160)
        Me.OldPwdGroup.TabIndex = 0
        Me.OldPwdGroup.TabStop = False
        Me.OldPwdGroup.Text = "管理员密码设置"
        '
        'PwdOkButton
        '
        Me.PwdOkButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.PwdOkButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.PwdOkButton.Location = New System.Drawing.Point(276, 122)
        Me.PwdOkButton.Name = "btnXPWDOK"
        Me.PwdOkButton.Size = New System.Drawing.Size(86, 29)
        Me.PwdOkButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PwdOkButton.TabIndex = 6
        Me.PwdOkButton.Text = "确定"
        '
        'NewPwdBox
        '
        Me.NewPwdBox.Location = New System.Drawing.Point(159, 61)
        Me.NewPwdBox.Name = "txtNewPwd"
        Me.NewPwdBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.NewPwdBox.Size = New System.Drawing.Size(205, 24)
        Me.NewPwdBox.TabIndex = 3
        Me.NewPwdBox.UseSystemPasswordChar = True
        '
        'BalloonForeColorPanel
        '
        Me.BalloonForeColorPanel.BackColor = System.Drawing.Color.Black
        Me.BalloonForeColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalloonForeColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BalloonForeColorPanel.Location = New System.Drawing.Point(273, 75)
        Me.BalloonForeColorPanel.Name = "panBalloonTipForeColor"
        Me.BalloonForeColorPanel.Size = New System.Drawing.Size(30, 30)
        Me.BalloonForeColorPanel.TabIndex = 6
        '
        'BalloonBorderColorPanel
        '
        Me.BalloonBorderColorPanel.BackColor = System.Drawing.Color.Black
        Me.BalloonBorderColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalloonBorderColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BalloonBorderColorPanel.Location = New System.Drawing.Point(53, 75)
        Me.BalloonBorderColorPanel.Name = "panBalloonTipBorderColor"
        Me.BalloonBorderColorPanel.Size = New System.Drawing.Size(30, 30)
        Me.BalloonBorderColorPanel.TabIndex = 4
        '
        'BalloonBackColor2Panel
        '
        Me.BalloonBackColor2Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BalloonBackColor2Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalloonBackColor2Panel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BalloonBackColor2Panel.Location = New System.Drawing.Point(273, 29)
        Me.BalloonBackColor2Panel.Name = "panBalloonTipBackColor2"
        Me.BalloonBackColor2Panel.Size = New System.Drawing.Size(30, 30)
        Me.BalloonBackColor2Panel.TabIndex = 2
        '
        'BalloonBackColor1Panel
        '
        Me.BalloonBackColor1Panel.BackColor = System.Drawing.Color.White
        Me.BalloonBackColor1Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BalloonBackColor1Panel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BalloonBackColor1Panel.Location = New System.Drawing.Point(53, 29)
        Me.BalloonBackColor1Panel.Name = "panBalloonTipBackColor1"
        Me.BalloonBackColor1Panel.Size = New System.Drawing.Size(30, 30)
        Me.BalloonBackColor1Panel.TabIndex = 0
        '
        'BorderColorLabel
        '
        Me.BorderColorLabel.AutoSize = True
        Me.BorderColorLabel.Location = New System.Drawing.Point(87, 80)
        Me.BorderColorLabel.Name = "Label4"
        Me.BorderColorLabel.Size = New System.Drawing.Size(84, 17)
        Me.BorderColorLabel.TabIndex = 5
        Me.BorderColorLabel.Text = "背景颜色2"
        '
        'ForeColorLabel
        '
        Me.ForeColorLabel.AutoSize = True
        Me.ForeColorLabel.Location = New System.Drawing.Point(307, 80)
        Me.ForeColorLabel.Name = "Label3"
        Me.ForeColorLabel.Size = New System.Drawing.Size(113, 17)
        Me.ForeColorLabel.TabIndex = 7
        Me.ForeColorLabel.Text = "边框及箭头颜色"
        '
        'BackColor2Label
        '
        Me.BackColor2Label.AutoSize = True
        Me.BackColor2Label.Location = New System.Drawing.Point(307, 35)
        Me.BackColor2Label.Name = "Label2"
        Me.BackColor2Label.Size = New System.Drawing.Size(124, 17)
        Me.BackColor2Label.TabIndex = 3
        Me.BackColor2Label.Text = "字体主要颜色："
        '
        'BackColor1Label
        '
        Me.BackColor1Label.AutoSize = True
        Me.BackColor1Label.Location = New System.Drawing.Point(87, 35)
        Me.BackColor1Label.Name = "Label1"
        Me.BackColor1Label.Size = New System.Drawing.Size(124, 17)
        Me.BackColor1Label.TabIndex = 1
        Me.BackColor1Label.Text = "背景颜色1："
        '
        'BalloonColorGroup
        '
        Me.BalloonColorGroup.Controls.Add(Me.RestoreBalloonColorButton)
        Me.BalloonColorGroup.Controls.Add(Me.BalloonForeColorPanel)
        Me.BalloonColorGroup.Controls.Add(Me.BalloonBorderColorPanel)
        Me.BalloonColorGroup.Controls.Add(Me.BalloonBackColor2Panel)
        Me.BalloonColorGroup.Controls.Add(Me.BalloonBackColor1Panel)
        Me.BalloonColorGroup.Controls.Add(Me.BorderColorLabel)
        Me.BalloonColorGroup.Controls.Add(Me.ForeColorLabel)
        Me.BalloonColorGroup.Controls.Add(Me.BackColor2Label)
        Me.BalloonColorGroup.Controls.Add(Me.BackColor1Label)
        Me.BalloonColorGroup.Location = New System.Drawing.Point(14, 186)
        Me.BalloonColorGroup.Name = "GroupBox2"
        Me.BalloonColorGroup.Size = New System.Drawing.Size(677, 121)
        Me.BalloonColorGroup.TabIndex = 2
        Me.BalloonColorGroup.TabStop = False
        Me.BalloonColorGroup.Text = "自定义提示信息颜色："
        '
        'RestoreBalloonColorButton
        '
        Me.RestoreBalloonColorButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BalloonTip.SetBalloonCaption(Me.RestoreBalloonColorButton, Nothing)
        Me.BalloonTip.SetBalloonText(Me.RestoreBalloonColorButton, "还原到系统默认颜色" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.RestoreBalloonColorButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.RestoreBalloonColorButton.Location = New System.Drawing.Point(577, 80)
        Me.RestoreBalloonColorButton.Name = "btnXRestoreBalloonTipColor"
        Me.RestoreBalloonColorButton.Size = New System.Drawing.Size(86, 29)
        Me.RestoreBalloonColorButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RestoreBalloonColorButton.TabIndex = 8
        Me.RestoreBalloonColorButton.Text = "取消"
        '
        'ColorSchemesTypeCombo
        '
        Me.ColorSchemesTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColorSchemesTypeCombo.Location = New System.Drawing.Point(22, 61)
        Me.ColorSchemesTypeCombo.Name = "cboColorSchemesType"
        Me.ColorSchemesTypeCombo.Size = New System.Drawing.Size(234, 25)
        Me.ColorSchemesTypeCombo.TabIndex = 0
        '
        'ColorSchemeGroup
        '
        Me.ColorSchemeGroup.Controls.Add(Me.RestoreColorSchemeButton)
        Me.ColorSchemeGroup.Controls.Add(Me.ColorSchemesTypeCombo)
        Me.ColorSchemeGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ColorSchemeGroup.Location = New System.Drawing.Point(413, 11)
        Me.ColorSchemeGroup.Name = "GroupBox1"
        Me.ColorSchemeGroup.Size = New System.Drawing.Size(278, 160)
        Me.ColorSchemeGroup.TabIndex = 1
        Me.ColorSchemeGroup.TabStop = False
        Me.ColorSchemeGroup.Text = "界面主题"
        '
        'RestoreColorSchemeButton
        '
        Me.RestoreColorSchemeButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RestoreColorSchemeButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.RestoreColorSchemeButton.Location = New System.Drawing.Point(109, 122)
        Me.RestoreColorSchemeButton.Name = "btnXRestoreColorSchemeType"
        Me.RestoreColorSchemeButton.Size = New System.Drawing.Size(86, 29)
        Me.RestoreColorSchemeButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RestoreColorSchemeButton.TabIndex = 1
        Me.RestoreColorSchemeButton.Text = "取消"
        '
        'OptionsPanel
        '
        Me.OptionsPanel.BackColor = System.Drawing.SystemColors.Window
        Me.OptionsPanel.Controls.Add(Me.ColorSchemeGroup)
        Me.OptionsPanel.Controls.Add(Me.BalloonColorGroup)
        Me.OptionsPanel.Controls.Add(Me.DisableStartupLiveUpdateCheck)
        Me.OptionsPanel.Controls.Add(Me.MinToTrayCheck)
        Me.OptionsPanel.Controls.Add(Me.OldPwdGroup)
        Me.OptionsPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.OptionsPanel.Location = New System.Drawing.Point(0, 0)
        Me.OptionsPanel.Name = "Panel1"
        Me.OptionsPanel.Size = New System.Drawing.Size(704, 444)
        Me.OptionsPanel.TabIndex = 0
        '
        'MinToTrayCheck
        '
        Me.MinToTrayCheck.AutoSize = True
        Me.BalloonTip.SetBalloonCaption(Me.MinToTrayCheck, Nothing)
        Me.BalloonTip.SetBalloonText(Me.MinToTrayCheck, "最小化即最小化到系统托盘")
        Me.MinToTrayCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MinToTrayCheck.Location = New System.Drawing.Point(18, 326)
        Me.MinToTrayCheck.Name = "chkMinToTray"
        Me.MinToTrayCheck.Size = New System.Drawing.Size(380, 21)
        Me.MinToTrayCheck.TabIndex = 3
        Me.MinToTrayCheck.Text = "最小化到系统托盘（若选中，则点击关闭按钮将最小化到系统托盘）"
        Me.MinToTrayCheck.UseVisualStyleBackColor = True
        '
        'BalloonTip
        '
        '
        'CloseButton
        '
        Me.CloseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Location = New System.Drawing.Point(609, 449)
        Me.CloseButton.Name = "btnXCancel"
        Me.CloseButton.Size = New System.Drawing.Size(86, 29)
        Me.CloseButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.Text = "关闭"
        '
        'frmOptions
        '
        Me.AcceptButton = Me.PwdOkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(704, 484)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.OptionsPanel)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "常规设置"
        Me.OldPwdGroup.ResumeLayout(False)
        Me.OldPwdGroup.PerformLayout()
        Me.BalloonColorGroup.ResumeLayout(False)
        Me.BalloonColorGroup.PerformLayout()
        Me.ColorSchemeGroup.ResumeLayout(False)
        Me.OptionsPanel.ResumeLayout(False)
        Me.OptionsPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BalloonTip As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents OldPwdBox As System.Windows.Forms.TextBox
    Friend WithEvents OldPwdLabel As System.Windows.Forms.Label
    Friend WithEvents ConfirmPwdLabel As System.Windows.Forms.Label
    Friend WithEvents NewPwdLabel As System.Windows.Forms.Label
    Friend WithEvents NewPwdAgainBox As System.Windows.Forms.TextBox
    Friend WithEvents DisableStartupLiveUpdateCheck As System.Windows.Forms.CheckBox
    Friend WithEvents OldPwdGroup As System.Windows.Forms.GroupBox
    Friend WithEvents NewPwdBox As System.Windows.Forms.TextBox
    Friend WithEvents BalloonForeColorPanel As System.Windows.Forms.Panel
    Friend WithEvents BalloonBorderColorPanel As System.Windows.Forms.Panel
    Friend WithEvents BalloonBackColor2Panel As System.Windows.Forms.Panel
    Friend WithEvents BalloonBackColor1Panel As System.Windows.Forms.Panel
    Friend WithEvents BorderColorLabel As System.Windows.Forms.Label
    Friend WithEvents ForeColorLabel As System.Windows.Forms.Label
    Friend WithEvents BackColor2Label As System.Windows.Forms.Label
    Friend WithEvents BackColor1Label As System.Windows.Forms.Label
    Friend WithEvents BalloonColorGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ColorSchemesTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ColorSchemeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents MinToTrayCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ColorPicker As System.Windows.Forms.ColorDialog
    Friend WithEvents PwdOkButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RestoreColorSchemeButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RestoreBalloonColorButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CloseButton As DevComponents.DotNetBar.ButtonX
End Class
