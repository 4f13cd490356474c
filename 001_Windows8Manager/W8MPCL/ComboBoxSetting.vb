''' <summary>
''' Lists whose entries carry a number: the first entry added is 0, the next 1, and so on. A
''' Boolean setting is shown against the entries 0 (False) and 1 (True).
''' </summary>
Public NotInheritable Class ComboBoxSetting

    Private Sub New()
    End Sub

    ''' <summary>Fills the list with the entries; SelectedValue gives the chosen entry's number.</summary>
    Public Shared Sub AddDataToComboBox(ByVal combo As ComboBox, ByVal items As Collections.IList)
        Dim entries As New List(Of KeyValuePair(Of Integer, String))
        For i As Integer = 0 To items.Count - 1
            entries.Add(New KeyValuePair(Of Integer, String)(i, CStr(items(i))))
        Next
        combo.DataSource = Nothing
        combo.DisplayMember = "Value"
        combo.ValueMember = "Key"
        combo.DataSource = entries
    End Sub

    ''' <summary>
    ''' Selects the entry whose number (matchValue) or text (matchDisplay) equals value ("True" and
    ''' "False" stand for 1 and 0); where none does, the entry whose text or number equals
    ''' defaultValue.
    ''' </summary>
    Public Shared Sub MatchComboBoxValueMemberOrDisplayMember(ByVal combo As ComboBox, ByVal matchValue As Boolean, ByVal matchDisplay As Boolean, ByVal value As String, ByVal defaultValue As String)
        Dim flag As Boolean
        If Boolean.TryParse(value, flag) Then value = If(flag, "1", "0")
        Dim entries = CType(combo.DataSource, List(Of KeyValuePair(Of Integer, String)))
        Dim index As Integer = entries.FindIndex(Function(p) (matchValue AndAlso p.Key.ToString = value) OrElse (matchDisplay AndAlso p.Value = value))
        If index < 0 Then index = entries.FindIndex(Function(p) p.Value = defaultValue OrElse p.Key.ToString = defaultValue)
        combo.SelectedIndex = index
    End Sub

End Class
