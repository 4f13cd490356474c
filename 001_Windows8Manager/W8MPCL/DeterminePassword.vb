Imports Microsoft.Win32

''' <summary>
''' The user's start-up password, kept under HKEY_CURRENT_USER\Software\Windows8Manager, value
''' Password (the value RegisterPWDOK asks for at start).
''' </summary>
Public NotInheritable Class DeterminePassword

    Private Const PasswordValueName As String = "Password"

    Private Sub New()
    End Sub

    ''' <summary>True when the text is the stored password; with none stored, only an empty text is.</summary>
    Public Shared Function PwdIsRight(ByVal password As String) As Boolean
        Return MyClsREG_SZ.GetRegValue(Registry.CurrentUser, SoftwareInfo.RegistryKeyPath, PasswordValueName, "") = password
    End Function

    Public Shared Sub WriteRegPwd(ByVal password As String)
        MyClsREG_SZ.SetRegValue(Registry.CurrentUser, SoftwareInfo.RegistryKeyPath, PasswordValueName, password)
    End Sub

    Public Shared Sub RemoveRegPwd()
        MyClsREG_SZ.SetRegValue(Registry.CurrentUser, SoftwareInfo.RegistryKeyPath, PasswordValueName, "", "")
    End Sub

End Class
