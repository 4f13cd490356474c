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

    End Module
End Namespace
