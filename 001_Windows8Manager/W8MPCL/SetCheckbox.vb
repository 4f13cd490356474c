''' <summary>Clears the check boxes of a form's panel or group.</summary>
Public NotInheritable Class SetCheckbox

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Unchecks each check box placed on the container. With recursive, the check boxes inside its
    ''' groups and panels are unchecked too.
    ''' </summary>
    Public Shared Sub UncheckAllCheckbox(ByVal container As Control, ByVal recursive As Boolean)
        For Each child As Control In container.Controls
            If TypeOf child Is CheckBox Then
                DirectCast(child, CheckBox).Checked = False
            ElseIf recursive Then
                UncheckAllCheckbox(child, True)
            End If
        Next
    End Sub

End Class
