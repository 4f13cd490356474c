Namespace WindowsUtilities
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFile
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
        Me.FileListView = New System.Windows.Forms.ListView()
        Me.FileImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.FileToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'FileListView
        '
        Me.FileListView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FileListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileListView.LargeImageList = Me.FileImageList
        Me.FileListView.Location = New System.Drawing.Point(0, 0)
        Me.FileListView.Name = "FileListView"
        Me.FileListView.ShowItemToolTips = True
        Me.FileListView.Size = New System.Drawing.Size(646, 489)
        Me.FileListView.TabIndex = 0
        Me.FileListView.UseCompatibleStateImageBehavior = False
        '
        'FileImageList
        '
        Me.FileImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.FileImageList.ImageSize = New System.Drawing.Size(32, 32)
        Me.FileImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'FileToolTip
        '
        Me.FileToolTip.AutomaticDelay = 200
        Me.FileToolTip.AutoPopDelay = 30000
        Me.FileToolTip.InitialDelay = 200
        Me.FileToolTip.ReshowDelay = 40
        '
        'frmFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(646, 489)
        Me.Controls.Add(Me.FileListView)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Name = "frmFile"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FileListView As System.Windows.Forms.ListView
    Friend WithEvents FileImageList As System.Windows.Forms.ImageList
    Friend WithEvents FileToolTip As System.Windows.Forms.ToolTip

End Class
End Namespace
