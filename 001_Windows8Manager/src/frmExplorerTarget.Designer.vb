<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExplorerTarget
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExplorerTarget))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.btnReturn = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblTaskbarExplorerTargetDesc = New System.Windows.Forms.Label()
        Me.grpExplorerTargetOtherOptions = New System.Windows.Forms.GroupBox()
        Me.cboWindowStyle = New System.Windows.Forms.ComboBox()
        Me.lblExplorerTargetWindowStatus = New System.Windows.Forms.Label()
        Me.grpSelectExplorerTarget = New System.Windows.Forms.GroupBox()
        Me.picFolder = New System.Windows.Forms.PictureBox()
        Me.txtCustomFolder = New System.Windows.Forms.TextBox()
        Me.radExplorerTargetCustom = New System.Windows.Forms.RadioButton()
        Me.radExplorerTargetSystem = New System.Windows.Forms.RadioButton()
        Me.cboSelectSystemPath = New System.Windows.Forms.ComboBox()
        Me.btnOK = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpExplorerTargetOtherOptions.SuspendLayout()
        Me.grpSelectExplorerTarget.SuspendLayout()
        CType(Me.picFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnReturn
        '
        Me.btnReturn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReturn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnReturn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReturn.Location = New System.Drawing.Point(299, 284)
        Me.btnReturn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReturn.Name = "btnReturn"
        Me.btnReturn.Size = New System.Drawing.Size(92, 25)
        Me.btnReturn.TabIndex = 13
        Me.btnReturn.Text = "Cancel"
        Me.btnReturn.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(13, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(177, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'lblTaskbarExplorerTargetDesc
        '
        Me.lblTaskbarExplorerTargetDesc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblTaskbarExplorerTargetDesc.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblTaskbarExplorerTargetDesc.Location = New System.Drawing.Point(200, 9)
        Me.lblTaskbarExplorerTargetDesc.Name = "lblTaskbarExplorerTargetDesc"
        Me.lblTaskbarExplorerTargetDesc.Size = New System.Drawing.Size(287, 60)
        Me.lblTaskbarExplorerTargetDesc.TabIndex = 11
        Me.lblTaskbarExplorerTargetDesc.Text = "Change explorer target, easy to manager for access to a custom path quickly."
        '
        'grpExplorerTargetOtherOptions
        '
        Me.grpExplorerTargetOtherOptions.Controls.Add(Me.cboWindowStyle)
        Me.grpExplorerTargetOtherOptions.Controls.Add(Me.lblExplorerTargetWindowStatus)
        Me.grpExplorerTargetOtherOptions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpExplorerTargetOtherOptions.Location = New System.Drawing.Point(17, 182)
        Me.grpExplorerTargetOtherOptions.Name = "grpExplorerTargetOtherOptions"
        Me.grpExplorerTargetOtherOptions.Size = New System.Drawing.Size(466, 95)
        Me.grpExplorerTargetOtherOptions.TabIndex = 10
        Me.grpExplorerTargetOtherOptions.TabStop = False
        Me.grpExplorerTargetOtherOptions.Text = "Other Options"
        '
        'cboWindowStyle
        '
        Me.cboWindowStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWindowStyle.FormattingEnabled = True
        Me.cboWindowStyle.Location = New System.Drawing.Point(140, 22)
        Me.cboWindowStyle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboWindowStyle.Name = "cboWindowStyle"
        Me.cboWindowStyle.Size = New System.Drawing.Size(129, 23)
        Me.cboWindowStyle.TabIndex = 2
        '
        'lblExplorerTargetWindowStatus
        '
        Me.lblExplorerTargetWindowStatus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblExplorerTargetWindowStatus.Location = New System.Drawing.Point(14, 26)
        Me.lblExplorerTargetWindowStatus.Name = "lblExplorerTargetWindowStatus"
        Me.lblExplorerTargetWindowStatus.Size = New System.Drawing.Size(119, 16)
        Me.lblExplorerTargetWindowStatus.TabIndex = 0
        Me.lblExplorerTargetWindowStatus.Text = "Window Status"
        Me.lblExplorerTargetWindowStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpSelectExplorerTarget
        '
        Me.grpSelectExplorerTarget.Controls.Add(Me.picFolder)
        Me.grpSelectExplorerTarget.Controls.Add(Me.txtCustomFolder)
        Me.grpSelectExplorerTarget.Controls.Add(Me.radExplorerTargetCustom)
        Me.grpSelectExplorerTarget.Controls.Add(Me.radExplorerTargetSystem)
        Me.grpSelectExplorerTarget.Controls.Add(Me.cboSelectSystemPath)
        Me.grpSelectExplorerTarget.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSelectExplorerTarget.Location = New System.Drawing.Point(19, 66)
        Me.grpSelectExplorerTarget.Name = "grpSelectExplorerTarget"
        Me.grpSelectExplorerTarget.Size = New System.Drawing.Size(464, 109)
        Me.grpSelectExplorerTarget.TabIndex = 9
        Me.grpSelectExplorerTarget.TabStop = False
        Me.grpSelectExplorerTarget.Text = "Select explorer target"
        '
        'picFolder
        '
        Me.picFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picFolder.Enabled = False
        Me.picFolder.Image = CType(resources.GetObject("picFolder.Image"), System.Drawing.Image)
        Me.picFolder.Location = New System.Drawing.Point(422, 71)
        Me.picFolder.Name = "picFolder"
        Me.picFolder.Size = New System.Drawing.Size(16, 16)
        Me.picFolder.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFolder.TabIndex = 5
        Me.picFolder.TabStop = False
        '
        'txtCustomFolder
        '
        Me.txtCustomFolder.Enabled = False
        Me.txtCustomFolder.Location = New System.Drawing.Point(138, 69)
        Me.txtCustomFolder.Name = "txtCustomFolder"
        Me.txtCustomFolder.Size = New System.Drawing.Size(278, 23)
        Me.txtCustomFolder.TabIndex = 4
        '
        'radExplorerTargetCustom
        '
        Me.radExplorerTargetCustom.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radExplorerTargetCustom.Location = New System.Drawing.Point(19, 70)
        Me.radExplorerTargetCustom.Name = "radExplorerTargetCustom"
        Me.radExplorerTargetCustom.Size = New System.Drawing.Size(115, 19)
        Me.radExplorerTargetCustom.TabIndex = 3
        Me.radExplorerTargetCustom.Text = "Custom path :"
        Me.radExplorerTargetCustom.UseVisualStyleBackColor = True
        '
        'radExplorerTargetSystem
        '
        Me.radExplorerTargetSystem.Checked = True
        Me.radExplorerTargetSystem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.radExplorerTargetSystem.Location = New System.Drawing.Point(19, 32)
        Me.radExplorerTargetSystem.Name = "radExplorerTargetSystem"
        Me.radExplorerTargetSystem.Size = New System.Drawing.Size(115, 19)
        Me.radExplorerTargetSystem.TabIndex = 2
        Me.radExplorerTargetSystem.TabStop = True
        Me.radExplorerTargetSystem.Text = "System path :"
        Me.radExplorerTargetSystem.UseVisualStyleBackColor = True
        '
        'cboSelectSystemPath
        '
        Me.cboSelectSystemPath.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectSystemPath.Enabled = False
        Me.cboSelectSystemPath.FormattingEnabled = True
        Me.cboSelectSystemPath.Location = New System.Drawing.Point(138, 29)
        Me.cboSelectSystemPath.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboSelectSystemPath.Name = "cboSelectSystemPath"
        Me.cboSelectSystemPath.Size = New System.Drawing.Size(126, 23)
        Me.cboSelectSystemPath.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(393, 284)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(92, 25)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmExplorerTarget
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(501, 319)
        Me.Controls.Add(Me.btnReturn)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblTaskbarExplorerTargetDesc)
        Me.Controls.Add(Me.grpExplorerTargetOtherOptions)
        Me.Controls.Add(Me.grpSelectExplorerTarget)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExplorerTarget"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Explorer target"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpExplorerTargetOtherOptions.ResumeLayout(False)
        Me.grpSelectExplorerTarget.ResumeLayout(False)
        Me.grpSelectExplorerTarget.PerformLayout()
        CType(Me.picFolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnReturn As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTaskbarExplorerTargetDesc As System.Windows.Forms.Label
    Friend WithEvents grpExplorerTargetOtherOptions As System.Windows.Forms.GroupBox
    Friend WithEvents cboWindowStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblExplorerTargetWindowStatus As System.Windows.Forms.Label
    Friend WithEvents grpSelectExplorerTarget As System.Windows.Forms.GroupBox
    Friend WithEvents picFolder As System.Windows.Forms.PictureBox
    Friend WithEvents txtCustomFolder As System.Windows.Forms.TextBox
    Friend WithEvents radExplorerTargetCustom As System.Windows.Forms.RadioButton
    Friend WithEvents radExplorerTargetSystem As System.Windows.Forms.RadioButton
    Friend WithEvents cboSelectSystemPath As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
