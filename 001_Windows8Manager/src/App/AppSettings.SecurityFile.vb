Namespace Global.App
    Partial Public Module AppSettings

        ''' <summary>True when the helper utility is in the Tools folder beside the executable.</summary>
        Public ReadOnly Property CheckAppPath As Boolean
            Get
                Return IO.File.Exists(IO.Path.Combine(Application.StartupPath, "Tools", "W8MUtility.exe"))
            End Get
        End Property

        ''' <summary>The small folder picture that the folder dialogs show.</summary>
        Public ReadOnly Property FolderSmall As Image
            Get
                Return IconResources.OpenFolder32
            End Get
        End Property

        ''' <summary>Tells the user that the change is done.</summary>
        Public Sub Show_Result()
            MessageBox.Show("The folder location has been changed.", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

    End Module
End Namespace
