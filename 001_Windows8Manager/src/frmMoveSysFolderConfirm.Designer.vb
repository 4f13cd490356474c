<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMoveSysFolderConfirm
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
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.FolderNameCaption = New System.Windows.Forms.Label()
        Me.OriginalLocationCaption = New System.Windows.Forms.Label()
        Me.TargetPathTextBox = New System.Windows.Forms.TextBox()
        Me.FileOptionsGroup = New System.Windows.Forms.GroupBox()
        Me.NothingRadio = New System.Windows.Forms.RadioButton()
        Me.CopyRadio = New System.Windows.Forms.RadioButton()
        Me.MoveRadio = New System.Windows.Forms.RadioButton()
        Me.OriginalPathValue = New System.Windows.Forms.Label()
        Me.FolderNameValue = New System.Windows.Forms.Label()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.CancelActionButton = New DevComponents.DotNetBar.ButtonX()
        Me.RestoreActionButton = New DevComponents.DotNetBar.ButtonX()
        Me.OkActionButton = New DevComponents.DotNetBar.ButtonX()
        Me.TargetPathGroup = New System.Windows.Forms.GroupBox()
        Me.SpecialFolderPicture = New System.Windows.Forms.PictureBox()
        Me.FileOptionsGroup.SuspendLayout()
        Me.ButtonPanel.SuspendLayout()
        Me.TargetPathGroup.SuspendLayout()
        CType(Me.SpecialFolderPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FolderNameCaption
        '
        Me.FolderNameCaption.AutoSize = True
        Me.FolderNameCaption.Location = New System.Drawing.Point(34, 5)
        Me.FolderNameCaption.Name = "lblMSFCFolderName"
        Me.FolderNameCaption.Size = New System.Drawing.Size(87, 17)
        Me.FolderNameCaption.TabIndex = 0
        Me.FolderNameCaption.Text = "Folder Name"
        Me.FolderNameCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OriginalLocationCaption
        '
        Me.OriginalLocationCaption.AutoSize = True
        Me.OriginalLocationCaption.Location = New System.Drawing.Point(11, 45)
        Me.OriginalLocationCaption.Name = "lblMSFCOriginalLocation"
        Me.OriginalLocationCaption.Size = New System.Drawing.Size(110, 17)
        Me.OriginalLocationCaption.TabIndex = 2
        Me.OriginalLocationCaption.Text = "Target Location"
        Me.OriginalLocationCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TargetPathTextBox
        '
        Me.TargetPathTextBox.BackColor = System.Drawing.Color.White
        Me.TargetPathTextBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.TargetPathTextBox.Location = New System.Drawing.Point(3, 20)
        Me.TargetPathTextBox.Multiline = True
        Me.TargetPathTextBox.Name = "txtTargetPath"
        Me.TargetPathTextBox.ReadOnly = True
        Me.TargetPathTextBox.Size = New System.Drawing.Size(448, 74)
        Me.TargetPathTextBox.TabIndex = 0
        '
        'FileOptionsGroup
        '
        Me.FileOptionsGroup.Controls.Add(Me.NothingRadio)
        Me.FileOptionsGroup.Controls.Add(Me.CopyRadio)
        Me.FileOptionsGroup.Controls.Add(Me.MoveRadio)
        Me.FileOptionsGroup.Location = New System.Drawing.Point(11, 244)
        Me.FileOptionsGroup.Name = "grpMSFCFileOptions"
        Me.FileOptionsGroup.Size = New System.Drawing.Size(490, 60)
        Me.FileOptionsGroup.TabIndex = 5
        Me.FileOptionsGroup.TabStop = False
        Me.FileOptionsGroup.Text = "File Options"
        '
        'NothingRadio
        '
        Me.NothingRadio.AutoSize = True
        Me.NothingRadio.Location = New System.Drawing.Point(327, 26)
        Me.NothingRadio.Name = "radMSFCNothing"
        Me.NothingRadio.Size = New System.Drawing.Size(94, 21)
        Me.NothingRadio.TabIndex = 2
        Me.NothingRadio.Text = "Do nothing"
        Me.NothingRadio.UseVisualStyleBackColor = True
        '
        'CopyRadio
        '
        Me.CopyRadio.AutoSize = True
        Me.CopyRadio.Location = New System.Drawing.Point(200, 26)
        Me.CopyRadio.Name = "radMSFCCopy"
        Me.CopyRadio.Size = New System.Drawing.Size(85, 21)
        Me.CopyRadio.TabIndex = 1
        Me.CopyRadio.Text = "Copy back"
        Me.CopyRadio.UseVisualStyleBackColor = True
        '
        'MoveRadio
        '
        Me.MoveRadio.AutoSize = True
        Me.MoveRadio.Checked = True
        Me.MoveRadio.Location = New System.Drawing.Point(70, 26)
        Me.MoveRadio.Name = "radMSFCMove"
        Me.MoveRadio.Size = New System.Drawing.Size(88, 21)
        Me.MoveRadio.TabIndex = 0
        Me.MoveRadio.TabStop = True
        Me.MoveRadio.Text = "Move back"
        Me.MoveRadio.UseVisualStyleBackColor = True
        '
        'OriginalPathValue
        '
        Me.OriginalPathValue.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OriginalPathValue.Location = New System.Drawing.Point(124, 46)
        Me.OriginalPathValue.Name = "lblOriginalPath"
        Me.OriginalPathValue.Size = New System.Drawing.Size(376, 85)
        Me.OriginalPathValue.TabIndex = 3
        '
        'FolderNameValue
        '
        Me.FolderNameValue.AutoSize = True
        Me.FolderNameValue.Location = New System.Drawing.Point(128, 6)
        Me.FolderNameValue.Name = "lblFolderName"
        Me.FolderNameValue.Size = New System.Drawing.Size(0, 17)
        Me.FolderNameValue.TabIndex = 1
        '
        'ButtonPanel
        '
        Me.ButtonPanel.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonPanel.Controls.Add(Me.CancelActionButton)
        Me.ButtonPanel.Controls.Add(Me.RestoreActionButton)
        Me.ButtonPanel.Controls.Add(Me.OkActionButton)
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonPanel.Location = New System.Drawing.Point(0, 320)
        Me.ButtonPanel.Name = "Panel1"
        Me.ButtonPanel.Size = New System.Drawing.Size(512, 41)
        Me.ButtonPanel.TabIndex = 6
        '
        'CancelActionButton
        '
        Me.CancelActionButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CancelActionButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelActionButton.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.CancelActionButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelActionButton.Location = New System.Drawing.Point(235, 6)
        Me.CancelActionButton.Name = "btnXCancel"
        Me.CancelActionButton.Size = New System.Drawing.Size(86, 29)
        Me.CancelActionButton.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CancelActionButton.TabIndex = 0
        Me.CancelActionButton.Text = "Cancel"
        '
        'RestoreActionButton
        '
        Me.RestoreActionButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RestoreActionButton.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.RestoreActionButton.Location = New System.Drawing.Point(327, 6)
        Me.RestoreActionButton.Name = "btnXRestore"
        Me.RestoreActionButton.Size = New System.Drawing.Size(86, 29)
        Me.RestoreActionButton.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.RestoreActionButton.TabIndex = 1
        Me.RestoreActionButton.Text = "Undo"
        '
        'OkActionButton
        '
        Me.OkActionButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OkActionButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkActionButton.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.OkActionButton.Enabled = False
        Me.OkActionButton.Location = New System.Drawing.Point(419, 6)
        Me.OkActionButton.Name = "btnXOK"
        Me.OkActionButton.Size = New System.Drawing.Size(86, 29)
        Me.OkActionButton.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.OkActionButton.TabIndex = 2
        Me.OkActionButton.Text = "Proceed"
        '
        'TargetPathGroup
        '
        Me.TargetPathGroup.Controls.Add(Me.TargetPathTextBox)
        Me.TargetPathGroup.Controls.Add(Me.SpecialFolderPicture)
        Me.TargetPathGroup.Location = New System.Drawing.Point(11, 139)
        Me.TargetPathGroup.Name = "GroupBox1"
        Me.TargetPathGroup.Size = New System.Drawing.Size(490, 97)
        Me.TargetPathGroup.TabIndex = 4
        Me.TargetPathGroup.TabStop = False
        Me.TargetPathGroup.Text = "Select New Folder Location"
        '
        'SpecialFolderPicture
        '
        Me.SpecialFolderPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SpecialFolderPicture.Location = New System.Drawing.Point(457, 20)
        Me.SpecialFolderPicture.Name = "picSpecialFolder"
        Me.SpecialFolderPicture.Size = New System.Drawing.Size(24, 24)
        Me.SpecialFolderPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SpecialFolderPicture.TabIndex = 116
        Me.SpecialFolderPicture.TabStop = False
        '
        'frmMoveSysFolderConfirm
        '
        Me.AcceptButton = Me.OkActionButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.CancelActionButton
        Me.ClientSize = New System.Drawing.Size(512, 361)
        Me.Controls.Add(Me.FolderNameCaption)
        Me.Controls.Add(Me.OriginalLocationCaption)
        Me.Controls.Add(Me.FileOptionsGroup)
        Me.Controls.Add(Me.OriginalPathValue)
        Me.Controls.Add(Me.FolderNameValue)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.TargetPathGroup)
        Me.Font = New System.Drawing.Font("Tahoma", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMoveSysFolderConfirm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Move/Copy to Special Folder Options"
        Me.FileOptionsGroup.ResumeLayout(False)
        Me.FileOptionsGroup.PerformLayout()
        Me.ButtonPanel.ResumeLayout(False)
        Me.TargetPathGroup.ResumeLayout(False)
        Me.TargetPathGroup.PerformLayout()
        CType(Me.SpecialFolderPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents FolderNameCaption As System.Windows.Forms.Label
    Friend WithEvents OriginalLocationCaption As System.Windows.Forms.Label
    Friend WithEvents TargetPathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FileOptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents NothingRadio As System.Windows.Forms.RadioButton
    Friend WithEvents CopyRadio As System.Windows.Forms.RadioButton
    Friend WithEvents MoveRadio As System.Windows.Forms.RadioButton
    Friend WithEvents OriginalPathValue As System.Windows.Forms.Label
    Friend WithEvents FolderNameValue As System.Windows.Forms.Label
    Friend WithEvents SpecialFolderPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents CancelActionButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RestoreActionButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OkActionButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TargetPathGroup As System.Windows.Forms.GroupBox
End Class
