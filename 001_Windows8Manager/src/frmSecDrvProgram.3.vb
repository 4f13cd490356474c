Imports System.IO
Imports Microsoft.Win32
Imports W8MPCL

Partial Public Class frmSecDrvProgram
    Inherits Form

    ''' <summary>
    ''' Writes each tagged item's checked state to HKLM under the key held in comboBox.Tag. The
    ''' item's Tag is the value name. When alternateKey is non-empty, the same value is also written
    ''' there.
    ''' </summary>
    Private Sub SaveCheckBoxComboItems(comboBox As PresentationControls.CheckBoxComboBox, Optional alternateKey As String = "")
        Try
            For Each chbx As PresentationControls.CheckBoxComboBoxItem In comboBox.CheckBoxItems
                ' A failed write for one item does not stop the rest.
                Try
                    ' Items without a Tag have no value name and are not saved.
                    If chbx.Tag IsNot Nothing Then
                        With caa227333d8f67ab2663686ce23006e0d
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

    Private Sub RestoreDefaults_Click(sender As System.Object, e As System.EventArgs) Handles c1c3f4105cdd184c6e29e4fafb94871b9.Click
        Dim answer As DialogResult = MessageBox.Show(A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48913), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answer = System.Windows.Forms.DialogResult.No Then Exit Sub

        ' All boxes are cleared first, then CheckAllOptions re-checks them. This makes every
        ' CheckedChanged handler fire with the final state.
        SetCheckbox.UncheckAllCheckbox(c9257036077884727dc771c6ed25fa9f9, False)

        CheckAllOptions()
        c173f1708a8eef4d70175bccf6348d4d1(Nothing, Nothing)
    End Sub

    Private Sub OptionToggle_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbbcaf38515949ea7074d5a0eb88f8a24.CheckedChanged
        ' The dependent control is usable only while this option is unchecked.
        c182c9cdccb51f6cad8b595b4c31746a0.Enabled = Not cbbcaf38515949ea7074d5a0eb88f8a24.Checked
    End Sub

    ''' <summary>
    ''' Combo boxes are re-enabled and their selection emptied; plain checkboxes are all checked.
    ''' </summary>
    Private Sub CheckAllOptions()
        For Each cnl As Control In c10529723dd24ba8b3a0c4d07db494959.Controls
            If TypeOf cnl Is PresentationControls.CheckBoxComboBox Then
                cnl.Enabled = True
                DirectCast(cnl, PresentationControls.CheckBoxComboBox).ClearSelection()
            ElseIf TypeOf cnl Is CheckBox Then
                DirectCast(cnl, CheckBox).Checked = True
            End If
        Next
    End Sub


    Private Sub OptionCheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cd65319835c0e4582ef22802b6daa333e.CheckedChanged, cb1565f29fc10f689f8cee5a3b19bf5e3.CheckedChanged, c434270a8a9b030b69b83331b5ca59a19.CheckedChanged
        ' The sender's name selects which dependent control follows this checkbox's state.
        Dim myCb As CheckBox = sender
        Select Case myCb.Name.ToString
            Case A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(54105)
                ca3da9b7ba73f8e79076fe55fa9186039.Enabled = myCb.Checked
            Case A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(54280)
                cf048888c202800bc6917d78f9a4a5957.Enabled = myCb.Checked
            Case A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(54496)
                c9ee3bfa8e3cc285390fb0bd0324f8989.Enabled = myCb.Checked

        End Select
    End Sub

    Private Sub LoadPrimaryProgramList()
        caa227333d8f67ab2663686ce23006e0d.c6e0b994225ef001831da1c4b0ecd4987(c2334adf412af3c09372c4d3d8447de23)
    End Sub

    Private Sub AddPrimaryProgram_Click(sender As System.Object, e As System.EventArgs) Handles c186421bec656ba29fb07aa11d2fd8f82.Click
        caa227333d8f67ab2663686ce23006e0d.c1f9af04af109bec20bbaddaa85d52d3c(c2334adf412af3c09372c4d3d8447de23, c6b362455359aed32c9c5cfda67c919e1)
    End Sub

    Private Sub RemovePrimaryProgram_Click(sender As System.Object, e As System.EventArgs) Handles c79a4af8e5892c6b9a65ba52498bad17b.Click
        ListViewMoveToNext.DeleteMoveToNext(c2334adf412af3c09372c4d3d8447de23)
        ' Deleting can move or clear the selection, so the Remove button state is recomputed.
        PrimaryPrograms_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub SavePrimaryPrograms_Click(sender As System.Object, e As System.EventArgs) Handles ce1843b751417425835ae6160e832e4db.Click
        ' An empty list is not saved as an empty set; the separate call handles that case.
        If c2334adf412af3c09372c4d3d8447de23.Items.Count <> 0 Then
            caa227333d8f67ab2663686ce23006e0d.cb66686af51fa590ee6a088e21f9faa62 = True
            caa227333d8f67ab2663686ce23006e0d.c12551fd8b189ff40b446d0108dbb2f97(c2334adf412af3c09372c4d3d8447de23)
        Else
            caa227333d8f67ab2663686ce23006e0d.c0ebd751f2e49b77ac378787f9dc8f4a8()
        End If

        MessageBox.Show(A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(60983), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub PrimaryPrograms_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles c2334adf412af3c09372c4d3d8447de23.SelectedIndexChanged
        If c2334adf412af3c09372c4d3d8447de23.SelectedItems.Count <> 0 Then
            c79a4af8e5892c6b9a65ba52498bad17b.Enabled = True
        Else
            c79a4af8e5892c6b9a65ba52498bad17b.Enabled = False
        End If
    End Sub

    Private Sub LoadSecondaryProgramList()
        caa227333d8f67ab2663686ce23006e0d.c4fda62504bbaa2955aaacbcd8eb3e1cb(caa90e003f6c6ff9eec04218065e65499)
    End Sub

    Private Sub AddSecondaryProgram_Click(sender As System.Object, e As System.EventArgs) Handles c46e7f1301f5a9bacdb385cc989d16230.Click
        ' The file dialog opens in Program Files each time.
        c6b362455359aed32c9c5cfda67c919e1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)

        c6b362455359aed32c9c5cfda67c919e1.Filter = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61042)

        If c6b362455359aed32c9c5cfda67c919e1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            caa227333d8f67ab2663686ce23006e0d.c4529993c4e90024fa1b50899f7b16045(caa90e003f6c6ff9eec04218065e65499, c6b362455359aed32c9c5cfda67c919e1.FileName)
        End If
    End Sub

    Private Sub SaveSecondaryPrograms_Click(sender As System.Object, e As System.EventArgs) Handles cc478af11fe8a07add7c2c7087bc732d0.Click
        If caa90e003f6c6ff9eec04218065e65499.Items.Count <> 0 Then
            caa227333d8f67ab2663686ce23006e0d.c12362568e47a4eb6949a29fda8d92a63(caa90e003f6c6ff9eec04218065e65499)
        Else
            caa227333d8f67ab2663686ce23006e0d.c9a9d0be7c3d4a4895244546b53ee65fb()
        End If

        A.c1e7ecd404ae8462f00e409948e18fbad.cf3e14bc3444b9f6a165327dd6392cbc1()
    End Sub

    Private Sub RemoveSecondaryProgram_Click(sender As System.Object, e As System.EventArgs) Handles c6babb3a307ecc008a9c41d74b98a8a26.Click
        ListViewMoveToNext.DeleteMoveToNext(caa90e003f6c6ff9eec04218065e65499)
        ' Deleting can move or clear the selection, so the Remove button state is recomputed.
        SecondaryPrograms_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub SecondaryPrograms_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles caa90e003f6c6ff9eec04218065e65499.SelectedIndexChanged
        If caa90e003f6c6ff9eec04218065e65499.SelectedItems.Count <> 0 Then
            c6babb3a307ecc008a9c41d74b98a8a26.Enabled = True
        Else
            c6babb3a307ecc008a9c41d74b98a8a26.Enabled = False
        End If
    End Sub

    Private Sub RefreshDriveList()
        ' This only adds rows and never clears the list, so every caller clears Items first to
        ' avoid duplicate drives.
        FillDriveList()

        For Each li As ListViewItem In c3b89720de37af93c1359b12808733d5f.Items

            ' Text(0) is the first character of the drive name, e.g. "C" from "C:\".
            ' IsDriveProtected appends the folder path to it.
            If IsDriveProtected(li.Text(0)) Then
                ' Index 4 is the status column that FillDriveList leaves empty.
                li.SubItems(4).Text = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61099)
                li.ForeColor = Color.DarkGreen
            Else
                li.SubItems(4).Text = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61114)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Protection is detected by the folder's existence. Any exception counts as not protected.
    ''' </summary>
    Private Function IsDriveProtected(driveLetter As String) As Boolean
        Try
            Return Directory.Exists(driveLetter & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133))

        Catch ex As Exception

        End Try

        Return False
    End Function

    Private Sub FillDriveList()
        c3b89720de37af93c1359b12808733d5f.BeginUpdate()
        ' An empty array of five columns is made for every drive: name, label, type, format and
        ' status.
        Dim arr(4) As String
        For Each drive As DriveInfo In DriveInfo.GetDrives()
            If drive.IsReady = True Then

                ' Only fixed and removable drives are listed; drives that are not ready are
                ' skipped.
                If drive.DriveType = DriveType.Fixed OrElse drive.DriveType = DriveType.Removable Then
                    ReDim arr(4)
                    ' Each property read has its own Try, so a drive that throws on one property
                    ' still gets a row.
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
                    c3b89720de37af93c1359b12808733d5f.Items.Add(objItem)
                    ' DoEvents keeps the form repainting while the drives are enumerated.
                    Application.DoEvents()
                End If
            End If
            Application.DoEvents()
        Next
        c3b89720de37af93c1359b12808733d5f.EndUpdate()
    End Sub

    ''' <summary>
    ''' Maps the lowercased drive type name to display text; any other type gets the last text.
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

    Private isDriveOperationRunning As Boolean

    Private Sub ProtectDrives_Click(sender As System.Object, e As System.EventArgs) Handles ce34cb362522061f102acd680b5955add.Click
        If isDriveOperationRunning Then Exit Sub
        isDriveOperationRunning = True
        Try
            Cursor = Cursors.WaitCursor
            Dim hasProtectableFormat As Boolean
            For Each li As ListViewItem In c3b89720de37af93c1359b12808733d5f.CheckedItems
                ' Column 3 holds DriveFormat, trimmed and lowercased before the compare.
                If Trim(li.SubItems(3).Text.ToLower) = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61255) Then
                    hasProtectableFormat = True
                Else
                    hasProtectableFormat = False
                End If
                ProtectDrive(li.Text(0), hasProtectableFormat)
            Next

            ' The list is cleared and refilled so the status column shows the result of the loop
            ' above.
            c3b89720de37af93c1359b12808733d5f.Items.Clear()
            RefreshDriveList()
            Cursor = Cursors.Default
            MessageBox.Show(A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61264), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            isDriveOperationRunning = False
        End Try
    End Sub

    ''' <summary>
    ''' Expects the drive letter alone (e.g. "C" from "C:\"). A file sitting at the protection path
    ''' blocks creating the folder, so the user must agree to delete it. Otherwise the drive is
    ''' skipped.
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

        ' Declining the command still falls through to CreateProtectionFolder, with the format
        ' flag unchanged.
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
    ''' Looks for a file, not a folder, at the protection path. Errors count as absent.
    ''' </summary>
    Private Function ProtectedFileExists(driveLetter As String) As Boolean
        Try
            Return IO.File.Exists(driveLetter & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133))
        Catch ex As Exception
        End Try

        Return False
    End Function

    Private Sub RunDriveCommand(driveLetter As String)
        Try
            Dim commandProcess As New Process
            commandProcess.StartInfo.FileName = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61869)
            commandProcess.StartInfo.Arguments = driveLetter & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61892)
            commandProcess.Start()

            Dim hasFinished As Boolean = False
            ' Pumps messages until the process exits, so the form stays responsive. Other handlers
            ' can run during the wait.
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
    Private Sub CreateProtectionFolder(driveLetter As String, hasProtectableFormat As Boolean)
        Try
            Dim protectionFolder As New DirectoryInfo(driveLetter & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133))
            protectionFolder.Create()
            Application.DoEvents()
            ' This assignment replaces every other attribute on the folder with Hidden alone.
            protectionFolder.Attributes = FileAttributes.Hidden
            Application.DoEvents()
            ' The second check re-reads the live drive format. A drive whose list entry was not
            ' protectable still gets locked if the format changed after RunDriveCommand.
            If hasProtectableFormat = True OrElse DriveHasProtectableFormat(driveLetter) Then
                ' Permissions are locked only after the folder exists and is hidden.
                FilePermission.ChangeFilePermission(driveLetter & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133), True)

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function DriveHasProtectableFormat(driveLetter As String) As Boolean
        For Each drive As DriveInfo In DriveInfo.GetDrives()
            If drive.IsReady = True Then
                If drive.DriveType = DriveType.Fixed OrElse drive.DriveType = DriveType.Removable Then
                    Try
                        ' Compares only the first character of the drive name, case-insensitively,
                        ' with the letter passed in.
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

    Private Sub UnprotectDrives_Click(sender As System.Object, e As System.EventArgs) Handles cef4ce0e137ab4b9470376ce3c30576de.Click
        If isDriveOperationRunning Then Exit Sub
        isDriveOperationRunning = True
        Try
            Cursor = Cursors.WaitCursor
            For Each elem As ListViewItem In c3b89720de37af93c1359b12808733d5f.CheckedItems
                If Directory.Exists(elem.Text(0) & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133)) Then

                    ' Permissions are unlocked only for the same format that ProtectDrive locks. This
                    ' must happen before the delete, or the delete can be refused.
                    If Trim(elem.SubItems(3).Text.ToLower) = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61255) Then FilePermission.ChangeFilePermission(elem.Text(0) & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133), False)
                    Try
                        ' The delete is not recursive, so it throws if the folder has content. That
                        ' error is swallowed and the drive stays protected.
                        Directory.Delete(elem.Text(0) & A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61133))
                    Catch ex As Exception : End Try
                End If
            Next

            c3b89720de37af93c1359b12808733d5f.Items.Clear()
            RefreshDriveList()
            Cursor = Cursors.Default
            MessageBox.Show(A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61917), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            isDriveOperationRunning = False
        End Try
    End Sub

    ''' <summary>
    ''' Protect and Unprotect are enabled only while at least one drive is checked.
    ''' </summary>
    Private Sub DriveList_ItemChecked(sender As System.Object, e As System.Windows.Forms.ItemCheckedEventArgs) Handles c3b89720de37af93c1359b12808733d5f.ItemChecked
        If c3b89720de37af93c1359b12808733d5f.CheckedItems.Count = 0 Then
            ce34cb362522061f102acd680b5955add.Enabled = False
            cef4ce0e137ab4b9470376ce3c30576de.Enabled = False
        Else
            ce34cb362522061f102acd680b5955add.Enabled = True
            cef4ce0e137ab4b9470376ce3c30576de.Enabled = True
        End If
    End Sub

    Private Sub SelectAllDrives_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles c5968bd6864ebd821cdfc4c6417188ea0.CheckedChanged
        For Each lvi As ListViewItem In c3b89720de37af93c1359b12808733d5f.Items
            ' Each change raises ItemChecked, which updates the button states.
            lvi.Checked = c5968bd6864ebd821cdfc4c6417188ea0.Checked
        Next
    End Sub

    Private Sub HelpLink_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles c3b825587e1d7174f1d8cd202d8ba1e18.LinkClicked
        Dim linkProcess As New Process
        linkProcess.StartInfo.FileName = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61960)
        linkProcess.StartInfo.Arguments = A.c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(61983)
        linkProcess.Start()
    End Sub


End Class
