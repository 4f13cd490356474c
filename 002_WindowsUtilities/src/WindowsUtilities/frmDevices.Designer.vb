Imports App.Resources

Namespace WindowsUtilities
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDevices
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
        Me.DeviceList = New System.Windows.Forms.ListView()
        Me.LargeIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'DeviceList
        '
        Me.DeviceList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DeviceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DeviceList.LargeImageList = Me.LargeIcons
        Me.DeviceList.Location = New System.Drawing.Point(0, 0)
        Me.DeviceList.Name = ResourceStrings.ReadString(728)
        Me.DeviceList.ShowItemToolTips = True
        Me.DeviceList.Size = New System.Drawing.Size(646, 489)
        Me.DeviceList.TabIndex = 0
        Me.DeviceList.UseCompatibleStateImageBehavior = False
        '
        'LargeIcons
        '
        Me.LargeIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.LargeIcons.ImageSize = New System.Drawing.Size(32, 32)
        Me.LargeIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolTips
        '
        Me.ToolTips.AutomaticDelay = 200
        Me.ToolTips.AutoPopDelay = 30000
        Me.ToolTips.InitialDelay = 200
        Me.ToolTips.ReshowDelay = 40
        '
        'frmDevices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(646, 489)
        Me.Controls.Add(Me.DeviceList)
        Me.Font = New System.Drawing.Font(ResourceStrings.ReadString(747), 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Name = ResourceStrings.ReadString(764)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DeviceList As System.Windows.Forms.ListView
    Friend WithEvents LargeIcons As System.Windows.Forms.ImageList
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
End Class
End Namespace
