' Reads and writes drive-related registry policies for both the current user and the whole
' machine, turning them into Boolean or Integer properties for the settings UI. Most properties
' hand a key path and value name from StringTable to the MyClsBlnREG_DWORD or MyClsREG_DWORD
' helpers. The rest open keys directly through the shared currentKey field. MarkRestrictedDrives
' turns four drive bitmasks into marks on a ListView. SaveDriveSelections rebuilds those masks
' from the marks and writes them back, with ClearDriveValue removing any mask that comes to zero.
' The two methods share the same column layout, where columns 2 to 5 are user drives, user view,
' machine drives and machine view.
Option Strict Off
Option Explicit On

Imports Windows8Manager
Imports Microsoft.Win32

Imports W8MPCL
Imports System.Management

Namespace Global.App
Partial Module RegistrySettings

    Partial Class DrivePolicy

        ''' <summary>
        ''' True only when both machine values under key 173614 are set; the setter writes the same
        ''' Boolean to both, so the pair stays in step.
        ''' </summary>
        Public Property HideAllDrives() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, StringTable.GetString(173614), StringTable.GetString(173719)) AndAlso MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, True, StringTable.GetString(173614), StringTable.GetString(173778))
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, StringTable.GetString(173614), StringTable.GetString(173719), Value)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, True, StringTable.GetString(173614), StringTable.GetString(173778), Value)
            End Set
        End Property


        ''' <summary>
        ''' The mask is read with a default of -2, which the getter returns when the value cannot be
        ''' read.
        ''' </summary>
        Public Property HiddenDriveMask() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, StringTable.GetString(173614), StringTable.GetString(173841), -2)
            End Get
            Set(ByVal Value As Integer)
                ' The flag 173884 is switched on before the mask is stored, so saving any mask,
                ' even 0, also turns on that companion value.
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, StringTable.GetString(173614), StringTable.GetString(173884), True)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, StringTable.GetString(173614), StringTable.GetString(173841), Value, -2)
            End Set
        End Property

        ''' <summary>
        ''' Per-user flag read and written as one value under key 173941.
        ''' </summary>
        Public Property HideDrivesForUser() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, StringTable.GetString(173941), StringTable.GetString(174046))
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, StringTable.GetString(173941), StringTable.GetString(174046), Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter reads only value 174166, but the setter writes both 174166 and 174199.
        ''' </summary>
        Public Property HideDrivesForMachine() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, StringTable.GetString(174083), StringTable.GetString(174166))
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, StringTable.GetString(174083), StringTable.GetString(174166), Value)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, True, StringTable.GetString(174083), StringTable.GetString(174199), Value)
            End Set
        End Property

        ''' <summary>
        ''' Per-user flag under key 174230; getter and setter use the same value name.
        ''' </summary>
        Public Property DisableDriveNavigation() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, StringTable.GetString(174230), StringTable.GetString(100640))
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, StringTable.GetString(174230), StringTable.GetString(100640), Value)
            End Set
        End Property


        ''' <summary>
        ''' Stored as a number rather than a flag, where 4 means True and 2 means False.
        ''' </summary>
        Public Property LegacyDriveFlag() As Boolean
            Get
                Try
                    ' If the key is missing, OpenSubKey returns Nothing and GetValue throws; the
                    ' empty Catch then ends the getter with the default return, False.
                    currentKey = Registry.LocalMachine.OpenSubKey(StringTable.GetString(174331))
                    ' Any stored number other than 4, such as 2 or 3, reads as False.
                    If currentKey.GetValue(StringTable.GetString(148033)) = 4 Then
                        Return True
                    Else
                        Return False
                    End If
                Catch ex As Exception
                End Try
            End Get
            Set(ByVal value As Boolean)
                Try
                    ' Opened for writing rather than created, so a missing key makes SetValue
                    ' throw and nothing is written.
                    currentKey = Registry.LocalMachine.OpenSubKey(StringTable.GetString(174331), True)
                    If value = True Then
                        currentKey.SetValue(StringTable.GetString(148033), 4)
                    Else
                        currentKey.SetValue(StringTable.GetString(148033), 2)
                    End If


                Catch ex As Exception
                End Try
            End Set
        End Property


        ''' <summary>
        ''' Each item's first character is taken as its drive letter and checked against the four
        ''' masks. A matching column is set to string 338 and the item is coloured red; items that
        ''' do not match are left as they are.
        ''' </summary>
        Public Sub MarkRestrictedDrives(ByVal driveList As Windows.Forms.ListView)


            Try


                ' The user key may be absent, so both user masks stay at -1, meaning "not
                ' present", unless the key opens.
                currentKey = Registry.CurrentUser.OpenSubKey(StringTable.GetString(107447))
                Dim userNoDrives As Long = -1
                Dim userNoView As Long = -1
                If currentKey IsNot Nothing Then
                    Using currentKey
                        userNoDrives = currentKey.GetValue(StringTable.GetString(174412), -1)
                        userNoView = currentKey.GetValue(StringTable.GetString(174429), -1)
                    End Using
                End If
                ' The machine key has no Nothing check, so if it is missing the exception reaches
                ' the outer Catch before any item is marked.
                currentKey = Registry.LocalMachine.OpenSubKey(StringTable.GetString(107447))
                Dim machineNoDrives As Long
                Dim machineNoView As Long
                Using currentKey
                    machineNoDrives = currentKey.GetValue(StringTable.GetString(174412), -1)
                    machineNoView = currentKey.GetValue(StringTable.GetString(174429), -1)
                End Using


                ' Each mask becomes a string of enum member names, or "" when the value is absent.
                Dim sUNo As String = FormatDriveMask(userNoDrives)
                Dim sHKNo As String = FormatDriveMask(userNoView)
                Dim sUX As String = FormatDriveMask(machineNoDrives)
                Dim sHKHD As String = FormatDriveMask(machineNoView)

                For Each item As System.Windows.Forms.ListViewItem In driveList.Items



                    If sUNo <> "" Then
                        ' A case-insensitive substring test: the item's letter only has to occur
                        ' somewhere in the joined names string.
                        If sUNo.ToLower.Contains(item.Text.Chars(0).ToString.ToLower) Then
                            item.SubItems(2).Text = StringTable.GetString(338)
                            item.ForeColor = Color.Red
                        End If
                    End If

                    If sHKNo <> "" Then
                        If sHKNo.ToLower.Contains(item.Text.Chars(0).ToString.ToLower) Then
                            item.SubItems(3).Text = StringTable.GetString(338)
                            item.ForeColor = Color.Red
                        End If
                    End If

                    If sUX <> "" Then
                        If sUX.ToLower.Contains(item.Text.Chars(0).ToString.ToLower) Then
                            item.SubItems(4).Text = StringTable.GetString(338)
                            item.ForeColor = Color.Red
                        End If
                    End If
                    If sHKHD <> "" Then
                        If sHKHD.ToLower.Contains(item.Text.Chars(0).ToString.ToLower) Then
                            item.SubItems(5).Text = StringTable.GetString(338)
                            item.ForeColor = Color.Red
                        End If
                    End If
                Next
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' Joins the names of every EnumNoDrivesOrNoViewOnDrive member whose bits overlap the mask.
        ''' For example, mask 5 gives the names of the members for bits 1 and 4, if such members
        ''' exist.
        ''' </summary>
        Private Function FormatDriveMask(ByVal ctt As Long) As String

            ' -1 is the "value not present" marker from MarkRestrictedDrives, and it gives "".
            If ctt <> -1 Then

                Try
                    Dim t As Array = [Enum].GetValues(GetType(EnumNoDrivesOrNoViewOnDrive))
                    Dim strList As New Text.StringBuilder()
                    For Each c As Integer In t
                        If (ctt And c) <> 0 Then
                            strList.AppendFormat(StringTable.GetString(174456), [Enum].GetName(GetType(EnumNoDrivesOrNoViewOnDrive), c))
                        End If
                    Next

                    ' Drops the last character the format string appended. When no bit matched,
                    ' the builder is empty, this throws, and the Catch returns "", so a mask of 0
                    ' also gives "".
                    strList.Length -= 1
                    Return strList.ToString()


                Catch ex As Exception
                    Return ""
                End Try
            Else
                Return ""
            End If
        End Function

        ''' <summary>
        ''' Builds four bitmasks from the ListView marks, one per column from 2 to 5, by adding each
        ''' marked drive's bit.
        ''' </summary>
        Public Sub SaveDriveSelections(ByVal driveList As Windows.Forms.ListView)

            Dim HKCU As Long = 0
            Dim HKLM As Long = 0

            Dim HKCUID As Long = 0
            Dim HKLMID As Long = 0

            Try

                For Each vc As Windows.Forms.ListViewItem In driveList.Items
                    Try
                        ' Only the exact text of string 338 counts as marked, which is the same
                        ' text MarkRestrictedDrives writes.
                        If vc.SubItems(2).Text = StringTable.GetString(338) Then
                            HKCU += DriveLetterToBit(vc.Text.Chars(0))
                        End If
                        If vc.SubItems(3).Text = StringTable.GetString(338) Then
                            HKCUID += DriveLetterToBit(vc.Text.Chars(0))
                        End If
                        If vc.SubItems(4).Text = StringTable.GetString(338) Then
                            HKLM += DriveLetterToBit(vc.Text.Chars(0))
                        End If
                        If vc.SubItems(5).Text = StringTable.GetString(338) Then
                            HKLMID += DriveLetterToBit(vc.Text.Chars(0))
                        End If

                        'Write Values

                        If HKCU = 0 Then
                            ' All four values are rewritten inside the loop after every item,
                            ' using the totals so far. The last item therefore leaves the full
                            ' masks in the registry. A zero total deletes the value instead of
                            ' storing 0.
                            ClearDriveValue(True, False)
                        Else
                            ' CreateSubKey opens the key, creating it if it does not exist, so the
                            ' first write works even on a clean profile.
                            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(StringTable.GetString(107447))
                                key.SetValue(StringTable.GetString(174412), HKCU, RegistryValueKind.DWord)
                            End Using
                        End If


                        If HKCUID = 0 Then
                            ClearDriveValue(False, False)
                        Else
                            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(StringTable.GetString(107447))
                                key.SetValue(StringTable.GetString(174429), HKCUID, RegistryValueKind.DWord)
                            End Using
                        End If

                        If HKLM = 0 Then
                            ClearDriveValue(True, True)
                        Else
                            Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(StringTable.GetString(107447))
                                key.SetValue(StringTable.GetString(174412), HKLM, RegistryValueKind.DWord)
                            End Using
                        End If

                        If HKLMID = 0 Then
                            ClearDriveValue(False, True)
                        Else
                            Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(StringTable.GetString(107447))
                                key.SetValue(StringTable.GetString(174429), HKLMID, RegistryValueKind.DWord)
                            End Using
                        End If

                    Catch ex As Exception
                    End Try

                    ' Lets the UI process messages between items while the registry writes run.
                    System.Windows.Forms.Application.DoEvents()
                Next


            Catch ex As Exception
            End Try

        End Sub

        ''' <summary>
        ''' Maps a drive letter to its bit, using A as bit 0. For example, "C" gives Asc 67,
        ''' 2^(67-65) = 4, and "A" gives 1.
        ''' </summary>
        Private Function DriveLetterToBit(ByVal driveLetter As String) As Long
            Dim value As Long = 0
            Try
                ' Only the first character counts. A lowercase letter such as "c" gives 2^34,
                ' which CInt cannot hold; the caught overflow leaves the result at 0.
                Dim fh As Integer = Asc(driveLetter)
                Dim fBase As Integer = CInt(System.Math.Pow(2, fh - 65))
                value += fBase
            Catch ex As Exception
            End Try
            Return value
        End Function

        ''' <summary>
        ''' The four argument pairs choose the value to delete. (True, False) deletes user 174412,
        ''' (False, False) user 174429, (True, True) machine 174412, and (False, True) machine
        ''' 174429.
        ''' </summary>
        Public Sub ClearDriveValue(ByVal clearNoDrives As Boolean, ByVal useMachine As Boolean)

            Try
                If useMachine = False Then
                    ' If the key does not exist, currentKey is Nothing. DeleteValue then throws
                    ' and the Catch skips the delete.
                    currentKey = Registry.CurrentUser.OpenSubKey(StringTable.GetString(107447), True)
                Else
                    currentKey = Registry.LocalMachine.OpenSubKey(StringTable.GetString(107447), True)
                End If
                Using currentKey
                    If clearNoDrives = True Then
                        ' The False argument means a value that is already missing is not an
                        ' error, so clearing twice is harmless.
                        currentKey.DeleteValue(StringTable.GetString(174412), False)
                    Else
                        currentKey.DeleteValue(StringTable.GetString(174429), False)
                    End If
                End Using
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Machine-wide flag under key 174465, stored as value 174584.
        ''' </summary>
        Public Property RestrictRemovableDrives() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, StringTable.GetString(174465), StringTable.GetString(174584))
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, StringTable.GetString(174465), StringTable.GetString(174584), Value)
            End Set
        End Property

        ''' <summary>
        ''' Default indexed property: callers pass a root key and a path relative to the prefix
        ''' 174601, which is joined on here. For example, obj(Registry.CurrentUser, path, name) =
        ''' True writes under prefix &amp; path.
        ''' </summary>
        Default Public Property PolicyFlag(ByVal rootKey As Microsoft.Win32.RegistryKey, ByVal subKeyPath As String, ByVal valueName As String) As Boolean

            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(rootKey, StringTable.GetString(174601) & subKeyPath, valueName)
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(rootKey, StringTable.GetString(174601) & subKeyPath, valueName, Value)
            End Set
        End Property

        ''' <summary>
        ''' Stored as a number, where 4 means True and 3 means False. Unlike LegacyDriveFlag, the
        ''' setter creates the key when it is missing.
        ''' </summary>
        Public Property AutoplayDisabled() As Boolean
            Get
                Try
                    currentKey = Registry.LocalMachine.OpenSubKey(StringTable.GetString(174684))
                    Using currentKey
                        ' With Option Strict Off, a missing value gives the default "". Comparing
                        ' "" to 4 cannot convert and throws, so the Catch reports False.
                        If currentKey.GetValue(StringTable.GetString(148033), "") = 4 Then
                            Return True
                        Else
                            Return False
                        End If
                    End Using
                Catch ex As Exception
                    Return False
                End Try
            End Get
            Set(ByVal value As Boolean)
                Try
                    ' CreateSubKey returns the key opened for writing, so SetValue works whether
                    ' or not the key existed before.
                    currentKey = Registry.LocalMachine.CreateSubKey(StringTable.GetString(174684))
                    Using currentKey
                        If value = True Then
                            currentKey.SetValue(StringTable.GetString(148033), 4)
                        Else
                            currentKey.SetValue(StringTable.GetString(148033), 3)
                        End If
                    End Using


                Catch ex As Exception
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Machine-wide flag under key 174767, value 174933.
        ''' </summary>
        Public Property HideNetworkDrives() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, StringTable.GetString(174767), StringTable.GetString(174933))
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, StringTable.GetString(174767), StringTable.GetString(174933), Value)
            End Set
        End Property
        ''' <summary>
        ''' Machine-wide flag under key 174954, value 175045.
        ''' </summary>
        Public Property HideCdDrives() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, StringTable.GetString(174954), StringTable.GetString(175045))
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, StringTable.GetString(174954), StringTable.GetString(175045), Value)
            End Set
        End Property

        ''' <summary>
        ''' Per-user flag that sits in the same key, 107447, as the drive masks, under its own value
        ''' 175084.
        ''' </summary>
        Public Property RestrictExeEnabled() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, StringTable.GetString(107447), StringTable.GetString(175084))
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, StringTable.GetString(107447), StringTable.GetString(175084), Value)
            End Set
        End Property
    End Class
End Module
End Namespace
