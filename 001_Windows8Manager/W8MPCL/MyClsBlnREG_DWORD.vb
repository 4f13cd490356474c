Imports Microsoft.Win32

''' <summary>
''' An on/off setting kept as a REG_DWORD value: 1 is on, 0 is off. The overloads with a Boolean
''' flag read and write the 64-bit registry view when the flag is True.
''' </summary>
Public NotInheritable Class MyClsBlnREG_DWORD

    Private Sub New()
    End Sub

    Public Shared Function RegIsSeted(ByVal root As RegistryKey, ByVal keyPath As String, ByVal valueName As String) As Boolean
        Using key As RegistryKey = root.OpenSubKey(keyPath)
            If key Is Nothing Then Return False
            Dim value As Object = key.GetValue(valueName)
            Return value IsNot Nothing AndAlso TypeOf value Is Integer AndAlso CInt(value) = 1
        End Using
    End Function

    Public Shared Function RegIsSeted(ByVal root As RegistryKey, ByVal view64 As Boolean, ByVal keyPath As String, ByVal valueName As String) As Boolean
        Using baseKey As RegistryKey = OpenView(root, view64)
            Return RegIsSeted(baseKey, keyPath, valueName)
        End Using
    End Function

    Public Shared Sub SetRegValue(ByVal root As RegistryKey, ByVal keyPath As String, ByVal valueName As String, ByVal value As Boolean)
        Using key As RegistryKey = root.CreateSubKey(keyPath)
            key.SetValue(valueName, If(value, 1, 0), RegistryValueKind.DWord)
        End Using
    End Sub

    Public Shared Sub SetRegValue(ByVal root As RegistryKey, ByVal view64 As Boolean, ByVal keyPath As String, ByVal valueName As String, ByVal value As Boolean)
        Using baseKey As RegistryKey = OpenView(root, view64)
            SetRegValue(baseKey, keyPath, valueName, value)
        End Using
    End Sub

    Friend Shared Function OpenView(ByVal root As RegistryKey, ByVal view64 As Boolean) As RegistryKey
        Dim hive As RegistryHive = If(root.Name.StartsWith("HKEY_LOCAL_MACHINE"), RegistryHive.LocalMachine,
                                   If(root.Name.StartsWith("HKEY_CLASSES_ROOT"), RegistryHive.ClassesRoot,
                                   If(root.Name.StartsWith("HKEY_USERS"), RegistryHive.Users, RegistryHive.CurrentUser)))
        Return RegistryKey.OpenBaseKey(hive, If(view64, RegistryView.Registry64, RegistryView.Default))
    End Function

End Class
