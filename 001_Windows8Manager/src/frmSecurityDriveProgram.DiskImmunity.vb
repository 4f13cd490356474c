' Handles the disk-immunity page of the drive security form: deleting a folder named from each
' checked list item, keeping the two action buttons in step with the check state, checking or
' unchecking every item at once, launching a help process, focusing the clicked combo box and
' closing the form. The delete handler shares the isDriveOperationRunning flag with other code on
' the form, so a click that arrives while it is set does nothing.
Imports System.IO
Imports W8MPCL
Imports SM = App.StringTable
Partial Public Class frmSecurityDriveProgram
    Inherits System.Windows.Forms.Form

    Private Sub DeleteCheckedFolders(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButtonEleven.Click
        ' Re-entry guard: the Finally block clears the flag even when an exception escapes.
        If isDriveOperationRunning Then Exit Sub
        isDriveOperationRunning = True
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim errorMessage As String = Nothing
            For Each item As ListViewItem In ImmunityDriveListView.CheckedItems
                ' The path is the first character of the item text plus a string-table suffix, so
                ' items whose folder is absent are skipped.
                If Directory.Exists(CStr(item.Text(0)) & SM.GetString(90819)) = True Then

                    ' Permissions are changed first only when subitem 3 matches the string-table
                    ' value.
                    If Trim(item.SubItems(3).Text.ToLower) = SM.GetString(90941) Then
                        FilePermission.ChangeFilePermission(CStr(item.Text(0)) & SM.GetString(90819), False)
                    End If

                    ' Directory.Delete without the recursive flag fails on a non-empty folder. The
                    ' error is recorded, the loop goes on, and it is reported in place of the
                    ' confirmation.
                    Try
                        Directory.Delete(CStr(item.Text(0)) & SM.GetString(90819))
                    Catch ex As Exception
                        ' Each failure overwrites the previous one, so only the last error message
                        ' is shown.
                        errorMessage = ex.Message
                    End Try
                End If
            Next
            ImmunityDriveListView.Items.Clear()
            RefreshDriveStatuses()
            Me.Cursor = Cursors.Default
            If errorMessage Is Nothing Then
                MessageBox.Show(SM.GetString(91603), App.ApplicationHost.ApplicationInfo.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(errorMessage, App.ApplicationHost.ApplicationInfo.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally
            isDriveOperationRunning = False
        End Try
    End Sub

    ''' <summary>
    ''' Both buttons are enabled exactly when at least one item is checked.
    ''' </summary>
    Private Sub UpdateButtonsState(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ImmunityDriveListView.ItemChecked
        If ImmunityDriveListView.CheckedItems.Count = 0 Then
            ActionButtonTen.Enabled = False
            ActionButtonEleven.Enabled = False
        Else
            ActionButtonTen.Enabled = True
            ActionButtonEleven.Enabled = True
        End If
    End Sub

    Private Sub ToggleAllItems(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemovableCheckBox.CheckedChanged
        For Each item As ListViewItem In ImmunityDriveListView.Items
            ' Each change raises ItemChecked, so the buttons follow.
            item.Checked = RemovableCheckBox.Checked
        Next
    End Sub

    Private Sub OpenHelpLink(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles HelpLinkLabel.LinkClicked
        ' Using disposes the Process object only and does not stop the started program.
        Using proc As New Process
            proc.StartInfo.FileName = SM.GetString(91646)
            proc.StartInfo.Arguments = SM.GetString(91669)
            proc.Start()
        End Using
    End Sub

    Private Sub FocusComboBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles CategoryComboBox.Click, FileSystemComboBox.Click, AccessModeComboBox.Click
        Try
            ' One handler serves all three boxes; sender is the one clicked.
            CType(sender, PresentationControls.CheckBoxComboBox).Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CloseForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
        Me.Close()
    End Sub
End Class
