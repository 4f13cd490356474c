' Wires the main window's tool buttons to their click actions. Most handlers only show help text:
' they look up a fixed numeric id in App.StringTable and pass the string, with this form as owner,
' to App.AppSettings.ShowHelpText. A few open a tool dialog modally instead. Those set the wait
' cursor on the main form before creating the dialog and reset it after ShowDialog returns. The
' form's Load handler turns off focus cues on the Game Mode button before any click can happen,
' and the first click turns them back on. Every binding uses a Handles clause, so renaming a
' control means updating its clause here.
Imports System.IO
Imports DevComponents.DotNetBar
Imports System.IO.Compression
Imports W8MPCL
Imports System.Net.Mail
Imports System.Management
Imports Microsoft.Win32
Imports DevComponents.DotNetBar.Rendering
Imports System.Security.Principal
Imports ServiceControllerEx
Imports System.ServiceProcess

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "MAIN"

    ''' <summary>
    ''' Runs on form load, before any click, so the Game Mode button first shows without focus cues. The
    ''' Context Menu Manager button is not changed here and keeps its designer setting.
    ''' </summary>
    Private Sub DisableFocusCues(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs once at load, so the Game Mode button draws without a focus rectangle until the
        ' user clicks it. The click handler below reverses this, and nothing in this class sets it
        ' back to False, so the change lasts for the form's lifetime.
        btnGameMode.FocusCuesEnabled = False

    End Sub

    ''' <summary>
    ''' Bound to btnGameMode.Click. It does two things per click: it turns the focus cue on, then
    ''' shows help id 64301.
    ''' </summary>
    Private Sub EnableFocusCuesShowHelpText64301(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGameMode.Click

        btnGameMode.FocusCuesEnabled = True
        ' The string is looked up in App.StringTable on every click rather than cached, so a
        ' change to the table is picked up the next time the button is pressed.
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(64301))

    End Sub

    Private Sub EnableFocusCuesShowHelpText63471(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContextMenuManager.Click

        ' Same pattern as the Game Mode button: the cue turns on at the first click and stays on.
        btnContextMenuManager.FocusCuesEnabled = True
        ' Help id 63471 is resolved per click, the same way as the other help buttons.
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63471))

    End Sub

    ''' <summary>The borderless window's own close picture (btnClose); FormClosed then ends the program.</summary>
    Private Sub CloseMainWindow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Close goes through the form's normal closing events rather than ending the process
        ' directly.
        Me.Close()
    End Sub

    ''' <summary>The borderless window's own minimise picture (btnMin).</summary>
    Private Sub MinimizeMainWindow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMin.Click
        ' Only minimizes: the form and its controls stay in memory, and restoring from the taskbar
        ' shows them as they were.
        Me.WindowState = FormWindowState.Minimized
    End Sub

#End Region

#Region "HELP BUTTONS"

    ''' <summary>
    ''' Each handler in this region ties one button's Click to one fixed string id. To change what a
    ''' button shows, change the id passed to GetString or the table entry, not the handler's logic.
    ''' </summary>
    Private Sub ShowHelpText63196(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDWS.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63196))
    End Sub

    Private Sub ShowHelpText63233(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcessCleaner.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63233))
    End Sub

    Private Sub ShowHelpText63270(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartupManager.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63270))
    End Sub

    ''' <summary>
    ''' Same one-button, one-id pattern, here with id 63303.
    ''' </summary>
    Private Sub ShowHelpText63303(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskScheduler.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63303))
    End Sub

#End Region

#Region "SYSTEM OPTIMIZATION"

    'System speed

    Private Sub OpenSystemSpeed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskManager.Click
        ' The wait cursor goes on before the dialog is constructed, so any delay in
        ' frmSystemSpeed's constructor shows the main form as busy.
        Me.Cursor = Cursors.WaitCursor

        Dim speedForm As New frmSystemSpeed
        ' ShowDialog blocks this handler until the dialog closes. A new instance is created on
        ' each click, so no dialog state carries over between openings.
        speedForm.ShowDialog()

        ' Reached only after ShowDialog has returned.
        Me.Cursor = Cursors.Default
    End Sub

    'Activate bcdedit

    Private Sub OpenBcd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHTPC.Click

        Me.Cursor = Cursors.WaitCursor

        ' Same cursor, construct and modal-show sequence as the System Speed handler, with a fresh
        ' frmBCD per click.
        Dim bcdForm As New frmBCD
        bcdForm.ShowDialog()

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ShowHelpText63348(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPasswordChanger.Click
        ' This button only shows help text (id 63348); nothing in this class opens a separate tool
        ' for it.
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63348))
    End Sub

    Private Sub ShowHelpText63385(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserManager.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63385))
    End Sub

    Private Sub ShowHelpText63422(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHungAppManager.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63422))
    End Sub

    'COMPONENT STORE CLEANER

    Private Sub OpenComponentStoreCleaner(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJunkRemover.Click

        Me.Cursor = Cursors.WaitCursor

        ' A new frmComponentStoreCleaner is created per click and shown modally, and the main form
        ' stays blocked until it closes.
        Dim cleanerForm As New frmComponentStoreCleaner
        cleanerForm.ShowDialog()

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ShowHelpText63504(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFavoritesManager.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63504))
    End Sub

    Private Sub ShowHelpText63545(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartScreenTweaks2.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63545))
    End Sub

    Private Sub ShowHelpText63582(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServiceManager.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63582))
    End Sub

    Private Sub ShowHelpText63621(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOtherTweaks.Click
        ' Help id 63621 is shown with the main form as owner.
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63621))
    End Sub

    Private Sub ShowHelpText63670(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWallpaperChanger.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63670))
    End Sub

    Private Sub ShowHelpText63709(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInternetExplorerTweaker.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63709))
    End Sub

#End Region

#Region "SUPPORT"

#Region "WINDOWS FORMS"

    Private Sub OpenCustomSystem(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExplorerTweaker.Click

        Me.Cursor = Cursors.WaitCursor

        ' Opens frmCustomSystem modally. The cursor handling around it matches the other
        ' dialog-opening handlers.
        Dim customForm As New frmCustomSystem
        customForm.ShowDialog()

        Me.Cursor = Cursors.Default

    End Sub

#End Region

    Private Sub ShowHelpText63746(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSystemInfo.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63746))
    End Sub

    ''' <summary>
    ''' Despite their names, ClearButton, RetryButton, StopButton2 and StartButton only show help
    ''' text here, like the other help buttons. They start, stop or clear nothing in this class.
    ''' </summary>
    Private Sub ShowHelpText63785(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63785))
    End Sub

    Private Sub ShowHelpText63820(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RetryButton.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63820))
    End Sub

    Private Sub ShowHelpText63871(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopButton2.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63871))
    End Sub

    Private Sub ShowHelpText63916(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton.Click
        ' Help id 63916, resolved on each click.
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63916))
    End Sub

    Private Sub ShowHelpText63953(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThumbnailEditor.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63953))
    End Sub

    Private Sub ShowHelpText63994(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDriversUpdater.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(63994))
    End Sub

    ''' <summary>
    ''' Help id 64039, shown the same way as the other entries in this region.
    ''' </summary>
    Private Sub ShowHelpText64039(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgramUninstallerManager.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(64039))
    End Sub

