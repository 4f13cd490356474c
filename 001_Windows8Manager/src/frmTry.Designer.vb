<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTry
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTry))
        Me.HelpBalloon = New DevComponents.DotNetBar.BalloonTip()
        Me.TrialCountdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BuyHintTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressHintTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BottomPanel = New System.Windows.Forms.Panel()
        Me.BuyNowButton = New DevComponents.DotNetBar.ButtonX()
        Me.TryItButton = New DevComponents.DotNetBar.ButtonX()
        Me.RemainDayLabel = New System.Windows.Forms.Label()
        Me.SupportLink = New System.Windows.Forms.LinkLabel()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.TrialDayLabel = New System.Windows.Forms.Label()
        Me.ContactLink = New System.Windows.Forms.LinkLabel()
        Me.TrialProgressBar = New System.Windows.Forms.ProgressBar()
        Me.WarningIcon = New System.Windows.Forms.PictureBox()
        Me.AppLogo = New System.Windows.Forms.PictureBox()
        Me.HeaderPanel = New DevComponents.DotNetBar.PanelEx()
        Me.BottomPanel.SuspendLayout()
        CType(Me.WarningIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'HelpBalloon
        '
        '
        'TrialCountdownTimer
        '
        Me.TrialCountdownTimer.Interval = 1000
        '
        'BuyHintTimer
        '
        Me.BuyHintTimer.Interval = 500
        '
        'ProgressHintTimer
        '
        Me.ProgressHintTimer.Interval = 500
        '
        'BottomPanel
        '
        Me.BottomPanel.BackColor = System.Drawing.SystemColors.Control
        Me.BottomPanel.Controls.Add(Me.BuyNowButton)
        Me.BottomPanel.Controls.Add(Me.TryItButton)
        Me.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPanel.Location = New System.Drawing.Point(0, 192)
        Me.BottomPanel.Name = "Panel1"
        Me.BottomPanel.Size = New System.Drawing.Size(373, 41)
        Me.BottomPanel.TabIndex = 7
        '
        'BuyNowButton
        '
        Me.BuyNowButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BuyNowButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BuyNowButton.Location = New System.Drawing.Point(219, 6)
        Me.BuyNowButton.Name = "btnXBuyNow"
        Me.BuyNowButton.Size = New System.Drawing.Size(148, 29)
        Me.BuyNowButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.BuyNowButton.TabIndex = 1
        Me.BuyNowButton.Text = "Register my Software"
        '
        'TryItButton
        '
        Me.TryItButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.TryItButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.TryItButton.Enabled = False
        Me.TryItButton.Location = New System.Drawing.Point(65, 6)
        Me.TryItButton.Name = "btnXTryIt"
        Me.TryItButton.Size = New System.Drawing.Size(148, 29)
        Me.TryItButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.TryItButton.TabIndex = 0
        Me.TryItButton.Text = "Try It..."
        '
        'RemainDayLabel
        '
        Me.RemainDayLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemainDayLabel.BackColor = System.Drawing.Color.Transparent
        Me.RemainDayLabel.Location = New System.Drawing.Point(8, 50)
        Me.RemainDayLabel.Name = "lblRemainDay"
        Me.RemainDayLabel.Size = New System.Drawing.Size(357, 39)
        Me.RemainDayLabel.TabIndex = 1
        Me.RemainDayLabel.Text = "lblRemainDay"
        Me.RemainDayLabel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'SupportLink
        '
        Me.SupportLink.AutoSize = True
        Me.SupportLink.BackColor = System.Drawing.Color.Transparent
        Me.SupportLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.SupportLink.LinkColor = System.Drawing.SystemColors.ControlDarkDark
        Me.SupportLink.Location = New System.Drawing.Point(128, 155)
        Me.SupportLink.Name = "lnkSupport"
        Me.SupportLink.Size = New System.Drawing.Size(0, 17)
        Me.SupportLink.TabIndex = 6
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.BackColor = System.Drawing.Color.Transparent
        Me.UnitLabel.Location = New System.Drawing.Point(18, 98)
        Me.UnitLabel.Name = "Label2"
        Me.UnitLabel.Size = New System.Drawing.Size(15, 17)
        Me.UnitLabel.TabIndex = 2
        Me.UnitLabel.Text = "0"
        '
        'TrialDayLabel
        '
        Me.TrialDayLabel.AutoSize = True
        Me.TrialDayLabel.BackColor = System.Drawing.Color.Transparent
        Me.TrialDayLabel.Location = New System.Drawing.Point(339, 95)
        Me.TrialDayLabel.Name = "lblTrialDay"
        Me.TrialDayLabel.Size = New System.Drawing.Size(22, 17)
        Me.TrialDayLabel.TabIndex = 4
        Me.TrialDayLabel.Text = "20"
        '
        'ContactLink
        '
        Me.ContactLink.AutoSize = True
        Me.ContactLink.BackColor = System.Drawing.Color.Transparent
        Me.ContactLink.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.ContactLink.LinkColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ContactLink.Location = New System.Drawing.Point(128, 124)
        Me.ContactLink.Name = "lnkContact"
        Me.ContactLink.Size = New System.Drawing.Size(0, 17)
        Me.ContactLink.TabIndex = 5
        '
        'TrialProgressBar
        '
        Me.TrialProgressBar.Location = New System.Drawing.Point(39, 97)
        Me.TrialProgressBar.Maximum = 15
        Me.TrialProgressBar.Name = "ProgressBar1"
        Me.TrialProgressBar.Size = New System.Drawing.Size(294, 15)
        Me.TrialProgressBar.TabIndex = 3
        '
        'WarningIcon
        '
        Me.WarningIcon.BackColor = System.Drawing.Color.Transparent
        Me.WarningIcon.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.WarningIcon.Location = New System.Drawing.Point(85, 134)
        Me.WarningIcon.Name = "PictureBox1"
        Me.WarningIcon.Size = New System.Drawing.Size(24, 24)
        Me.WarningIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WarningIcon.TabIndex = 59
        Me.WarningIcon.TabStop = False
        '
        'AppLogo
        '
        Me.AppLogo.BackColor = System.Drawing.Color.Transparent
        Me.AppLogo.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.AppLogo.Location = New System.Drawing.Point(7, 4)
        Me.AppLogo.Name = "PictureBox2"
        Me.AppLogo.Size = New System.Drawing.Size(32, 32)
        Me.AppLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.AppLogo.TabIndex = 0
        Me.AppLogo.TabStop = False
        '
        'HeaderPanel
        '
        Me.HeaderPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.HeaderPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.HeaderPanel.Controls.Add(Me.AppLogo)
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderPanel.Font = New System.Drawing.Font(resources.GetString("PanelEx1.Font"), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel.Name = "PanelEx1"
        Me.HeaderPanel.Size = New System.Drawing.Size(373, 40)
        Me.HeaderPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.HeaderPanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.HeaderPanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.HeaderPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.HeaderPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.HeaderPanel.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.HeaderPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.HeaderPanel.Style.GradientAngle = 90
        Me.HeaderPanel.TabIndex = 61
        Me.HeaderPanel.Text = "Information License"
        '
        'frmTry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(373, 233)
        Me.Controls.Add(Me.HeaderPanel)
        Me.Controls.Add(Me.WarningIcon)
        Me.Controls.Add(Me.TrialProgressBar)
        Me.Controls.Add(Me.ContactLink)
        Me.Controls.Add(Me.TrialDayLabel)
        Me.Controls.Add(Me.UnitLabel)
        Me.Controls.Add(Me.BottomPanel)
        Me.Controls.Add(Me.SupportLink)
        Me.Controls.Add(Me.RemainDayLabel)
        Me.Font = New System.Drawing.Font(resources.GetString("$this.Font"), 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.BottomPanel.ResumeLayout(False)
        CType(Me.WarningIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpBalloon As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents TrialCountdownTimer As System.Windows.Forms.Timer
    Friend WithEvents BuyHintTimer As System.Windows.Forms.Timer
    Friend WithEvents ProgressHintTimer As System.Windows.Forms.Timer
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents RemainDayLabel As System.Windows.Forms.Label
    Friend WithEvents SupportLink As System.Windows.Forms.LinkLabel
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents TrialDayLabel As System.Windows.Forms.Label
    Friend WithEvents ContactLink As System.Windows.Forms.LinkLabel
    Friend WithEvents TrialProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents WarningIcon As System.Windows.Forms.PictureBox
    Friend WithEvents AppLogo As System.Windows.Forms.PictureBox
    Friend WithEvents TryItButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BuyNowButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents HeaderPanel As DevComponents.DotNetBar.PanelEx
End Class
