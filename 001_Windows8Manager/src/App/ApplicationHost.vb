Namespace Global.App
    ''' <summary>
    ''' The program's host objects under the names that the forms use.
    ''' </summary>
    Public Module ApplicationHost

        ''' <summary>My.Application under the name the forms call (ApplicationInfo.Info.Title).</summary>
        Friend ReadOnly Property ApplicationInfo As Global.Windows8Manager.My.MyApplication
            Get
                Return Global.Windows8Manager.My.Application
            End Get
        End Property

        ''' <summary>The security dialog that frmMain's opener shows: the frmSecurityOther built last (its Sub New sets it).</summary>
        Public NotInheritable Class SecurityDialogHost
            Public Shared Property Instance As Global.Windows8Manager.frmSecurityOther
        End Class

    End Module
End Namespace
