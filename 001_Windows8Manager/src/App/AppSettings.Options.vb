Imports Microsoft.Win32

Namespace Global.App
    Partial Public Module AppSettings

        Partial Public Class PathSettings

            ''' <summary>Whether the main window goes to the notification area when minimized.</summary>
            Public Shared Property MinimizeToTray As Boolean
                Get
                    Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SettingsKeyPath, "MinimizeToTray")
                End Get
                Set(value As Boolean)
                    W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SettingsKeyPath, "MinimizeToTray", value)
                End Set
            End Property

            ''' <summary>Whether the update check at start is turned off.</summary>
            Public Shared Property DisableStartupLiveUpdate As Boolean
                Get
                    Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SettingsKeyPath, "DisableStartupLiveUpdate")
                End Get
                Set(value As Boolean)
                    W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SettingsKeyPath, "DisableStartupLiveUpdate", value)
                End Set
            End Property

        End Class

    End Module
End Namespace
