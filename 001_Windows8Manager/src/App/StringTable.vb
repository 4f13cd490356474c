' Stand-in for the program's hidden string table. The table behind App.StringTable is not part of
' this source tree, so this class holds no text and decodes nothing: GetString returns the id's
' own digits (GetString(147763) returns "147763"), and a lookup by name returns the name.
Namespace Global.App
    Public NotInheritable Class StringTable

        Private Sub New()
        End Sub

        Public Shared Function GetString(ByVal id As Integer) As String
            Return id.ToString(Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>The same lookup by name (the older Language.GetText callers): the name comes back as it is.</summary>
        Public Shared Function GetString(ByVal name As String) As String
            Return name
        End Function

    End Class
End Namespace
