Imports Microsoft.Win32

Namespace Global.App
    Partial Public Module AppSettings

        ''' <summary>
        ''' Choices the dialogs remember, kept as REG_SZ values under
        ''' HKEY_CURRENT_USER\Software\Windows8Manager.
        ''' </summary>
        Partial Public Class PathSettings

            ''' <summary>The Tag of the connection preset last applied on frmNetwork; "" when none.</summary>
            Public Shared Property A_Network_Profile As String
                Get
                    Return W8MPCL.MyClsREG_SZ.GetRegValue(Registry.CurrentUser, SettingsKeyPath, "A_Network_Profile", "")
                End Get
                Set(value As String)
                    W8MPCL.MyClsREG_SZ.SetRegValue(Registry.CurrentUser, SettingsKeyPath, "A_Network_Profile", value, "")
                End Set
            End Property

        End Class

    End Module
End Namespace
