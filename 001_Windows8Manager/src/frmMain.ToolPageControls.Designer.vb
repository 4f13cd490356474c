Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnContextMenuEditor As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnJunkRemover As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RefreshButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPowerManagement As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tiHome As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents tcFirstTab As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnUninstallerManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnLibraryManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnhWidgetsManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnConsoleScripting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBingWallpaper As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAppDependencies As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnMassDesktopLauncher As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tiFirstTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents tcAppTweaks As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btniBlock As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnServiceManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DisconnectButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOtherTweaks As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExplorerTweaker As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnWallpaperChanger As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnInternetExplorerTweaker As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSystemInfo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tiAppTweaks As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents tcSecurity As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnUserAccountControl As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnActionCenter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSmartScreenFilter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnUserManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnHungAppManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnFavoritesManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnContextMenuManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tiSecurity As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents tcShutdown As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tcSettings As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ReportTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents StatusLabelItem As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lblCaption1 As System.Windows.Forms.Label
    Friend WithEvents btnStartScreenTweaks2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDWS As DevComponents.DotNetBar.ButtonX
    Friend WithEvents bOptimize As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bShortcuts As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPasswordChanger As DevComponents.DotNetBar.ButtonX
End Class
