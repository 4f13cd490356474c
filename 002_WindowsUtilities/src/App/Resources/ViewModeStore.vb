' Saves and restores the list view mode as a string under a per-user registry key, whose path is
' built from the company and product names. Only List round-trips: any other stored text, a
' missing key or a read error gives LargeIcon.
Namespace App.Resources

Module ViewModeStore
    ''' <summary>
    ''' A hyphen in the product name splits it into two keys. For example, "Tools - Utilities"
    ''' gives "Software\&lt;company&gt;\Tools\Utilities", and "Windows Utilities" gives
    ''' "Software\&lt;company&gt;\Windows Utilities".
    ''' </summary>
    Dim RegistryPath As String = "Software\" & Trim(My.Application.Info.CompanyName) _
                                & "\" & Trim(My.Application.Info.ProductName.ToString.Split("-"c)(0)) _
                                & If(My.Application.Info.ProductName.Contains("-"), "\" & Trim(My.Application.Info.ProductName.ToString.Split("-"c)(1)), "")
    Public Property ViewMode As View
        Get
            Dim viewName As String = ""
            Try
                ' OpenSubKey returns Nothing for a missing key, so GetValue throws there, and
                ' viewName stays "".
                Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegistryPath)
                    viewName = key.GetValue("DefaultExplorerView", "")
                End Using
            Catch ex As Exception
            End Try
            Select Case viewName
                Case "List"
                    Return View.List
                ' A stored "Details" from the setter therefore reads back as LargeIcon.
                Case Else : Return View.LargeIcon
            End Select
        End Get
        Set(value As View)
            Try
                ' CreateSubKey opens the key or creates it. A failed write is swallowed, so the
                ' choice silently isn't kept.
                Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RegistryPath)
                    key.SetValue("DefaultExplorerView", value.ToString)
                End Using
            Catch ex As Exception
            End Try
        End Set
    End Property
End Module

End Namespace
