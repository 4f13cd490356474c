' Stand-in for the program's language tables (clsLanguage and its per-screen section
' LangSecurityDriveProgram), which are not part of this source tree. Like App.StringTable it holds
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

Friend Module LangSecurityDriveProgram
    Public ReadOnly Property cb11 As String = NameOf(cb11)
    Public ReadOnly Property cb12 As String = NameOf(cb12)
    Public ReadOnly Property cb13 As String = NameOf(cb13)
    Public ReadOnly Property cb4 As String = NameOf(cb4)
    Public ReadOnly Property delw1msg As String = NameOf(delw1msg)
    Public ReadOnly Property saveactpathmsg As String = NameOf(saveactpathmsg)
    Public ReadOnly Property drive1 As String = NameOf(drive1)
    Public ReadOnly Property drive2 As String = NameOf(drive2)
    Public ReadOnly Property drive3 As String = NameOf(drive3)
    Public ReadOnly Property faileddrivesgettinghidden As String = NameOf(faileddrivesgettinghidden)
    Public ReadOnly Property deleteprotecteddrivefolder1 As String = NameOf(deleteprotecteddrivefolder1)
    Public ReadOnly Property deleteprotecteddrivefolder2 As String = NameOf(deleteprotecteddrivefolder2)
    Public ReadOnly Property failedtorefreshhiddendrive0 As String = NameOf(failedtorefreshhiddendrive0)
    Public ReadOnly Property changereadwrriteperm1 As String = NameOf(changereadwrriteperm1)
    Public ReadOnly Property changereadwrriteperm2 As String = NameOf(changereadwrriteperm2)
End Module
