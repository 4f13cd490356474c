Namespace WindowsUtilities
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClassicCPI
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
		Me.IconImages = New System.Windows.Forms.ImageList(Me.components)
		Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me.components)
		Me.CpiListView = New System.Windows.Forms.ListView()
		Me.SuspendLayout()
		'
		'IconImages
		'
		Me.IconImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
		Me.IconImages.ImageSize = New System.Drawing.Size(32, 32)
		Me.IconImages.TransparentColor = System.Drawing.Color.Transparent
		'
		'HelpToolTip
		'
		Me.HelpToolTip.AutomaticDelay = 200
		Me.HelpToolTip.AutoPopDelay = 30000
		Me.HelpToolTip.InitialDelay = 200
		Me.HelpToolTip.ReshowDelay = 40
		'
		'CpiListView
		'
		Me.CpiListView.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.CpiListView.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CpiListView.LargeImageList = Me.IconImages
		Me.CpiListView.Location = New System.Drawing.Point(0, 0)
		Me.CpiListView.Name = "livClassicCPI"
		Me.CpiListView.ShowItemToolTips = True
		Me.CpiListView.Size = New System.Drawing.Size(646, 489)
		Me.CpiListView.TabIndex = 2
		Me.CpiListView.UseCompatibleStateImageBehavior = False
		'
		'frmClassicCPI
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(646, 489)
		Me.Controls.Add(Me.CpiListView)
		Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "frmClassicCPI"
		Me.Text = "System Control Panel Applets"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents IconImages As System.Windows.Forms.ImageList
	Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
	Friend WithEvents CpiListView As System.Windows.Forms.ListView
End Class
End Namespace
