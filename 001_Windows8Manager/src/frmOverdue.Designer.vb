<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOverdue
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOverdue))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblTrialDay = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lnkContact = New System.Windows.Forms.LinkLabel()
        Me.BtnBuyNow = New System.Windows.Forms.Button()
        Me.BtnTryIt = New System.Windows.Forms.Button()
        Me.lnkSupport = New System.Windows.Forms.LinkLabel()
        Me.lblRemainDay = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(85, 143)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 48
        Me.PictureBox1.TabStop = False
        '
        'lblTrialDay
        '
        Me.lblTrialDay.AutoSize = True
        Me.lblTrialDay.BackColor = System.Drawing.Color.Transparent
        Me.lblTrialDay.Location = New System.Drawing.Point(339, 98)
        Me.lblTrialDay.Name = "lblTrialDay"
        Me.lblTrialDay.Size = New System.Drawing.Size(22, 17)
        Me.lblTrialDay.TabIndex = 47
        Me.lblTrialDay.Text = "15"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(18, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 17)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "0"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(39, 100)
        Me.ProgressBar1.Maximum = 15
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(294, 15)
        Me.ProgressBar1.TabIndex = 45
        '
        'lnkContact
        '
        Me.lnkContact.AutoSize = True
        Me.lnkContact.BackColor = System.Drawing.Color.Transparent
        Me.lnkContact.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkContact.LinkColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lnkContact.Location = New System.Drawing.Point(128, 133)
        Me.lnkContact.Name = "lnkContact"
        Me.lnkContact.Size = New System.Drawing.Size(0, 17)
        Me.lnkContact.TabIndex = 44
        '
        'BtnBuyNow
        '
        Me.BtnBuyNow.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBuyNow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnBuyNow.Location = New System.Drawing.Point(232, 4)
        Me.BtnBuyNow.Name = "BtnBuyNow"
        Me.BtnBuyNow.Size = New System.Drawing.Size(137, 29)
        Me.BtnBuyNow.TabIndex = 43
        Me.BtnBuyNow.Text = "Мэдээлэл авах"
        Me.BtnBuyNow.UseVisualStyleBackColor = True
        '
        'BtnTryIt
        '
        Me.BtnTryIt.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTryIt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnTryIt.Enabled = False
        Me.BtnTryIt.Location = New System.Drawing.Point(91, 4)
        Me.BtnTryIt.Name = "BtnTryIt"
        Me.BtnTryIt.Size = New System.Drawing.Size(137, 29)
        Me.BtnTryIt.TabIndex = 41
        Me.BtnTryIt.Text = "Туршиж үзэх"
        Me.BtnTryIt.UseVisualStyleBackColor = True
        '
        'lnkSupport
        '
        Me.lnkSupport.AutoSize = True
        Me.lnkSupport.BackColor = System.Drawing.Color.Transparent
        Me.lnkSupport.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkSupport.LinkColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lnkSupport.Location = New System.Drawing.Point(128, 164)
        Me.lnkSupport.Name = "lnkSupport"
        Me.lnkSupport.Size = New System.Drawing.Size(0, 17)
        Me.lnkSupport.TabIndex = 50
        '
        'lblRemainDay
        '
        Me.lblRemainDay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblRemainDay.BackColor = System.Drawing.Color.Transparent
        Me.lblRemainDay.Location = New System.Drawing.Point(8, 54)
        Me.lblRemainDay.Name = "lblRemainDay"
        Me.lblRemainDay.Size = New System.Drawing.Size(357, 40)
        Me.lblRemainDay.TabIndex = 42
        Me.lblRemainDay.Text = "lblRemainDay"
        Me.lblRemainDay.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Warning
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.BtnBuyNow)
        Me.Panel1.Controls.Add(Me.BtnTryIt)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 198)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(373, 39)
        Me.Panel1.TabIndex = 52
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.PanelEx2.Controls.Add(Me.PictureBox2)
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(373, 48)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.PanelEx2.Style.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.PanelEx2.Style.ForeColor.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.Style.MarginLeft = 8
        Me.PanelEx2.TabIndex = 53
        Me.PanelEx2.Text = "Давхардсан нэвтрэлт"
        '
        'frmOverdue
        '
        Me.AcceptButton = Me.BtnBuyNow
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(373, 237)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lnkContact)
        Me.Controls.Add(Me.lnkSupport)
        Me.Controls.Add(Me.lblRemainDay)
        Me.Controls.Add(Me.lblTrialDay)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOverdue"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTrialDay As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lnkContact As System.Windows.Forms.LinkLabel
    Friend WithEvents BtnBuyNow As System.Windows.Forms.Button
    Friend WithEvents BtnTryIt As System.Windows.Forms.Button
    Friend WithEvents lnkSupport As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblRemainDay As System.Windows.Forms.Label

End Class
