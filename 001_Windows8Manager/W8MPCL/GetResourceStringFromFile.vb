Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>Resolves indirect strings ("@%SystemRoot%\system32\shell32.dll,-1234") through the shell.</summary>
Public NotInheritable Class GetResourceStringFromFile

    Private Sub New()
    End Sub

    <DllImport("shlwapi.dll", CharSet:=CharSet.Unicode)>
    Private Shared Function SHLoadIndirectString(ByVal source As String, ByVal buffer As StringBuilder, ByVal size As Integer, ByVal reserved As IntPtr) As Integer
    End Function

    ''' <summary>The text that the indirect string points at; "" when it cannot be resolved.</summary>
    Public Shared Function GetResourceFromIndirectString(ByVal indirect As String) As String
        Dim buffer As New StringBuilder(1024)
        Try
            If SHLoadIndirectString(indirect, buffer, buffer.Capacity, IntPtr.Zero) = 0 Then Return buffer.ToString
        Catch ex As Exception
        End Try
        Return ""
    End Function

End Class
