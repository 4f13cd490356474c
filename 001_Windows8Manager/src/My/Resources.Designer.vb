Option Strict On
Option Explicit On

Namespace My.Resources
    '''<summary>
    '''  The program's own resource strings (My.Resources), read from My/Resources.resx, which is
    '''  embedded as "Windows8Manager.Resources.resources".
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Windows8Manager.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Tip_Caption() As String
            Get
                Return ResourceManager.GetString("Tip_Caption")
            End Get
        End Property

        Friend ReadOnly Property defSec_DriveLetter_Intro() As String
            Get
                Return ResourceManager.GetString("defSec_DriveLetter_Intro")
            End Get
        End Property

        Friend ReadOnly Property defSec_intro_CloseAllBrowser() As String
            Get
                Return ResourceManager.GetString("defSec_intro_CloseAllBrowser")
            End Get
        End Property

        Friend ReadOnly Property defSec_intro_RestartForRemove() As String
            Get
                Return ResourceManager.GetString("defSec_intro_RestartForRemove")
            End Get
        End Property

        Friend ReadOnly Property defSec_intro_drivein() As String
            Get
                Return ResourceManager.GetString("defSec_intro_drivein")
            End Get
        End Property

        Friend ReadOnly Property defSec_intro_drivenotin() As String
            Get
                Return ResourceManager.GetString("defSec_intro_drivenotin")
            End Get
        End Property

        Friend ReadOnly Property defSec_intro_open_reg_or_file() As String
            Get
                Return ResourceManager.GetString("defSec_intro_open_reg_or_file")
            End Get
        End Property
    End Module
End Namespace
