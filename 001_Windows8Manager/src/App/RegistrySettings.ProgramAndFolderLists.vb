' Loads, edits and saves two per-user program lists kept as values under registry subkeys, and
' fills a ListView with known folders and their icons. Each program list has a Load method that
' fills a ListView from its subkey and a Save method that deletes the subkey and rewrites it from
' the ListView rows, so the ListView is the working copy between the two. Every member reuses
' currentKey for whatever key it opens. Rows from LoadRestrictExeList and AddRestrictExe share
' _iconImages, and that image list is attached to the ListView only in LoadRestrictExeList, so it
' must run before AddRestrictExe for the added rows' icons to show. Errors are caught and dropped
' throughout, so a failed registry call simply ends the method.
Imports Windows8Manager
#Region "Imports"
Imports Microsoft.Win32
Imports W8MPCL
Imports W8MPCL.MyClsIcon
Imports W8MPCL.MyClsREG_SZ
Imports W8MPCL.KnownFolderManager
#End Region

Namespace Global.App
    Partial Module RegistrySettings
        Partial Public Class DrivePolicy
            ''' <summary>
            ''' Holds the icons for the restrict-list rows. Images are only ever appended, so each
            ''' row's ImageIndex is Count - 1 read just after its icon is added.
            ''' </summary>
            Private _iconImages As New ImageList
            ''' <summary>The key the members last opened or created.</summary>
            Private currentKey As RegistryKey

            ''' <summary>The drive letters' bits in the NoDrives and NoViewOnDrive masks: A is 1, B is 2, C is 4 ... Z is 2^25.</summary>
            <Flags>
            Public Enum EnumNoDrivesOrNoViewOnDrive
                A = 1 << 0
                B = 1 << 1
                C = 1 << 2
                D = 1 << 3
                E = 1 << 4
                F = 1 << 5
                G = 1 << 6
                H = 1 << 7
                I = 1 << 8
                J = 1 << 9
                K = 1 << 10
                L = 1 << 11
                M = 1 << 12
                N = 1 << 13
                O = 1 << 14
                P = 1 << 15
                Q = 1 << 16
                R = 1 << 17
                S = 1 << 18
                T = 1 << 19
                U = 1 << 20
                V = 1 << 21
                W = 1 << 22
                X = 1 << 23
                Y = 1 << 24
                ''' <summary>
                ''' With all 26 letters set, the mask is 2^26 - 1 = 67108863.
                ''' </summary>
                Z = 1 << 25
            End Enum

            Sub LoadRestrictExeList(ByVal lvw As ListView)
                ' Set before this method adds any icons, so the icons it adds are kept at 32-bit
                ' depth.
                _iconImages.ColorDepth = ColorDepth.Depth32Bit
                lvw.SmallImageList = _iconImages

                ' OpenSubKey returns Nothing when the subkey is missing, so GetValueNames throws
                ' and the Catch ends loading quietly. Rows added before a failure stay in the
                ' list.
                Try
                    currentKey = Registry.CurrentUser.OpenSubKey(StringTable.GetString(175107))
                    Dim str1(2) As String
                    For Each valueName As String In currentKey.GetValueNames
                        ' Column 0 is the value's data and column 1 the value name, the reverse of
                        ' the order SaveRestrictExeList writes them in.
                        str1(0) = currentKey.GetValue(valueName, "")
                        str1(1) = valueName
                        Dim lsItem As New ListViewItem(str1)
                        ' The icon is looked up from the value name, which holds the full path.
                        _iconImages.Images.Add(GetDefaultIconByDPI(valueName, ""))
                        lsItem.ImageIndex = _iconImages.Images.Count - 1
                        lvw.Items.Add(lsItem)
                        ' Lets the UI repaint and handle input between rows, so events can run
                        ' while the list is still being filled.
                        Application.DoEvents()
                    Next
                    currentKey.Close()
                Catch
                End Try
            End Sub

            Sub AddRestrictExe(ByVal lvw As ListView, ByVal OFD As OpenFileDialog)
                Try
                    OFD.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
                    OFD.Filter = StringTable.GetString(175251)
                    If OFD.ShowDialog = DialogResult.OK Then
                        Dim parts(2) As String
                        parts(0) = System.IO.Path.GetFileName(OFD.FileName)
                        parts(1) = OFD.FileName
                        ' Only file names are compared, without regard to case. For example,
                        ' D:\Tools\APP.EXE is refused when this program runs as C:\Apps\app.exe.
                        ' The list is not checked for duplicates. Two rows with the same path
                        ' become one value on save, because the second SetValue overwrites the
                        ' first.
                        If parts(0).ToLower = System.IO.Path.GetFileName(Application.ExecutablePath).ToLower Then
                            MessageBox.Show(StringTable.GetString(175346), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return
                        End If
                        Dim lsItem As New ListViewItem(parts)
                        ' The icon comes from the full path in column 1, as it does in
                        ' LoadRestrictExeList.
                        _iconImages.Images.Add(GetDefaultIconByDPI(parts(1), ""))
                        lsItem.ImageIndex = _iconImages.Images.Count - 1
                        lvw.Items.Add(lsItem)
                    End If
                Catch ex As Exception
                End Try
            End Sub

            Sub SaveRestrictExeList(ByVal lvw As ListView)
                Try
                    ' The subkey is deleted before it is recreated, so any entry removed from the
                    ' ListView is dropped from the registry too. With False, a missing subkey
                    ' causes no error, but DeleteSubKey throws if the subkey has child keys. In
                    ' that case the Catch skips the whole save.
                    Registry.CurrentUser.DeleteSubKey(StringTable.GetString(175107), False)
                    Application.DoEvents()
                    currentKey = Registry.CurrentUser.CreateSubKey(StringTable.GetString(175107))
                    ' An Int16 counter bounds the loop at 32,767 rows. More rows would overflow
                    ' it, and the Catch would end the save part way through.
                    For count As Int16 = 0 To lvw.Items.Count - 1
                        ' The value name is column 1, the full path, and the data is column 0, the
                        ' file name. This matches how LoadRestrictExeList reads them back.
                        currentKey.SetValue(lvw.Items.Item(count).SubItems(1).Text, lvw.Items.Item(count).Text)
                        Application.DoEvents()
                    Next
                    currentKey.Close()
                Catch ex As Exception
                End Try
            End Sub

            Sub ClearRestrictExeList()
                Try
                    Registry.CurrentUser.DeleteSubKey(StringTable.GetString(175107), False)
                    ' Reached only if the delete did not throw.
                    RestrictExeEnabled = False
                Catch ex As Exception
                End Try
            End Sub

            Sub ClearRunExeList()
                Try
                    ' Opens the parent key for writing. The value deleted first acts as the on/off
                    ' switch that SaveRunExeList sets. The subkey with the same name under this
                    ' key is deleted next.
                    currentKey = Registry.CurrentUser.OpenSubKey(StringTable.GetString(107447), True)
                    currentKey.DeleteValue(StringTable.GetString(175433), False)
                    Application.DoEvents()
                    currentKey.DeleteSubKey((StringTable.GetString(175433)), False)
                Catch ex As Exception
                End Try
            End Sub

            ''' <summary>
            ''' Reads the numbered list. The value name goes in column 0 and the data, a file name,
            ''' goes in column 1. No icons are loaded.
            ''' </summary>
            Sub LoadRunExeList(ByVal lvw As ListView)
                Try
                    currentKey = Registry.CurrentUser.OpenSubKey(StringTable.GetString(175456))
                    Dim str1(2) As String
                    For Each valueName As String In currentKey.GetValueNames
                        str1(0) = valueName
                        str1(1) = currentKey.GetValue(valueName, "")
                        Dim lsItem As New ListViewItem(str1)
                        lvw.Items.Add(lsItem)
                        Application.DoEvents()
                    Next
                Catch
                End Try
            End Sub

            Sub AddRunExe(ByVal lvw As ListView, ByVal strOFD As String)
                Try
                    Dim str1(2) As String
                    ' Column 0 shows the next number (with 3 rows it is "4") for display only.
                    ' SaveRunExeList numbers the values again from the row order and ignores this
                    ' column.
                    str1(0) = lvw.Items.Count + 1
                    ' Only the file name is kept, not the folder.
                    str1(1) = System.IO.Path.GetFileName(strOFD)
                    Dim lsItem As New ListViewItem(str1)
                    lvw.Items.Add(lsItem)
                Catch ex As Exception
                End Try
            End Sub

            Sub SaveRunExeList(ByVal lvw As ListView)
                Try
                    Registry.CurrentUser.DeleteSubKey(StringTable.GetString(175456), False)
                    Application.DoEvents()
                    currentKey = Registry.CurrentUser.CreateSubKey(StringTable.GetString(175456))
                    ' Set when any row's file name matches this program's own executable, compared
                    ' without regard to case.
                    Dim b As Boolean = False
                    For i As Integer = 0 To lvw.Items.Count - 1
                        If lvw.Items.Item(i).SubItems(1).Text.ToLower = System.IO.Path.GetFileName(Application.ExecutablePath).ToLower Then
                            b = True
                        End If
                    Next i

                    If b = False Then
                        ' When the program is not in the list, its own file name is written under
                        ' a fixed value name and the rows are numbered from 2. For example, rows
                        ' a.exe and b.exe become "2"=a.exe and "3"=b.exe.
                        currentKey.SetValue(StringTable.GetString(43624), System.IO.Path.GetFileName(Application.ExecutablePath))

                        For i As Integer = 0 To lvw.Items.Count - 1
                            currentKey.SetValue((i + 2).ToString, lvw.Items.Item(i).SubItems(1).Text)
                            Application.DoEvents()
                        Next i
                    Else
                        ' When the program is already in the list, the rows are numbered from 1,
                        ' so a.exe and b.exe become "1" and "2".
                        For i As Integer = 0 To lvw.Items.Count - 1
                            currentKey.SetValue((i + 1).ToString, lvw.Items.Item(i).SubItems(1).Text)
                            Application.DoEvents()
                        Next i
                    End If

                    currentKey.Close()
                    ' Turns the setting on once the list is written. ClearRunExeList deletes
                    ' this same value to turn it off.
                    currentKey = Registry.CurrentUser.OpenSubKey(StringTable.GetString(107447), True)
                    currentKey.SetValue(StringTable.GetString(175433), 1)
                    currentKey.Close()
                Catch ex As Exception
                End Try
            End Sub

            ''' <summary>
            ''' Reads or writes one value by name under a fixed key. The getter passes "" as the
            ''' default.
            ''' </summary>
            Private Property UserShellFolder(ByVal folderName As String) As String
                Get
                    Return GetRegValue(Registry.CurrentUser, StringTable.GetString(167534), folderName, "")
                End Get
                Set(value As String)
                    Try
                        ' CreateSubKey opens the key, or creates it if it is missing. ExpandString
                        ' keeps variables such as %USERPROFILE% in the data unexpanded until the
                        ' value is read.
                        Dim settingsKey As RegistryKey = Registry.CurrentUser.CreateSubKey(StringTable.GetString(167534))
                        settingsKey.SetValue(folderName, value, RegistryValueKind.ExpandString)
                        settingsKey.Close()
                    Catch ex As Exception
                    End Try
                End Set
            End Property

            ''' <summary>
            ''' Each table key holds three ";"-separated parts: a fallback name, the folder's GUID
            ''' and an icon path. The entry's value is the default path shown in column 3. Hashtable
            ''' order is not fixed, so the rows come out in no set order.
            ''' </summary>
            Sub LoadKnownFolders(ByVal lvw As ListView, ByVal folderImages As ImageList)
                ' Reused for every row. Column 2 keeps the GUID so each row identifies its known
                ' folder.
                Dim cols(3) As String
                Dim lsItem As ListViewItem
                Try
                    Dim ctx As Hashtable = GetKnownFolderTable()
                    Dim de As DictionaryEntry
                    For Each de In ctx
                        ' This inner Try means that an entry with a bad GUID, fewer than three
                        ' parts, or a failed lookup skips only that folder.
                        Try
                            cols(2) = (de.Key.ToString.Split(";"))(1)
                            Dim kfid As New Guid(cols(2))

                            Dim kfi As KnownFolder = GetKnownFolder(kfid)
                            cols(1) = kfi.Path

                            ' Folders that resolve to no path are left out.
                            If cols(1) <> "" Then
                                Dim n = kfi.GetDefinition.FriendlyLocalizedName

                                If n <> "" Then
                                    cols(0) = n
                                Else
                                    ' This is the fallback when the folder has no friendly name.
                                    ' For example, D:\Data\Music gives "Music". A drive root such
                                    ' as D:\ gives "", so the name falls back to the key's first
                                    ' part.
                                    Dim fil = System.IO.Path.GetFileName(cols(1))
                                    If fil <> "" Then
                                        cols(0) = fil
                                    Else
                                        cols(0) = (de.Key.ToString.Split(";"))(0)
                                    End If
                                End If

                                cols(3) = de.Value.ToString
                                lsItem = New ListViewItem(cols)
                                AddFolderItem(lvw, lsItem, cols(1), cols(3), (de.Key.ToString.Split(";"))(2), folderImages, "")
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                Catch
                End Try

                Try
                    ' Two extra rows come from the value names read by UserShellFolder. They have
                    ' no GUID, and the value name becomes the row's tag. Unlike the loop above,
                    ' these rows are added even when the path is empty. They share one Try, so a
                    ' failure on the first row also skips the second.
                    cols(0) = StringTable.GetString(175600)
                    cols(1) = UserShellFolder(cols(0))
                    cols(2) = ""
                    cols(3) = StringTable.GetString(175609)
                    lsItem = New ListViewItem(cols)
                    AddFolderItem(lvw, lsItem, cols(1), cols(3), StringTable.GetString(175674), folderImages, cols(0))

                    cols(0) = StringTable.GetString(175683)
                    cols(1) = UserShellFolder(cols(0))
                    cols(2) = ""
                    cols(3) = StringTable.GetString(175609)
                    lsItem = New ListViewItem(cols)
                    AddFolderItem(lvw, lsItem, cols(1), cols(3), StringTable.GetString(175674), folderImages, cols(0))
                Catch
                End Try
            End Sub

            ''' <summary>
            ''' Adds a known-folder row with the folder's icon. The icon comes from the folder path,
            ''' or from iconPath where the path has none. tag is the User Shell Folders value name
            ''' that the row stands for ("" for the shell's own folders).
            ''' </summary>
            Private Sub AddFolderItem(ByVal lvw As ListView, ByVal lsItem As ListViewItem, ByVal folderPath As String, ByVal defaultPath As String, ByVal iconPath As String, ByVal folderImages As ImageList, ByVal tag As String)
                ' The image index is taken right after the add, so it points at this row's icon in
                ' the caller's image list.
                folderImages.Images.Add(GetDefaultIconByDPI(folderPath, iconPath))
                lsItem.ImageIndex = folderImages.Images.Count - 1
                lsItem.Tag = tag
                lvw.Items.Add(lsItem)
            End Sub

        End Class
    End Module
End Namespace
