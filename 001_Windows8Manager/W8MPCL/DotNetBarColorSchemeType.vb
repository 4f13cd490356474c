Imports DevComponents.DotNetBar
Imports Microsoft.Win32

''' <summary>
''' The DotNetBar colour scheme that the user chose, stored under
''' HKEY_CURRENT_USER\Software\Windows8Manager, value ColorSchemeType.
''' </summary>
Public NotInheritable Class DotNetBarColorSchemeType

    Private Const ValueName As String = "ColorSchemeType"

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property DefaultColorSchemeType As eStyle
        Get
            Return eStyle.Office2007Blue
        End Get
    End Property

    Public Shared Property ColorSchemeType As eStyle
        Get
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(SoftwareInfo.RegistryKeyPath)
                Dim stored As Object = If(key Is Nothing, Nothing, key.GetValue(ValueName))
                Dim style As eStyle
                If stored IsNot Nothing AndAlso [Enum].TryParse(stored.ToString, style) Then Return style
            End Using
            Return DefaultColorSchemeType
        End Get
        Set(value As eStyle)
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(SoftwareInfo.RegistryKeyPath)
                key.SetValue(ValueName, value.ToString)
            End Using
        End Set
    End Property

    ''' <summary>Applies the stored colour scheme to a style manager.</summary>
    Public Shared Sub SetDotNetBarColorSchemeStyle(ByVal manager As StyleManager)
        manager.ManagerStyle = ColorSchemeType
    End Sub

End Class
