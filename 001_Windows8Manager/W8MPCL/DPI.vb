''' <summary>The screen's DPI scale, for sizing icons and columns.</summary>
Public NotInheritable Class DPI

    Private Sub New()
    End Sub

    ''' <summary>The screen's horizontal DPI over 96: 1 at 100 %, 1.5 at 150 %.</summary>
    Public Shared Function GetDPIScale() As Single
        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
            Return g.DpiX / 96.0F
        End Using
    End Function

End Class
