Imports System.Text.RegularExpressions

''' <summary>Recognises class ids written as registry key names.</summary>
Public NotInheritable Class MatchExtractGUID

    Private Sub New()
    End Sub

    ''' <summary>True when the text is a GUID in braces, such as "{21EC2020-3AEA-1069-A2DD-08002B30309D}".</summary>
    Public Shared Function MatchGUID(ByVal text As String) As Boolean
        Return Regex.IsMatch(text, "^\{[0-9A-Fa-f]{8}-[0-9A-Fa-f]{4}-[0-9A-Fa-f]{4}-[0-9A-Fa-f]{4}-[0-9A-Fa-f]{12}\}$")
    End Function

End Class
