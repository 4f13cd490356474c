Imports Microsoft.Win32
Imports W8MPCL

Namespace Global.App
    Partial Module RegistrySettings
        Partial Public Class DrivePolicy

            ''' <summary>What ChangeSystemFolderLoc does with the folder's contents.</summary>
            Public Enum TransferMode
                Move
                Copy
                [Nothing]
            End Enum

            ''' <summary>
            ''' Stops users from changing the location of their personal folders (Explorer policy
            ''' DisablePersonalDirChange); Windows applies it at the next start.
            ''' </summary>
            Public Property KnownFolderHidden() As Boolean
                Get
                    Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "DisablePersonalDirChange")
                End Get
                Set(ByVal Value As Boolean)
                    MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "DisablePersonalDirChange", Value)
                End Set
            End Property

            ''' <summary>The number Windows gives the next screenshot saved to the Screenshots folder.</summary>
            Public Property ScreenIndex() As Integer
                Get
                    Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Explorer", "ScreenshotIndex", 0)
                End Get
                Set(ByVal Value As Integer)
                    MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Explorer", "ScreenshotIndex", Value, 0)
                End Set
            End Property

            ''' <summary>
            ''' Moves or copies the folder's contents from sourcePath to targetPath (or leaves them
            ''' where they are), then points the folder at targetPath: the User Shell Folders value
            ''' named by userFolder, or else the shell's known folder folderId. False when the
            ''' contents cannot be transferred (a file of the same name in the target, a file in use).
            ''' </summary>
            Public Function ChangeSystemFolderLoc(ByVal mode As TransferMode, ByVal folderId As String, ByVal sourcePath As String, ByVal targetPath As String, ByVal userFolder As Object) As Boolean
                Try
                    If mode = TransferMode.Move Then
                        FileIO.FileSystem.MoveDirectory(sourcePath, targetPath)
                    ElseIf mode = TransferMode.Copy Then
                        FileIO.FileSystem.CopyDirectory(sourcePath, targetPath)
                    End If
                    If userFolder IsNot Nothing AndAlso userFolder.ToString <> "" Then
                        UserShellFolder(userFolder.ToString) = targetPath
                    Else
                        KnownFolderManager.GetKnownFolder(New Guid(folderId)).Redirect(targetPath)
                    End If
                    Return True
                Catch ex As Exception
                    Return False
                End Try
            End Function

        End Class
    End Module
End Namespace
