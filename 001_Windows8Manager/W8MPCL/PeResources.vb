''' <summary>
''' Reads the resource section of a Windows program file (PE format): icon groups, icons and string
''' tables, which the icon and indirect-string helpers take from .exe, .dll and .cpl files.
''' </summary>
Friend NotInheritable Class PeResources

    Friend Const RT_ICON As Integer = 3
    Friend Const RT_STRING As Integer = 6
    Friend Const RT_GROUP_ICON As Integer = 14

    Private ReadOnly _data As Byte()
    Private ReadOnly _rsrcOffset As Integer
    Private ReadOnly _rsrcRva As Integer

    Private Sub New(ByVal data As Byte(), ByVal rsrcOffset As Integer, ByVal rsrcRva As Integer)
        _data = data
        _rsrcOffset = rsrcOffset
        _rsrcRva = rsrcRva
    End Sub

    ''' <summary>The resources of a program file, or Nothing when the file is no PE file or has none.</summary>
    Friend Shared Function Open(ByVal path As String) As PeResources
        If Not IO.File.Exists(path) Then Return Nothing
        Dim d As Byte() = IO.File.ReadAllBytes(path)
        If d.Length < &H40 OrElse d(0) <> &H4D OrElse d(1) <> &H5A Then Return Nothing
        Dim pe As Integer = BitConverter.ToInt32(d, &H3C)
        If pe < 0 OrElse pe + 24 > d.Length OrElse BitConverter.ToInt32(d, pe) <> &H4550 Then Return Nothing
        Dim sections As Integer = BitConverter.ToUInt16(d, pe + 6)
        Dim optSize As Integer = BitConverter.ToUInt16(d, pe + 20)
        Dim opt As Integer = pe + 24
        ' The data directories follow the optional header's fixed part: 96 bytes for PE32, 112 for PE32+.
        Dim dirs As Integer = opt + If(BitConverter.ToUInt16(d, opt) = &H20B, 112, 96)
        Dim rva As Integer = BitConverter.ToInt32(d, dirs + 2 * 8)
        If rva = 0 Then Return Nothing
        For s As Integer = 0 To sections - 1
            Dim sec As Integer = opt + optSize + s * 40
            Dim va As Integer = BitConverter.ToInt32(d, sec + 12)
            Dim size As Integer = Math.Max(BitConverter.ToInt32(d, sec + 8), BitConverter.ToInt32(d, sec + 16))
            If rva >= va AndAlso rva < va + size Then
                Return New PeResources(d, BitConverter.ToInt32(d, sec + 20) + (rva - va), rva)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>The ids of one resource type, in directory order (entries with a name count as -1).</summary>
    Friend Function Ids(ByVal type As Integer) As List(Of Integer)
        Dim result As New List(Of Integer)
        Dim typeDir As Integer = FindEntry(0, type)
        If typeDir < 0 Then Return result
        For Each entry As Integer In Entries(typeDir)
            Dim name As Integer = BitConverter.ToInt32(_data, entry)
            result.Add(If(name < 0, -1, name))
        Next
        Return result
    End Function

    ''' <summary>The data of a resource of the given type and id in its first language, or Nothing.</summary>
    Friend Function GetData(ByVal type As Integer, ByVal id As Integer) As Byte()
        Dim typeDir As Integer = FindEntry(0, type)
        If typeDir < 0 Then Return Nothing
        Dim nameDir As Integer = FindEntry(typeDir, id)
        If nameDir < 0 Then Return Nothing
        Dim langs As List(Of Integer) = Entries(nameDir)
        If langs.Count = 0 Then Return Nothing
        Dim dataEntry As Integer = _rsrcOffset + BitConverter.ToInt32(_data, langs(0) + 4)
        Dim offset As Integer = _rsrcOffset + BitConverter.ToInt32(_data, dataEntry) - _rsrcRva
        Dim size As Integer = BitConverter.ToInt32(_data, dataEntry + 4)
        If offset < 0 OrElse offset + size > _data.Length Then Return Nothing
        Dim result(size - 1) As Byte
        Array.Copy(_data, offset, result, 0, size)
        Return result
    End Function

    ''' <summary>The entry offsets of the directory at the given offset (relative to the section).</summary>
    Private Function Entries(ByVal dirOffset As Integer) As List(Of Integer)
        Dim dir As Integer = _rsrcOffset + dirOffset
        Dim count As Integer = CInt(BitConverter.ToUInt16(_data, dir + 12)) + BitConverter.ToUInt16(_data, dir + 14)
        Dim result As New List(Of Integer)
        For i As Integer = 0 To count - 1
            result.Add(dir + 16 + i * 8)
        Next
        Return result
    End Function

    ''' <summary>The subdirectory offset of the entry with the given id, or -1.</summary>
    Private Function FindEntry(ByVal dirOffset As Integer, ByVal id As Integer) As Integer
        For Each entry As Integer In Entries(dirOffset)
            If BitConverter.ToInt32(_data, entry) = id Then
                Dim target As Integer = BitConverter.ToInt32(_data, entry + 4)
                Return If(target < 0, target And &H7FFFFFFF, -1)
            End If
        Next
        Return -1
    End Function

End Class
