Imports System.Runtime.InteropServices

''' <summary>Icons and images for the forms: resizing, and icons taken out of files.</summary>
Public NotInheritable Class MyClsIcon

    Private Sub New()
    End Sub

    ''' <summary>A new bitmap of the given size holding the image drawn to fit it.</summary>
    Public Shared Function ResizeImage(ByVal image As Image, ByVal width As Integer, ByVal height As Integer) As Image
        Dim result As New Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(result)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(image, 0, 0, width, height)
        End Using
        Return result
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

    <DllImport("shell32.dll", CharSet:=CharSet.Unicode)>
    Private Shared Function ExtractIconEx(ByVal file As String, ByVal index As Integer, ByVal large As IntPtr(), ByVal small As IntPtr(), ByVal count As Integer) As Integer
    End Function

    <DllImport("user32.dll")>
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

End Class
