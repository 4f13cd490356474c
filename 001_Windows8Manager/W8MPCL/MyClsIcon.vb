''' <summary>Icons and images sized for the screen's DPI.</summary>
Public NotInheritable Class MyClsIcon

    Private Sub New()
    End Sub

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

    <Runtime.InteropServices.DllImport("shell32.dll", CharSet:=Runtime.InteropServices.CharSet.Unicode)>
    Private Shared Function ExtractIconEx(ByVal file As String, ByVal index As Integer, ByVal large As IntPtr(), ByVal small As IntPtr(), ByVal count As Integer) As Integer
    End Function

    <Runtime.InteropServices.DllImport("user32.dll")>
    Private Shared Function DestroyIcon(ByVal handle As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' The icon at index (a negative index is a resource id) in the file, large or small. Nothing
    ''' when the file holds no such icon or the shell cannot be called.
    ''' </summary>
    Public Shared Function ExtractIcons(ByVal file As String, ByVal index As Integer, ByVal large As Boolean) As Icon
        Dim iconHandles(0) As IntPtr
        Try
            If large Then
                ExtractIconEx(file, index, iconHandles, Nothing, 1)
            Else
                ExtractIconEx(file, index, Nothing, iconHandles, 1)
            End If
            If iconHandles(0) = IntPtr.Zero Then Return Nothing
            Dim result As Icon = CType(Icon.FromHandle(iconHandles(0)).Clone(), Icon)
            DestroyIcon(iconHandles(0))
            Return result
        Catch ex As Exception
            Return Nothing
        End Try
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
