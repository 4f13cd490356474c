<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBCDAdd
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CancelActionButton = New DevComponents.DotNetBar.ButtonX
        Me.SaveButton = New DevComponents.DotNetBar.ButtonX
        Me.VolumeLabel = New System.Windows.Forms.Label
        Me.PartitionComboBox = New System.Windows.Forms.ComboBox
        Me.DriveLabel = New System.Windows.Forms.Label
        Me.CaptionTextBox = New System.Windows.Forms.TextBox
        Me.CaptionLabel = New System.Windows.Forms.Label
        Me.TypeComboBox = New System.Windows.Forms.ComboBox
        Me.TypeLabel = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.CancelActionButton)
        Me.Panel1.Controls.Add(Me.SaveButton)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 187)
        Me.Panel1.Name = App.StringTable.GetString(1231)
        Me.Panel1.Size = New System.Drawing.Size(361, 42)
        Me.Panel1.TabIndex = 6
        '
        'CancelActionButton
        '
        Me.CancelActionButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CancelActionButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CancelActionButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelActionButton.Location = New System.Drawing.Point(177, 6)
        Me.CancelActionButton.Name = App.StringTable.GetString(2386)
        Me.CancelActionButton.Size = New System.Drawing.Size(86, 29)
        Me.CancelActionButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.CancelActionButton.TabIndex = 6
        Me.CancelActionButton.Text = App.StringTable.GetString(2407)
        '
        'SaveButton
        '
        Me.SaveButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.SaveButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.SaveButton.Location = New System.Drawing.Point(269, 6)
        Me.SaveButton.Name = App.StringTable.GetString(3678)
        Me.SaveButton.Size = New System.Drawing.Size(86, 29)
        Me.SaveButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.SaveButton.TabIndex = 7
        Me.SaveButton.Text = App.StringTable.GetString(3695)
        '
        'VolumeLabel
        '
        Me.VolumeLabel.AutoSize = True
        Me.VolumeLabel.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.VolumeLabel.Location = New System.Drawing.Point(189, 116)
        Me.VolumeLabel.Name = App.StringTable.GetString(3530)
        Me.VolumeLabel.Size = New System.Drawing.Size(0, 17)
        Me.VolumeLabel.TabIndex = 58
        '
        'PartitionComboBox
        '
        Me.PartitionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PartitionComboBox.FormattingEnabled = True
        Me.PartitionComboBox.Location = New System.Drawing.Point(100, 113)
        Me.PartitionComboBox.Name = App.StringTable.GetString(3505)
        Me.PartitionComboBox.Size = New System.Drawing.Size(81, 25)
        Me.PartitionComboBox.TabIndex = 5
        '
        'DriveLabel
        '
        Me.DriveLabel.AutoSize = True
        Me.DriveLabel.Location = New System.Drawing.Point(54, 116)
        Me.DriveLabel.Name = App.StringTable.GetString(4740)
        Me.DriveLabel.Size = New System.Drawing.Size(38, 17)
        Me.DriveLabel.TabIndex = 4
        Me.DriveLabel.Text = App.StringTable.GetString(4757)
        Me.DriveLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CaptionTextBox
        '
        Me.CaptionTextBox.Location = New System.Drawing.Point(98, 69)
        Me.CaptionTextBox.Name = App.StringTable.GetString(4768)
        Me.CaptionTextBox.Size = New System.Drawing.Size(217, 24)
        Me.CaptionTextBox.TabIndex = 3
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Location = New System.Drawing.Point(39, 72)
        Me.CaptionLabel.Name = App.StringTable.GetString(4789)
        Me.CaptionLabel.Size = New System.Drawing.Size(53, 17)
        Me.CaptionLabel.TabIndex = 2
        Me.CaptionLabel.Text = App.StringTable.GetString(4810)
        Me.CaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TypeComboBox
        '
        Me.TypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeComboBox.FormattingEnabled = True
        Me.TypeComboBox.Location = New System.Drawing.Point(98, 24)
        Me.TypeComboBox.Name = App.StringTable.GetString(4825)
        Me.TypeComboBox.Size = New System.Drawing.Size(217, 25)
        Me.TypeComboBox.TabIndex = 1
        '
        'TypeLabel
        '
        Me.TypeLabel.AutoSize = True
        Me.TypeLabel.Location = New System.Drawing.Point(56, 28)
        Me.TypeLabel.Name = App.StringTable.GetString(4840)
        Me.TypeLabel.Size = New System.Drawing.Size(36, 17)
        Me.TypeLabel.TabIndex = 0
        Me.TypeLabel.Text = App.StringTable.GetString(4855)
        Me.TypeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmBCDAdd
        '
        Me.AcceptButton = Me.SaveButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.CancelActionButton
        Me.ClientSize = New System.Drawing.Size(361, 229)
        Me.Controls.Add(Me.VolumeLabel)
        Me.Controls.Add(Me.PartitionComboBox)
        Me.Controls.Add(Me.CaptionTextBox)
        Me.Controls.Add(Me.TypeComboBox)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DriveLabel)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.TypeLabel)
        Me.Font = New System.Drawing.Font(App.StringTable.GetString(1655), 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = App.StringTable.GetString(4864)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = App.StringTable.GetString(4883)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents VolumeLabel As System.Windows.Forms.Label
    Friend WithEvents PartitionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DriveLabel As System.Windows.Forms.Label
    Friend WithEvents CaptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents TypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TypeLabel As System.Windows.Forms.Label
    Friend WithEvents SaveButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CancelActionButton As DevComponents.DotNetBar.ButtonX
End Class
