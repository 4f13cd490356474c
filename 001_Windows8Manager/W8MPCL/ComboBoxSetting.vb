''' <summary>Fills the forms' setting lists and selects the stored choice in them.</summary>
Public NotInheritable Class ComboBoxSetting

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Binds the entries to the list. Each entry is shown as it is; its value (SelectedValue) is
    ''' its position as text: "0" for the first, "1" for the second, and so on.
    ''' </summary>
    Public Shared Sub AddDataToComboBox(ByVal combo As ComboBox, ByVal entries As ArrayList)
        Dim data As New List(Of KeyValuePair(Of String, String))
        For i As Integer = 0 To entries.Count - 1
            data.Add(New KeyValuePair(Of String, String)(CStr(entries(i)), i.ToString(Globalization.CultureInfo.InvariantCulture)))
        Next
        combo.DataSource = Nothing
        combo.DisplayMember = "Key"
        combo.ValueMember = "Value"
        combo.DataSource = data
    End Sub

    ''' <summary>
    ''' Selects the entry whose value (byValue) or shown text (byDisplay) equals value. When none
    ''' does, the entry that equals defaultValue the same way is selected; when none does either,
    ''' the selection stays as it was.
    ''' </summary>
    Public Shared Sub MatchComboBoxValueMemberOrDisplayMember(ByVal combo As ComboBox, ByVal byValue As Boolean, ByVal byDisplay As Boolean, ByVal value As String, ByVal defaultValue As String)
        Dim index As Integer = FindEntry(combo, byValue, byDisplay, value)
        If index < 0 Then index = FindEntry(combo, byValue, byDisplay, defaultValue)
        If index >= 0 Then combo.SelectedIndex = index
    End Sub

    Private Shared Function FindEntry(ByVal combo As ComboBox, ByVal byValue As Boolean, ByVal byDisplay As Boolean, ByVal text As String) As Integer
        For i As Integer = 0 To combo.Items.Count - 1
            Dim entry As Object = combo.Items(i)
            If byValue AndAlso TypeOf entry Is KeyValuePair(Of String, String) AndAlso DirectCast(entry, KeyValuePair(Of String, String)).Value = text Then Return i
            If byDisplay AndAlso combo.GetItemText(entry) = text Then Return i
        Next
        Return -1
    End Function

End Class
