Namespace Global.App
    Partial Public Module AppSettings

        ''' <summary>Persists the program's own settings after a screen has written its changes.</summary>
        Public Sub Save()
            Settings.Save()
        End Sub

        ''' <summary>
        ''' Starts the program again with administrator rights and closes this instance. When the
        ''' elevation is refused or cannot start, this instance keeps running.
        ''' </summary>
        Public Sub RestartAsAdministrator()
            Dim startInfo As New ProcessStartInfo(Application.ExecutablePath)
            startInfo.UseShellExecute = True
            startInfo.Verb = "runas"
            Try
                Process.Start(startInfo)
            Catch ex As Exception
                Return
            End Try
            Application.Exit()
        End Sub

    End Module
End Namespace
