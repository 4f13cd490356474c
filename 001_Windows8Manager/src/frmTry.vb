''' <summary>
''' Shows a trial screen when the application starts. On load it reads the trial length and the
''' Register setting, then either thanks a registered user or shows days used and remaining. A
''' countdown on the Try It button runs once per timer tick from the remaining days down to zero,
''' then enables the button, which opens the splash form. Two one-shot timers show help balloons
''' after load, and closing this form ends the whole process.
''' </summary>
Public Class frmTry

    Private Sub frmTry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler HelpBalloon.BalloonDisplaying, AddressOf W8MPCL.ShowHelpTip.BalloonTip_BalloonDisplaying
        Me.Text = App.ApplicationHost.ApplicationInfo.Info.Title & " V" & W8MPCL.SoftwareInfo.ProductVersion

        ContactLink.Text = W8MPCL.SoftwareInfo.ContactMail
        SupportLink.Text = W8MPCL.SoftwareInfo.SupportMail

        ' The trial length is a Byte, so it ranges from 0 to 255, and it also sets the progress
        ' bar's maximum.
        Dim tDay As Byte = W8MPCL.TrialDays.GetTrialDays()

        TrialDayLabel.Text = tDay.ToString
        TrialProgressBar.Maximum = tDay

        ' Register holds "R" once registered; otherwise it holds the days used as text, which CInt
        ' parses.
        If App.AppSettings.Register = "R" Then
            RemainDayLabel.Text = "Thank you for registering your software !!!" & Environment.NewLine & "Please click [Continue Trial] button below to use your software."

            TrialProgressBar.Value = 0
            BuyHintTimer.Enabled = True
        Else
            ' Days used past the trial show as a full bar, and the countdown is not started, so
            ' Try It stays disabled.
            Dim daysUsed As Integer = CInt(App.AppSettings.Register)
            ' Clamping keeps the bar within its maximum: with 30 trial days and 40 used, the value
            ' is 30.
            TrialProgressBar.Value = Math.Min(daysUsed, tDay)
            RemainDayLabel.Text = TrialProgressBar.Value & " days has been consumed !!!"

            ' The balloon hint only appears early in the trial, when fewer than 4 days are used.
            If TrialProgressBar.Value < 4 Then ProgressHintTimer.Enabled = True
            ' Remaining days seed the countdown: 30 trial days with 10 used shows "20", which then
            ' ticks down to "0".
            TryItButton.Text = (tDay - TrialProgressBar.Value).ToString
            TrialCountdownTimer.Enabled = daysUsed <= tDay
        End If
    End Sub
    Private Sub TryItButton_Click(sender As Object, e As EventArgs) Handles TryItButton.Click
        Dim se As New frmSplash
        se.Show()
        Me.Dispose()
    End Sub

    Private Sub BuyNowButton_Click(sender As Object, e As EventArgs) Handles BuyNowButton.Click
        Dim frm As New frmRegister
        frm.ShowDialog()
    End Sub

    Private Sub frmTry_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Exit followed by End stops the process, so the splash form opened from Try It cannot
        ' outlive this form.
        Application.Exit()
        Application.DoEvents()
        End
    End Sub


    Private Sub ContactLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles ContactLink.LinkClicked
        ' The subject carries the title and version, so support mail identifies the build.
        Dim mailto As String = "mailto:" & W8MPCL.SoftwareInfo.ContactMail & "?Subject=Tips/Comments about " & App.ApplicationHost.ApplicationInfo.Info.Title & " V" & W8MPCL.SoftwareInfo.ProductVersion
        Try
            System.Diagnostics.Process.Start(mailto)
        Catch ex As Exception
            ' A failure to open a mail handler is only reported, and the form stays usable.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub SupportLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles SupportLink.LinkClicked
        Dim mailto As String = "mailto:" & W8MPCL.SoftwareInfo.SupportMail & "?Subject=Tips/Comments about " & App.ApplicationHost.ApplicationInfo.Info.Title & " V" & W8MPCL.SoftwareInfo.ProductVersion
        Try
            System.Diagnostics.Process.Start(mailto)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ProgressHintTimer_Tick(sender As Object, e As EventArgs) Handles ProgressHintTimer.Tick
        ' Disabling first makes this balloon appear once.
        ProgressHintTimer.Enabled = False
        Dim s As String = TrialProgressBar.Value & " days has been consumed !!!"
        HelpBalloon.SetBalloonText(RemainDayLabel, s)
        HelpBalloon.ShowBalloon(RemainDayLabel)
    End Sub

    Private Sub BuyHintTimer_Tick(sender As Object, e As EventArgs) Handles BuyHintTimer.Tick
        BuyHintTimer.Enabled = False
        Dim s As String = "Thank you for registering your software !!!   Please click [Continue Trial] button below to use your software."
        HelpBalloon.SetBalloonText(BuyNowButton, s)
        HelpBalloon.ShowBalloon(BuyNowButton)
    End Sub

    Private Sub TrialCountdownTimer_Tick(sender As Object, e As EventArgs) Handles TrialCountdownTimer.Tick
        ' Stopping the timer before changing the text keeps ticks from stacking while the button
        ' is updated.
        TrialCountdownTimer.Enabled = False
        ' The button is enabled when the countdown reaches "0". Every other tick subtracts one
        ' and re-arms the 1000 ms timer.
        If TryItButton.Text = "0" Then
            TryItButton.Text = "Try It..."
            TryItButton.Enabled = True
            ' The countdown is finished, so the timer is released.
            TrialCountdownTimer.Dispose()
        Else
            TryItButton.Text = (CInt(TryItButton.Text) - 1).ToString
            TrialCountdownTimer.Enabled = True
        End If
    End Sub
End Class
