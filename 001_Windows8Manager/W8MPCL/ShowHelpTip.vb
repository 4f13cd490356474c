Imports DevComponents.DotNetBar
Imports Microsoft.Win32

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

    Private Const ColorKeyPath As String = SoftwareInfo.RegistryKeyPath & "\BalloonTip"

    ''' <summary>The balloons' colours, kept as ARGB values; a missing value gives the system colour.</summary>
    Public Shared Property BalloonTipBackColor1 As Color
        Get
            Return StoredColor("BackColor1", SystemColors.Info)
        End Get
        Set(value As Color)
            StoreColor("BackColor1", value)
        End Set
    End Property

    Public Shared Property BalloonTipBackColor2 As Color
        Get
            Return StoredColor("BackColor2", SystemColors.Info)
        End Get
        Set(value As Color)
            StoreColor("BackColor2", value)
        End Set
    End Property

    Public Shared Property BalloonTipForeColor As Color
        Get
            Return StoredColor("ForeColor", SystemColors.InfoText)
        End Get
        Set(value As Color)
            StoreColor("ForeColor", value)
        End Set
    End Property

    Public Shared Property BalloonTipBorderColor As Color
        Get
            Return StoredColor("BorderColor", SystemColors.WindowFrame)
        End Get
        Set(value As Color)
            StoreColor("BorderColor", value)
        End Set
    End Property

    ''' <summary>Removes the chosen colours, so the balloons take the system colours again.</summary>
    Public Shared Sub RestoreBalloonTipColor()
        Registry.CurrentUser.DeleteSubKey(ColorKeyPath, False)
    End Sub

    Private Shared Function StoredColor(ByVal name As String, ByVal systemColor As Color) As Color
        Dim argb As Integer = MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, ColorKeyPath, name, 0)
        Return If(argb = 0, systemColor, Color.FromArgb(argb))
    End Function

    Private Shared Sub StoreColor(ByVal name As String, ByVal value As Color)
        MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, ColorKeyPath, name, value.ToArgb(), 0)
    End Sub

End Class
