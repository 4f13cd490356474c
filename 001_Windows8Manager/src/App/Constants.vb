Namespace Global.App
    ''' <summary>
    ''' Fixed values of the Customize System screen: the taskbar grouping choices, the Quick Access
    ''' Toolbar key that is backed up and restored, and the messages of that backup.
    ''' </summary>
    Public NotInheritable Class Constants

        Private Sub New()
        End Sub

        ''' <summary>The value of the first (default) entry of a setting list.</summary>
        Public Const Metro As Integer = 0

        Public Const SelectionItem1 As String = "Always combine, hide labels"
        Public Const SelectionItem2 As String = "Combine when taskbar is full"
        Public Const SelectionItem3 As String = "Never combine"

        ''' <summary>The key that holds the Quick Access Toolbar of File Explorer.</summary>
        Public Const ComputerSystemRegistryKey As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Ribbon"

        Public Const AskOpenSaveFolder As String = "Backup saved. Open its folder?"
        Public Const FileExplorerPath As String = "explorer.exe"
        Public Const Explore As String = "/select,"
        Public Const ImportKeyFileExtension As String = "Registration Files (*.reg)|*.reg"
        Public Const Imported As String = "Imported."
        Public Const NetworkReset As String = "The Quick Access Toolbar has been reset."
        Public Const ResetOnlyAffectManagedSetitngs As String = "The reset affects only the settings this screen manages."

    End Class
End Namespace
