Imports Windows8Manager

''' <summary>The start path of the main program: trial screen, splash and main window.</summary>
Public Class StartupTests

    Private Const ProductKey As String = "Software\Windows8Manager"

    Private Shared Sub SetFirstRun(daysAgo As Integer)
        Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(ProductKey)
            key.SetValue("FirstRun", Date.Today.AddDays(-daysAgo).ToString("yyyy-MM-dd"))
        End Using
    End Sub

    Private Shared Function OpenTrial() As frmTry
        Dim trial As New frmTry
        trial.Show()
        Application.DoEvents()
        Return trial
    End Function

    <Fact>
    Public Sub RegistrationCheckRefusesAndTrialStarts()
        App.AppSettings.RegistrationStatus = W8MPCL.MyClsDetermineRegister.DetermineRegistered()
        Assert.NotEqual(App.StringTable.GetString(147763), App.AppSettings.RegistrationStatus)
        Assert.False(App.AppSettings.IsRegistered)
        Assert.NotEqual("R", App.AppSettings.Register)
    End Sub

    <Fact>
    Public Sub BuyNowDialogRefusesAKey()
        Dim trial = OpenTrial()
        Dim refused As New List(Of String)
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    Dim register = Application.OpenForms.OfType(Of frmRegister)().FirstOrDefault()
                                    If register Is Nothing OrElse refused.Count > 0 Then Return
                                    register.KeyTextBox.Text = "ABCD-EFGH-IJKL"
                                    refused.AddRange(AnswerMessageBoxes(Sub() register.RegisterButton.PerformClick(), DialogResult.OK))
                                    register.DialogResult = DialogResult.Cancel
                                End Sub
        answer.Start()
        Try
            trial.BuyNowButton.PerformClick()
        Finally
            answer.Dispose()
            trial.Dispose()
        End Try
        Assert.Equal({"The registration key could not be confirmed."}, refused)
        Assert.False(App.AppSettings.IsRegistered)
    End Sub

    <Fact>
    Public Sub FreshFirstRunRecordShowsTheWholeTrial()
        DeleteUserValue(ProductKey, "FirstRun")
        Dim trial = OpenTrial()
        Try
            Assert.Equal("15", trial.TrialDayLabel.Text)
            Assert.Equal(0, trial.TrialProgressBar.Value)
            Assert.Equal("15", trial.TryItButton.Text)
            Assert.False(trial.TryItButton.Enabled)
            Assert.NotNull(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(ProductKey).GetValue("FirstRun"))
        Finally
            trial.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OlderRecordCountsTheDaysUsed()
        SetFirstRun(5)
        Dim trial = OpenTrial()
        Try
            Assert.Equal(5, trial.TrialProgressBar.Value)
            Assert.StartsWith("5 days", trial.RemainDayLabel.Text)
            Assert.Equal("10", trial.TryItButton.Text)
        Finally
            trial.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PastTheTrialTheBarIsFullAndTryItStaysDisabled()
        SetFirstRun(20)
        Dim trial = OpenTrial()
        Try
            Assert.Equal(15, trial.TrialProgressBar.Value)
            Assert.StartsWith("15 days", trial.RemainDayLabel.Text)
            ' The countdown would have enabled Try It after one tick.
            Assert.False(PumpUntil(Function() trial.TryItButton.Enabled, 2500))
        Finally
            trial.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CountdownEnablesTryItAndTryItOpensTheMainWindow()
        SetFirstRun(14)
        Dim trial = OpenTrial()
        Assert.Equal("1", trial.TryItButton.Text)
        Assert.False(trial.TryItButton.Enabled)
        Assert.True(PumpUntil(Function() trial.TryItButton.Enabled), "countdown ended")
        Assert.Equal("Try It...", trial.TryItButton.Text)

        trial.TryItButton.PerformClick()
        Assert.True(PumpUntil(Function() Application.OpenForms.OfType(Of frmMain)().Any()), "main window shown")
        Dim main = Application.OpenForms.OfType(Of frmMain)().First()
        Assert.NotNull(frmMain.ObjfrmSplash)
        Assert.True(trial.IsDisposed)

        ' Sub Main runs the message loop with no main form; closing the main window must end it.
        Dim endedByProgram As Boolean = True
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    closer.Stop()
                                    ' The borderless window's close picture (btnClose), as a user clicks it.
                                    MainWindowTests.Click(main.btnClose)
                                End Sub
        Dim guard As New Timer With {.Interval = 10000}
        AddHandler guard.Tick, Sub()
                                   guard.Stop()
                                   endedByProgram = False
                                   Application.ExitThread()
                               End Sub
        closer.Start()
        guard.Start()
        Application.Run()
        guard.Dispose()
        Assert.True(endedByProgram, "closing the main window ends the message loop")
    End Sub

End Class
