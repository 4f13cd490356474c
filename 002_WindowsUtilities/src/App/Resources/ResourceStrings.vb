' Stand-in for the program's hidden string table. The table behind App.Resources.ResourceStrings is
' not part of this source tree, so this class holds no text and decodes nothing: ReadString returns
' the id's own digits (ReadString(785) returns "785").
Namespace App.Resources
    Public NotInheritable Class ResourceStrings

        Private Sub New()
        End Sub

        Public Shared Function ReadString(ByVal id As Integer) As String
            Return id.ToString(Globalization.CultureInfo.InvariantCulture)
        End Function

    End Class
End Namespace
