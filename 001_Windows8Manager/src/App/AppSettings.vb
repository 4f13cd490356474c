Imports Microsoft.Win32

Namespace Global.App
    ''' <summary>
    ''' The program's run-time settings and state, shared by the forms.
    ''' Stored values live under HKEY_CURRENT_USER\Software\Windows8Manager.
    ''' </summary>
    Partial Public Module AppSettings

        Friend Const SettingsKeyPath As String = "Software\Windows8Manager"

        Private _styleManager As DevComponents.DotNetBar.StyleManager

        ''' <summary>The style manager that colours every DotNetBar control of the program.</summary>
        Public ReadOnly Property StyleManager As DevComponents.DotNetBar.StyleManager
            Get
                If _styleManager Is Nothing Then _styleManager = New DevComponents.DotNetBar.StyleManager()
                Return _styleManager
            End Get
        End Property

        ''' <summary>The style manager that the colour scheme is applied to at start.</summary>
        Public ReadOnly Property ColorSchemeStyle As DevComponents.DotNetBar.StyleManager
            Get
                Return StyleManager
            End Get
        End Property

        Public Property BackgroundIcon As Image
        Public Property RegistrationStatus As String
        Public Property IsRegistered As Boolean

        ''' <summary>
        ''' "R" when the program is registered; otherwise the number of trial days used, as text,
        ''' counted from the program's own first-run record (written on the first call).
        ''' </summary>
        Public ReadOnly Property Register As String
            Get
                If IsRegistered Then Return "R"
                Return W8MPCL.TrialDays.GetDaysUsed().ToString(Globalization.CultureInfo.InvariantCulture)
            End Get
        End Property

    End Module
End Namespace
