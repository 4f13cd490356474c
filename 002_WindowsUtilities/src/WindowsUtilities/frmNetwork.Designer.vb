Namespace WindowsUtilities
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNetwork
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
        Me.NetworkList = New System.Windows.Forms.ListView()
        Me.Images = New System.Windows.Forms.ImageList(Me.components)
        Me.Tips = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'NetworkList
        '
        Me.NetworkList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NetworkList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NetworkList.LargeImageList = Me.Images
        Me.NetworkList.Location = New System.Drawing.Point(0, 0)
        Me.NetworkList.Name = "livNetwork"
        Me.NetworkList.ShowItemToolTips = True
        Me.NetworkList.Size = New System.Drawing.Size(646, 489)
        Me.NetworkList.TabIndex = 0
        Me.NetworkList.UseCompatibleStateImageBehavior = False
        '
        'Images
        '
        Me.Images.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.Images.ImageSize = New System.Drawing.Size(32, 32)
        Me.Images.TransparentColor = System.Drawing.Color.Transparent
        '
        'Tips
        '
        Me.Tips.AutomaticDelay = 200
        Me.Tips.AutoPopDelay = 30000
        Me.Tips.InitialDelay = 200
        Me.Tips.ReshowDelay = 40
        '
        'frmNetwork
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(646, 489)
        Me.Controls.Add(Me.NetworkList)
        Me.Font = New System.Drawing.Font("Calibri", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Name = "frmNetwork"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NetworkList As System.Windows.Forms.ListView
    Friend WithEvents Images As System.Windows.Forms.ImageList
    Friend WithEvents Tips As System.Windows.Forms.ToolTip
End Class
End Namespace
