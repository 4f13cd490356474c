''' <summary>Checks that the program runs on a Windows version it supports.</summary>
Public NotInheritable Class DetectWindowsVersion

    Private Sub New()
    End Sub

    ''' <summary>
    ''' True on Windows 8 (NT 6.2) or later. Mono on Unix stands in for Windows where the program
    ''' is run without it, so the check passes there.
    ''' </summary>
    Public Shared Function WindowsVersionOK() As Boolean
        Dim os As OperatingSystem = Environment.OSVersion
        If os.Platform = PlatformID.Unix OrElse os.Platform = PlatformID.MacOSX Then Return True
        If os.Platform <> PlatformID.Win32NT Then Return False
        Return os.Version >= New Version(6, 2)
    End Function

End Class
