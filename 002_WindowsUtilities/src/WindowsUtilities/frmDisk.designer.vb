Namespace WindowsUtilities
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisk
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
        Me.LivDisk = New System.Windows.Forms.ListView()
        Me.IlDisk = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'LivDisk
        '
        Me.LivDisk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LivDisk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LivDisk.LargeImageList = Me.IlDisk
        Me.LivDisk.Location = New System.Drawing.Point(0, 0)
        Me.LivDisk.Name = "livDisk"
        Me.LivDisk.ShowItemToolTips = True
        Me.LivDisk.Size = New System.Drawing.Size(646, 489)
        Me.LivDisk.TabIndex = 0
        Me.LivDisk.UseCompatibleStateImageBehavior = False
        '
        'IlDisk
        '
        Me.IlDisk.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.IlDisk.ImageSize = New System.Drawing.Size(32, 32)
        Me.IlDisk.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 200
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 40
        '
        'frmDisk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(646, 489)
        Me.Controls.Add(Me.LivDisk)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Name = "frmDisk"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LivDisk As System.Windows.Forms.ListView
    Friend WithEvents IlDisk As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
End Namespace
