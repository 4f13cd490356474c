''' <summary>Tells whether another instance of this program is already running.</summary>
Public NotInheritable Class InstanceRunning

    Private Shared _mutex As Threading.Mutex

    Private Sub New()
    End Sub

    ''' <summary>
    ''' True when another instance of the calling program holds its named mutex. The name is the
    ''' program's own assembly name, so other programs (other Mono processes among them) never count.
    ''' </summary>
    Public Shared Function InstanceRunning() As Boolean
        If _mutex IsNot Nothing Then Return False
        Dim entry As Reflection.Assembly = If(Reflection.Assembly.GetEntryAssembly(), Reflection.Assembly.GetCallingAssembly())
        Dim createdNew As Boolean
        Dim m As New Threading.Mutex(True, "Local\" & entry.GetName().Name & ".SingleInstance", createdNew)
        If Not createdNew Then
            m.Dispose()
            Return True
        End If
        _mutex = m
        Return False
    End Function

End Class
