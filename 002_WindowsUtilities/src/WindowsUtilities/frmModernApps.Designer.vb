Namespace WindowsUtilities
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModernApps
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
        Me.AppToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ModernAppIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.AppListView = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
        '
        'AppToolTip
        '
        Me.AppToolTip.AutomaticDelay = 200
        Me.AppToolTip.AutoPopDelay = 30000
        Me.AppToolTip.InitialDelay = 200
        Me.AppToolTip.ReshowDelay = 40
        '
        'ModernAppIcons
        '
        Me.ModernAppIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ModernAppIcons.ImageSize = New System.Drawing.Size(32, 32)
        Me.ModernAppIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'AppListView
        '
        Me.AppListView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AppListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AppListView.LargeImageList = Me.ModernAppIcons
        Me.AppListView.Location = New System.Drawing.Point(0, 0)
        Me.AppListView.Name = "livModernApps"
        Me.AppListView.ShowItemToolTips = True
        Me.AppListView.Size = New System.Drawing.Size(646, 489)
        Me.AppListView.TabIndex = 1
        Me.AppListView.UseCompatibleStateImageBehavior = False
        '
        'frmModernApps
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(646, 489)
        Me.Controls.Add(Me.AppListView)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmModernApps"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AppToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ModernAppIcons As System.Windows.Forms.ImageList
    Friend WithEvents AppListView As System.Windows.Forms.ListView

End Class
End Namespace
