' Runs the drive-security page of this form: policy check-box combos, two executable lists and
' drive immunization. Registry flags are read and written through _driveSecurityState.PolicyFlag.
' Each combo's Tag holds its key path and each item's Tag holds its value name, so
' SaveRegistryItems writes nothing for a combo until PopulateRegistryItems has filled it. The exe
' lists are edited in list views and are stored only when their Save buttons are clicked.
' Immunization creates a hidden AdminCompanion folder at the root of each checked drive, then
' reloads the drive list; isDriveOperationRunning stops that pass from running twice at once.
Imports PresentationControls
Imports App

Partial Public Class frmSecurityDriveProgram
    Inherits System.Windows.Forms.Form

    Friend WithEvents cbRestoreSecurityMisc As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRestoreDefaults1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cb81 As CheckBox
    Friend WithEvents cb82 As CheckBox
    Friend WithEvents cb83 As CheckBox
    Friend WithEvents btnAddPath As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSavePath As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAddDriveProtector As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSaveDriveProtector As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRefreshHideDrives As DevComponents.DotNetBar.ButtonX


    ''' <summary>
    ''' Fills a combo with three policy items and checks each one from the current LocalMachine flag
    ''' under keypath. Any exception is swallowed, so a failing lookup can leave the combo with
    ''' fewer than three items.
    ''' </summary>
    Private Sub PopulateRegistryItems(ByVal cb As CheckBoxComboBox, ByVal keypath As String)
        Try
            cb.CheckBoxProperties.AutoEllipsis = True

            ' SaveRegistryItems later reads the key path back from this Tag, so it has to be set
            ' before the combo is saved.
            cb.Tag = keypath

            With _driveSecurityState
                Dim tx As String

                tx = StringTable.GetString("cb11")
                cb.Items.Add(tx)
                ' The item Tag is the registry value name that SaveRegistryItems writes; the
                ' visible text is only the localized label.
                cb.CheckBoxItems(tx).Tag = "disablescripthost"
                cb.CheckBoxItems(tx).Checked = .PolicyFlag(Microsoft.Win32.Registry.LocalMachine, keypath, "disablescripthost")

                tx = StringTable.GetString("cb12")
                cb.Items.Add(tx)
                cb.CheckBoxItems(tx).Tag = "powershellexecutionpolicy"
                cb.CheckBoxItems(tx).Checked = .PolicyFlag(Microsoft.Win32.Registry.LocalMachine, keypath, "powershellexecutionpolicy")

                tx = StringTable.GetString("cb13")
                cb.Items.Add(tx)
                cb.CheckBoxItems(tx).Tag = "changemountedrivepermission"
                cb.CheckBoxItems(tx).Checked = .PolicyFlag(Microsoft.Win32.Registry.LocalMachine, keypath, "changemountedrivepermission")

            End With
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Writes each tagged item's Checked state under the key path held in the combo's Tag and, if
    ''' alternateKey is non-empty, under that key as well. Items with no Tag are skipped.
    ''' </summary>
    Private Sub SaveRegistryItems(comboBox As PresentationControls.CheckBoxComboBox, Optional alternateKey As String = "")
        Try
            For Each chbx As PresentationControls.CheckBoxComboBoxItem In comboBox.CheckBoxItems
                ' Each item has its own Try, so one failing write does not stop the items after
                ' it.
                Try
                    If chbx.Tag IsNot Nothing Then
                        With _driveSecurityState
                            .PolicyFlag(Microsoft.Win32.Registry.LocalMachine, comboBox.Tag, chbx.Tag.ToString) = chbx.Checked

                            If alternateKey <> "" Then
                                .PolicyFlag(Microsoft.Win32.Registry.LocalMachine, alternateKey, chbx.Tag.ToString) = chbx.Checked
                            End If
                        End With
                    End If

                Catch ex As Exception

                End Try

            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Also called directly with Nothing arguments from ConfirmAndResetSettings.
    ''' RestrictRemovableDrives is always written. The combos and the three flags below are written
    ''' only while AdvancedGroupBox is enabled, which ToggleDetailsEnabled allows only when
    ''' AutoMountCheckBox is unchecked.
    ''' </summary>
    Private Sub SaveSettings(sender As Object, e As EventArgs) Handles ActionButtonTwo.Click
        With _driveSecurityState

            .RestrictRemovableDrives = AutoMountCheckBox.Checked

            If AdvancedGroupBox.Enabled Then
                For Each ctrl As Control In SummaryGroupBox.Controls

                    If TypeOf ctrl Is CheckBoxComboBox Then

                        ' A disabled combo keeps its stored values, because only enabled combos
                        ' are written back.
                        If ctrl.Enabled = True Then
                            SaveRegistryItems(DirectCast(ctrl, CheckBoxComboBox), "")

                            ' Only the combo named "CheckBoxComboBox1" is saved a second time, under the key
                            ' path "cb1keypath".
                            If ctrl.Name = "CheckBoxComboBox1" Then
                                SaveRegistryItems(DirectCast(ctrl, CheckBoxComboBox), "cb1keypath")
                            End If

                        End If

                    End If

                Next

                .AutoplayDisabled = HideDriveCheckBox.Checked
                .HideNetworkDrives = DisableUsbCheckBox.Checked
                .HideCdDrives = ProtectCheckBox.Checked
            End If

        End With

        ' The confirmation is shown even when the advanced block was skipped.
        MessageBox.Show(StringTable.GetString("cb4"), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Resets only after the user answers Yes. It clears HideDrivePanel, restores the summary
    ''' controls to their defaults, and then saves at once through SaveSettings.
    ''' </summary>
    Private Sub ConfirmAndResetSettings(sender As Object, e As EventArgs) Handles ActionButtonThree.Click
        Dim dr As DialogResult = MessageBox.Show(StringTable.GetString("delw1msg"), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If dr = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' The reset must happen before SaveSettings, because SaveSettings reads the current state
        ' of the controls.
        W8MPCL.SetCheckbox.UncheckAllCheckbox(HideDrivePanel, False)

        ResetAllOptions()

        SaveSettings(Nothing, Nothing)

    End Sub


    Private Sub ToggleDetailsEnabled(sender As Object, e As EventArgs) Handles AutoMountCheckBox.CheckedChanged
        ' The advanced options can be edited only while the main restriction box is unchecked;
        ' checking it greys them out, and SaveSettings then skips them.
        AdvancedGroupBox.Enabled = Not AutoMountCheckBox.Checked
    End Sub

    ''' <summary>
    ''' Enables and clears every combo in SummaryGroupBox and checks every plain CheckBox there.
    ''' Controls of any other type are left unchanged.
    ''' </summary>
    Private Sub ResetAllOptions()

        For Each ctrl As Control In SummaryGroupBox.Controls

            If TypeOf ctrl Is CheckBoxComboBox Then
                ctrl.Enabled = True
                DirectCast(ctrl, CheckBoxComboBox).ClearSelection()

            ElseIf TypeOf ctrl Is CheckBox Then
                DirectCast(ctrl, CheckBox).Checked = True
            End If

        Next


    End Sub



    ''' <summary>
    ''' Enables the combo paired with the sender's name and makes its Enabled match the sender's
    ''' Checked state. A sender whose name matches none of the cases changes nothing.
    ''' </summary>
    Private Sub UpdateDependentControls(sender As Object, e As EventArgs) Handles EncryptCheckBox.CheckedChanged, HidePartitionCheckBox.CheckedChanged, ReadOnlyCheckBox.CheckedChanged


        Dim cbname As String = DirectCast(sender, CheckBox).Name.ToString

        Select Case cbname
            Case "cbAskB4Quarantine"
                AccessModeComboBox.Enabled = DirectCast(sender, CheckBox).Checked

            Case "chkBackupSystemReg"
                FileSystemComboBox.Enabled = DirectCast(sender, CheckBox).Checked

            Case "chk_enaTaskmgr"
                CategoryComboBox.Enabled = DirectCast(sender, CheckBox).Checked

        End Select


    End Sub


    Private Sub ShowRestrictExeList()
        _driveSecurityState.LoadRestrictExeList(RestrictExeListView)
    End Sub


    Private Sub AddRestrictExe_Click(sender As Object, e As EventArgs) Handles ActionButtonFour.Click
        _driveSecurityState.AddRestrictExe(RestrictExeListView, ImageOpenDialog)
    End Sub

    Private Sub RemoveRestrictExe_Click(sender As Object, e As EventArgs) Handles ActionButtonFive.Click

        ' The delete may change or remove the selection, so the selection handler is called
        ' directly to refresh the Remove button.
        W8MPCL.ListViewMoveToNext.DeleteMoveToNext(RestrictExeListView)
        RestrictExeListView_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A non-empty list turns the restriction on and stores the list; an empty list clears the
    ''' stored list instead of saving an empty one.
    ''' </summary>
    Private Sub SaveRestrictExe_Click(sender As Object, e As EventArgs) Handles ActionButtonSix.Click

        If Me.RestrictExeListView.Items.Count <> 0 Then
            _driveSecurityState.RestrictExeEnabled = True

            _driveSecurityState.SaveRestrictExeList(RestrictExeListView)
        Else
            _driveSecurityState.ClearRestrictExeList()
        End If



        MessageBox.Show(StringTable.GetString("saveactpathmsg"), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub RestrictExeListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RestrictExeListView.SelectedIndexChanged
        ' Remove is enabled only while at least one row is selected.
        If RestrictExeListView.SelectedItems.Count <> 0 Then
            ActionButtonFive.Enabled = True
        Else
            ActionButtonFive.Enabled = False
        End If
    End Sub

    Private Sub ShowRunExeList()
        _driveSecurityState.LoadRunExeList(RunExeListView)
    End Sub

    Private Sub AddRunExe_Click(sender As Object, e As EventArgs) Handles ActionButtonNine.Click
        ' The dialog is shared with AddRestrictExe, so its folder and filter are set again
        ' on every use.
        Me.ImageOpenDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        ImageOpenDialog.Filter = "Application(*.exe)|*.exe"

        ' A file is added only when the user confirms the dialog with OK; Cancel leaves the list
        ' unchanged.
        If ImageOpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            _driveSecurityState.AddRunExe(RunExeListView, ImageOpenDialog.FileName)
        End If
    End Sub

    Private Sub RemoveRunExe_Click(sender As Object, e As EventArgs) Handles ActionButtonEight.Click
        W8MPCL.ListViewMoveToNext.DeleteMoveToNext(RunExeListView)
        RunExeListView_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Saves the run list, or clears it when empty, then calls AppSettings.UpdateArhive; unlike the
    ''' restrict list, no message is shown.
    ''' </summary>
    Private Sub SaveRunExe_Click(sender As Object, e As EventArgs) Handles ActionButtonSeven.Click
        If RunExeListView.Items.Count <> 0 Then

            _driveSecurityState.SaveRunExeList(RunExeListView)

        Else

            _driveSecurityState.ClearRunExeList()

        End If
        AppSettings.UpdateArhive()

    End Sub

    Private Sub RunExeListView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RunExeListView.SelectedIndexChanged
        If RunExeListView.SelectedItems.Count <> 0 Then
            ActionButtonEight.Enabled = True
        Else
            ActionButtonEight.Enabled = False
        End If
    End Sub


    '**************************************************** HIDE DRIVES

    Private Sub RefreshDriveStatuses()
        ' LoadDrives appends rows, so the caller must clear the list first or drives appear twice.
        LoadDrives()

        For Each it As ListViewItem In ImmunityDriveListView.Items
            ' it.Text(0) is the first character of the drive name, so "E:\" gives "E" and the
            ' check is on "E:\AdminCompanion". Drives that already have the folder turn dark
            ' green.
            If DirectoryExists(it.Text(0)) Then
                it.SubItems(4).Text = ""
                it.ForeColor = Color.DarkGreen
            Else
                it.SubItems(4).Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Any exception from the check counts as the folder being absent.
    ''' </summary>
    Private Function DirectoryExists(ByVal d As String) As Boolean

        Try
            Return System.IO.Directory.Exists(d & ":\AdminCompanion")

        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Adds one row per ready fixed or removable drive. Columns are name, label, translated type,
    ''' file system, and an empty status column. BeginUpdate and EndUpdate hold back repaints while
    ''' rows are added.
    ''' </summary>
    Private Sub LoadDrives()

        ImmunityDriveListView.BeginUpdate()


        Dim lvmedia As ListViewItem
        ' A bound of 4 gives five slots, indices 0 to 4, one for each list view column.
        Dim infoItems(4) As String

        Dim arDrives As System.IO.DriveInfo() =
       System.IO.DriveInfo.GetDrives()

        For Each drvAll As IO.DriveInfo In arDrives
            If drvAll.IsReady = True Then
                If drvAll.DriveType = IO.DriveType.Fixed OrElse drvAll.DriveType = IO.DriveType.Removable Then
                    ' A fresh array for each drive, so a property that throws leaves its column
                    ' empty instead of showing the previous drive's value.
                    ReDim infoItems(4)
                    Try
                        infoItems(0) = drvAll.Name
                    Catch
                    End Try
                    Try
                        infoItems(1) = drvAll.VolumeLabel
                    Catch ex As Exception
                    End Try
                    Try
                        infoItems(2) = TranslateDriveType(drvAll.DriveType.ToString)
                    Catch ex As Exception
                    End Try


                    Try
                        infoItems(3) = drvAll.DriveFormat
                    Catch ex As Exception
                    End Try
                    infoItems(4) = ""

                    lvmedia = New ListViewItem(infoItems)

                    Dim ico As Icon


                    ' Every drive with an icon adds a new image, so its index is always the last
                    ' position in StatusImageList.
                    ico = W8MPCL.MyClsIcon.GetDefaultIconByDPI(infoItems(0), "")

                    If ico IsNot Nothing Then
                        StatusImageList.Images.Add(ico)
                        lvmedia.ImageIndex = StatusImageList.Images.Count - 1
                    End If

                    ImmunityDriveListView.Items.Add(lvmedia)
                    Application.DoEvents()
                End If
            End If
            Application.DoEvents()
        Next

        ImmunityDriveListView.EndUpdate()


    End Sub

    Private Function TranslateDriveType(ByVal v As String) As String
        ' DriveType.ToString gives names such as "Removable" or "Fixed". Only fixed and removable
        ' drives reach here from LoadDrives, so Fixed falls through to "drive3".
        If v.ToLower = "removable" Then
            Return StringTable.GetString("drive1")
        ElseIf v.ToLower = "cdrom" Then
            Return StringTable.GetString("drive2")
        Else
            Return StringTable.GetString("drive3")
        End If
    End Function

    ''' <summary>
    ''' Set while Protect or Remove runs. Both pump messages while they work, so a second click
    ''' would otherwise run a nested pass that clears the list the first pass still reads.
    ''' </summary>
    Private isDriveOperationRunning As Boolean

    ''' <summary>
    ''' Protects each checked drive, then clears and reloads the list so the status colours are
    ''' redrawn. The Finally clears the guard even if a drive throws.
    ''' </summary>
    Private Sub ProcessCheckedDrives(sender As Object, e As EventArgs) Handles ActionButtonTen.Click
        If isDriveOperationRunning Then Exit Sub
        isDriveOperationRunning = True
        Try
            Me.Cursor = Cursors.WaitCursor

            For Each it As ListViewItem In ImmunityDriveListView.CheckedItems
                Dim isNtfsFormated As Boolean

                ' Column 3 holds the DriveFormat text: "NTFS" gives True, while "FAT32" or an
                ' empty cell (format unreadable) gives False.
                If Trim(it.SubItems(3).Text.ToLower) = "ntfs" Then
                    isNtfsFormated = True
                Else
                    isNtfsFormated = False
                End If

                ' Passes only the drive letter, for example "E" from "E:\".
                ApplyDriveProtection(it.Text(0), isNtfsFormated)
            Next
            ImmunityDriveListView.Items.Clear()

            RefreshDriveStatuses()
            Me.Cursor = Cursors.Default
            MessageBox.Show(StringTable.GetString("faileddrivesgettinghidden"), ApplicationHost.ApplicationInfo.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            isDriveOperationRunning = False
        End Try
    End Sub

    ''' <summary>
    ''' A file, rather than a folder, named AdminCompanion at the drive root stops the folder from
    ''' being created. The user must allow deleting it, or the drive is skipped. For drives not
    ''' reported as NTFS, the user is asked whether to run cacls first. The folder is then created.
    ''' </summary>
    Private Sub ApplyDriveProtection(ByVal d As String, ByVal isNtfsFormated As Boolean)

        If FileExists(d) = True Then

            If MessageBox.Show(StringTable.GetString("deleteprotecteddrivefolder1") & _
                d & StringTable.GetString("deleteprotecteddrivefolder2"), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Delete is not wrapped in a Try, so an exception here leaves
                ' ProcessCheckedDrives; its Finally still clears the guard.
                System.IO.File.Delete(d & ":\AdminCompanion")
            Else
                MessageBox.Show(StringTable.GetString("failedtorefreshhiddendrive0"), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If
        Try
            If Not isNtfsFormated Then
                If MessageBox.Show(StringTable.GetString("changereadwrriteperm1") & d & StringTable.GetString("changereadwrriteperm2"), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    LaunchProgramWithPath(d)
                End If
            End If
        Catch ex As Exception
        End Try

        CreateHiddenFolder(d, isNtfsFormated)


    End Sub

    Private Function FileExists(ByVal d As String) As Boolean

        Try
            Return System.IO.File.Exists(d & ":\AdminCompanion")

        Catch ex As Exception
        End Try
        Return False
    End Function


    ''' <summary>
    ''' Runs cacls.exe on the drive root and keeps the UI responsive until it finishes. A non-zero
    ''' exit code or a start failure is shown as an error; the caller goes on to create the folder
    ''' either way.
    ''' </summary>
    Private Sub LaunchProgramWithPath(ByVal d As String)

        Try


            Using prc As New Process()
                prc.StartInfo.FileName = "cacls.exe"

                ' For "E", the arguments become "E:\ /E /P *S-1-1-0:n". S-1-1-0 is the well-known
                ' Everyone SID, /E edits the existing ACL instead of replacing it, and n sets no
                ' access.
                prc.StartInfo.Arguments = d & ":\ /E /P *S-1-1-0:n"

                prc.Start()


                ' Messages are pumped while waiting, which is why ProcessCheckedDrives needs its
                ' guard against a second click.
                While prc.HasExited = False
                    Application.DoEvents()
                End While

                If prc.ExitCode <> 0 Then
                    Throw New InvalidOperationException("cacls.exe exited with code " & prc.ExitCode.ToString() & " for drive " & d & ":\")
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Creates the folder and sets its attributes to Hidden only. If the caller's flag is set or
    ''' the drive is found to be NTFS, it calls ChangeFilePermission on the folder. Errors are
    ''' swallowed, so a drive that fails simply stays uncoloured after the refresh.
    ''' </summary>
    Private Sub CreateHiddenFolder(ByVal d As String, ByVal inhidedrives As Boolean)



        Try
            Dim protectedfolder As New System.IO.DirectoryInfo(d & ":\AdminCompanion")

            ' DirectoryInfo.Create does nothing if the folder already exists, so protecting a
            ' drive a second time reapplies the attribute and permission steps.
            protectedfolder.Create()
            Application.DoEvents()
            protectedfolder.Attributes = System.IO.FileAttributes.Hidden
            Application.DoEvents()

            If inhidedrives = True OrElse IsNtfsDrive(d) = True Then
                W8MPCL.FilePermission.ChangeFilePermission(d & ":\AdminCompanion", True)

            End If
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Compares the letter with the first character of each drive name, ignoring case, so "e"
    ''' matches "E:\". Returns True only for a ready fixed or removable drive formatted as NTFS.
    ''' Drives whose format cannot be read are skipped.
    ''' </summary>
    Private Function IsNtfsDrive(ByVal d As String) As Boolean
        Dim formatsame As Boolean = False


        Dim arDrives As System.IO.DriveInfo() =
        System.IO.DriveInfo.GetDrives()

        For Each drvAll As IO.DriveInfo In arDrives
            If drvAll.IsReady = True Then

                If drvAll.DriveType = IO.DriveType.Fixed OrElse drvAll.DriveType = IO.DriveType.Removable Then
                    Try

                        If d.ToLower = drvAll.Name(0).ToString.ToLower AndAlso
                        drvAll.DriveFormat.ToLower = "ntfs" Then
                            formatsame = True
                            Exit For
                        End If

                    Catch ex As Exception

                    End Try
                    Application.DoEvents()
                End If
            End If


        Next

        Return formatsame
    End Function
End Class
