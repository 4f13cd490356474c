<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompatibleManager
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompatibleManager))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me._lblTotalTip = New System.Windows.Forms.Label()
        Me._livCompatibleUAC = New System.Windows.Forms.ListView()
        Me.CHEXE = New System.Windows.Forms.ColumnHeader()
        Me.CHStatus = New System.Windows.Forms.ColumnHeader()
        Me._picHelp = New System.Windows.Forms.PictureBox()
        Me.BalloonTip1 = New DevComponents.DotNetBar.BalloonTip()
        Me._btnXAdd = New DevComponents.DotNetBar.ButtonX()
        Me._btnXDelete = New DevComponents.DotNetBar.ButtonX()
        CType(Me._picHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "*.exe"
        '
        '_lblTotalTip
        '
        Me._lblTotalTip.AutoSize = True
        Me._lblTotalTip.Location = New System.Drawing.Point(54, 337)
        Me._lblTotalTip.Name = "lblTotalTip"
        Me._lblTotalTip.Size = New System.Drawing.Size(40, 17)
        Me._lblTotalTip.TabIndex = 1
        Me._lblTotalTip.Text = "Total:"
        '
        '_livCompatibleUAC
        '
        Me._livCompatibleUAC.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHEXE, Me.CHStatus})
        Me._livCompatibleUAC.FullRowSelect = True
        Me._livCompatibleUAC.Location = New System.Drawing.Point(8, 8)
        Me._livCompatibleUAC.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me._livCompatibleUAC.Name = "livCompatibleUAC"
        Me._livCompatibleUAC.Size = New System.Drawing.Size(540, 318)
        Me._livCompatibleUAC.SmallImageList = Me.ImageList1
        Me._livCompatibleUAC.TabIndex = 0
        Me._livCompatibleUAC.UseCompatibleStateImageBehavior = False
        Me._livCompatibleUAC.View = System.Windows.Forms.View.Details
        '
        'CHEXE
        '
        Me.CHEXE.Tag = "chPath"
        Me.CHEXE.Text = "Path"
        Me.CHEXE.Width = 343
        '
        'CHStatus
        '
        Me.CHStatus.Tag = "chStatus"
        Me.CHStatus.Text = "Status"
        Me.CHStatus.Width = 164
        '
        '_picHelp
        '
        Me._picHelp.Image = CType(resources.GetObject("picHelp.Image"), System.Drawing.Image)
        Me._picHelp.Location = New System.Drawing.Point(10, 334)
        Me._picHelp.Name = "picHelp"
        Me._picHelp.Size = New System.Drawing.Size(24, 24)
        Me._picHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._picHelp.TabIndex = 63
        Me._picHelp.TabStop = False
        '
        '_btnXAdd
        '
        Me._btnXAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me._btnXAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me._btnXAdd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._btnXAdd.Location = New System.Drawing.Point(369, 332)
        Me._btnXAdd.Name = "btnXAdd"
        Me._btnXAdd.Size = New System.Drawing.Size(86, 29)
        Me._btnXAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me._btnXAdd.TabIndex = 2
        Me._btnXAdd.Text = "Add..."
        '
        '_btnXDelete
        '
        Me._btnXDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me._btnXDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me._btnXDelete.Enabled = False
        Me._btnXDelete.Location = New System.Drawing.Point(462, 332)
        Me._btnXDelete.Name = "btnXDelete"
        Me._btnXDelete.Size = New System.Drawing.Size(86, 29)
        Me._btnXDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me._btnXDelete.TabIndex = 3
        Me._btnXDelete.Text = "Delete"
        '
        'frmCompatibleManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(557, 367)
        Me.Controls.Add(Me._btnXAdd)
        Me.Controls.Add(Me._btnXDelete)
        Me.Controls.Add(Me._picHelp)
        Me.Controls.Add(Me._lblTotalTip)
        Me.Controls.Add(Me._livCompatibleUAC)
        Me.Font = New System.Drawing.Font("Tahoma", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompatibleManager"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compatible Manager"
        CType(Me._picHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents _lblTotalTip As System.Windows.Forms.Label
    Friend WithEvents _livCompatibleUAC As System.Windows.Forms.ListView
    Friend WithEvents CHEXE As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents _picHelp As System.Windows.Forms.PictureBox
    Friend WithEvents BalloonTip1 As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents _btnXAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents _btnXDelete As DevComponents.DotNetBar.ButtonX
End Class
