<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDragFileAction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDragFileAction))
        Me.FileTree = New DevComponents.AdvTree.AdvTree()
        Me.FileTypeColumn = New DevComponents.AdvTree.ColumnHeader()
        Me.DescriptionColumn = New DevComponents.AdvTree.ColumnHeader()
        Me.DragActionColumn = New DevComponents.AdvTree.ColumnHeader()
        Me.FileTypeValueColumn = New DevComponents.AdvTree.ColumnHeader()
        Me.NodeConnectorPart = New DevComponents.AdvTree.NodeConnector()
        Me.NodeStyle = New DevComponents.DotNetBar.ElementStyle()
        Me.DeleteButton = New DevComponents.DotNetBar.ButtonX()
        Me.CloseButton = New DevComponents.DotNetBar.ButtonX()
        Me.HelpTimer = New System.Windows.Forms.Timer(Me.components)
        Me.HelpPictureBox = New System.Windows.Forms.PictureBox()
        Me.HelpBalloonTip = New DevComponents.DotNetBar.BalloonTip()
        Me.OkButton = New DevComponents.DotNetBar.ButtonX()
        Me.AddButton = New DevComponents.DotNetBar.ButtonX()
        CType(Me.FileTree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HelpPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FileTree
        '
        Me.FileTree.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.FileTree.AllowDrop = True
        Me.FileTree.BackColor = System.Drawing.SystemColors.Window
        Me.FileTree.BackgroundStyle.Class = "TreeBorderKey"
        Me.FileTree.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.FileTree.Columns.Add(Me.FileTypeColumn)
        Me.FileTree.Columns.Add(Me.DescriptionColumn)
        Me.FileTree.Columns.Add(Me.DragActionColumn)
        Me.FileTree.Columns.Add(Me.FileTypeValueColumn)
        Me.FileTree.Dock = System.Windows.Forms.DockStyle.Top
        Me.FileTree.Location = New System.Drawing.Point(0, 0)
        Me.FileTree.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.FileTree.Name = "FileTree"
        Me.FileTree.NodesConnector = Me.NodeConnectorPart
        Me.FileTree.NodeSpacing = 10
        Me.FileTree.NodeStyle = Me.NodeStyle
        Me.FileTree.PathSeparator = ";"
        Me.FileTree.Size = New System.Drawing.Size(509, 310)
        Me.FileTree.Styles.Add(Me.NodeStyle)
        Me.FileTree.TabIndex = 0
        '
        'FileTypeColumn
        '
        Me.FileTypeColumn.Name = "FileTypeColumn"
        Me.FileTypeColumn.Text = "File Type"
        Me.FileTypeColumn.Width.Absolute = 160
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Name = "DescriptionColumn"
        Me.DescriptionColumn.Text = "Description"
        Me.DescriptionColumn.Width.Absolute = 190
        '
        'DragActionColumn
        '
        Me.DragActionColumn.Name = "DragActionColumn"
        Me.DragActionColumn.Text = "Action"
        Me.DragActionColumn.Width.Absolute = 110
        '
        'FileTypeValueColumn
        '
        Me.FileTypeValueColumn.Name = "FileTypeValueColumn"
        Me.FileTypeValueColumn.Text = "File Type Value"
        Me.FileTypeValueColumn.Width.Absolute = 150
        '
        'NodeConnectorPart
        '
        Me.NodeConnectorPart.LineColor = System.Drawing.SystemColors.ControlText
        '
        'NodeStyle
        '
        Me.NodeStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.NodeStyle.Name = "NodeStyle"
        Me.NodeStyle.TextColor = System.Drawing.SystemColors.ControlText
        '
        'DeleteButton
        '
        Me.DeleteButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.DeleteButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.DeleteButton.Enabled = False
        Me.DeleteButton.Location = New System.Drawing.Point(143, 317)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(86, 29)
        Me.DeleteButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DeleteButton.TabIndex = 1
        Me.DeleteButton.Text = "&Delete"
        '
        'CloseButton
        '
        Me.CloseButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Location = New System.Drawing.Point(325, 317)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(86, 29)
        Me.CloseButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CloseButton.TabIndex = 3
        Me.CloseButton.Text = "&Cancel"
        '
        'HelpTimer
        '
        '
        'HelpPictureBox
        '
        Me.HelpPictureBox.Image = CType(resources.GetObject("picHelp.Image"), System.Drawing.Image)
        Me.HelpPictureBox.Location = New System.Drawing.Point(6, 320)
        Me.HelpPictureBox.Name = "HelpPictureBox"
        Me.HelpPictureBox.Size = New System.Drawing.Size(24, 24)
        Me.HelpPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HelpPictureBox.TabIndex = 75
        Me.HelpPictureBox.TabStop = False
        '
        'OkButton
        '
        Me.OkButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.OkButton.Enabled = False
        Me.OkButton.Location = New System.Drawing.Point(416, 317)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(86, 29)
        Me.OkButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = "&OK"
        '
        'AddButton
        '
        Me.AddButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.AddButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.AddButton.Location = New System.Drawing.Point(234, 317)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(86, 29)
        Me.AddButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AddButton.TabIndex = 2
        Me.AddButton.Text = "&Add"
        '
        'frmDragFileAction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(509, 354)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.HelpPictureBox)
        Me.Controls.Add(Me.FileTree)
        Me.Font = New System.Drawing.Font("Tahoma", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDragFileAction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help"
        CType(Me.FileTree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HelpPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FileTree As DevComponents.AdvTree.AdvTree
    Friend WithEvents FileTypeColumn As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents DragActionColumn As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents FileTypeValueColumn As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnectorPart As DevComponents.AdvTree.NodeConnector
    Friend WithEvents NodeStyle As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents HelpTimer As System.Windows.Forms.Timer
    Friend WithEvents DescriptionColumn As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents HelpPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents HelpBalloonTip As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents OkButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CloseButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents AddButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DeleteButton As DevComponents.DotNetBar.ButtonX
End Class
