Imports Microsoft.Win32

' Forms and the registry are shared by the whole process: run the tests one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Small helpers that the form tests share.</summary>
Module TestSupport

    ''' <summary>Pumps the message loop until the condition holds or the time runs out.</summary>
    Function PumpUntil(condition As Func(Of Boolean), Optional timeoutMs As Integer = 5000) As Boolean
        Dim until As Date = Date.Now.AddMilliseconds(timeoutMs)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(20)
        Loop While Date.Now < until
        Return condition()
    End Function

    ''' <summary>Removes a value under HKEY_CURRENT_USER, if it is there.</summary>
    Sub DeleteUserValue(keyPath As String, valueName As String)
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(keyPath, True)
            If key IsNot Nothing Then key.DeleteValue(valueName, False)
        End Using
    End Sub

End Module
