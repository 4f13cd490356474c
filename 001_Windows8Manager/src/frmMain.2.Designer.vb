Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents HeaderPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ContentPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshButton2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents FileMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EditMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ViewMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents IconPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BannerPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents SidebarPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents StatusPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ToolbarPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LoadWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents SaveWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents MainTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents MainTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents NextButton2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PreviousButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ApplyButton2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CancelButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OkButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GeneralTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents GeneralTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents BrowseButton2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents AddButton2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RemoveButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ExportButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ImportButton As DevComponents.DotNetBar.ButtonX
    Private WithEvents HistoryTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents HistoryTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ClearButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RetryButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StopButton2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StartButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PauseButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SettingsTab2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SettingsTabPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ResetButton2 As DevComponents.DotNetBar.ButtonX
End Class
