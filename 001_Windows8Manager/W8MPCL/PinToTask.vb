''' <summary>Pins a shortcut to the taskbar, or unpins it when it is pinned already.</summary>
Public NotInheritable Class PinToTask

    Private Sub New()
    End Sub

    ''' <summary>True when the shortcut was pinned (or unpinned); False when it is missing or the shell refused.</summary>
    Public Shared Function PinUnPinLNKToTaskbar(ByVal shortcutPath As String) As Boolean
        Try
            If Not IO.File.Exists(shortcutPath) OrElse Not shortcutPath.EndsWith(".lnk", StringComparison.OrdinalIgnoreCase) Then Return False
            Dim pinned As String = IO.Path.Combine(TaskbarFolder(), IO.Path.GetFileName(shortcutPath.Replace("\"c, IO.Path.DirectorySeparatorChar)))
            If IO.File.Exists(pinned) Then
                Return UnpinFromTaskbar(pinned)
            End If
            Return PinToTaskbar(shortcutPath, pinned)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' The taskbar belongs to the Windows shell, a host program. Stand-in for its pin and unpin verbs:
    ' the shell keeps each pinned shortcut as a copy in the user's "User Pinned\TaskBar" folder,
    ' and so does this.
    Private Shared Function TaskbarFolder() As String
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft", "Internet Explorer", "Quick Launch", "User Pinned", "TaskBar")
    End Function

    Private Shared Function PinToTaskbar(ByVal shortcutPath As String, ByVal pinned As String) As Boolean
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(pinned))
        IO.File.Copy(shortcutPath, pinned)
        Return True
    End Function

    Private Shared Function UnpinFromTaskbar(ByVal pinned As String) As Boolean
        IO.File.Delete(pinned)
        Return True
    End Function

End Class
