''' <summary>Resolves indirect strings such as "@%SystemRoot%\system32\shell32.dll,-9227".</summary>
Public NotInheritable Class GetResourceStringFromFile

    Private Sub New()
    End Sub

    ''' <summary>
    ''' The string that an indirect string names: "@file,-id" is string id of the file's string
    ''' table. Text that does not begin with "@" is returned as it is; a string that cannot be found
    ''' gives "".
    ''' </summary>
    Public Shared Function GetResourceFromIndirectString(ByVal indirect As String) As String
        If indirect Is Nothing OrElse Not indirect.StartsWith("@") Then Return indirect
        Dim comma As Integer = indirect.LastIndexOf(","c)
        Dim id As Integer
        If comma < 0 OrElse Not Integer.TryParse(indirect.Substring(comma + 1), id) Then Return ""
        id = Math.Abs(id)
        Dim res As PeResources = PeResources.Open(Environment.ExpandEnvironmentVariables(indirect.Substring(1, comma - 1)))
        If res Is Nothing Then Return ""
        ' String tables hold 16 strings per block: block id \ 16 + 1, each string with its length first.
        Dim block As Byte() = res.GetData(PeResources.RT_STRING, id \ 16 + 1)
        If block Is Nothing Then Return ""
        Dim pos As Integer = 0
        For i As Integer = 0 To 15
            Dim length As Integer = BitConverter.ToUInt16(block, pos)
            If i = id Mod 16 Then Return Text.Encoding.Unicode.GetString(block, pos + 2, length * 2)
            pos += 2 + length * 2
        Next
        Return ""
    End Function

End Class
