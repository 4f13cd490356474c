' Lets the user run a file they pick through a program in the system directory, copy the two
' activation folders out to a chosen folder and back, open a location, and close the form. The
' nested ControlPanelManager reads Control Panel item registrations from the HKLM NameSpace key
' and the matching HKCR CLSID keys into a ListView and ImageList. It also launches items, hides
' them through the per-user DisallowCpl policy list, deletes and registers items, and toggles the
' NoControlPanel policy. GetAllItems calls the HideCPApplet getter for each item so that hidden
' items can be coloured. The form keeps the last chosen folders in AppSettings.PathSettings.
Imports App
Imports W8MPCL

Partial Public Class frmSecurityOther
    Inherits System.Windows.Forms.Form

    ' The two activation folders: the store the Software Protection service holds, and its tokens.
    Private _firstBackupPath As String = Environment.ExpandEnvironmentVariables("%SystemRoot%\System32\spp\store")
    Private _secondBackupPath As String = Environment.ExpandEnvironmentVariables("%SystemRoot%\System32\spp\tokens")

    Private Sub RunSelectedFile(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Dim initialFolder As String = AppSettings.PathSettings.LastOpenFolder
        FileDialog.InitialDirectory = initialFolder

        If FileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim proc As New Process
                proc.StartInfo.UseShellExecute = False
                proc.StartInfo.CreateNoWindow = True
                proc.StartInfo.FileName = Environment.SystemDirectory & StringTable.GetString(106120)
                proc.StartInfo.Arguments = StringTable.GetString(106332) & FileDialog.FileName & StringTable.GetString(475)
                proc.Start()
                ' WaitForExit returns after five seconds even if the process is still running, and
                ' the exit code is never read, so the message below appears whether or not the
                ' program finished or succeeded.
                proc.WaitForExit(5000)
                MessageBox.Show(StringTable.GetString(106373), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Copies each activation folder into its own subfolder under the chosen folder, overwriting
    ''' existing files. RestoreFolders looks for the same two string-table suffixes, so the layout
    ''' written here is the one it expects back.
    ''' </summary>
    Private Sub BackupFolders(sender As Object, e As EventArgs) Handles CancelButton2.Click
        Dim strPath As String = AppSettings.PathSettings.BackupFolder
        FolderBrowser.SelectedPath = strPath
        FolderBrowser.ShowNewFolderButton = True
        FolderBrowser.Description = StringTable.GetString(105593)

        If FolderBrowser.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strPath = FolderBrowser.SelectedPath

            Try
                ' If the first copy throws, the second copy and the follow-up prompt are skipped
                ' and only the error text is shown.
                My.Computer.FileSystem.CopyDirectory(_firstBackupPath, strPath & StringTable.GetString(106472), True)
                My.Computer.FileSystem.CopyDirectory(_secondBackupPath, strPath & StringTable.GetString(106489), True)

                If MessageBox.Show(StringTable.GetString(106500), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = Windows.Forms.DialogResult.Yes Then
                    Process.Start(StringTable.GetString(4128), StringTable.GetString(105794) & strPath)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            ' This runs after the Try, so the chosen folder is remembered even when a copy failed.
            AppSettings.PathSettings.BackupFolder = strPath
        End If
    End Sub

    Private Sub RestoreFolders(sender As Object, e As EventArgs) Handles ConfirmButton.Click
        Dim strPath As String = AppSettings.PathSettings.BackupFolder
        FolderBrowser.SelectedPath = strPath
        FolderBrowser.Description = StringTable.GetString(105593)

        If FolderBrowser.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strPath = FolderBrowser.SelectedPath

            ' Both subfolders must exist before either is copied back, so a folder holding only
            ' one half of a backup is rejected with no files written.
            If Not IO.Directory.Exists(strPath & StringTable.GetString(106472)) OrElse Not IO.Directory.Exists(strPath & StringTable.GetString(106489)) Then
                MessageBox.Show(StringTable.GetString(105891), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If

            Try
                ' The copies are not atomic: if the second copy throws after the first succeeded,
                ' the store is restored but the tokens are not. Unlike BackupFolders, the chosen
                ' path is not saved back to the settings.
                My.Computer.FileSystem.CopyDirectory(strPath & StringTable.GetString(106472), _firstBackupPath, True)
                My.Computer.FileSystem.CopyDirectory(strPath & StringTable.GetString(106489), _secondBackupPath, True)
                MessageBox.Show(StringTable.GetString(106656), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub OpenLinkedLocation(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles InfoLinkLabel.LinkClicked
        Try
            ' Environment variables in the string-table entry are expanded before launch, and any
            ' launch error is reported in a message box.
            Process.Start(Environment.ExpandEnvironmentVariables(StringTable.GetString(106761)))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CloseButtonClick(sender As Object, e As EventArgs) Handles ApplyButton2.Click
        Close()
    End Sub

    Public Class ControlPanelManager
        ''' <summary>
        ''' Each NameSpace subkey whose name passes MatchGUID becomes one item with nine columns: 0
        ''' display name, 1 CLSID, 2 InfoTip, 3 LocalizedString, 4 ApplicationName, 5 Control Panel
        ''' category, 6 Settings category, 7 DefaultIcon and 8 open command. The method only
        ''' appends, so the caller must clear the list and the images before reloading.
        ''' </summary>
        Public Sub GetAllItems(ListViewName As ListView, ImageListName As ImageList)
            Dim strKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\ControlPanel\NameSpace"
            Dim Hidden As Boolean

            ' Only the per-subkey Try covers errors; without a NameSpace key the list stays empty.
            Dim nameSpaceKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey(strKey)
            ' Only the NameSpace subkey names are read, so items that exist only under CLSID are
            ' never listed.
            If nameSpaceKey Is Nothing Then Exit Sub
            For Each strFolder As String In nameSpaceKey.GetSubKeyNames
                Try
                    ' Nine slots start as Nothing, and VB treats Nothing as equal to "" in the
                    ' comparisons below, so unread columns count as empty.
                    Dim lstVwItm(8) As String

                    If MatchExtractGUID.MatchGUID(strFolder) Then
                        lstVwItm(1) = strFolder
                        Hidden = False
                        ' If the subkey disappears between enumeration and opening, NsKey is
                        ' Nothing and the outer Catch drops this item.
                        Dim NsKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey(strKey & "\" & strFolder)
                        Dim tmpValue As String = NsKey.GetValue("", "").ToString
                        NsKey.Close()

                        Dim InfoKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CLSID\" & strFolder)

                        If Not InfoKey Is Nothing Then
                            lstVwItm(2) = InfoKey.GetValue("InfoTip", "").ToString
                            lstVwItm(3) = InfoKey.GetValue("LocalizedString", "").ToString
                            lstVwItm(4) = InfoKey.GetValue("System.ApplicationName", "").ToString

                            ' Hidden stays False for items with no CLSID key, because the policy
                            ' list is matched on ApplicationName.
                            Hidden = HideCPApplet(lstVwItm(4))

                            lstVwItm(5) = InfoKey.GetValue("System.ControlPanel.Category", "").ToString
                            lstVwItm(6) = InfoKey.GetValue("Settings.Category", "").ToString

                            Try
                                ' A missing DefaultIcon subkey makes OpenSubKey return Nothing, so
                                ' this call throws and the column stays empty. The same applies to
                                ' the command below.
                                lstVwItm(7) = InfoKey.OpenSubKey("DefaultIcon").GetValue("", "").ToString
                            Catch ex As Exception

                            End Try

                            Try
                                lstVwItm(8) = InfoKey.OpenSubKey("Shell\Open\Command").GetValue("", "").ToString
                            Catch ex As Exception

                            End Try

                            InfoKey.Close()
                        End If

                        ' Only an indirect "@" string is resolved into the display name. A plain
                        ' LocalizedString, or one that resolves to empty, falls back to the
                        ' NameSpace default value.
                        If lstVwItm(3) <> "" AndAlso lstVwItm(3).StartsWith("@") = True Then
                            lstVwItm(0) = GetResourceStringFromFile.GetResourceFromIndirectString(lstVwItm(3))
                        End If

                        If lstVwItm(0) = "" Then
                            lstVwItm(0) = tmpValue
                        End If

                        ' The group is looked up by the name returned from GetCategoryGroup, so
                        ' the caller's ListView groups must use those strings, such as "-1", as
                        ' their names.
                        Dim LstVwItmValue As New ListViewItem(lstVwItm, ListViewName.Groups(GetCategoryGroup(lstVwItm(5))))

                        If lstVwItm(2) <> "" AndAlso lstVwItm(2).StartsWith("@") = True Then
                            ' Plain InfoTip text is kept in column 2 but is set as the tooltip
                            ' only when it is an indirect "@" string.
                            LstVwItmValue.ToolTipText = GetResourceStringFromFile.GetResourceFromIndirectString(lstVwItm(2))
                        End If

                        Try
                            ' An empty or malformed icon location throws here and is swallowed, so
                            ' the item is added without an image. The new icon's index is the last
                            ' slot of the ImageList.
                            Dim arrIconLoc() As String = W8MPCL.MyClsIcon.SplitPathIndex(lstVwItm(7))
                            Dim NewIcon As Icon = W8MPCL.MyClsIcon.ExtractIcons(arrIconLoc(0), CInt(arrIconLoc(1)), True)

                            If Not NewIcon Is Nothing Then
                                ImageListName.Images.Add(NewIcon)
                                LstVwItmValue.ImageIndex = ImageListName.Images.Count - 1
                            End If
                        Catch ex As Exception

                        End Try

                        If Hidden Then
                            ' Items blocked by the DisallowCpl policy are drawn white on red.
                            LstVwItmValue.BackColor = Color.Red
                            LstVwItmValue.ForeColor = Color.White
                        End If

                        ListViewName.Items.Add(LstVwItmValue)
                    End If

                Catch ex As Exception

                End Try
            Next
        End Sub

        ''' <summary>
        ''' Takes the first comma-separated part as a Short and drops its sign. For example "5,8"
        ''' gives "5", "-3" gives "3", and "217" or "-217" gives "-1", as does an empty string.
        ''' Non-numeric or out-of-range text makes CShort or Math.Abs throw; in GetAllItems that
        ''' drops the whole item.
        ''' </summary>
        Private Function GetCategoryGroup([Cstr] As String) As String
            Dim tmpCS As String = "-1"

            If Not [Cstr] = "" Then
                Dim CatArr() As String = [Cstr].Split(","c)
                Dim CL0 As String = CatArr(0)

                If Not CL0 = "" Then
                    tmpCS = Math.Abs(CShort(CL0)).ToString

                    If tmpCS = "217" Then
                        tmpCS = "-1"
                    End If

                    Return tmpCS
                Else
                    Return tmpCS
                End If
            Else
                Return tmpCS
            End If
        End Function

        Public Sub RunCPItem(ApplicationName As String, CommandLine As String, Hidden As Boolean)
            Try
                ' Hidden items are opened through their command line instead of by name. Nothing
                ' runs when the name is not used and the command line is empty.
                If Not ApplicationName = "" AndAlso Hidden = False Then
                    Process.Start(Environment.SystemDirectory & "\control.exe", "/name " & ApplicationName)

                Else

                    If Not CommandLine = "" Then
                        ' Shell starts the stored command line minimized with focus, passing it as
                        ' a single string.
                        Shell(CommandLine, AppWinStyle.MinimizedFocus)
                    End If

                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' The getter is True only when the DisallowCpl policy flag reads "1" and some value in the
        ''' DisallowCpl list equals the name, ignoring case. A missing key throws inside the Try, so
        ''' it reads as False.
        ''' </summary>
        Default Public Property HideCPApplet(ApplicationName As String) As Boolean
            Get
                Try
                    ' A missing flag value defaults to 0, which renders as "0", so the list below
                    ' is not consulted.
                    If Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer").GetValue("DisallowCpl", 0).ToString = "1" Then
                        Using DisallowCPL_Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\DisallowCpl")
                            For Each ValueName As String In DisallowCPL_Key.GetValueNames
                                Try
                                    If DisallowCPL_Key.GetValue(ValueName).ToString.ToLower = ApplicationName.ToLower Then
                                        Return True
                                    End If
                                Catch ex As Exception

                                End Try
                            Next
                        End Using
                    End If
                Catch ex As Exception

                End Try
                Return False
            End Get
            Set(value As Boolean)
                Try
                    ' CreateSubKey opens the list key, or makes it if absent. Setting True raises
                    ' the policy flag and appends the name. Setting False removes every matching
                    ' entry but leaves the flag set, even when the list becomes empty.
                    Using DisallowCPL_Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer\DisallowCpl")

                        If value = True Then
                            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer").SetValue("DisallowCpl", 1)
                            ' The next value name is the count plus one, moved up past any name already
                            ' in use: with "1", "2" and "3" present it is "4", and with "1" and "3"
                            ' it is "4" too. Adding the same name twice stores it twice, and removing
                            ' deletes every match.
                            Dim nextIndex As Integer = DisallowCPL_Key.GetValueNames.Length + 1
                            Do While DisallowCPL_Key.GetValue(nextIndex.ToString) IsNot Nothing
                                nextIndex += 1
                            Loop
                            Dim newCount As String = nextIndex.ToString
                            DisallowCPL_Key.SetValue(newCount, ApplicationName)
                        Else

                            For Each ValueName As String In DisallowCPL_Key.GetValueNames
                                Try
                                    If DisallowCPL_Key.GetValue(ValueName).ToString.ToLower = ApplicationName.ToLower Then
                                        DisallowCPL_Key.DeleteValue(ValueName, False)
                                    End If
                                Catch ex As Exception
                                End Try
                            Next
                        End If
                    End Using
                Catch ex As Exception
                End Try

                ' Explorer is restarted after every set, including when the registry writes above
                ' failed and were swallowed.
                RefreshSettings.RestartExplorer()
            End Set
        End Property

        ''' <summary>
        ''' If the NameSpace key cannot be deleted as is, its permissions are changed first, and
        ''' False is returned if that fails. Only the NameSpace registration is removed; the CLSID
        ''' key under HKCR stays.
        ''' </summary>
        Public Function DeleteItem(ClassID As String) As Boolean
            If RegistryPermission.CanDeleteRegistryKey(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\ControlPanel\NameSpace\" & ClassID) = False Then
                If RegistryPermission.ChangeRegistrKeyPermission(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\ControlPanel\NameSpace\" & ClassID, False) = False Then
                    Return False
                End If
            End If

            Try
                Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\ControlPanel\NameSpace\" & ClassID)
                Return True
            Catch ex As Exception

            End Try

            Return False
        End Function

        Public Property NoControlPanel As Boolean
            Get
                ' Reads the per-user NoControlPanel policy through the shared DWORD helper, which
                ' also performs the write in the setter.
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoControlPanel")
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoControlPanel", value)
            End Set
        End Property

        ''' <summary>
        ''' Writes the CLSID data under HKCR first and the NameSpace entry, the key GetAllItems
        ''' enumerates, last. A failure partway therefore leaves the item unlisted, and errors are
        ''' swallowed. ClassID is not checked here, but GetAllItems lists only names that pass
        ''' MatchGUID.
        ''' </summary>
        Public Sub AddCPApplets(ClassID As String, Title As String, InfoTip As String, Icon As String, CommandLine As String, Optional Category As String = "-1")
            Dim RegKeyPath As String = "CLSID\" & ClassID
            Dim RegKeyPath2 As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\ControlPanel\NameSpace\" & ClassID

            Try
                Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(RegKeyPath).SetValue("", Title)
                Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(RegKeyPath).SetValue("InfoTip", InfoTip)

                ' "-1" means no category, so the value is left out and GetCategoryGroup later maps
                ' the item to "-1" as well.
                If Not Category = "-1" Then
                    Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(RegKeyPath).SetValue("System.ControlPanel.Category", Category)
                End If

                Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(RegKeyPath & "\DefaultIcon").SetValue("", Icon)
                ' The command is stored as an expandable string, so environment variables in it
                ' are expanded when the value is read.
                Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(RegKeyPath & "\Shell\Open\Command").SetValue("", CommandLine, Microsoft.Win32.RegistryValueKind.ExpandString)

                Microsoft.Win32.Registry.LocalMachine.CreateSubKey(RegKeyPath2).SetValue("", Title)

            Catch ex As Exception

            End Try

        End Sub
    End Class
End Class
