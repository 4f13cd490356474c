<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBCD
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
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog()
        Me.OpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.PartitionCheck = New System.Windows.Forms.CheckBox()
        Me.GuiBootCheck = New System.Windows.Forms.CheckBox()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.UpButton = New DevComponents.DotNetBar.ButtonX()
        Me.DownButton = New DevComponents.DotNetBar.ButtonX()
        Me.RenameButton = New DevComponents.DotNetBar.ButtonX()
        Me.AddButton = New DevComponents.DotNetBar.ButtonX()
        Me.DeleteButton = New DevComponents.DotNetBar.ButtonX()
        Me.RefreshButton = New DevComponents.DotNetBar.ButtonX()
        Me.BootList = New System.Windows.Forms.ListView()
        Me.DescriptionColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PathColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DescColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.IdColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GuiBootColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PartitionBox = New System.Windows.Forms.ComboBox()
        Me.VolumeLabel = New System.Windows.Forms.Label()
        Me.TimeoutInput = New System.Windows.Forms.NumericUpDown()
        Me.BootTimeoutLabel = New System.Windows.Forms.Label()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.SaveButton = New DevComponents.DotNetBar.ButtonX()
        Me.RestoreButton = New DevComponents.DotNetBar.ButtonX()
        Me.BackupButton = New DevComponents.DotNetBar.ButtonX()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.CloseButton = New DevComponents.DotNetBar.ButtonX()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.TimeoutInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenDialog
        '
        Me.OpenDialog.FileName = "bcdstore"
        '
        'PartitionCheck
        '
        Me.PartitionCheck.AutoSize = True
        Me.PartitionCheck.Location = New System.Drawing.Point(19, 331)
        Me.PartitionCheck.Name = "chkPartition"
        Me.PartitionCheck.Size = New System.Drawing.Size(229, 21)
        Me.PartitionCheck.TabIndex = 8
        Me.PartitionCheck.Text = "Make Partition this Default Boot :"
        Me.PartitionCheck.UseVisualStyleBackColor = True
        '
        'GuiBootCheck
        '
        Me.GuiBootCheck.AutoSize = True
        Me.GuiBootCheck.Location = New System.Drawing.Point(19, 295)
        Me.GuiBootCheck.Name = "chbGUIBoot"
        Me.GuiBootCheck.Size = New System.Drawing.Size(265, 21)
        Me.GuiBootCheck.TabIndex = 7
        Me.GuiBootCheck.Text = "Make GUI Boot Screen this default Boot"
        Me.GuiBootCheck.UseVisualStyleBackColor = True
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.UpButton)
        Me.OptionsGroup.Controls.Add(Me.DownButton)
        Me.OptionsGroup.Controls.Add(Me.RenameButton)
        Me.OptionsGroup.Controls.Add(Me.AddButton)
        Me.OptionsGroup.Controls.Add(Me.DeleteButton)
        Me.OptionsGroup.Controls.Add(Me.RefreshButton)
        Me.OptionsGroup.Controls.Add(Me.BootList)
        Me.OptionsGroup.Controls.Add(Me.PartitionBox)
        Me.OptionsGroup.Controls.Add(Me.GuiBootCheck)
        Me.OptionsGroup.Controls.Add(Me.PartitionCheck)
        Me.OptionsGroup.Controls.Add(Me.VolumeLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(13, 5)
        Me.OptionsGroup.Name = "GroupBox1"
        Me.OptionsGroup.Size = New System.Drawing.Size(679, 364)
        Me.OptionsGroup.TabIndex = 0
        Me.OptionsGroup.TabStop = False
        '
        'UpButton
        '
        Me.UpButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.UpButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.UpButton.Enabled = False
        Me.UpButton.Location = New System.Drawing.Point(267, 244)
        Me.UpButton.Name = "btnXUp"
        Me.UpButton.Size = New System.Drawing.Size(77, 29)
        Me.UpButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.UpButton.TabIndex = 2
        Me.UpButton.Text = "UP"
        '
        'DownButton
        '
        Me.DownButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.DownButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.DownButton.Enabled = False
        Me.DownButton.Location = New System.Drawing.Point(346, 244)
        Me.DownButton.Name = "btnXDown"
        Me.DownButton.Size = New System.Drawing.Size(77, 29)
        Me.DownButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DownButton.TabIndex = 3
        Me.DownButton.Text = "Down"
        '
        'RenameButton
        '
        Me.RenameButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RenameButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.RenameButton.Enabled = False
        Me.RenameButton.Location = New System.Drawing.Point(425, 244)
        Me.RenameButton.Name = "btnXRename"
        Me.RenameButton.Size = New System.Drawing.Size(77, 29)
        Me.RenameButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RenameButton.TabIndex = 4
        Me.RenameButton.Text = "Rename"
        '
        'AddButton
        '
        Me.AddButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.AddButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.AddButton.Location = New System.Drawing.Point(504, 244)
        Me.AddButton.Name = "btnXAdd"
        Me.AddButton.Size = New System.Drawing.Size(77, 29)
        Me.AddButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AddButton.TabIndex = 5
        Me.AddButton.Text = "Add"
        '
        'DeleteButton
        '
        Me.DeleteButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.DeleteButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.DeleteButton.Enabled = False
        Me.DeleteButton.Location = New System.Drawing.Point(583, 244)
        Me.DeleteButton.Name = "btnXDelete"
        Me.DeleteButton.Size = New System.Drawing.Size(77, 29)
        Me.DeleteButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DeleteButton.TabIndex = 6
        Me.DeleteButton.Text = "Delete"
        '
        'RefreshButton
        '
        Me.RefreshButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RefreshButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.RefreshButton.Location = New System.Drawing.Point(17, 244)
        Me.RefreshButton.Name = "btnXRefresh"
        Me.RefreshButton.Size = New System.Drawing.Size(77, 29)
        Me.RefreshButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RefreshButton.TabIndex = 1
        Me.RefreshButton.Text = "Reload"
        '
        'BootList
        '
        Me.BootList.CheckBoxes = True
        Me.BootList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DescriptionColumn, Me.PathColumn, Me.DescColumn, Me.IdColumn, Me.GuiBootColumn})
        Me.BootList.FullRowSelect = True
        Me.BootList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.BootList.LabelEdit = True
        Me.BootList.Location = New System.Drawing.Point(15, 20)
        Me.BootList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BootList.MultiSelect = False
        Me.BootList.Name = "livBoot"
        Me.BootList.Size = New System.Drawing.Size(648, 217)
        Me.BootList.TabIndex = 0
        Me.BootList.UseCompatibleStateImageBehavior = False
        Me.BootList.View = System.Windows.Forms.View.Details
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Tag = "Description"
        Me.DescriptionColumn.Text = "Description"
        Me.DescriptionColumn.Width = 170
        '
        'PathColumn
        '
        Me.PathColumn.Tag = "Path"
        Me.PathColumn.Text = "Path"
        Me.PathColumn.Width = 250
        '
        'DescColumn
        '
        Me.DescColumn.Tag = "Identifier"
        Me.DescColumn.Text = "Identifier"
        Me.DescColumn.Width = 110
        '
        'IdColumn
        '
        Me.IdColumn.Tag = "Hidden"
        Me.IdColumn.Text = "Hidden"
        Me.IdColumn.Width = 0
        '
        'GuiBootColumn
        '
        Me.GuiBootColumn.Text = "GUIBoot"
        Me.GuiBootColumn.Width = 80
        '
        'PartitionBox
        '
        Me.PartitionBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PartitionBox.DropDownWidth = 50
        Me.PartitionBox.Enabled = False
        Me.PartitionBox.FormattingEnabled = True
        Me.PartitionBox.Items.AddRange(New Object() {"A:", "B:", "C:", "D:", "E:", "F:", "G:", "H:", "I:", "J:", "K:", "L:", "M:", "N:", "O:", "P:", "Q:", "R:", "S:", "T:", "U:", "V:", "W:", "X:"})
        Me.PartitionBox.Location = New System.Drawing.Point(263, 329)
        Me.PartitionBox.Name = "cboPartition"
        Me.PartitionBox.Size = New System.Drawing.Size(62, 25)
        Me.PartitionBox.TabIndex = 9
        '
        'VolumeLabel
        '
        Me.VolumeLabel.AutoSize = True
        Me.VolumeLabel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.VolumeLabel.Location = New System.Drawing.Point(333, 333)
        Me.VolumeLabel.Name = "lblVolumeLabel"
        Me.VolumeLabel.Size = New System.Drawing.Size(0, 17)
        Me.VolumeLabel.TabIndex = 10
        '
        'TimeoutInput
        '
        Me.TimeoutInput.Location = New System.Drawing.Point(147, 388)
        Me.TimeoutInput.Name = "nudTimeout"
        Me.TimeoutInput.Size = New System.Drawing.Size(60, 24)
        Me.TimeoutInput.TabIndex = 2
        Me.TimeoutInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TimeoutInput.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'BootTimeoutLabel
        '
        Me.BootTimeoutLabel.AutoSize = True
        Me.BootTimeoutLabel.Location = New System.Drawing.Point(26, 391)
        Me.BootTimeoutLabel.Name = "lblBootTimeout"
        Me.BootTimeoutLabel.Size = New System.Drawing.Size(119, 17)
        Me.BootTimeoutLabel.TabIndex = 1
        Me.BootTimeoutLabel.Text = "Boot Time Out :"
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Location = New System.Drawing.Point(215, 391)
        Me.SecondLabel.Name = "lblSecond"
        Me.SecondLabel.Size = New System.Drawing.Size(56, 17)
        Me.SecondLabel.TabIndex = 3
        Me.SecondLabel.Text = "Seconds"
        '
        'SaveButton
        '
        Me.SaveButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SaveButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.SaveButton.Location = New System.Drawing.Point(518, 464)
        Me.SaveButton.Name = "btnXSave"
        Me.SaveButton.Size = New System.Drawing.Size(86, 29)
        Me.SaveButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SaveButton.TabIndex = 16
        Me.SaveButton.Text = "Save"
        '
        'RestoreButton
        '
        Me.RestoreButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.RestoreButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.RestoreButton.Location = New System.Drawing.Point(428, 464)
        Me.RestoreButton.Name = "btnXRestore"
        Me.RestoreButton.Size = New System.Drawing.Size(86, 29)
        Me.RestoreButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RestoreButton.TabIndex = 15
        Me.RestoreButton.Text = "Restore"
        '
        'BackupButton
        '
        Me.BackupButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BackupButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BackupButton.Location = New System.Drawing.Point(338, 464)
        Me.BackupButton.Name = "btnXBackup"
        Me.BackupButton.Size = New System.Drawing.Size(86, 29)
        Me.BackupButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BackupButton.TabIndex = 14
        Me.BackupButton.Text = "Backup"
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.SystemColors.Window
        Me.MainPanel.Controls.Add(Me.OptionsGroup)
        Me.MainPanel.Controls.Add(Me.TimeoutInput)
        Me.MainPanel.Controls.Add(Me.SecondLabel)
        Me.MainPanel.Controls.Add(Me.BootTimeoutLabel)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "Panel1"
        Me.MainPanel.Size = New System.Drawing.Size(704, 457)
        Me.MainPanel.TabIndex = 0
        '
        'CloseButton
        '
        Me.CloseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CloseButton.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Location = New System.Drawing.Point(608, 464)
        Me.CloseButton.Name = "btnXCancel"
        Me.CloseButton.Size = New System.Drawing.Size(86, 29)
        Me.CloseButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CloseButton.TabIndex = 17
        Me.CloseButton.Text = "Cancel"
        '
        'frmBCD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(704, 501)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.BackupButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.RestoreButton)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBCD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BCD Manager"
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.TimeoutInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents VolumeLabel As System.Windows.Forms.Label
    Friend WithEvents PartitionBox As System.Windows.Forms.ComboBox
    Friend WithEvents PartitionCheck As System.Windows.Forms.CheckBox
    Friend WithEvents TimeoutInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents BootTimeoutLabel As System.Windows.Forms.Label
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents BootList As System.Windows.Forms.ListView
    Friend WithEvents DescriptionColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents PathColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DescColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents IdColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents GuiBootCheck As System.Windows.Forms.CheckBox
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GuiBootColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents SaveButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RestoreButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BackupButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RefreshButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DeleteButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents AddButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RenameButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DownButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents UpButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents CloseButton As DevComponents.DotNetBar.ButtonX
End Class
