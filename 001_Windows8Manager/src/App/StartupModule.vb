Imports Windows8Manager
Namespace Global.App
Module StartupModule

    <STAThread()>
    Sub Main()
        'This call is required to enable visual styles
        Application.EnableVisualStyles()
        ' Must run before any window is created, or it throws InvalidOperationException.
        Application.SetCompatibleTextRenderingDefault(False)
        'This call is to setup to DotNetBar style
        W8MPCL.DotNetBarColorSchemeType.SetDotNetBarColorSchemeStyle(AppSettings.ColorSchemeStyle)
        'Check to do Startup Things
        DoStartupChecks()
        'Finnished Startup Things, On to main screen
        AppSettings.BackgroundIcon = IconResources.OpenFolder32 'Used for back ground
        AppSettings.RegistrationStatus = W8MPCL.MyClsDetermineRegister.DetermineRegistered()
        If AppSettings.RegistrationStatus = StringTable.GetString(147763) Then
            AppSettings.IsRegistered = True
            Dim splashForm As New Windows8Manager.frmSplash
            splashForm.Show()
        Else
            Dim trialForm As New Windows8Manager.frmTry
            trialForm.Show()
        End If
        ' Runs with no main form, so closing the splash or trial window does not stop the app
        ' until Application.Exit is called.
        Windows.Forms.Application.Run()

    End Sub

    Private Sub DoStartupChecks()
        'Check Windows Version Supported
        If Not W8MPCL.DetectWindowsVersion.WindowsVersionOK() Then End
        'Single Instance
        If W8MPCL.InstanceRunning.InstanceRunning Then End
        Try 'Delete UAC Exemption Job on startup
            ' A missing key makes OpenSubKey return Nothing, and the empty Catch skips this step.
            Using RegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(StringTable.GetString(147784), True)
                RegKey.DeleteValue(StringTable.GetString(147893), False)
            End Using
        Catch
        End Try
        Try 'Refresh Shortcuts and at logon wait for Desktop
            Using RegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(StringTable.GetString(147950))
                If RegKey.GetValue(StringTable.GetString(148033)) = 4 Then
                    Shell(StringTable.GetString(148044), AppWinStyle.Hide)
                    Shell(StringTable.GetString(148125), AppWinStyle.Hide)
                    ' Shell does not wait for the processes, so this gives them three seconds before
                    ' any window opens.
                    System.Threading.Thread.Sleep(3000)
                End If
            End Using
        Catch
        End Try
    End Sub

End Module
End Namespace
