Namespace WindowsUtilities
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSystem
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SystemListView = New System.Windows.Forms.ListView()
        Me.SystemImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.HoverTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'SystemListView
        '
        Me.SystemListView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SystemListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SystemListView.LargeImageList = Me.SystemImageList
        Me.SystemListView.Location = New System.Drawing.Point(0, 0)
        Me.SystemListView.Name = "livSystem"
        Me.SystemListView.ShowItemToolTips = True
        Me.SystemListView.Size = New System.Drawing.Size(646, 489)
        Me.SystemListView.TabIndex = 0
        Me.SystemListView.UseCompatibleStateImageBehavior = False
        '
        'SystemImageList
        '
        Me.SystemImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.SystemImageList.ImageSize = New System.Drawing.Size(32, 32)
        Me.SystemImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'HoverTips
        '
        Me.HoverTips.AutomaticDelay = 200
        Me.HoverTips.AutoPopDelay = 30000
        Me.HoverTips.InitialDelay = 200
        Me.HoverTips.ReshowDelay = 40
        '
        'frmSystem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(646, 489)
        Me.Controls.Add(Me.SystemListView)
        Me.Font = New System.Drawing.Font("Verdana", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.Name = "frmSystem"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SystemListView As ListView
    Friend WithEvents SystemImageList As ImageList
    Friend WithEvents HoverTips As ToolTip
End Class
End Namespace
