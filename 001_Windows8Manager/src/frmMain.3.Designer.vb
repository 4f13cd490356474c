Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents StartButton2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StopButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RefreshButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ExitButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents MainTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents MainTabPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SaveButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CancelButton2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ApplyButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ResetButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DeleteButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents EditButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents AddButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SettingsTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SettingsTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents BrowseButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ConnectButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DisconnectButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents HelpButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents AboutButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents UpdateButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ImportButton2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ExportButton2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LogTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents LogTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ClearLogButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CopyButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PasteButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents UndoButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RedoButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PreviewButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PrintButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ToolsTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ToolsTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents HomeTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ReportTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents StatusLabelItem As DevComponents.DotNetBar.LabelItem
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents NextButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BackButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents MenuButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RunSystemToolItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExtraActionButton As DevComponents.DotNetBar.ButtonX
End Class
