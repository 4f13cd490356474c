' Exposes a set of on/off switches, each backed by registry values under LocalMachine, CurrentUser
' or ClassesRoot, so a caller reads a property to learn the current state and assigns it to change
' that state. Most properties look up a key path and a value name by number in StringTable and
' hand them to the W8MPCL boolean helpers, which do the actual reading and writing. A few
' accessors open keys themselves through currentKey, which is not a local variable and is reused
' by each of them, so their calls should not overlap. The hand-written getters turn failures into
' False, while MachineMultiFlag's setter lets errors reach the caller and OpenExternalPage shows
' them in a message box.
Imports Windows8Manager
Namespace Global.App
Partial Module RegistrySettings

    Partial Public Class DrivePolicy

        ''' <summary>
        ''' Writing under LocalMachine normally needs elevated rights; what happens when access is
        ''' denied depends on the W8MPCL helper, since this accessor adds no handling of its own.
        ''' </summary>
        Public Property MachineFlagOne() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.LocalMachine, StringTable.GetString(166202), StringTable.GetString(166327))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.LocalMachine, StringTable.GetString(166202), StringTable.GetString(166327), value)
            End Set
        End Property

        ''' <summary>
        ''' CurrentUser flags like this one write to the current user's hive, which normally needs
        ''' no elevation.
        ''' </summary>
        Public Property UserFlagOne() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(166358), StringTable.GetString(166443))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(166358), StringTable.GetString(166443), value)
            End Set
        End Property

        ''' <summary>
        ''' Shares key path 107447 with UserFlagSeven; only the value name differs.
        ''' </summary>
        Public Property UserFlagTwo() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(107447), StringTable.GetString(166486))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(107447), StringTable.GetString(166486), value)
            End Set
        End Property

        ''' <summary>
        ''' Enabled means the value exists and equals 2; any other number, a missing value (read as
        ''' the default 0) or a missing key reads as False.
        ''' </summary>
        Public Property MachineSubKeyEnabled() As Boolean
            Get
                Try
                    ' If the subkey does not exist, OpenSubKey returns Nothing, the GetValue call
                    ' on the next line throws, and the empty Catch lets the getter fall through to
                    ' Return False.
                    currentKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(StringTable.GetString(166521))
                    If currentKey.GetValue(StringTable.GetString(166612), 0) = 2 Then
                        Return True
                    End If
                Catch ex As Exception

                Finally
                    ' Finally runs on every path, including after the early Return True, so the
                    ' key is closed whichever way the getter exits.
                    If currentKey IsNot Nothing Then currentKey.Close()
                End Try
                Return False
            End Get
            Set(value As Boolean)
                Try
                    If value Then
                        ' CreateSubKey opens the key if it exists or creates it if not, so
                        ' enabling works from either state; Using closes the key afterwards.
                        Using machineKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(StringTable.GetString(166521))
                            machineKey.SetValue(StringTable.GetString(166612), 2, Microsoft.Win32.RegistryValueKind.DWord)
                        End Using
                    Else
                        ' Disabling removes the whole subkey rather than just the value. With
                        ' throwOnMissing False an absent key is not an error, but a subkey that
                        ' has children makes DeleteSubKey throw, which the empty Catch hides,
                        ' leaving the value at 2.
                        Microsoft.Win32.Registry.LocalMachine.DeleteSubKey(StringTable.GetString(166521), False)
                    End If
                Catch ex As Exception

                End Try
            End Set
        End Property

        Public Property UserFlagThree() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(166633), StringTable.GetString(166767))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(166633), StringTable.GetString(166767), value)
            End Set
        End Property

        Public Property UserFlagFour() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(166822), StringTable.GetString(166885))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(166822), StringTable.GetString(166885), value)
            End Set
        End Property

        Public Property MachineFlagTwo() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.LocalMachine, StringTable.GetString(166938), StringTable.GetString(167072))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.LocalMachine, StringTable.GetString(166938), StringTable.GetString(167072), value)
            End Set
        End Property

        ''' <summary>
        ''' Write-only: there is no getter, so callers cannot read this state back through the
        ''' class. It uses a SetRegValue overload that takes an extra True argument before the key
        ''' path.
        ''' </summary>
        Public WriteOnly Property UserToggleSet() As Boolean
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser,
                                                  True,
                                                  StringTable.GetString(154130),
                                                  StringTable.GetString(163376), value)

            End Set
        End Property

        ''' <summary>
        ''' Reports True unless the key's default value equals table entry 167128, the same string
        ''' the setter writes for False; any other default value counts as True.
        ''' </summary>
        Public Property ShellExtensionRegistered() As Boolean
            Get
                Try
                    ' A missing key leaves currentKey as Nothing, so GetValue throws and the Catch
                    ' returns False.
                    currentKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(StringTable.GetString(167119))
                    If currentKey.GetValue("") = StringTable.GetString(167128) Then
                        Return False
                    End If
                    Return True
                Catch
                    Return False
                Finally
                    ' Finally also runs after each of the three Returns above, so the key is
                    ' closed on every exit from the Try block.
                    If currentKey IsNot Nothing Then currentKey.Close()
                End Try
            End Get
            Set(value As Boolean)
                Try
                    ' CreateSubKey opens or creates the key, and either branch then writes the
                    ' default value. False is stored as a marker string, not by deleting the key,
                    ' which is why the getter compares against that same string.
                    currentKey = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(StringTable.GetString(167119))
                    If value = True Then
                        currentKey.SetValue("", StringTable.GetString(167143))
                    Else
                        currentKey.SetValue("", StringTable.GetString(167128))
                    End If
                Catch ex As Exception

                End Try

            End Set
        End Property

        ''' <summary>
        ''' Uses the same rule as MachineSubKeyEnabled: only a stored 2 reads as True. It differs in
        ''' how it is turned off.
        ''' </summary>
        Public Property UserSubKeyEnabled() As Boolean
            Get
                Try

                    ' A missing key makes GetValue throw; the Catch is empty, so control reaches
                    ' the final Return False.
                    currentKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(StringTable.GetString(167158))
                    If currentKey.GetValue(StringTable.GetString(167243)) = 2 Then
                        Return True
                    End If
                    Return False
                Catch ex As Exception

                Finally
                    If currentKey IsNot Nothing Then currentKey.Close()
                End Try
                Return False
            End Get
            Set(value As Boolean)
                Try
                    Dim regHide As String = StringTable.GetString(167158)
                    currentKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(regHide)
                    If value Then
                        ' SetValue with an Integer and no explicit kind stores the value as a
                        ' DWORD.
                        currentKey.SetValue(StringTable.GetString(167243), 2)
                    Else
                        ' Disabling removes only the value and keeps the key, unlike
                        ' MachineSubKeyEnabled, which deletes its whole subkey. The False argument
                        ' means an already absent value is not an error.
                        currentKey.DeleteValue(StringTable.GetString(167243), False)
                    End If
                Catch
                End Try

            End Set
        End Property

        ''' <summary>
        ''' MachineFlagThree and MachineFlagFour share key path 148594 and differ only in value
        ''' name.
        ''' </summary>
        Public Property MachineFlagThree() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.LocalMachine, StringTable.GetString(148594), StringTable.GetString(167264))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.LocalMachine, StringTable.GetString(148594), StringTable.GetString(167264), value)
            End Set
        End Property


        Public Property MachineFlagFour() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.LocalMachine, StringTable.GetString(148594), StringTable.GetString(167307))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.LocalMachine, StringTable.GetString(148594), StringTable.GetString(167307), value)
            End Set
        End Property

        Public Property MachineFlagFive() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.LocalMachine, StringTable.GetString(148322), StringTable.GetString(167352))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.LocalMachine, StringTable.GetString(148322), StringTable.GetString(167352), value)
            End Set
        End Property

        Public Property MachineFlagSix() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.LocalMachine, StringTable.GetString(102697), StringTable.GetString(167389))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.LocalMachine, StringTable.GetString(102697), StringTable.GetString(167389), value)
            End Set
        End Property

        ''' <summary>
        ''' Starts the program named by table entry 167416 with the arguments in entry 167441.
        ''' Unlike the registry setters, this shows a failure to the user in a message box instead
        ''' of ignoring it.
        ''' </summary>
        Public Sub OpenExternalPage()
            Try
                'Start a process.
                Process.Start(StringTable.GetString(167416), StringTable.GetString(167441))
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Uses the string helper rather than the DWORD one. Both the getter and the setter pass a
        ''' third table string, entry 43624, after the key path and value name.
        ''' </summary>
        Public Property UserStringValue() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_SZ.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(167534), StringTable.GetString(167557), StringTable.GetString(43624))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_SZ.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(167534), StringTable.GetString(167557), StringTable.GetString(43624), value)
            End Set
        End Property

        ''' <summary>
        ''' The getter checks only value 167663, one of the six values the setter writes, so the
        ''' other five have no effect on what this property returns.
        ''' </summary>
        Public Property MachineMultiFlag() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.LocalMachine, StringTable.GetString(167600), StringTable.GetString(167663))
            End Get
            Set(value As Boolean)
                ' Unlike the other setters, this one catches nothing, so a failure such as
                ' missing write access to LocalMachine reaches the caller. If one SetValue fails
                ' partway, the values already written stay written.
                currentKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(StringTable.GetString(167600))
                ' The key is already open when Try begins, so Finally can close it without a
                ' Nothing check; if CreateSubKey itself throws, there is nothing to close.
                Try
                If value Then
                    ' Enabling writes six DWORDs: the first two are set to 1 and the remaining
                    ' four to 2.
                    currentKey.SetValue(StringTable.GetString(167700), 1, Microsoft.Win32.RegistryValueKind.DWord)
                    currentKey.SetValue(StringTable.GetString(167663), 1, Microsoft.Win32.RegistryValueKind.DWord)
                    currentKey.SetValue(StringTable.GetString(167737), 2, Microsoft.Win32.RegistryValueKind.DWord)
                    currentKey.SetValue(StringTable.GetString(167750), 2, Microsoft.Win32.RegistryValueKind.DWord)
                    currentKey.SetValue(StringTable.GetString(167769), 2, Microsoft.Win32.RegistryValueKind.DWord)
                    currentKey.SetValue(StringTable.GetString(167788), 2, Microsoft.Win32.RegistryValueKind.DWord)
                Else
                    ' Disabling deletes all six values but leaves the key in place; the False
                    ' argument lets each delete pass over a value that is already missing.
                    currentKey.DeleteValue(StringTable.GetString(167700), False)
                    currentKey.DeleteValue(StringTable.GetString(167663), False)
                    currentKey.DeleteValue(StringTable.GetString(167737), False)
                    currentKey.DeleteValue(StringTable.GetString(167750), False)
                    currentKey.DeleteValue(StringTable.GetString(167769), False)
                    currentKey.DeleteValue(StringTable.GetString(167788), False)
                End If
                Finally
                    currentKey.Close()
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Shares key path 107447 with UserFlagTwo, so the two flags live side by side under one
        ''' key.
        ''' </summary>
        Public Property UserFlagSeven() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(107447), StringTable.GetString(167813))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(107447), StringTable.GetString(167813), value)
            End Set
        End Property

        Public Property UserFlagEight() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(167836), StringTable.GetString(167966))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(167836), StringTable.GetString(167966), value)
            End Set
        End Property

        ''' <summary>
        ''' UserFlagNine and UserFlagEleven share key path 168005 and differ only in value name.
        ''' </summary>
        Public Property UserFlagNine() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168005), StringTable.GetString(168120))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168005), StringTable.GetString(168120), value)
            End Set
        End Property

        Public Property UserFlagTen() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168161), StringTable.GetString(168264))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168161), StringTable.GetString(168264), value)
            End Set
        End Property

        Public Property UserFlagEleven() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168005), StringTable.GetString(168307))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168005), StringTable.GetString(168307), value)
            End Set
        End Property

        Public Property UserFlagTwelve() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168340), StringTable.GetString(168429))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168340), StringTable.GetString(168429), value)
            End Set
        End Property

        Public Property UserFlagThirteen() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168466), StringTable.GetString(100640))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168466), StringTable.GetString(100640), value)
            End Set
        End Property

        Public Property UserFlagFourteen() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168555), StringTable.GetString(168648))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168555), StringTable.GetString(168648), value)
            End Set
        End Property

        Public Property UserFlagFifteen() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168671), StringTable.GetString(168803))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168671), StringTable.GetString(168803), value)
            End Set
        End Property

        ''' <summary>
        ''' Like the other helper-backed flags, this property keeps no state of its own. Each read
        ''' goes to the registry, so a change made outside the program shows up on the next read.
        ''' </summary>
        Public Property UserFlagSixteen() As Boolean
            Get
                Return W8MPCL.MyClsBlnREG_DWORD.RegIsSeted(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168836), StringTable.GetString(168919))
            End Get
            Set(value As Boolean)
                W8MPCL.MyClsBlnREG_DWORD.SetRegValue(Microsoft.Win32.Registry.CurrentUser, StringTable.GetString(168836), StringTable.GetString(168919), value)
            End Set
        End Property

    End Class

End Module

End Namespace
