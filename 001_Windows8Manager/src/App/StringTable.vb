' Stand-in for the program's hidden string table. The table behind App.StringTable is not part of
' this source tree, so this class holds no text and decodes nothing: GetString returns the id's
' own digits (GetString(147763) returns "147763").
Namespace Global.App
    Public NotInheritable Class StringTable

        Private Sub New()
        End Sub

        Public Shared Function GetString(ByVal id As Integer) As String
            Return id.ToString(Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>The same lookup under another name the forms use.</summary>
        Public Shared Function GetTranslate(ByVal id As Integer) As String
            Return GetString(id)
        End Function

        ''' <summary>The same lookup under another name the forms use.</summary>
        Public Shared Function Translate(ByVal id As Integer) As String
            Return GetString(id)
        End Function

    End Class
End Namespace
