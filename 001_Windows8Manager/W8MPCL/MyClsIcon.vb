''' <summary>Icons and images sized for the screen's DPI.</summary>
Public NotInheritable Class MyClsIcon

    Private Sub New()
    End Sub

    ''' <summary>A copy of the image drawn at width x height.</summary>
    Public Shared Function ResizeImage(ByVal image As Image, ByVal width As Integer, ByVal height As Integer) As Image
        Dim resized As New Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(resized)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(image, 0, 0, width, height)
        End Using
        Return resized
    End Function

End Class
