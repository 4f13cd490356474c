Partial Class frmSecDrvProgram
	Inherits System.Windows.Forms.Form

	Friend WithEvents tipImmunity As System.Windows.Forms.ToolTip
	Friend WithEvents chbDisableOnSoftRemove As System.Windows.Forms.CheckBox
	
	Friend WithEvents tipTweaks As System.Windows.Forms.ToolTip
	Friend WithEvents grbDeny_All As System.Windows.Forms.GroupBox
	Friend WithEvents chbDeny_All As System.Windows.Forms.CheckBox
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
