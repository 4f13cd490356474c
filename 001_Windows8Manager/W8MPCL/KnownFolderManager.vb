Imports Microsoft.Win32
Imports System.Linq
Imports System.Runtime.InteropServices

''' <summary>
''' The shell's known folders (Documents, Pictures, Downloads ...). Their definitions are the
''' shell's FolderDescriptions (HKLM) and their paths come from SHGetKnownFolderPath. Where the
''' shell is not to be had (no FolderDescriptions, no shell32), the list and the paths come from
''' the current user's User Shell Folders.
''' </summary>
Public NotInheritable Class KnownFolderManager

    Private Const FolderDescriptionsPath As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\FolderDescriptions"
    Private Const UserShellFoldersPath As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\User Shell Folders"

    ''' <summary>The known-folder ids of the User Shell Folders values stored under a name (others are stored under their id).</summary>
    Private Shared ReadOnly ShellFolderIds As New Dictionary(Of String, Guid)(StringComparer.OrdinalIgnoreCase) From {
        {"Desktop", New Guid("B4BFCC3A-DB2C-424C-B029-7FE99A87C641")},
        {"Personal", New Guid("FDD39AD0-238F-46AF-ADB4-6C85480369C7")},
        {"My Pictures", New Guid("33E28130-4E1E-4676-835A-98395C3BC3BB")},
        {"My Music", New Guid("4BD8D571-6D19-48D3-BE97-422220080E43")},
        {"My Video", New Guid("18989B1D-99B5-455B-841C-AB7C74E4DDFC")},
        {"Favorites", New Guid("1777F761-68AD-4D8A-87BD-30B759FA33DD")}}

    <DllImport("shell32.dll")>
    Private Shared Function SHGetKnownFolderPath(<MarshalAs(UnmanagedType.LPStruct)> ByVal rfid As Guid, ByVal dwFlags As UInteger, ByVal hToken As IntPtr, ByRef ppszPath As IntPtr) As Integer
    End Function

    Private Sub New()
    End Sub

    ''' <summary>Key "name;{id};icon", value the folder's default path.</summary>
    Public Shared Function GetKnownFolderTable() As Collections.Hashtable
        Dim table As New Collections.Hashtable
        Using descriptions As RegistryKey = Registry.LocalMachine.OpenSubKey(FolderDescriptionsPath)
            If descriptions IsNot Nothing Then
                For Each id As String In descriptions.GetSubKeyNames
                    Using definition As RegistryKey = descriptions.OpenSubKey(id)
                        Dim defaultPath As String = ""
                        Dim parent As Object = definition.GetValue("ParentFolder")
                        If parent IsNot Nothing Then defaultPath = IO.Path.Combine(GetKnownFolder(New Guid(parent.ToString)).Path, definition.GetValue("RelativePath", "").ToString)
                        table(definition.GetValue("Name", "") & ";" & id & ";" & definition.GetValue("Icon", "")) = defaultPath
                    End Using
                Next
                Return table
            End If
        End Using
        Using shellFolders As RegistryKey = Registry.CurrentUser.OpenSubKey(UserShellFoldersPath)
            If shellFolders IsNot Nothing Then
                For Each name As String In shellFolders.GetValueNames
                    Dim id As Guid
                    If ShellFolderIds.TryGetValue(name, id) OrElse Guid.TryParse(name, id) Then
                        table(name & ";" & id.ToString("B") & ";") = shellFolders.GetValue(name, "", RegistryValueOptions.DoNotExpandEnvironmentNames)
                    End If
                Next
            End If
        End Using
        Return table
    End Function

    Public Shared Function GetKnownFolder(ByVal id As Guid) As KnownFolder
        Return New KnownFolder(id)
    End Function

    Public NotInheritable Class KnownFolder

        Private ReadOnly _id As Guid

        Friend Sub New(ByVal id As Guid)
            _id = id
        End Sub

        ''' <summary>The folder's current path: the shell's answer, else the User Shell Folders value; "" when neither knows it.</summary>
        Public ReadOnly Property Path As String
            Get
                Try
                    Dim buffer As IntPtr
                    If SHGetKnownFolderPath(_id, 0, IntPtr.Zero, buffer) <> 0 Then Return ""
                    Try
                        Return Marshal.PtrToStringUni(buffer)
                    Finally
                        Marshal.FreeCoTaskMem(buffer)
                    End Try
                Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
                End Try
                Dim name As String = ShellFolderIds.FirstOrDefault(Function(p) p.Value = _id).Key
                If name Is Nothing Then name = _id.ToString("B").ToUpperInvariant
                Return Environment.ExpandEnvironmentVariables(MyClsREG_SZ.GetRegValue(Registry.CurrentUser, UserShellFoldersPath, name, ""))
            End Get
        End Property

        ''' <summary>
        ''' Points the folder at newPath: the User Shell Folders value that Path reads where the
        ''' shell does not answer. The shell takes it up when Explorer starts again.
        ''' </summary>
        Public Sub Redirect(ByVal newPath As String)
            Dim name As String = ShellFolderIds.FirstOrDefault(Function(p) p.Value = _id).Key
            If name Is Nothing Then name = _id.ToString("B").ToUpperInvariant
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(UserShellFoldersPath)
                key.SetValue(name, newPath, RegistryValueKind.ExpandString)
            End Using
        End Sub

        Public Function GetDefinition() As KnownFolderDefinition
            ' A name the shell keeps as a resource reference ("@file,-id") is left empty.
            Dim name As String = MyClsREG_SZ.GetRegValue(Registry.LocalMachine, FolderDescriptionsPath & "\" & _id.ToString("B"), "LocalizedName", "")
            Return New KnownFolderDefinition With {.FriendlyLocalizedName = If(name.StartsWith("@"), "", name)}
        End Function

    End Class

    Public NotInheritable Class KnownFolderDefinition
        Public Property FriendlyLocalizedName As String
    End Class

End Class
