Imports App.Resources

Namespace WindowsUtilities
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOther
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
        Me._livOther = New System.Windows.Forms.ListView()
        Me._ilOther = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        '_livOther
        '
        Me._livOther.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._livOther.Dock = System.Windows.Forms.DockStyle.Fill
        Me._livOther.LargeImageList = Me._ilOther
        Me._livOther.Location = New System.Drawing.Point(0, 0)
        Me._livOther.Name = ResourceStrings.ReadString(20955)
        Me._livOther.ShowItemToolTips = True
        Me._livOther.Size = New System.Drawing.Size(646, 489)
        Me._livOther.TabIndex = 0
        Me._livOther.UseCompatibleStateImageBehavior = False
        '
        '_ilOther
        '
        Me._ilOther.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me._ilOther.ImageSize = New System.Drawing.Size(32, 32)
        Me._ilOther.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 200
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 40
        '
        'frmOther
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(646, 489)
        Me.Controls.Add(Me._livOther)
        Me.Font = New System.Drawing.Font(ResourceStrings.ReadString(747), 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Name = ResourceStrings.ReadString(20972)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _livOther As System.Windows.Forms.ListView
    Friend WithEvents _ilOther As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
End Namespace
