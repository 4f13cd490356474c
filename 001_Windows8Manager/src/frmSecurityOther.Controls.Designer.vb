Partial Class frmSecurityOther
    Inherits System.Windows.Forms.Form

    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents EnableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LimitNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents LimitLabel As System.Windows.Forms.Label
    Friend WithEvents LimitGroup As System.Windows.Forms.GroupBox
    Friend WithEvents PathGroup As System.Windows.Forms.GroupBox
    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents ModeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ModeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ModeLabel As System.Windows.Forms.Label
    Friend WithEvents ModeHintLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents HelpLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents HelpGroup As System.Windows.Forms.GroupBox
    Friend WithEvents AutoStartCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents ExportDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents BannerPicture As System.Windows.Forms.PictureBox
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents AppletList As System.Windows.Forms.ListView
    Friend WithEvents NameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents SizeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents TypeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents PathColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents OwnerColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents AccessColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ModifiedColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents ClearOnExitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents WarningPicture As System.Windows.Forms.PictureBox
    Friend WithEvents WarningLabel As System.Windows.Forms.Label
    Friend WithEvents ShieldPicture As System.Windows.Forms.PictureBox
    Friend WithEvents NotifyBalloon As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents ActionGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ActionLabel As System.Windows.Forms.Label
    Friend WithEvents ActionPicture As System.Windows.Forms.PictureBox
    Friend WithEvents FilterGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ApplyButton2 As DevComponents.DotNetBar.ButtonX
    Friend Shadows WithEvents CancelButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OkButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BrowseButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DeleteButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RemoveButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents AddButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents EnableAppletButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents MenuSettingsItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuExportItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuImportItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuAboutItem As DevComponents.DotNetBar.ButtonItem

End Class
