''' <summary>Sets every check box of a container at once.</summary>
Public NotInheritable Class SetCheckbox

    Private Sub New()
    End Sub

    ''' <summary>Sets Checked on every check box inside the container, at any depth.</summary>
    Public Shared Sub UncheckAllCheckbox(ByVal container As Control, ByVal value As Boolean)
        For Each child As Control In container.Controls
            If TypeOf child Is CheckBox Then
                CType(child, CheckBox).Checked = value
            Else
                UncheckAllCheckbox(child, value)
            End If
        Next
    End Sub

End Class
