' Lists, launches, hides, deletes and adds Control Panel items by working on the registry. Each
' item is a CLSID-named subkey of the HKLM Control Panel NameSpace key, and its details live under
' HKCR\CLSID. GetAllItems walks the NameSpace subkeys and fills the shared CPString buffer through
' GetCPSubKeyValues. It then picks a group with GROUP_name and adds one ListView row and icon per
' item. A key whose name has a leading dot counts as hidden: HideItem adds or strips that dot, and
' RunCPItem starts hidden rows through their stored command instead of by name.
Imports System.Environment
Imports Microsoft.Win32
Imports W8MPCL

Public Class ControlPanelManager
    ''' <summary>
    ''' Scratch buffer for one item, shared by GetAllItems and GetCPSubKeyValues and used as the
    ''' row's column texts: 0 display name, 1 NameSpace key name as found (dot included), 2 InfoTip,
    ''' 3 LocalizedString, 4 TasksFileUrl, 5 System.Category, 6 System.ApplicationName, 7
    ''' DefaultIcon, 8 open command.
    ''' </summary>
    Private CPString(8) As String

    Public Sub GetAllItems(ByVal ListViewName As ListView, ByVal ImageListName As ImageList)
        Dim itemtxt() As String
        Dim it As ListViewItem
        Dim Description As String = ""
        Dim Icon As Icon
        Dim hidden As Boolean = False

        ' This line sits outside the Try, so a missing NameSpace key (OpenSubKey returning
        ' Nothing) throws to the caller.
        For Each KeyName As String In Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Control Panel\NameSpace").GetSubKeyNames
            Try
                ' Only "{...}" (shown) and ".{...}" (hidden) names pass; anything else jumps to
                ' skipdone, which still runs the buffer reset below.
                If KeyName.StartsWith("{") AndAlso KeyName.EndsWith("}") Then

                ElseIf KeyName.StartsWith(".{") AndAlso KeyName.EndsWith("}") Then
                Else
                    GoTo skipdone

                End If
                ' Stored before the dot is stripped, so column 1 keeps the real key name that
                ' HideItem and DeleteItem must be given.
                CPString(1) = KeyName
                Using nsKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Control Panel\NameSpace\" & KeyName)
                    Description = nsKey.GetValue("", "").ToString
                End Using
                If KeyName.StartsWith("{") AndAlso KeyName.EndsWith("}") Then
                    hidden = False
                ElseIf KeyName.StartsWith(".{") AndAlso KeyName.EndsWith("}") Then
                    hidden = True
                    ' The HKCR lookup needs the bare CLSID, e.g. ".{ABC}" becomes "{ABC}".
                    KeyName = KeyName.Remove(0, 1)
                End If
                GetCPSubKeyValues(KeyName)
                CPString(0) = GetResourceStringFromFile.GetFriendlyTypeName(CPString(3))
                ' Falls back to the NameSpace default value, which is where AddCPApplets writes
                ' its Title, since that method sets no LocalizedString.
                If CPString(0) = "" Then
                    CPString(0) = Description
                End If
                ' The group key comes from slot 5 (System.Category), not from the application name
                ' despite GROUP_name's parameter name.
                it = New ListViewItem(CPString, ListViewName.Groups(GROUP_name(CPString(5))))
                it.ToolTipText = GetResourceStringFromFile.GetFriendlyTypeName(CPString(2))

                Try
                    ' The DefaultIcon value is split into the file and index that ExtractIcons
                    ' takes; any failure leaves the row without an image rather than dropping it.
                    itemtxt = MyClsIcon.SplitPathIndex(CPString(7))
                    Icon = MyClsIcon.ExtractIcons(itemtxt(0), itemtxt(1), True)
                    If Icon IsNot Nothing Then
                        ImageListName.Images.Add(Icon)
                        it.ImageIndex = ImageListName.Images.Count - 1
                    End If
                Catch ex As Exception

                End Try

                If hidden Then
                    it.BackColor = Color.Red
                    it.ForeColor = Color.White
                End If

                ' Any exception above, such as a missing CLSID key or a non-numeric category in
                ' GROUP_name, skips this item through the outer Catch.
                ListViewName.Items.Add(it)

