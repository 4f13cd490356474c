Namespace Global.App
    Partial Public Module AppSettings

        ''' <summary>Tells the user that the settings just saved have been applied.</summary>
        Public Sub NotifyApplied()
            MessageBox.Show("The settings have been applied. Some of them take effect after the next sign-in or restart.", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

    End Module
End Namespace
