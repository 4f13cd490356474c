''' <summary>The screen's scale against the 96 dots per inch that the forms are laid out for.</summary>
Public NotInheritable Class DPI

    Private Sub New()
    End Sub

    ''' <summary>1 at 96 dpi, 1.25 at 120 dpi, 1.5 at 144 dpi.</summary>
    Public Shared Function GetDPIScale() As Single
        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
            Return g.DpiX / 96.0F
        End Using
    End Function

End Class
