Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents pHeader As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pHeader_c As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblCaption2 As System.Windows.Forms.Label
    Friend WithEvents btnReboot As DevComponents.DotNetBar.ButtonX
    Friend WithEvents butPower As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bLock As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bReboot As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bPowerOff As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHelp As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnMin As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents ImgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents pSidebar As DevComponents.DotNetBar.PanelEx
    Friend WithEvents bckGrd As DevComponents.DotNetBar.PanelEx
    Friend WithEvents BG_Panel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LoadWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents SaveWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents tc As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents tcMTweaks As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnHTPC As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnTaskManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnProcessCleaner As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnStartupManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnTaskScheduler As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tiMiscTweaks As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents tcThumbnails As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnThumbnailEditor As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDriversUpdater As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNetworkPortScanner As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnProgramUninstallerManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnWindowsFeaturesManager As DevComponents.DotNetBar.ButtonX
    Private WithEvents tiThumbnails As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents tcGameMode As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ClearButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RetryButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StopButton2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StartButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnGameMode As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tiGameMode As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents tcHome As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnHostsEditor As DevComponents.DotNetBar.ButtonX
End Class
