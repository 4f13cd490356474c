' Stand-in for Language.GetText, an older name of the program's hidden string lookup, used by the
' code moved from frmSysSecurity. Like StringTable.GetString it holds no text and decodes nothing:
' a key gives back its own name ("idDisable" gives "idDisable").
Namespace Global.App
    Friend Module Language

        Function GetText(ByVal key As String) As String
            Return key
        End Function

    End Module
End Namespace
