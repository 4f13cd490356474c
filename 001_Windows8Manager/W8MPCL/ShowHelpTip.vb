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

End Class
