''' <summary>The start check of the programs: licence (registration or trial) and the user's password.</summary>
Public NotInheritable Class RegisterPWDOK

    Private Sub New()
    End Sub

    ''' <summary>
    ''' True when the program may run. Registration is confirmed only by MyClsDetermineRegister; an
    ''' unregistered copy runs while its trial lasts, counted from the first-run record that the
    ''' main program keeps. After the trial, or when the stored password is not given, the answer
    ''' is False. With no stored password the password check passes.
    ''' </summary>
    Public Shared Function RegisteredAndPasswordOK(ByVal owner As Form) As Boolean
        If MyClsDetermineRegister.DetermineRegistered() = "Unregistered" AndAlso TrialDays.GetDaysUsed() > TrialDays.GetTrialDays() Then
            MessageBox.Show(owner, "The " & TrialDays.GetTrialDays() & "-day trial has ended. Please register to go on using this program.", owner.Text, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return False
        End If
        ' With no stored password, the empty text is the right one and nothing is asked.
        If DeterminePassword.PwdIsRight("") Then Return True
        Return DeterminePassword.PwdIsRight(Interaction.InputBox("Please enter the password.", owner.Text))
    End Function

End Class
