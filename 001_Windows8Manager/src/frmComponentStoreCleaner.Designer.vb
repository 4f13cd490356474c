<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComponentStoreCleaner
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComponentStoreCleaner))
        Me.HelpBalloon = New DevComponents.DotNetBar.BalloonTip()
        Me.HelpPicture = New System.Windows.Forms.PictureBox()
        Me.MainGroup = New System.Windows.Forms.GroupBox()
        Me.RemoveBackupGroup = New System.Windows.Forms.GroupBox()
        Me.RemoveBackupNoteLabel = New System.Windows.Forms.Label()
        Me.RemoveBackupButton = New DevComponents.DotNetBar.ButtonX()
        Me.ResetBaseGroup = New System.Windows.Forms.GroupBox()
        Me.ResetBaseNoteLabel = New System.Windows.Forms.Label()
        Me.ResetBaseButton = New DevComponents.DotNetBar.ButtonX()
        Me.CleanupGroup = New System.Windows.Forms.GroupBox()
        Me.CleanupNoteLabel = New System.Windows.Forms.Label()
        Me.CleanupComponentsButton = New DevComponents.DotNetBar.ButtonX()
        Me.AnalyzeGroup = New System.Windows.Forms.GroupBox()
        Me.AnalyzeButton = New DevComponents.DotNetBar.ButtonX()
        Me.AnalyzeNoteLabel = New System.Windows.Forms.Label()
        Me.BottomPanel = New System.Windows.Forms.Panel()
        Me.CloseButton = New DevComponents.DotNetBar.ButtonX()
        CType(Me.HelpPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        Me.RemoveBackupGroup.SuspendLayout()
        Me.ResetBaseGroup.SuspendLayout()
        Me.CleanupGroup.SuspendLayout()
        Me.AnalyzeGroup.SuspendLayout()
        Me.BottomPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'HelpPicture
        '
        Me.HelpPicture.Image = CType(resources.GetObject("picHelp.Image"), System.Drawing.Image)
        Me.HelpPicture.Location = New System.Drawing.Point(660, 5)
        Me.HelpPicture.Name = "picHelp"
        Me.HelpPicture.Size = New System.Drawing.Size(24, 24)
        Me.HelpPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HelpPicture.TabIndex = 63
        Me.HelpPicture.TabStop = False
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.RemoveBackupGroup)
        Me.MainGroup.Controls.Add(Me.ResetBaseGroup)
        Me.MainGroup.Controls.Add(Me.CleanupGroup)
        Me.MainGroup.Location = New System.Drawing.Point(11, 107)
        Me.MainGroup.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MainGroup.Name = "GroupBox2"
        Me.MainGroup.Padding = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MainGroup.Size = New System.Drawing.Size(691, 315)
        Me.MainGroup.TabIndex = 2
        Me.MainGroup.TabStop = False
        Me.MainGroup.Text = "   Cleanup Actions   "
        '
        'RemoveBackupGroup
        '
        Me.RemoveBackupGroup.Controls.Add(Me.RemoveBackupNoteLabel)
        Me.RemoveBackupGroup.Controls.Add(Me.RemoveBackupButton)
        Me.RemoveBackupGroup.Location = New System.Drawing.Point(13, 213)
        Me.RemoveBackupGroup.Name = "GroupBox5"
        Me.RemoveBackupGroup.Size = New System.Drawing.Size(664, 88)
        Me.RemoveBackupGroup.TabIndex = 26
        Me.RemoveBackupGroup.TabStop = False
        Me.RemoveBackupGroup.Text = "   Remove backup for service pack   "
        '
        'RemoveBackupNoteLabel
        '
        Me.RemoveBackupNoteLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.RemoveBackupNoteLabel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.RemoveBackupNoteLabel.Location = New System.Drawing.Point(15, 24)
        Me.RemoveBackupNoteLabel.Name = "Label5"
        Me.RemoveBackupNoteLabel.Size = New System.Drawing.Size(521, 55)
        Me.RemoveBackupNoteLabel.TabIndex = 24
        Me.RemoveBackupNoteLabel.Text = resources.GetString("Label5.Text")
        '
        'RemoveBackupButton
        '
        Me.RemoveBackupButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RemoveBackupButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.RemoveBackupButton.Location = New System.Drawing.Point(561, 33)
        Me.RemoveBackupButton.Name = "btnXRemoveBackup"
        Me.RemoveBackupButton.Size = New System.Drawing.Size(92, 29)
        Me.RemoveBackupButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2010
        Me.RemoveBackupButton.TabIndex = 7
        Me.RemoveBackupButton.Text = "&Execute"
        '
        'ResetBaseGroup
        '
        Me.ResetBaseGroup.Controls.Add(Me.ResetBaseNoteLabel)
        Me.ResetBaseGroup.Controls.Add(Me.ResetBaseButton)
        Me.ResetBaseGroup.Location = New System.Drawing.Point(13, 119)
        Me.ResetBaseGroup.Name = "GroupBox4"
        Me.ResetBaseGroup.Size = New System.Drawing.Size(664, 88)
        Me.ResetBaseGroup.TabIndex = 25
        Me.ResetBaseGroup.TabStop = False
        Me.ResetBaseGroup.Text = "   Reset the base of superseded components   "
        '
        'ResetBaseNoteLabel
        '
        Me.ResetBaseNoteLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ResetBaseNoteLabel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ResetBaseNoteLabel.Location = New System.Drawing.Point(17, 24)
        Me.ResetBaseNoteLabel.Name = "Label4"
        Me.ResetBaseNoteLabel.Size = New System.Drawing.Size(521, 55)
        Me.ResetBaseNoteLabel.TabIndex = 22
        Me.ResetBaseNoteLabel.Text = resources.GetString("Label4.Text")
        '
        'ResetBaseButton
        '
        Me.ResetBaseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ResetBaseButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ResetBaseButton.Location = New System.Drawing.Point(561, 33)
        Me.ResetBaseButton.Name = "btnXResetBase"
        Me.ResetBaseButton.Size = New System.Drawing.Size(92, 29)
        Me.ResetBaseButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2010
        Me.ResetBaseButton.TabIndex = 4
        Me.ResetBaseButton.Text = "&Execute"
        '
        'CleanupGroup
        '
        Me.CleanupGroup.Controls.Add(Me.CleanupNoteLabel)
        Me.CleanupGroup.Controls.Add(Me.CleanupComponentsButton)
        Me.CleanupGroup.Location = New System.Drawing.Point(13, 25)
        Me.CleanupGroup.Name = "GroupBox3"
        Me.CleanupGroup.Size = New System.Drawing.Size(664, 88)
        Me.CleanupGroup.TabIndex = 24
        Me.CleanupGroup.TabStop = False
        Me.CleanupGroup.Text = "   Cleanup the contents of Component Store   "
        '
        'CleanupNoteLabel
        '
        Me.CleanupNoteLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CleanupNoteLabel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CleanupNoteLabel.Location = New System.Drawing.Point(14, 24)
        Me.CleanupNoteLabel.Name = "Label3"
        Me.CleanupNoteLabel.Size = New System.Drawing.Size(521, 55)
        Me.CleanupNoteLabel.TabIndex = 0
        Me.CleanupNoteLabel.Text = resources.GetString("Label3.Text")
        '
        'CleanupComponentsButton
        '
        Me.CleanupComponentsButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CleanupComponentsButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CleanupComponentsButton.Location = New System.Drawing.Point(561, 33)
        Me.CleanupComponentsButton.Name = "btnXCleanupComponents"
        Me.CleanupComponentsButton.Size = New System.Drawing.Size(92, 29)
        Me.CleanupComponentsButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2010
        Me.CleanupComponentsButton.TabIndex = 1
        Me.CleanupComponentsButton.Text = "&Execute"
        '
        'AnalyzeGroup
        '
        Me.AnalyzeGroup.Controls.Add(Me.AnalyzeButton)
        Me.AnalyzeGroup.Controls.Add(Me.AnalyzeNoteLabel)
        Me.AnalyzeGroup.Location = New System.Drawing.Point(11, 10)
        Me.AnalyzeGroup.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.AnalyzeGroup.Name = "GroupBox1"
        Me.AnalyzeGroup.Padding = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.AnalyzeGroup.Size = New System.Drawing.Size(691, 88)
        Me.AnalyzeGroup.TabIndex = 1
        Me.AnalyzeGroup.TabStop = False
        Me.AnalyzeGroup.Text = "   Analyze the contents of Component Store   "
        '
        'AnalyzeButton
        '
        Me.AnalyzeButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.AnalyzeButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.AnalyzeButton.Location = New System.Drawing.Point(588, 38)
        Me.AnalyzeButton.Name = "btnXAnalyze"
        Me.AnalyzeButton.Size = New System.Drawing.Size(92, 29)
        Me.AnalyzeButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2010
        Me.AnalyzeButton.TabIndex = 1
        Me.AnalyzeButton.Text = "&Execute"
        '
        'AnalyzeNoteLabel
        '
        Me.AnalyzeNoteLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AnalyzeNoteLabel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.AnalyzeNoteLabel.Location = New System.Drawing.Point(12, 24)
        Me.AnalyzeNoteLabel.Name = "Label2"
        Me.AnalyzeNoteLabel.Size = New System.Drawing.Size(553, 55)
        Me.AnalyzeNoteLabel.TabIndex = 0
        Me.AnalyzeNoteLabel.Text = resources.GetString("Label2.Text")
        '
        'BottomPanel
        '
        Me.BottomPanel.BackColor = System.Drawing.SystemColors.Control
        Me.BottomPanel.Controls.Add(Me.CloseButton)
        Me.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPanel.Location = New System.Drawing.Point(0, 433)
        Me.BottomPanel.Name = "Panel1"
        Me.BottomPanel.Size = New System.Drawing.Size(712, 41)
        Me.BottomPanel.TabIndex = 3
        '
        'CloseButton
        '
        Me.CloseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CloseButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Location = New System.Drawing.Point(617, 6)
        Me.CloseButton.Name = "btnXCancel"
        Me.CloseButton.Size = New System.Drawing.Size(86, 29)
        Me.CloseButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2010
        Me.CloseButton.TabIndex = 0
        Me.CloseButton.Text = "C&lose"
        '
        'frmComponentStoreCleaner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(712, 474)
        Me.Controls.Add(Me.HelpPicture)
        Me.Controls.Add(Me.BottomPanel)
        Me.Controls.Add(Me.MainGroup)
        Me.Controls.Add(Me.AnalyzeGroup)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmComponentStoreCleaner"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Component Store Cleaner"
        CType(Me.HelpPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.RemoveBackupGroup.ResumeLayout(False)
        Me.ResetBaseGroup.ResumeLayout(False)
        Me.CleanupGroup.ResumeLayout(False)
        Me.AnalyzeGroup.ResumeLayout(False)
        Me.BottomPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HelpBalloon As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents HelpPicture As System.Windows.Forms.PictureBox
    Friend WithEvents MainGroup As System.Windows.Forms.GroupBox
    Friend WithEvents RemoveBackupButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ResetBaseButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CleanupComponentsButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CleanupNoteLabel As System.Windows.Forms.Label
    Friend WithEvents AnalyzeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents AnalyzeButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents AnalyzeNoteLabel As System.Windows.Forms.Label
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents CloseButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RemoveBackupGroup As System.Windows.Forms.GroupBox
    Friend WithEvents RemoveBackupNoteLabel As System.Windows.Forms.Label
    Friend WithEvents ResetBaseGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ResetBaseNoteLabel As System.Windows.Forms.Label
    Friend WithEvents CleanupGroup As System.Windows.Forms.GroupBox
End Class
