' Shows the trial-status window. On load it reads the trial length and the stored Register value.
' It then either marks the trial as expired or shows the days used and starts a countdown on the
' try button. Three one-shot timers do the delayed work: Timer1 and Timer2 pop up tooltips, and
' Timer3 re-arms itself on each tick until the countdown reaches zero. Choosing to try opens the
' splash form, and closing this form exits the application.
Imports DevComponents.DotNetBar
Imports W8MPCL
Public Class frmOverdue

    Private Sub frmOverdue_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.Title & " - Trial Version " & SoftwareInfo.ProductVersion

        lnkContact.Text = SoftwareInfo.ContactMail
        lnkSupport.Text = SoftwareInfo.SupportMail

        Dim days As Byte = TrialDays.GetTrialDays
        lblTrialDay.Text = days
        ProgressBar1.Maximum = days
        ' Register holds "-1" once the trial is over; otherwise it holds the number of days
        ' already used.
        If App.AppSettings.Register = "-1" Then
            lblRemainDay.Text = "Сунгалтын хугацаа дууссан!!!" & Environment.NewLine & "Сунгалтыг Идэвхжүүлэх бутнийг дарж түлхүүр сольно уу."
            ProgressBar1.Value = 0
            Timer2.Enabled = True
        Else
            ' CByte throws if Register is not a whole number from 0 to 255, and the progress bar
            ' rejects a value above days.
            ProgressBar1.Value = CByte(App.AppSettings.Register)
            lblRemainDay.Text = ProgressBar1.Value & " хоногийн сунгалт ашиглагдсан байна."
            ' The near-expiry warning appears only when fewer than 4 days have been used.
            If ProgressBar1.Value < 4 Then
                Timer1.Enabled = True
            End If
            ' With 15 trial days and 5 used, the button starts at 10 and Timer3 counts it down.
            BtnTryIt.Text = days - ProgressBar1.Value
            Timer3.Enabled = True
        End If


    End Sub

    Private Sub BtnTryIt_Click(sender As Object, e As EventArgs) Handles BtnTryIt.Click
        ToolTip1.Active = False
        Dim q As New frmSplash
        q.Show()
        Dispose()
    End Sub

    Private Sub BtnBuyNow_Click(sender As Object, e As EventArgs) Handles BtnBuyNow.Click
        ToolTip1.Active = False
        Dim frm2 As New frmRegister
        frm2.ShowDialog()
    End Sub

    Private Sub frmOverdue_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Application.Exit()
    End Sub

    Private Sub lnkContact_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkContact.LinkClicked
        ToolTip1.Active = False
        ' ContactMail holds only the part before the at sign; the gmail domain is appended here,
        ' and a failed launch is reported in a message box.
        Dim mail As String = "mailto:" & SoftwareInfo.ContactMail _
            & "@gmail.com?subject=" & My.Application.Info.Title & " - Trial Version " & SoftwareInfo.ProductVersion
        Try
            System.Diagnostics.Process.Start(mail)
        Catch exc As Exception
            MessageBox.Show(exc.Message)
        End Try
    End Sub

    Private Sub lnkSupport_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkSupport.LinkClicked
        ToolTip1.Active = False
        Dim mail As String = "mailto:" & SoftwareInfo.SupportMail & "@gmail.com?subject=" & My.Application.Info.Title & " - Trial Version " & SoftwareInfo.ProductVersion
        Try
            System.Diagnostics.Process.Start(mail)
        Catch exc As Exception
            MessageBox.Show(exc.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes this a one-shot warning rather than a repeating one.
        Timer1.Enabled = False
        ToolTip1.ToolTipTitle = "Ойрын үед сунгалт дуусах гэж байна!!!"
        ToolTip1.SetToolTip(lblRemainDay, "Та энэ программыг цаашид ашиглахыг хүсвэл түлхүүр худалдаж аваарай.")
        ToolTip1.Show(ProgressBar1.Value & " хоногт программ идэвхгүй болж хаах болно" & Environment.NewLine &
                      "Түлхүүр авахын тулд манай фейсбүүк хаяггаар холбогдоорой", lblRemainDay, 8000)
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        ToolTip1.ToolTipTitle = "Анхааруулга!"
        ToolTip1.SetToolTip(BtnBuyNow, "Та энэ программыг цаашид ашиглахыг хүсвэл түлхүүр худалдаж аваарай.")
        ToolTip1.Show("Таны 15 хоногийн сунгалтын хугацаа дууссан байна." & vbCrLf &
                      "Програмыг ашиглахын тулд түлхүүр сольох эсвэл худалдаж аваарай.", BtnBuyNow, 5000)
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Enabled = False
        ' The button text doubles as the counter. VB converts it to a number and back on each
        ' decrement, so the button unlocks after as many ticks as there are days remaining.
        If BtnTryIt.Text = "0" Then
            BtnTryIt.Text = "Туршиж үзэх"
            BtnTryIt.Enabled = True
            Timer3.Dispose()
        Else
            BtnTryIt.Text = BtnTryIt.Text - 1
            Timer3.Enabled = True
        End If

    End Sub
End Class
