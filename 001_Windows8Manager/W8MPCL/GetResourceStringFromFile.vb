Imports System.Text

''' <summary>Text kept in a file's resources and named by an indirect string.</summary>
Public NotInheritable Class GetResourceStringFromFile

    Private Sub New()
    End Sub

    Private Declare Unicode Function SHLoadIndirectString Lib "shlwapi.dll" (ByVal pszSource As String, ByVal pszOutBuf As StringBuilder, ByVal cchOutBuf As Integer, ByVal ppvReserved As IntPtr) As Integer

    ''' <summary>
    ''' Resolves an indirect string such as "@%SystemRoot%\System32\shell32.dll,-4161" to its text;
    ''' "" when it cannot be resolved.
    ''' </summary>
    Public Shared Function GetResourceFromIndirectString(ByVal indirect As String) As String
        Dim buffer As New StringBuilder(1024)
        If SHLoadIndirectString(indirect, buffer, buffer.Capacity, IntPtr.Zero) = 0 Then Return buffer.ToString()
        Return ""
    End Function

End Class
