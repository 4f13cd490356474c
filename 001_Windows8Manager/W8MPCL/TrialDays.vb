''' <summary>The length of the trial period.</summary>
Public NotInheritable Class TrialDays

    Private Const TrialLength As Byte = 15

    Private Sub New()
    End Sub

    Public Shared Function GetTrialDays() As Byte
        Return TrialLength
    End Function

End Class
