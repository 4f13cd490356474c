Imports Microsoft.Win32

''' <summary>An on/off setting kept as a REG_SZ value: on while the value holds the expected text.</summary>
Public NotInheritable Class MyClsBlnREG_SZ

    Private Sub New()
    End Sub

    Public Shared Function RegIsSeted(ByVal root As RegistryKey, ByVal keyPath As String, ByVal valueName As String, ByVal expected As String) As Boolean
        Using key As RegistryKey = root.OpenSubKey(keyPath)
            If key Is Nothing Then Return False
            Return String.Equals(CStr(key.GetValue(valueName, Nothing)), expected, StringComparison.OrdinalIgnoreCase)
        End Using
    End Function

    ''' <summary>On writes the expected text; off removes the value.</summary>
    Public Shared Sub SetRegValue(ByVal root As RegistryKey, ByVal keyPath As String, ByVal valueName As String, ByVal expected As String, ByVal value As Boolean)
        Using key As RegistryKey = root.CreateSubKey(keyPath)
            If value Then
                key.SetValue(valueName, expected, RegistryValueKind.String)
            Else
                key.DeleteValue(valueName, False)
            End If
        End Using
    End Sub

End Class
