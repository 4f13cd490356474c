''' <summary>Fills the forms' drop-down lists.</summary>
Public NotInheritable Class ComboBoxSetting

    Private Sub New()
    End Sub

    ''' <summary>Binds the combo box to a copy of the list's entries, so that the caller may reuse its list.</summary>
    Public Shared Sub AddDataToComboBox(ByVal comboBox As ComboBox, ByVal list As ArrayList)
        comboBox.DataSource = New ArrayList(list)
    End Sub

End Class
