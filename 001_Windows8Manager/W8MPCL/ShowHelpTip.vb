Imports DevComponents.DotNetBar

''' <summary>Help balloons shown beside the forms' controls.</summary>
Public NotInheritable Class ShowHelpTip

    Private Sub New()
    End Sub

    ''' <summary>Handler for BalloonTip.BalloonDisplaying: closes the balloon after AutoCloseTimeOut seconds.</summary>
    Public Shared Sub BalloonTip_BalloonDisplaying(ByVal sender As Object, ByVal e As EventArgs)
        Dim tip As BalloonTip = TryCast(sender, BalloonTip)
        If tip Is Nothing Then Return
        tip.AutoClose = True
        tip.AutoCloseTimeOut = AutoCloseTimeOut
    End Sub

    Public Shared Property AutoCloseTimeOut As Integer = 10

    ''' <summary>Gives a control its help balloon: caption, text and the seconds it stays open.</summary>
    Public Shared Sub SetControlToolTip(ByVal tip As BalloonTip, ByVal control As Control, ByVal caption As String, ByVal text As String, ByVal timeOut As Integer)
        tip.SetBalloonCaption(control, caption)
        tip.SetBalloonText(control, text)
        tip.AutoCloseTimeOut = timeOut
    End Sub

End Class
