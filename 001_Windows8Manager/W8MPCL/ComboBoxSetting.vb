''' <summary>Fills the forms' choice lists from text items and selects their stored values.</summary>
Public NotInheritable Class ComboBoxSetting

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Binds the items to the combo box. Each item shows as written. An item "Text (value)" has the
    ''' text in its last brackets as its value (the closing bracket may be left off); any other item
    ''' is its own value.
    ''' </summary>
    Public Shared Sub AddDataToComboBox(ByVal combo As ComboBox, ByVal items As ArrayList)
        Dim entries As New List(Of KeyValuePair(Of String, String))
        For Each item As Object In items
            Dim text As String = CStr(item)
            Dim open As Integer = text.LastIndexOf(" (")
            entries.Add(New KeyValuePair(Of String, String)(text, If(open < 0, text, text.Substring(open + 2).TrimEnd(")"c))))
        Next
        combo.DataSource = Nothing
        combo.DisplayMember = "Key"
        combo.ValueMember = "Value"
        combo.DataSource = entries
    End Sub

    ''' <summary>
    ''' Selects the first item whose value (matchValueMember) or shown text (matchDisplayMember)
    ''' equals value. When none does, the item whose value or text equals defaultValue is selected,
    ''' and when none does either, no item is.
    ''' </summary>
    Public Shared Sub MatchComboBoxValueMemberOrDisplayMember(ByVal combo As ComboBox, ByVal matchValueMember As Boolean, ByVal matchDisplayMember As Boolean, ByVal value As String, ByVal defaultValue As String)
        Dim index As Integer = FindItem(combo, matchValueMember, matchDisplayMember, value)
        If index < 0 Then index = FindItem(combo, True, True, defaultValue)
        combo.SelectedIndex = index
        ' A bound list can move back to its first item on the first -1; the second one holds.
        If index < 0 Then combo.SelectedIndex = -1
    End Sub

    Private Shared Function FindItem(ByVal combo As ComboBox, ByVal byValue As Boolean, ByVal byText As Boolean, ByVal text As String) As Integer
        For i As Integer = 0 To combo.Items.Count - 1
            Dim entry As KeyValuePair(Of String, String) = DirectCast(combo.Items(i), KeyValuePair(Of String, String))
            If (byValue AndAlso entry.Value = text) OrElse (byText AndAlso entry.Key = text) Then Return i
        Next
        Return -1
    End Function

End Class
