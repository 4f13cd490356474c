Namespace Global.App
    Partial Public Module AppSettings

        ''' <summary>Stores the program lists just written, in the same way as Save.</summary>
        Public Sub UpdateArhive()
            Save()
        End Sub

    End Module
End Namespace
