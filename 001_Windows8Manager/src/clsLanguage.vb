' Stand-in for the program's language table clsLanguage, which is not part of this source tree. Like App.StringTable it holds
' no text and decodes nothing: each member returns its own name.

''' <summary>Gives a new instance of the language table T.</summary>
Friend Module LanguageLoader
    Friend Function initialize(Of T As New)() As T
        Return New T()
    End Function
End Module

Friend Class clsLanguage
    ''' <summary>The current language's strings.</summary>
    Public ReadOnly Property language As clsLanguage
        Get
            Return Me
        End Get
    End Property
    Public ReadOnly Property language_Security_SubLinkCurrentUserAppDataPath As String = NameOf(language_Security_SubLinkCurrentUserAppDataPath)
    Public ReadOnly Property language_Security_SubLinkAllUsersAppDataPath As String = NameOf(language_Security_SubLinkAllUsersAppDataPath)
End Class