skipdone:
            Catch ex As Exception
            End Try
            ' Reset is required because CPString is shared: GetCPSubKeyValues swallows a missing
            ' DefaultIcon or command subkey and leaves slots 7 and 8 untouched, so the next item
            ' would otherwise inherit the previous icon and command.
            Description = ""
            CPString(0) = ""
            CPString(1) = ""
            CPString(2) = ""
            CPString(3) = ""
            CPString(4) = ""
            CPString(5) = ""
            CPString(6) = ""
            CPString(7) = ""
            CPString(8) = ""
        Next
    End Sub

    ''' <summary>
    ''' Values that are absent read as empty strings. A missing CLSID key makes the first GetValue
    ''' throw, and GetAllItems then skips the item.
    ''' </summary>
    Private Sub GetCPSubKeyValues(ByVal CLSID As String)
        Using ComObjectClassKey As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\" & CLSID)
            CPString(2) = ComObjectClassKey.GetValue("InfoTip", "").ToString
            CPString(3) = ComObjectClassKey.GetValue("LocalizedString", "").ToString
            CPString(4) = ComObjectClassKey.GetValue("System.Software.TasksFileUrl", "").ToString
            CPString(5) = ComObjectClassKey.GetValue("System.Category", "").ToString
            CPString(6) = ComObjectClassKey.GetValue("System.ApplicationName", "").ToString
            Try
                Using iconKey As RegistryKey = ComObjectClassKey.OpenSubKey("DefaultIcon")
                    CPString(7) = iconKey.GetValue("", "").ToString
                End Using
            Catch ex As Exception

            End Try
            Try
                Using commandKey As RegistryKey = ComObjectClassKey.OpenSubKey("Shell\Open\command")
                    CPString(8) = commandKey.GetValue("", "").ToString
                End Using
            Catch ex As Exception

            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The first comma-separated field is parsed as a Short and its absolute value used, except -2,
    ''' which maps to "27". For example "-3,5" gives "3", "-2" gives "27", and an empty value or
    ''' empty first field gives "Others". A non-numeric field makes CShort throw.
    ''' </summary>
    Private Function GROUP_name(ByVal ApplicationName As String) As String
        Dim groupname As String = "Others"
        If Not ApplicationName = "" Then

            Dim splitValues As String = ApplicationName
            Dim valueSplit() As String = splitValues.Split(","c)
            Dim sItemindex As String = valueSplit(0)

            If Not sItemindex = "" Then

                groupname = Math.Abs(CShort(sItemindex)).ToString
                If CShort(sItemindex) = -2 Then
                    groupname = "27"
                End If
                Return groupname
            Else
                Return groupname
            End If
        Else
            Return groupname
        End If
    End Function

    Public Sub RunCPItem(ByVal ApplicationName As String, ByVal CommandLine As String, ByVal Hidden As Boolean)
        Try
            ' A visible item with an application name opens through rundll32 Control_RunDLL. A
            ' hidden item, or one without a name, runs its stored command, and nothing runs if
            ' that is empty too.
            If Not ApplicationName = "" AndAlso Hidden = False Then
                Process.Start(Environment.SystemDirectory & "\rundll32.exe", "shell32.dll,Control_RunDLL " & ApplicationName)
            Else
                If Not CommandLine = "" Then
                    Shell(CommandLine)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hiding prefixes a dot; showing drops the first character, so ClassID must already carry the
    ''' dot when Hide is False, e.g. ".{ABC}" becomes "{ABC}". If the key cannot be deleted, its
    ''' permission is changed first; if that fails, False is returned without renaming.
    ''' </summary>
    Public Function HideItem(ByVal ClassID As String, ByVal Hide As Boolean) As Boolean

        If RegistryPermission.CanDeleteRegistryKey(Registry.LocalMachine, "Software\Microsoft\Windows\CurrentVersion\Control Panel\NameSpace\" & ClassID) = False Then
            If RegistryPermission.ChangeRegistrKeyPermission(Registry.LocalMachine, "Software\Microsoft\Windows\CurrentVersion\Control Panel\NameSpace\" & ClassID, False) = False Then
                Return False
            End If
        End If

        Dim Source As String = "Software\Microsoft\Windows\CurrentVersion\Control Panel\NameSpace\" & ClassID
        Dim Dest As String
        If Hide = True Then
            Dest = "Software\Microsoft\Windows\CurrentVersion\Control Panel\NameSpace\." & ClassID
        Else
            Dest = "Software\Microsoft\Windows\CurrentVersion\Control Panel\NameSpace\" & ClassID.Remove(0, 1)
        End If
        If RegistryKeyRename.RenameSubKey(Registry.LocalMachine, Source, Dest) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Only the NameSpace entry and its subkeys are removed, so the item leaves the listing while
    ''' its HKCR\CLSID data stays.
    ''' </summary>
    Public Function DeleteItem(ByVal ClassID As String) As Boolean
        If RegistryPermission.CanDeleteRegistryKey(Registry.LocalMachine, "Software\Microsoft\Windows\CurrentVersion\Control Panel\NameSpace\" & ClassID) = False Then
            If RegistryPermission.ChangeRegistrKeyPermission(Registry.LocalMachine, "Software\Microsoft\Windows\CurrentVersion\Control Panel\NameSpace\" & ClassID, False) = False Then
                Return False
            End If
        End If
        Try
            Registry.LocalMachine.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Control Panel\NameSpace\" & ClassID)
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function

    Public Property NoControlPanel As Boolean
        Get
            Try
                ' Only a value of exactly 1 counts as set; a missing Policies\Explorer key yields
                ' Nothing, and the resulting exception falls through to False.
                If Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer").GetValue("NoControlPanel", 0) = 1 Then
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
            End Try
            Return False
        End Get
        Set(ByVal value As Boolean)
            Try
                If value = True Then
                    Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer").SetValue("NoControlPanel", 1, RegistryValueKind.DWord)
                Else
                    ' With throwOnMissingValue False an absent value is no error, while an absent
                    ' key throws and is swallowed.
                    Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True).DeleteValue("NoControlPanel", False)
                End If
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The NameSpace entry is written last, so a failure in an earlier step leaves no listing for a
    ''' half-built class. A Category of "(Az)" writes no System.Category, so GetAllItems groups the
    ''' item under "Others"; the default "-1" groups it under "1".
    ''' </summary>
    Public Sub AddCPApplets(ByVal ClassID As String, ByVal Title As String, ByVal InfoTip As String, ByVal Icon As String, ByVal CommandLine As String, Optional ByVal Category$ = "-1")
        Try
            Using clsidKey As RegistryKey = Registry.ClassesRoot.CreateSubKey("CLSID\" & ClassID)
                clsidKey.SetValue("", Title)
                clsidKey.SetValue("InfoTip", InfoTip)
                If Not Category = "(Az)" Then
                    clsidKey.SetValue("System.Category", Category)
                End If
            End Using
            Using iconKey As RegistryKey = Registry.ClassesRoot.CreateSubKey("CLSID\" & ClassID & "\DefaultIcon")
                iconKey.SetValue("", Icon)
            End Using


            Using commandKey As RegistryKey = Registry.ClassesRoot.CreateSubKey("CLSID\" & ClassID & "\Shell\Open\command")
                ' ExpandString makes GetValue in GetAllItems return the command with variables
                ' such as %SystemRoot% already expanded, before RunCPItem hands it to Shell.
                commandKey.SetValue("", CommandLine, RegistryValueKind.ExpandString)
            End Using
            Using nsKey As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Control Panel\NameSpace\" & ClassID)
                nsKey.SetValue("", Title)
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
