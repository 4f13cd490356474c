''' <summary>Product facts shown in the about and trial screens.</summary>
Public NotInheritable Class SoftwareInfo

    ''' <summary>The program's own key under HKEY_CURRENT_USER, where the library keeps its values.</summary>
    Friend Const RegistryKeyPath As String = "Software\Windows8Manager"

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property ProductVersion As String
        Get
            Dim v As Version = Reflection.Assembly.GetEntryAssembly()?.GetName().Version
            If v Is Nothing Then v = GetType(SoftwareInfo).Assembly.GetName().Version
            Return v.Major & "." & v.Minor & "." & v.Build
        End Get
    End Property

    Public Shared ReadOnly Property ContactMail As String = "contact@example.com"
    Public Shared ReadOnly Property SupportMail As String = "support@example.com"

End Class
