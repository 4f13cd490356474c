''' <summary>The program's registration check.</summary>
Public NotInheritable Class MyClsDetermineRegister

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Returns the registration status. Registration is confirmed only by the maker's licence
    ''' service, which this build does not have, so the check always refuses: the status is
    ''' "Unregistered".
    ''' </summary>
    Public Shared Function DetermineRegistered() As String
        Return "Unregistered"
    End Function

End Class
