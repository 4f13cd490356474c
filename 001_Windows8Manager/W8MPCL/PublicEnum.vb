''' <summary>Enumerations shared by the program and its helper tools.</summary>
Public NotInheritable Class PublicEnum

    Private Sub New()
    End Sub

    ''' <summary>What the update helper (UpdateInfo.exe) is asked to do; it gets the member name as its argument.</summary>
    Public Enum EnumActionType
        Download
    End Enum

End Class
