Namespace Global.App
    Partial Public NotInheritable Class StringTable

        ''' <summary>The same lookup as GetString under the name frmSecurityDriveProgram calls.</summary>
        Public Shared Function [Get](ByVal id As Integer) As String
            Return GetString(id)
        End Function

    End Class
End Namespace
