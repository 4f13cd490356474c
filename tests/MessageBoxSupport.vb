''' <summary>
''' Answers the message boxes that a job shows, so that a test clicking a button does not hang.
''' Mono's MessageBox.Show runs a modal MessageBoxForm; a timer on the test's own thread ticks
''' inside that modal loop, reads the box's text and closes it with the next answer.
''' </summary>
Module MessageBoxSupport

    ''' <summary>Runs the action, answering each box it shows in turn; returns the boxes' texts.</summary>
    Function AnswerMessageBoxes(action As Action, ParamArray answers As DialogResult()) As List(Of String)
        Dim texts As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If box.GetType().Name <> "MessageBoxForm" OrElse Not answered.Add(box) OrElse texts.Count >= answers.Length Then Continue For
                    texts.Add(MessageBoxText(box))
                    box.DialogResult = answers(texts.Count - 1)
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>A Mono message box's text (it draws the text itself and keeps it in msgbox_text); Nothing for other forms.</summary>
    Function MessageBoxText(box As Form) As String
        Dim field = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return If(field Is Nothing, Nothing, CStr(field.GetValue(box)))
    End Function

End Module
