Namespace WindowsUtilities
    ''' <summary>
    ''' What ShellHelper needs of the main form (My.Forms.MainForm). The main form is frmMain of the
    ''' C# program, which implements this.
    ''' </summary>
    Public Interface IMainForm
        ReadOnly Property ItemButton1 As DevComponents.DotNetBar.BaseItem
        ReadOnly Property ItemButton2 As DevComponents.DotNetBar.BaseItem
        ReadOnly Property ItemButton3 As DevComponents.DotNetBar.BaseItem
        ReadOnly Property ItemButton4 As DevComponents.DotNetBar.BaseItem
        ReadOnly Property ItemButton5 As DevComponents.DotNetBar.BaseItem
        ReadOnly Property ItemButton6 As DevComponents.DotNetBar.BaseItem
        ReadOnly Property ContextMenuButton1 As DevComponents.DotNetBar.ButtonItem
        ReadOnly Property ContextMenuButton2 As DevComponents.DotNetBar.ButtonItem
        ReadOnly Property ItemContextMenu As ContextMenuStrip
    End Interface
End Namespace

Namespace My
    Partial Friend Module MyProject
        Partial Friend NotInheritable Class MyForms
            ''' <summary>The program's main form (frmMain of the C# program), found among the open forms.</summary>
            Public ReadOnly Property MainForm As Global.WindowsUtilities.IMainForm
                Get
                    Return System.Windows.Forms.Application.OpenForms.OfType(Of Global.WindowsUtilities.IMainForm)().FirstOrDefault()
                End Get
            End Property
        End Class
    End Module
End Namespace
