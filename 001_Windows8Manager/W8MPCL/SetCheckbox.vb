''' <summary>Sets the check boxes of a form area at once.</summary>
Public NotInheritable Class SetCheckbox

    Private Sub New()
    End Sub

    ''' <summary>Gives every check box inside the container, at any depth, the Checked state value.</summary>
    Public Shared Sub UncheckAllCheckbox(ByVal container As Control, ByVal value As Boolean)
        For Each child As Control In container.Controls
            If TypeOf child Is CheckBox Then DirectCast(child, CheckBox).Checked = value
            UncheckAllCheckbox(child, value)
        Next
    End Sub

End Class
