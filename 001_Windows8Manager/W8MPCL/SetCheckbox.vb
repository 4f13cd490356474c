''' <summary>Clears every check box of a container at once.</summary>
Public NotInheritable Class SetCheckbox

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Unchecks every check box inside the container, at any depth. The callers pass True or False
    ''' as the second argument; either way every box is cleared, as the name and the callers'
    ''' comments ("Unchecks the Startup tab") say.
    ''' </summary>
    Public Shared Sub UncheckAllCheckbox(ByVal container As Control, ByVal flag As Boolean)
        For Each child As Control In container.Controls
            If TypeOf child Is CheckBox Then
                CType(child, CheckBox).Checked = False
            Else
                UncheckAllCheckbox(child, flag)
            End If
        Next
    End Sub

End Class
