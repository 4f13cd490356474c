''' <summary>Icons and images for the forms.</summary>
Public NotInheritable Class MyClsIcon

    Private Sub New()
    End Sub

    ''' <summary>A new image of the given size, drawn smoothly from the source image.</summary>
    Public Shared Function ResizeImage(ByVal source As Image, ByVal width As Integer, ByVal height As Integer) As Image
        Dim result As New Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(result)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(source, 0, 0, width, height)
        End Using
        Return result
    End Function

End Class
