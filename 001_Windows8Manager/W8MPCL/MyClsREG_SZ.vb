Imports Microsoft.Win32

''' <summary>Text kept as a REG_SZ or REG_EXPAND_SZ value; a missing value reads as the default.</summary>
Public NotInheritable Class MyClsREG_SZ

    Private Sub New()
    End Sub

    Public Shared Function GetRegValue(ByVal root As RegistryKey, ByVal keyPath As String, ByVal valueName As String, ByVal defaultValue As String) As String
        Using key As RegistryKey = root.OpenSubKey(keyPath)
            If key Is Nothing Then Return defaultValue
            Dim value As Object = key.GetValue(valueName)
            Return If(value Is Nothing, defaultValue, value.ToString)
        End Using
    End Function

    ''' <summary>Writes the text; the default removes the value, so that it reads back as the default.</summary>
    Public Shared Sub SetRegValue(ByVal root As RegistryKey, ByVal keyPath As String, ByVal valueName As String, ByVal value As String, ByVal defaultValue As String)
        Using key As RegistryKey = root.CreateSubKey(keyPath)
            If value = defaultValue Then
                key.DeleteValue(valueName, False)
            Else
                key.SetValue(valueName, value, RegistryValueKind.String)
            End If
        End Using
    End Sub

    ''' <summary>Writes the text.</summary>
    Public Shared Sub SetRegValue(ByVal root As RegistryKey, ByVal keyPath As String, ByVal valueName As String, ByVal value As String)
        Using key As RegistryKey = root.CreateSubKey(keyPath)
            key.SetValue(valueName, value, RegistryValueKind.String)
        End Using
    End Sub

End Class
