Imports Microsoft.Win32

Namespace Global.App
    Partial Public Module AppSettings

        ''' <summary>
        ''' Folders that the dialogs open in, kept as REG_SZ values under
        ''' HKEY_CURRENT_USER\Software\Windows8Manager.
        ''' </summary>
        Partial Public Class PathSettings

            ''' <summary>Where the last activation backup was written or read (frmSecurityOther).</summary>
            Public Shared Property BackupFolder As String
                Get
                    Return W8MPCL.MyClsREG_SZ.GetRegValue(Registry.CurrentUser, SettingsKeyPath, "BackupFolder", "")
                End Get
                Set(value As String)
                    W8MPCL.MyClsREG_SZ.SetRegValue(Registry.CurrentUser, SettingsKeyPath, "BackupFolder", value, "")
                End Set
            End Property

            ''' <summary>The folder last given to the system tool: compress a folder / run a file (frmSecurityOther).</summary>
            Public Shared Property LastOpenFolder As String
                Get
                    Return W8MPCL.MyClsREG_SZ.GetRegValue(Registry.CurrentUser, SettingsKeyPath, "LastOpenFolder", "")
                End Get
                Set(value As String)
                    W8MPCL.MyClsREG_SZ.SetRegValue(Registry.CurrentUser, SettingsKeyPath, "LastOpenFolder", value, "")
                End Set
            End Property

        End Class

    End Module
End Namespace
