''' <summary>Sets many check boxes at once.</summary>
Public NotInheritable Class SetCheckbox

    Private Sub New()
    End Sub

    ''' <summary>Gives every check box inside container, also inside its nested panels and groups, the state isChecked.</summary>
    Public Shared Sub UncheckAllCheckbox(ByVal container As Control, ByVal isChecked As Boolean)
        For Each ctrl As Control In container.Controls
            If TypeOf ctrl Is CheckBox Then
                DirectCast(ctrl, CheckBox).Checked = isChecked
            ElseIf ctrl.HasChildren Then
                UncheckAllCheckbox(ctrl, isChecked)
            End If
        Next
    End Sub

End Class
