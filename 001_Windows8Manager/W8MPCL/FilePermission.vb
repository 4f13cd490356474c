Imports System.Security.AccessControl
Imports System.Security.Principal

''' <summary>Locks a folder against change by everyone, and unlocks it again.</summary>
Public NotInheritable Class FilePermission

    Private Sub New()
    End Sub

    ''' <summary>
    ''' lock True adds a rule that denies Everyone writing to and deleting the folder and its
    ''' contents; lock False removes that rule again.
    ''' </summary>
    Public Shared Sub ChangeFilePermission(ByVal path As String, ByVal lock As Boolean)
        Dim folder As New IO.DirectoryInfo(path)
        Dim security As DirectorySecurity = folder.GetAccessControl()
        Dim rule As New FileSystemAccessRule(New SecurityIdentifier(WellKnownSidType.WorldSid, Nothing),
                                             FileSystemRights.Write Or FileSystemRights.Delete Or FileSystemRights.DeleteSubdirectoriesAndFiles,
                                             InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.None, AccessControlType.Deny)
        If lock Then
            security.AddAccessRule(rule)
        Else
            security.RemoveAccessRule(rule)
        End If
        folder.SetAccessControl(security)
    End Sub

End Class
