Namespace Global.App
    Partial Public Module AppSettings

        ''' <summary>Shows a tool's help text over the form.</summary>
        Public Sub ShowHelpText(ByVal owner As Form, ByVal text As String)
            MessageBox.Show(owner, text, ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

    End Module
End Namespace
