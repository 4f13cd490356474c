''' <summary>Sizes in bytes as text for people.</summary>
Public NotInheritable Class FormatUnit

    Private Sub New()
    End Sub

    ''' <summary>The size in the largest unit that keeps it at 1 or more: (0) the number with up to two decimals, (1) the unit ("B", "KB", "MB", "GB", "TB").</summary>
    Public Shared Function FormatBytes(ByVal bytes As Long) As String()
        Dim units() As String = {"B", "KB", "MB", "GB", "TB"}
        Dim size As Double = bytes
        Dim unit As Integer = 0
        While size >= 1024 AndAlso unit < units.Length - 1
            size /= 1024
            unit += 1
        End While
        Return New String() {Math.Round(size, 2).ToString(Globalization.CultureInfo.InvariantCulture), units(unit)}
    End Function

End Class
