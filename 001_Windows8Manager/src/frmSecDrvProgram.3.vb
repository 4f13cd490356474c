' Lets the user configure drive security and apply it to drives. Check-box combo states are
' written into _driveSecurityState under the local-machine registry root, and two program lists
' (RestrictExe and RunExe) are kept in step with their Remove buttons and saved or cleared as a
' whole. For protection, livImmunityDrive lists ready fixed and removable drives; each checked
' drive has any file blocking its protection path removed, may have an external command run on it,
' and gets a hidden folder at that path whose permissions may then be changed. Unprotection undoes
' the permission change and deletes the folder. Both drive operations share
' isDriveOperationRunning and end by clearing and rebuilding the list, so the status column shows
' the folders now on disk.
Imports System.IO
Imports Microsoft.Win32
Imports W8MPCL

Partial Public Class frmSecDrvProgram
    Inherits Form

    ''' <summary>
    ''' Writes each item's checked state as a registry value under HKEY_LOCAL_MACHINE. The key is
    ''' taken from comboBox.Tag and the value name from the item's Tag. Items with no Tag are
    ''' skipped. When alternateKey is not empty, the same value is also written under that key, so
    ''' one combo can feed two locations. A failure on one item is ignored, and the loop goes on to
    ''' the next.
    ''' </summary>
    Private Sub SaveCheckBoxComboItems(comboBox As PresentationControls.CheckBoxComboBox, Optional alternateKey As String = "")
        Try
            For Each chbx As PresentationControls.CheckBoxComboBoxItem In comboBox.CheckBoxItems
                Try
                    If chbx.Tag IsNot Nothing Then
                        With _driveSecurityState
                            .Item(Registry.LocalMachine, comboBox.Tag, chbx.Tag.ToString) = chbx.Checked

                            If alternateKey <> "" Then
                                .Item(Registry.LocalMachine, alternateKey, chbx.Tag.ToString) = chbx.Checked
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
    ''' Runs only after the user answers Yes to the confirmation. The order matters: everything in
    ''' panRemovable is unchecked first, then CheckAllOptions re-checks the option boxes.
    ''' SaveRemovableStorage_Click is then called with Nothing for sender and args, which persists
    ''' the restored state as if the save button had been pressed.
    ''' </summary>
    Private Sub RestoreDefaults_Click(sender As System.Object, e As System.EventArgs) Handles btnRestoreRemovableStorage.Click
        Dim answer As DialogResult = MessageBox.Show(A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48913), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answer = System.Windows.Forms.DialogResult.No Then Exit Sub

        SetCheckbox.UncheckAllCheckbox(panRemovable, False)

        CheckAllOptions()
        SaveRemovableStorage_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' When deny-all is checked, the finer options in grbDeny_All are disabled, so only the blanket
    ''' setting applies.
    ''' </summary>
    Private Sub OptionToggle_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbDeny_All.CheckedChanged
        grbDeny_All.Enabled = Not chbDeny_All.Checked
    End Sub

    ''' <summary>
    ''' Covers only the direct children of grpRestrictAccessRemovable. Every check-box combo is
    ''' enabled and has its selection cleared, and every plain check box is checked. Other control
    ''' types are left alone.
    ''' </summary>
    Private Sub CheckAllOptions()
        For Each cnl As Control In grpRestrictAccessRemovable.Controls
            If TypeOf cnl Is PresentationControls.CheckBoxComboBox Then
                cnl.Enabled = True
                DirectCast(cnl, PresentationControls.CheckBoxComboBox).ClearSelection()
            ElseIf TypeOf cnl Is CheckBox Then
                DirectCast(cnl, CheckBox).Checked = True
            End If
        Next
    End Sub


    ''' <summary>
    ''' A single handler serves three check boxes. It matches the sender's Name against three
    ''' strings and enables the paired combo only while its box is checked. A name that matches none
    ''' of the cases changes nothing.
    ''' </summary>
    Private Sub OptionCheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCDDVD.CheckedChanged, chkRemovable.CheckedChanged, chkWPD.CheckedChanged
        Dim myCb As CheckBox = sender
        Select Case myCb.Name.ToString
            Case A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(54105)
                cbcbCDDVD.Enabled = myCb.Checked
            Case A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(54280)
                cbcbRemovable.Enabled = myCb.Checked
            Case A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(54496)
                cbcbWPD.Enabled = myCb.Checked

        End Select
    End Sub

    Private Sub LoadPrimaryProgramList()
        _driveSecurityState.LoadRestrictExeList(livRestrictExe)
    End Sub

    Private Sub AddPrimaryProgram_Click(sender As System.Object, e As System.EventArgs) Handles btnAddRestrictEXE.Click
        _driveSecurityState.AddRestrictExe(livRestrictExe, OFDExe)
    End Sub

    ''' <summary>
    ''' After the row is deleted, the selection handler is called directly so the Remove button is
    ''' disabled if nothing is left selected.
    ''' </summary>
    Private Sub RemovePrimaryProgram_Click(sender As System.Object, e As System.EventArgs) Handles btnRemoveRestrictExe.Click
        ListViewMoveToNext.DeleteMoveToNext(livRestrictExe)
        PrimaryPrograms_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' An empty list clears the stored RestrictExe list entirely instead of saving zero entries.
    ''' Only a non-empty list turns RestrictExeEnabled on before saving. Either way, the same
    ''' confirmation message is shown.
    ''' </summary>
    Private Sub SavePrimaryPrograms_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveRestrictExe.Click
        If livRestrictExe.Items.Count <> 0 Then
            _driveSecurityState.RestrictExeEnabled = True
            _driveSecurityState.SaveRestrictExeList(livRestrictExe)
        Else
            _driveSecurityState.ClearRestrictExeList()
        End If

        MessageBox.Show(A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(60983), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Remove is only usable while at least one row is selected.
    ''' </summary>
    Private Sub PrimaryPrograms_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles livRestrictExe.SelectedIndexChanged
        If livRestrictExe.SelectedItems.Count <> 0 Then
            btnRemoveRestrictExe.Enabled = True
        Else
            btnRemoveRestrictExe.Enabled = False
        End If
    End Sub

    Private Sub LoadSecondaryProgramList()
        _driveSecurityState.LoadRunExeList(livRunExe)
    End Sub

    ''' <summary>
    ''' The file dialog opens in Program Files with a fixed filter. A program is added only when the
    ''' user confirms with OK; Cancel leaves the list unchanged.
    ''' </summary>
    Private Sub AddSecondaryProgram_Click(sender As System.Object, e As System.EventArgs) Handles btnAddRunExe.Click
        OFDExe.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)

        OFDExe.Filter = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61042)

        If OFDExe.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            _driveSecurityState.AddRunExe(livRunExe, OFDExe.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Works like the RestrictExe save: an empty list clears the stored list. It reports through
    ''' A.AppSettings.NotifyApplied rather than a message box.
    ''' </summary>
    Private Sub SaveSecondaryPrograms_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveRunExe.Click
        If livRunExe.Items.Count <> 0 Then
            _driveSecurityState.SaveRunExeList(livRunExe)
        Else
            _driveSecurityState.ClearRunExeList()
        End If

        A.AppSettings.NotifyApplied()
    End Sub

    ''' <summary>
    ''' The direct call to the selection handler updates the Remove button once the deleted row is
    ''' gone.
    ''' </summary>
    Private Sub RemoveSecondaryProgram_Click(sender As System.Object, e As System.EventArgs) Handles btnRemoveRunExe.Click
        ListViewMoveToNext.DeleteMoveToNext(livRunExe)
        SecondaryPrograms_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub SecondaryPrograms_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles livRunExe.SelectedIndexChanged
        If livRunExe.SelectedItems.Count <> 0 Then
            btnRemoveRunExe.Enabled = True
        Else
            btnRemoveRunExe.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' FillDriveList appends rows, so callers clear livImmunityDrive first. li.Text(0) is the first
    ''' character of the drive name, for example "C" from "C:\". Column 4 gets one of two status
    ''' strings, and protected drives are drawn in dark green.
    ''' </summary>
    Private Sub RefreshDriveList()
        FillDriveList()

        For Each li As ListViewItem In livImmunityDrive.Items

            If IsDriveProtected(li.Text(0)) Then
                li.SubItems(4).Text = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61099)
                li.ForeColor = Color.DarkGreen
            Else
                li.SubItems(4).Text = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61114)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A drive counts as protected when a directory exists at the drive letter joined with the
    ''' 61133 suffix. Any error reading the path counts as not protected.
    ''' </summary>
    Private Function IsDriveProtected(driveLetter As String) As Boolean
        Try
            Return Directory.Exists(driveLetter & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133))

        Catch ex As Exception

        End Try

        Return False
    End Function

    ''' <summary>
    ''' BeginUpdate and EndUpdate suppress redrawing while rows are added. Drives that are not
    ''' ready, and drive types other than fixed and removable, are skipped.
    ''' </summary>
    Private Sub FillDriveList()
        livImmunityDrive.BeginUpdate()
        ' An empty array of five columns is made for every drive: name, label, type, format and
        ' status.
        Dim arr(4) As String
        For Each drive As DriveInfo In DriveInfo.GetDrives()
            If drive.IsReady = True Then

                If drive.DriveType = DriveType.Fixed OrElse drive.DriveType = DriveType.Removable Then
                    ' A fresh array per drive means that, when a property read below throws, the
                    ' cell stays Nothing instead of keeping the previous drive's value.
                    ReDim arr(4)
                    ' Each property is read in its own Try, so one failing read (for example the
                    ' volume label) still lets the other columns be filled.
                    Try
                        arr(0) = drive.Name
                    Catch : End Try
                    Try
                        arr(1) = drive.VolumeLabel
                    Catch ex As Exception : End Try
                    Try
                        arr(2) = rename(drive.DriveType.ToString)
                    Catch ex As Exception : End Try
                    Try
                        arr(3) = drive.DriveFormat
                    Catch ex As Exception : End Try

                    arr(4) = ""
                    Dim objItem As New ListViewItem(arr)
                    livImmunityDrive.Items.Add(objItem)
                    Application.DoEvents()
                End If
            End If
            Application.DoEvents()
        Next
        livImmunityDrive.EndUpdate()
    End Sub

    ''' <summary>
    ''' Compares the lowercased DriveType name with two strings and returns the matching display
    ''' text. Any other name gets the third string.
    ''' </summary>
    Private Function rename(driveTypeName As String) As String
        If driveTypeName.ToLower = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61160) Then
            Return A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61171)
        ElseIf driveTypeName.ToLower = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61192) Then
            Return A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61211)
        Else
            Return A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61240)
        End If
    End Function

    ''' <summary>
    ''' Set while a protect or unprotect pass runs. The pass calls Application.DoEvents, so a second
    ''' click could otherwise start another pass in the middle of the first. The Finally blocks
    ''' reset the flag even when a step throws.
    ''' </summary>
    Private isDriveOperationRunning As Boolean

    Private Sub ProtectDrives_Click(sender As System.Object, e As System.EventArgs) Handles btnStartImmunize.Click
        If isDriveOperationRunning Then Exit Sub
        isDriveOperationRunning = True
        Try
            Cursor = Cursors.WaitCursor
            Dim hasProtectableFormat As Boolean
            For Each li As ListViewItem In livImmunityDrive.CheckedItems
                ' The format column (column 3) is trimmed and lowercased, then compared with the
                ' 61255 string. That comparison decides, for each checked drive, whether the drive
                ' is treated as having the protectable format.
                If Trim(li.SubItems(3).Text.ToLower) = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61255) Then
                    hasProtectableFormat = True
                Else
                    hasProtectableFormat = False
                End If
                ProtectDrive(li.Text(0), hasProtectableFormat)
            Next

            livImmunityDrive.Items.Clear()
            RefreshDriveList()
            Cursor = Cursors.Default
            MessageBox.Show(A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61264), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            isDriveOperationRunning = False
        End Try
    End Sub

    ''' <summary>
    ''' A file (not a folder) at the protection path would prevent the folder from being created.
    ''' The user is therefore asked to delete it, and answering No skips this drive entirely. For
    ''' drives without the protectable format, the user may choose to run RunDriveCommand. The
    ''' folder is then created, whether or not the command ran.
    ''' </summary>
    Private Sub ProtectDrive(driveLetter As String, hasProtectableFormat As Boolean)
        If ProtectedFileExists(driveLetter) Then

            If MessageBox.Show(A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61466) & driveLetter & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61543), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                IO.File.Delete(driveLetter & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133))
            Else
                MessageBox.Show(A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61588), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        Try
            If hasProtectableFormat = False Then
                If MessageBox.Show(A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61665) & driveLetter & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61750), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    RunDriveCommand(driveLetter)
                End If
            End If

        Catch ex As Exception

        End Try


        CreateProtectionFolder(driveLetter, hasProtectableFormat)
    End Sub

    ''' <summary>
    ''' Uses File.Exists on the same path that IsDriveProtected checks with Directory.Exists. That
    ''' is how a plain file occupying the folder's name is detected.
    ''' </summary>
    Private Function ProtectedFileExists(driveLetter As String) As Boolean
        Try
            Return IO.File.Exists(driveLetter & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133))
        Catch ex As Exception
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Starts the external command with the drive letter joined with the 61892 argument suffix. It
    ''' then loops until the process exits, calling DoEvents on each pass so the form keeps
    ''' responding. Any error, including a failed start, is ignored and control returns to
    ''' ProtectDrive.
    ''' </summary>
    Private Sub RunDriveCommand(driveLetter As String)
        Try
            Dim commandProcess As New Process
            commandProcess.StartInfo.FileName = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61869)
            commandProcess.StartInfo.Arguments = driveLetter & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61892)
            commandProcess.Start()

            Dim hasFinished As Boolean = False
            Do Until hasFinished = True
                If commandProcess.HasExited = True Then
                    hasFinished = True
                    Exit Do
                Else
                    Application.DoEvents()
                End If
            Loop
        Catch ex As Exception : End Try
    End Sub
    ''' <summary>
    ''' Creates the folder and marks it Hidden. The permission change runs when the caller's flag is
    ''' set, or when DriveHasProtectableFormat reads the drive's live format and finds a match. That
    ''' live read can differ from the list column once RunDriveCommand has run. Any error stops the
    ''' remaining steps for this drive without any message.
    ''' </summary>
    Private Sub CreateProtectionFolder(driveLetter As String, hasProtectableFormat As Boolean)
        Try
            Dim protectionFolder As New DirectoryInfo(driveLetter & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133))
            protectionFolder.Create()
            Application.DoEvents()
            protectionFolder.Attributes = FileAttributes.Hidden
            Application.DoEvents()
            If hasProtectableFormat = True OrElse DriveHasProtectableFormat(driveLetter) Then
                FilePermission.ChangeFilePermission(driveLetter & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133), True)

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Walks the ready fixed and removable drives and compares the first character of each drive's
    ''' name, case-insensitively, with driveLetter. It returns True only when that drive's format,
    ''' lowercased, equals the 61255 string. Drives whose format cannot be read are skipped, and no
    ''' match gives False.
    ''' </summary>
    Private Function DriveHasProtectableFormat(driveLetter As String) As Boolean
        For Each drive As DriveInfo In DriveInfo.GetDrives()
            If drive.IsReady = True Then
                If drive.DriveType = DriveType.Fixed OrElse drive.DriveType = DriveType.Removable Then
                    Try
                        If driveLetter.ToLower = drive.Name(0).ToString.ToLower AndAlso drive.DriveFormat.ToLower = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61255) Then
                            Return True
                        End If

                    Catch ex As Exception
                    End Try
                    Application.DoEvents()
                End If
            End If

        Next

        Return False
    End Function

    ''' <summary>
    ''' Only checked drives that have the protection folder are touched. On drives whose format
    ''' column matches the 61255 string, the permission change is reversed with False before
    ''' deleting. Directory.Delete without the recursive flag fails on a non-empty folder, and that
    ''' failure is ignored, so the folder stays and the drive still shows as protected after the
    ''' refresh.
    ''' </summary>
    Private Sub UnprotectDrives_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteImmunition.Click
        If isDriveOperationRunning Then Exit Sub
        isDriveOperationRunning = True
        Try
            Cursor = Cursors.WaitCursor
            For Each elem As ListViewItem In livImmunityDrive.CheckedItems
                If Directory.Exists(elem.Text(0) & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133)) Then

                    If Trim(elem.SubItems(3).Text.ToLower) = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61255) Then FilePermission.ChangeFilePermission(elem.Text(0) & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133), False)
                    Try
                        Directory.Delete(elem.Text(0) & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133))
                    Catch ex As Exception : End Try
                End If
            Next

            livImmunityDrive.Items.Clear()
            RefreshDriveList()
            Cursor = Cursors.Default
            MessageBox.Show(A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61917), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            isDriveOperationRunning = False
        End Try
    End Sub

    ''' <summary>
    ''' Both drive buttons are enabled only while at least one drive is checked.
    ''' </summary>
    Private Sub DriveList_ItemChecked(sender As System.Object, e As System.Windows.Forms.ItemCheckedEventArgs) Handles livImmunityDrive.ItemChecked
        If livImmunityDrive.CheckedItems.Count = 0 Then
            btnStartImmunize.Enabled = False
            btnDeleteImmunition.Enabled = False
        Else
            btnStartImmunize.Enabled = True
            btnDeleteImmunition.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Setting each row's Checked raises ItemChecked, so the button state follows through
    ''' DriveList_ItemChecked.
    ''' </summary>
    Private Sub SelectAllDrives_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbImmunitySelectAll.CheckedChanged
        For Each lvi As ListViewItem In livImmunityDrive.Items
            lvi.Checked = chbImmunitySelectAll.Checked
        Next
    End Sub

    ''' <summary>
    ''' Starts a process using a file name and arguments both taken from strings. No exit wait and
    ''' no error handling are applied here.
    ''' </summary>
    Private Sub HelpLink_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSystemAutoPlay.LinkClicked
        Dim linkProcess As New Process
        linkProcess.StartInfo.FileName = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61960)
        linkProcess.StartInfo.Arguments = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61983)
        linkProcess.Start()
    End Sub


End Class
