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

    Private Shared Function AssociatedIcon(ByVal path As String) As Icon
        If String.IsNullOrEmpty(path) OrElse Not IO.File.Exists(path) Then Return Nothing
        Try
            Return Icon.ExtractAssociatedIcon(path)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class
