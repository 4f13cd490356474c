Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

''' <summary>Icons and images: resizing, and icons taken from a file's resources.</summary>
Public NotInheritable Class MyClsIcon

    Private Sub New()
    End Sub

    Private Declare Auto Function ExtractIconEx Lib "shell32.dll" (ByVal lpszFile As String, ByVal nIconIndex As Integer, ByVal phiconLarge() As IntPtr, ByVal phiconSmall() As IntPtr, ByVal nIcons As Integer) As Integer
    Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Boolean

    ''' <summary>A copy of the image drawn at the given size.</summary>
    Public Shared Function ResizeImage(ByVal image As Image, ByVal width As Integer, ByVal height As Integer) As Image
        Dim result As New Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(result)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.DrawImage(image, 0, 0, width, height)
        End Using
        Return result
    End Function

    ''' <summary>
    ''' Splits an icon location such as "%SystemRoot%\System32\shell32.dll,-22" into the expanded file
    ''' (0) and the index (1); without an index, (1) is "0".
    ''' </summary>
    Public Shared Function SplitPathIndex(ByVal location As String) As String()
        Dim comma As Integer = location.LastIndexOf(","c)
        If comma < 0 Then Return New String() {Environment.ExpandEnvironmentVariables(location.Trim(""""c)), "0"}
        Return New String() {Environment.ExpandEnvironmentVariables(location.Substring(0, comma).Trim(""""c)), location.Substring(comma + 1).Trim()}
    End Function

    ''' <summary>
    ''' The icon at the index in the file (a negative index is a resource id), large or small;
    ''' Nothing when the file has none there.
    ''' </summary>
    Public Shared Function ExtractIcons(ByVal file As String, ByVal index As Integer, ByVal large As Boolean) As Icon
        Dim found(0) As IntPtr
        If large Then
            ExtractIconEx(file, index, found, Nothing, 1)
        Else
            ExtractIconEx(file, index, Nothing, found, 1)
        End If
        If found(0) = IntPtr.Zero Then Return Nothing
        Dim result As Icon = CType(Icon.FromHandle(found(0)).Clone(), Icon)
        DestroyIcon(found(0))
        Return result
    End Function

End Class