#End Region

#Region "System Security"

#Region "MAIN SYSTEM CONTROL PANEL EVENTS"

    'SYSTEM SECURITY

    Private Sub OpenSecuritySystem(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserAccountControl.Click
        Me.Cursor = Cursors.WaitCursor

        ' Each click builds a new frmSecuritySystem, so the dialog starts from its designer state
        ' every time.
        Dim securitySystemForm As New frmSecuritySystem
        securitySystemForm.ShowDialog()

        Me.Cursor = Cursors.Default
    End Sub

    'SECURITY APPLICATION

    Private Sub OpenSecurityOther(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActionCenter.Click

        Me.Cursor = Cursors.WaitCursor

        Dim securityOtherForm As New frmSecurityOther
        ' The dialog shown is the one returned by App.ApplicationHost.SecurityDialogHost.Instance.
        ' Because it is shown with ShowDialog, the cursor reset below waits until it closes.
        App.ApplicationHost.SecurityDialogHost.Instance.ShowDialog()

        Me.Cursor = Cursors.Default

    End Sub

    'SECURITY DRIVE

    Private Sub OpenSecurityDriveProgram(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btniBlock.Click

        Me.Cursor = Cursors.WaitCursor

        ' Created fresh and shown modally. The wait cursor set above stays on the main form until
        ' this dialog closes.
        Dim securityDriveForm As New frmSecurityDriveProgram
        securityDriveForm.ShowDialog()

        Me.Cursor = Cursors.Default

    End Sub

    'SYSTEM SECURITY FILE
    Private Sub OpenSecurityFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSmartScreenFilter.Click

        Me.Cursor = Cursors.WaitCursor

        ' frmSecurityFile follows the same create-then-ShowDialog pattern, and the main form stays
        ' blocked while it is open.
        Dim securityFileForm As New frmSecurityFile
        securityFileForm.ShowDialog()

        Me.Cursor = Cursors.Default

    End Sub

#End Region

    Private Sub ShowHelpText64080(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWindowsFeaturesManager.Click
        ' Help id 64080, passed with this form as the owner of the help display.
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(64080))
    End Sub

    Private Sub ShowHelpText64121(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHostsEditor.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(64121))
    End Sub

    Private Sub ShowHelpText64154(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContextMenuEditor.Click
        ' Help id 64154, resolved per click.
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(64154))
    End Sub

#End Region

#Region "Network"

    Private Sub OpenNetwork(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNetworkPortScanner.Click

        Me.Cursor = Cursors.WaitCursor

        Dim networkForm As New frmNetwork
        ' frmNetwork is modal too, so no other button on the main form responds until it closes.
        networkForm.ShowDialog()

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ShowHelpText64183(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPowerManagement.Click
        ' Help id 64183, for btnPowerManagement.
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(64183))
    End Sub

    Private Sub ShowHelpText64210(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUninstallerManager.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(64210))
    End Sub

    Private Sub ShowHelpText64239(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLibraryManager.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(64239))
    End Sub

    Private Sub ShowHelpText64270(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhWidgetsManager.Click
        ' The handler name keeps the control name btnhWidgetsManager exactly, and the Handles
        ' clause must match the control's declared name.
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(64270))
    End Sub

    Private Sub ShowHelpText64322(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsoleScripting.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(64322))
    End Sub

    Private Sub ShowHelpText64355(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBingWallpaper.Click
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(64355))
    End Sub

    Private Sub ShowHelpText64388(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppDependencies.Click
        ' Help id 64388, looked up on each click.
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(64388))
    End Sub

    Private Sub ShowHelpText64415(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMassDesktopLauncher.Click
        ' Last help binding in this class: id 64415 for btnMassDesktopLauncher.
        App.AppSettings.ShowHelpText(Me, App.StringTable.GetString(64415))
    End Sub

#End Region

End Class
