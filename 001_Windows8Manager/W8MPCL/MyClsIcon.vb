''' <summary>
''' Icons of files (the icon a file shows, and the icons kept inside .ico, .exe, .dll and .cpl files)
''' and images sized for the screen's DPI.
''' </summary>
Public NotInheritable Class MyClsIcon

    Public Enum IconSize
        Small
        Large
    End Enum

    Private Sub New()
    End Sub

    ''' <summary>
    ''' The icon a file shows: the first icon inside it, else the icon of its file type; when neither
    ''' is found, the first icon of fallbackIconFile (if one is given).
    ''' </summary>
    Public Shared Function GetDefaultIcon(ByVal path As String, ByVal size As IconSize, ByVal fallbackIconFile As String) As Icon
        Dim large As Boolean = (size = IconSize.Large)
        Dim found As Icon = ExtractIcons(path, 0, large)
        If found Is Nothing AndAlso IO.File.Exists(path) Then found = Icon.ExtractAssociatedIcon(path)
        If found Is Nothing AndAlso fallbackIconFile <> "" Then found = ExtractIcons(fallbackIconFile, 0, large)
        If found Is Nothing Then Return Nothing
        Return New Icon(found, PixelSize(large))
    End Function

    ''' <summary>
    ''' The icon at index in an .ico file or in a program file's icon groups, as the shell counts
    ''' them: 0 and up is the position of the group, a negative index is the group's resource id.
    ''' Nothing when the file or the icon is not there.
    ''' </summary>
    Public Shared Function ExtractIcons(ByVal path As String, ByVal index As Integer, ByVal largeIcon As Boolean) As Icon
        If Not IO.File.Exists(path) Then Return Nothing
        Dim pixels As Size = PixelSize(largeIcon)
        Dim head As Byte() = New Byte(3) {}
        Using f As IO.FileStream = IO.File.OpenRead(path)
            f.Read(head, 0, 4)
        End Using
        ' An .ico file (reserved 0, type 1) holds a single icon.
        If head(0) = 0 AndAlso head(1) = 0 AndAlso head(2) = 1 AndAlso head(3) = 0 Then
            Return If(index = 0, New Icon(path, pixels), Nothing)
        End If
        Dim res As PeResources = PeResources.Open(path)
        If res Is Nothing Then Return Nothing
        Dim groups As List(Of Integer) = res.Ids(PeResources.RT_GROUP_ICON)
        Dim groupId As Integer
        If index >= 0 Then
            If index >= groups.Count OrElse groups(index) < 0 Then Return Nothing
            groupId = groups(index)
        Else
            groupId = -index
        End If
        Dim group As Byte() = res.GetData(PeResources.RT_GROUP_ICON, groupId)
        If group Is Nothing Then Return Nothing
        ' The group (GRPICONDIR) lists its images by resource id; an .ico file lists them by offset.
        Dim count As Integer = BitConverter.ToUInt16(group, 4)
        Dim images As New List(Of Byte())
        Using ico As New IO.MemoryStream, w As New IO.BinaryWriter(ico)
            w.Write(CUShort(0)) : w.Write(CUShort(1)) : w.Write(CUShort(count))
            Dim offset As Integer = 6 + 16 * count
            For i As Integer = 0 To count - 1
                Dim entry As Integer = 6 + i * 14
                Dim image As Byte() = res.GetData(PeResources.RT_ICON, BitConverter.ToUInt16(group, entry + 12))
                If image Is Nothing Then Return Nothing
                images.Add(image)
                w.Write(group, entry, 8)
                w.Write(image.Length)
                w.Write(offset)
                offset += image.Length
            Next
            For Each image As Byte() In images
                w.Write(image)
            Next
            w.Flush()
            ico.Position = 0
            Return New Icon(ico, pixels)
        End Using
    End Function

    Private Shared Function PixelSize(ByVal large As Boolean) As Size
        Return If(large, SystemInformation.IconSize, SystemInformation.SmallIconSize)
    End Function

    ''' <summary>
    ''' The icon of a file, 16 pixels scaled by the DPI. Where the file has none (a missing file,
    ''' a folder), the icon of defaultIconPath ("file" or "file,index"; environment variables are
    ''' expanded), else the system's application icon.
    ''' </summary>
    Public Shared Function GetDefaultIconByDPI(ByVal path As String, ByVal defaultIconPath As String) As Icon
        Dim size As Integer = CInt(16 * DPI.GetDPIScale())
        Dim ico As Icon = AssociatedIcon(path)
        If ico Is Nothing AndAlso defaultIconPath <> "" Then ico = AssociatedIcon(Environment.ExpandEnvironmentVariables(defaultIconPath.Split(","c)(0)))
        If ico Is Nothing Then ico = SystemIcons.Application
        Return New Icon(ico, size, size)
    End Function

    ''' <summary>A copy of the image drawn at the given size.</summary>
    Public Shared Function ResizeImage(ByVal image As Image, ByVal width As Integer, ByVal height As Integer) As Image
        Return New Bitmap(image, width, height)
    End Function

    ''' <summary>
    ''' Splits an icon location such as "%SystemRoot%\System32\imageres.dll,-102" into the file and
    ''' the index. The index is "0" when none is given.
    ''' </summary>
    Public Shared Function SplitPathIndex(ByVal pathIndex As String) As String()
        Dim comma As Integer = pathIndex.LastIndexOf(","c)
        If comma < 0 Then Return New String() {pathIndex.Trim(""""c), "0"}
        Return New String() {pathIndex.Substring(0, comma).Trim(""""c), pathIndex.Substring(comma + 1).Trim()}
    End Function

    Private Shared Function AssociatedIcon(ByVal path As String) As Icon
        If String.IsNullOrEmpty(path) OrElse Not IO.File.Exists(path) Then Return Nothing
        Try
            Return Icon.ExtractAssociatedIcon(path)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class
