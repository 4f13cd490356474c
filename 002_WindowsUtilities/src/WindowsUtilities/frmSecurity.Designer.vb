Namespace WindowsUtilities
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSecurity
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
        Me.SecurityList = New System.Windows.Forms.ListView()
        Me.SecurityImages = New System.Windows.Forms.ImageList(Me.components)
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'SecurityList
        '
        Me.SecurityList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SecurityList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SecurityList.LargeImageList = Me.SecurityImages
        Me.SecurityList.Location = New System.Drawing.Point(0, 0)
        Me.SecurityList.Name = "livSecurity"
        Me.SecurityList.ShowItemToolTips = True
        Me.SecurityList.Size = New System.Drawing.Size(646, 489)
        Me.SecurityList.TabIndex = 0
        Me.SecurityList.UseCompatibleStateImageBehavior = False
        '
        'SecurityImages
        '
        Me.SecurityImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.SecurityImages.ImageSize = New System.Drawing.Size(32, 32)
        Me.SecurityImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'HelpToolTip
        '
        Me.HelpToolTip.AutomaticDelay = 200
        Me.HelpToolTip.AutoPopDelay = 30000
        Me.HelpToolTip.InitialDelay = 200
        Me.HelpToolTip.ReshowDelay = 40
        '
        'frmSecurity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(646, 489)
        Me.Controls.Add(Me.SecurityList)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Name = "frmSecurity"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SecurityList As System.Windows.Forms.ListView
    Friend WithEvents SecurityImages As System.Windows.Forms.ImageList
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
End Class
End Namespace
