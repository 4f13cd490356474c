Imports System.Diagnostics

''' <summary>Makes the shell pick up changed settings.</summary>
Public NotInheritable Class RefreshSettings

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Ends the running shell (explorer.exe) so that it starts again with the new settings. Windows
    ''' restarts its shell by itself; it is started here only if it has not come back.
    ''' </summary>
    Public Shared Sub RestartExplorer()
        Dim shells() As Process = Process.GetProcessesByName("explorer")
        If shells.Length = 0 Then Return
        For Each shell As Process In shells
            shell.Kill()
            shell.WaitForExit()
        Next
        Threading.Thread.Sleep(2000)
        If Process.GetProcessesByName("explorer").Length = 0 Then
            Process.Start(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), "explorer.exe"))
        End If
    End Sub

End Class
