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

    ''' <summary>
    ''' Clicks the button whose text (without "&amp;") is buttonText on each modal form (message
    ''' box or common dialog) that comes up while the returned timer runs; records their types.
    ''' </summary>
    Function AnswerDialogs(buttonText As String, seen As List(Of String)) As Timer
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not dialog.Modal Then Continue For
                    Dim button As Button = FindButton(dialog, buttonText)
                    If button IsNot Nothing Then
                        seen.Add(dialog.GetType().Name)
                        button.PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        Return timer
    End Function

    Private Function FindButton(parent As Control, text As String) As Button
        For Each child As Control In parent.Controls
            If TypeOf child Is Button AndAlso child.Text.Replace("&", "") = text Then Return DirectCast(child, Button)
            Dim inner As Button = FindButton(child, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

End Module
