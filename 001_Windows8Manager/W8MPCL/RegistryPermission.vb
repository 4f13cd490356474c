Imports System.Security.AccessControl
Imports System.Security.Principal
Imports Microsoft.Win32

''' <summary>Access rights of registry keys.</summary>
Public NotInheritable Class RegistryPermission

    Private Sub New()
    End Sub

    ''' <summary>True when the current user may delete the key (it opens with Delete rights).</summary>
    Public Shared Function CanDeleteRegistryKey(ByVal root As RegistryKey, ByVal keyPath As String) As Boolean
        Try
            Using key As RegistryKey = root.OpenSubKey(keyPath, RegistryKeyPermissionCheck.ReadWriteSubTree, RegistryRights.Delete Or RegistryRights.ReadKey)
                Return key IsNot Nothing
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Locks the key (True: everyone is denied full control) or unlocks it (False: those denials go
    ''' and the current user gets full control). False when the rights cannot be changed.
    ''' </summary>
    Public Shared Function ChangeRegistrKeyPermission(ByVal root As RegistryKey, ByVal keyPath As String, ByVal lock As Boolean) As Boolean
        Try
            Using key As RegistryKey = root.OpenSubKey(keyPath, RegistryKeyPermissionCheck.ReadWriteSubTree, RegistryRights.ChangePermissions Or RegistryRights.ReadKey)
                Dim security As RegistrySecurity = key.GetAccessControl()
                Dim everyone As New SecurityIdentifier(WellKnownSidType.WorldSid, Nothing)
                If lock Then
                    security.AddAccessRule(New RegistryAccessRule(everyone, RegistryRights.FullControl, InheritanceFlags.ContainerInherit, PropagationFlags.None, AccessControlType.Deny))
                Else
                    security.RemoveAccessRuleAll(New RegistryAccessRule(everyone, RegistryRights.FullControl, AccessControlType.Deny))
                    security.AddAccessRule(New RegistryAccessRule(WindowsIdentity.GetCurrent().User, RegistryRights.FullControl, InheritanceFlags.ContainerInherit, PropagationFlags.None, AccessControlType.Allow))
                End If
                key.SetAccessControl(security)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
