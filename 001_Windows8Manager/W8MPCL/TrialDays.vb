Imports Microsoft.Win32

''' <summary>The trial period: its length, and the days used since the program's first-run record.</summary>
Public NotInheritable Class TrialDays

    Private Const TrialLength As Byte = 15
    Private Const FirstRunValueName As String = "FirstRun"

    Private Sub New()
    End Sub

    Public Shared Function GetTrialDays() As Byte
        Return TrialLength
    End Function

    ''' <summary>
    ''' Days since the first-run record, HKEY_CURRENT_USER\Software\Windows8Manager, value FirstRun
    ''' (yyyy-MM-dd); a missing record is written as today.
    ''' </summary>
    Public Shared Function GetDaysUsed() As Integer
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(SoftwareInfo.RegistryKeyPath)
            Dim firstRun As Date
            Dim stored As Object = key.GetValue(FirstRunValueName)
            If stored Is Nothing OrElse Not Date.TryParseExact(stored.ToString, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, firstRun) Then
                firstRun = Date.Today
                key.SetValue(FirstRunValueName, firstRun.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture))
            End If
            Return CInt((Date.Today - firstRun).TotalDays)
        End Using
    End Function

End Class
