Imports App.Resources

Namespace WindowsUtilities
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettingsPane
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettingsPane))
        Me.SettingsList = New System.Windows.Forms.ListView()
        Me.SettingsImages = New System.Windows.Forms.ImageList(Me.components)
        Me.HoverTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'SettingsList
        '
        Me.SettingsList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SettingsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SettingsList.LargeImageList = Me.SettingsImages
        Me.SettingsList.Location = New System.Drawing.Point(0, 0)
        Me.SettingsList.Name = ResourceStrings.ReadString(35967)
        Me.SettingsList.ShowItemToolTips = True
        Me.SettingsList.Size = New System.Drawing.Size(646, 489)
        Me.SettingsList.TabIndex = 1
        Me.SettingsList.UseCompatibleStateImageBehavior = False
        '
        'SettingsImages
        '
        Me.SettingsImages.ImageStream = CType(resources.GetObject(ResourceStrings.ReadString(35998)), System.Windows.Forms.ImageListStreamer)
        Me.SettingsImages.TransparentColor = System.Drawing.Color.Transparent
        Me.SettingsImages.Images.SetKeyName(0, ResourceStrings.ReadString(36051))
        '
        'HoverTips
        '
        Me.HoverTips.AutomaticDelay = 200
        Me.HoverTips.AutoPopDelay = 30000
        Me.HoverTips.InitialDelay = 200
        Me.HoverTips.ReshowDelay = 40
        '
        'frmSettingsPane
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(646, 489)
        Me.Controls.Add(Me.SettingsList)
        Me.Font = New System.Drawing.Font(ResourceStrings.ReadString(747), 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = ResourceStrings.ReadString(36080)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SettingsList As System.Windows.Forms.ListView
    Friend WithEvents SettingsImages As System.Windows.Forms.ImageList
    Friend WithEvents HoverTips As System.Windows.Forms.ToolTip
End Class
End Namespace
