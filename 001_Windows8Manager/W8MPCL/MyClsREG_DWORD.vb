Imports Microsoft.Win32

''' <summary>A number kept as a REG_DWORD value; a missing value reads as the default.</summary>
Public NotInheritable Class MyClsREG_DWORD

    Private Sub New()
    End Sub

    Public Shared Function GetRegValue(ByVal root As RegistryKey, ByVal keyPath As String, ByVal valueName As String, ByVal defaultValue As Integer) As Integer
        Using key As RegistryKey = root.OpenSubKey(keyPath)
            If key Is Nothing Then Return defaultValue
            Dim value As Object = key.GetValue(valueName)
            If value Is Nothing Then Return defaultValue
            Try
                Return Convert.ToInt32(value)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Return defaultValue
            End Try
        End Using
    End Function

    ''' <summary>Writes the number; the default removes the value, so that it reads back as the default.</summary>
    Public Shared Sub SetRegValue(ByVal root As RegistryKey, ByVal keyPath As String, ByVal valueName As String, ByVal value As Integer, ByVal defaultValue As Integer)
        Using key As RegistryKey = root.CreateSubKey(keyPath)
            If value = defaultValue Then
                key.DeleteValue(valueName, False)
            Else
                key.SetValue(valueName, value, RegistryValueKind.DWord)
            End If
        End Using
    End Sub

End Class
