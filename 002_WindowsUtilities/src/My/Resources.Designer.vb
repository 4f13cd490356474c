Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  Strongly typed access to My\Resources.resx (the strings frmClassicCPI reads).
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("My.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property strIUnknownCPL() As String
            Get
                Return ResourceManager.GetString("strIUnknownCPL")
            End Get
        End Property

        Friend ReadOnly Property strNoIconInfo() As String
            Get
                Return ResourceManager.GetString("strNoIconInfo")
            End Get
        End Property
    End Module
End Namespace
