<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddImageFile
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ImageFileCaption = New System.Windows.Forms.Label()
        Me.ImageFileTextBox = New System.Windows.Forms.TextBox()
        Me.DebuggerCaption = New System.Windows.Forms.Label()
        Me.DebuggerTextBox = New System.Windows.Forms.TextBox()
        Me.BrowseButton = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.CancelActionButton = New DevComponents.DotNetBar.ButtonX()
        Me.OkActionButton = New DevComponents.DotNetBar.ButtonX()
        Me.ProgramDialog = New System.Windows.Forms.OpenFileDialog()
        Me.ButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageFileCaption
        '
        Me.ImageFileCaption.AutoSize = True
        Me.ImageFileCaption.Location = New System.Drawing.Point(11, 12)
        Me.ImageFileCaption.Name = "lblImageFile"
        Me.ImageFileCaption.Size = New System.Drawing.Size(97, 17)
        Me.ImageFileCaption.TabIndex = 0
        Me.ImageFileCaption.Text = "Exe File Name"
        '
        'ImageFileTextBox
        '
        Me.ImageFileTextBox.Location = New System.Drawing.Point(14, 32)
        Me.ImageFileTextBox.Name = "txtImageFile"
        Me.ImageFileTextBox.Size = New System.Drawing.Size(440, 23)
        Me.ImageFileTextBox.TabIndex = 1
        '
        'DebuggerCaption
        '
        Me.DebuggerCaption.AutoSize = True
        Me.DebuggerCaption.Location = New System.Drawing.Point(11, 66)
        Me.DebuggerCaption.Name = "lblDebugger"
        Me.DebuggerCaption.Size = New System.Drawing.Size(125, 17)
        Me.DebuggerCaption.TabIndex = 2
        Me.DebuggerCaption.Text = "True Exe File Path"
        '
        'DebuggerTextBox
        '
        Me.DebuggerTextBox.Location = New System.Drawing.Point(14, 86)
        Me.DebuggerTextBox.Name = "txtDebugger"
        Me.DebuggerTextBox.Size = New System.Drawing.Size(400, 23)
        Me.DebuggerTextBox.TabIndex = 3
        '
        'BrowseButton
        '
        Me.BrowseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BrowseButton.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.BrowseButton.Location = New System.Drawing.Point(420, 84)
        Me.BrowseButton.Name = "btnXBrowse"
        Me.BrowseButton.Size = New System.Drawing.Size(34, 27)
        Me.BrowseButton.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.BrowseButton.TabIndex = 4
        Me.BrowseButton.Text = "..."
        '
        'ButtonPanel
        '
        Me.ButtonPanel.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonPanel.Controls.Add(Me.CancelActionButton)
        Me.ButtonPanel.Controls.Add(Me.OkActionButton)
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonPanel.Location = New System.Drawing.Point(0, 126)
        Me.ButtonPanel.Name = "Panel1"
        Me.ButtonPanel.Size = New System.Drawing.Size(468, 41)
        Me.ButtonPanel.TabIndex = 5
        '
        'CancelActionButton
        '
        Me.CancelActionButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CancelActionButton.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.CancelActionButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelActionButton.Location = New System.Drawing.Point(283, 6)
        Me.CancelActionButton.Name = "btnXCancel"
        Me.CancelActionButton.Size = New System.Drawing.Size(86, 29)
        Me.CancelActionButton.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CancelActionButton.TabIndex = 1
        Me.CancelActionButton.Text = "Cancel"
        '
        'OkActionButton
        '
        Me.OkActionButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OkActionButton.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.OkActionButton.Enabled = False
        Me.OkActionButton.Location = New System.Drawing.Point(375, 6)
        Me.OkActionButton.Name = "btnXOK"
        Me.OkActionButton.Size = New System.Drawing.Size(86, 29)
        Me.OkActionButton.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.OkActionButton.TabIndex = 0
        Me.OkActionButton.Text = "Add"
        '
        'ProgramDialog
        '
        Me.ProgramDialog.Filter = "Application(*.exe)|*.exe"
        '
        'frmAddImageFile
        '
        Me.AcceptButton = Me.OkActionButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.CancelButton = Me.CancelActionButton
        Me.ClientSize = New System.Drawing.Size(468, 167)
        Me.Controls.Add(Me.ImageFileCaption)
        Me.Controls.Add(Me.ImageFileTextBox)
        Me.Controls.Add(Me.DebuggerCaption)
        Me.Controls.Add(Me.DebuggerTextBox)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Font = New System.Drawing.Font("Tahoma", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddImageFile"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Exe File"
        Me.ButtonPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageFileCaption As System.Windows.Forms.Label
    Friend WithEvents ImageFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DebuggerCaption As System.Windows.Forms.Label
    Friend WithEvents DebuggerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents CancelActionButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OkActionButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ProgramDialog As System.Windows.Forms.OpenFileDialog
End Class
