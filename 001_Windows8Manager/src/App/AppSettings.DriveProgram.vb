Imports Microsoft.Win32

Namespace Global.App
    Partial Public Module AppSettings

        ''' <summary>
        ''' Writes the settings changed in the registry out to the store at once, so they persist
        ''' even if the program ends before the registry would flush them itself.
        ''' </summary>
        Public Sub Save()
            Registry.CurrentUser.Flush()
            Registry.LocalMachine.Flush()
        End Sub

        ''' <summary>Stores the program lists just written, in the same way as Save.</summary>
        Public Sub UpdateArhive()
            Save()
        End Sub

    End Module
End Namespace
