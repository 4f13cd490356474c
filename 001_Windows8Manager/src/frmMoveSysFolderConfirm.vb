Imports System.IO
Imports System.Threading

Public Class frmMoveSysFolderConfirm
    ''' <summary>
    ''' Shared reference to the list form that opened this dialog. It must be assigned before this
    ''' form loads, because Load and both action buttons read the selected row of its
    ''' KnownFolderList.
    ''' </summary>
    Public Shared ObjfrmFileFolderSec As frmSecurityFile
    ''' <summary>
    ''' Performs the actual folder transfer and refills the known-folder list afterwards.
    ''' </summary>
    Dim ListViewHelper As New App.RegistrySettings.DrivePolicy
    Private Sub frmMoveSysFolderConfirm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Frm = ObjfrmFileFolderSec
        SpecialFolderPicture.Image = App.AppSettings.FolderSmall

        ' This needs at least one selected row. Sub-item 1 holds the current path, sub-item 2 the
        ' name passed to ChangeSystemFolderLoc, and sub-item 3 the default path, which may contain
        ' environment variables.
        FolderNameValue.Text = Frm.KnownFolderList.SelectedItems(0).Text
        OriginalPathValue.Text = Frm.KnownFolderList.SelectedItems(0).SubItems(1).Text
        ' Restore is disabled when the folder already sits at its default. The default is expanded
        ' first and both sides are compared case-insensitively. For example, a default of
        ' %USERPROFILE%\Documents that expands to the same text as the current path counts as a
        ' match.
        If Frm.KnownFolderList.SelectedItems(0).SubItems(1).Text.ToLower = Environment.ExpandEnvironmentVariables(Frm.KnownFolderList.SelectedItems(0).SubItems(3).Text).ToLower Then
            RestoreActionButton.Enabled = False
        End If
        ' This clears only the local variable. The shared field still points to the list form for
        ' the button handlers.
        Frm = Nothing
    End Sub
    Private Sub btnXCancel_Click(sender As Object, e As EventArgs) Handles CancelActionButton.Click
        Me.Close()
    End Sub
    Private Function Validate_Input() As Boolean
        ' Rejects empty text and bare drive roots such as "D:\" (3 characters). Every Exit
        ' Function here returns the default False.
        If TargetPathTextBox.Text.Length <= 3 Then
            MessageBox.Show("Verify target Location.", App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            TargetPathTextBox.Focus()
            Exit Function
        End If
        If Not OriginalPathValue.Text = "" Then
            ' Only the first character, normally the drive letter, is compared, so any target on
            ' the same drive as the source triggers the warning.
            Dim c As Char = TargetPathTextBox.Text.Chars(0)
            If c.ToString.ToLower = OriginalPathValue.Text.Chars(0).ToString.ToLower Then
                If MessageBox.Show("New location can cause many problems" + vbCrLf +
                                ". Are you sure you want to continue?", App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Exit Function
                Else
                    ' The exact same-path check sits inside the same-drive branch, since identical
                    ' paths always share a first character. It runs only after the user answers
                    ' Yes.
                    If TargetPathTextBox.Text.ToLower = OriginalPathValue.Text.ToLower Then
                        MessageBox.Show("Target location cannot be same as source", App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        TargetPathTextBox.Focus()
                        Exit Function
                    End If
                End If
            End If
        End If
        Return True
    End Function
    Private Sub btnXOK_Click(sender As Object, e As EventArgs) Handles OkActionButton.Click
        If Validate_Input() = True Then
            ' Both buttons are disabled before the transfer so a second click cannot start another
            ' one while it runs.
            Me.Cursor = Cursors.WaitCursor
            OkActionButton.Enabled = False
            RestoreActionButton.Enabled = False
            Try
                Dim lvwItem As ListViewItem = ObjfrmFileFolderSec.KnownFolderList.SelectedItems.Item(0)
                Dim ItemName As String = lvwItem.SubItems(2).Text
                Dim IsFile As Boolean
                ' The checked radio button selects the TransferMode. When neither Move nor Copy is
                ' checked, mode Nothing is passed with the same paths.
                If MoveRadio.Checked Then
                    IsFile = ListViewHelper.ChangeSystemFolderLoc(App.RegistrySettings.DrivePolicy.TransferMode.Move, ItemName, OriginalPathValue.Text, TargetPathTextBox.Text, lvwItem.Tag)
                ElseIf CopyRadio.Checked Then
                    IsFile = ListViewHelper.ChangeSystemFolderLoc(App.RegistrySettings.DrivePolicy.TransferMode.Copy, ItemName, OriginalPathValue.Text, TargetPathTextBox.Text, lvwItem.Tag)
                Else
                    IsFile = ListViewHelper.ChangeSystemFolderLoc(App.RegistrySettings.DrivePolicy.TransferMode.[Nothing], ItemName, OriginalPathValue.Text, TargetPathTextBox.Text, lvwItem.Tag)
                End If
                ' Lets pending window messages run after the blocking transfer call, before the
                ' result messages appear.
                Application.DoEvents()
                If IsFile = True Then
                    ' A row with no Tag gets the restart-explorer message instead of the standard
                    ' result display.
                    If Not (lvwItem.Tag Is Nothing) Then
                        App.AppSettings.Show_Result()
                    Else
                        MessageBox.Show("Please restart the explorer to unlock folder and complete the restore.", App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' The list is cleared and reloaded so its path columns show the new location.
                    ObjfrmFileFolderSec.KnownFolderList.Items.Clear()
                    ListViewHelper.LoadKnownFolders(ObjfrmFileFolderSec.KnownFolderList, ObjfrmFileFolderSec.KnownFolderImages)
                Else
                    MessageBox.Show("Target location should be empty or the file not in use.", App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            ' The dialog closes after success, failure or an exception. Only a failed validation
            ' keeps it open.
            Me.Close()
        End If
    End Sub

    Private Sub btnXRestore_Click(sender As Object, e As EventArgs) Handles RestoreActionButton.Click
        If MessageBox.Show("Are you sure you want to restore " + FolderNameValue.Text + " back to default location?", App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        OkActionButton.Enabled = False
        RestoreActionButton.Enabled = False
        Try
            Dim lvwItem As ListViewItem = ObjfrmFileFolderSec.KnownFolderList.SelectedItems.Item(0)
            Dim ItemName As String = lvwItem.SubItems(2).Text
            Dim ItemLoc As String = lvwItem.SubItems(1).Text
            ' Restore moves the folder from its current path back to the expanded default path
            ' from sub-item 3.
            Dim lvwLoc As String = Environment.ExpandEnvironmentVariables(lvwItem.SubItems(3).Text)
            Try
                ' The default directory is created if it is missing, followed by a one-second
                ' pause before the transfer. Any error from creating it is swallowed, so the
                ' transfer is still attempted.
                If Not Directory.Exists(lvwLoc) Then
                    Directory.CreateDirectory(lvwLoc)
                    Thread.Sleep(1000)
                End If
            Catch ex As Exception

            End Try

            Dim IsFile As Boolean
            ' Restore uses the same Move/Copy/Nothing choice as the OK button, with the current
            ' path as source and the default as target.
            If MoveRadio.Checked = True Then
                IsFile = ListViewHelper.ChangeSystemFolderLoc(App.RegistrySettings.DrivePolicy.TransferMode.Move, ItemName, ItemLoc, lvwLoc, lvwItem.Tag)
            ElseIf CopyRadio.Checked = True Then
                IsFile = ListViewHelper.ChangeSystemFolderLoc(App.RegistrySettings.DrivePolicy.TransferMode.Copy, ItemName, ItemLoc, lvwLoc, lvwItem.Tag)
            Else
                IsFile = ListViewHelper.ChangeSystemFolderLoc(App.RegistrySettings.DrivePolicy.TransferMode.[Nothing], ItemName, ItemLoc, lvwLoc, lvwItem.Tag)
            End If
            Application.DoEvents()
            If IsFile = True Then
                If lvwItem.Tag <> "" Then
                    App.AppSettings.Show_Result()
                Else
                    MessageBox.Show("Please restart the explorer to unlock folder and complete the restore.", App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ObjfrmFileFolderSec.KnownFolderList.Items.Clear()
                ListViewHelper.LoadKnownFolders(ObjfrmFileFolderSec.KnownFolderList, ObjfrmFileFolderSec.KnownFolderImages)
            Else
                ' This is reached when ChangeSystemFolderLoc returns False. Exceptions go to the
                ' Catch below and show their own message.
                MessageBox.Show("Target location not empty or file is in use.", App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Close()
    End Sub
    Private Sub picSpecialFolder_Click(sender As Object, e As EventArgs) Handles SpecialFolderPicture.Click
        ' Clicking the folder picture opens the browser. Cancelling it leaves the target text
        ' unchanged.
        FolderBrowser.ShowNewFolderButton = True
        FolderBrowser.Description = App.ApplicationHost.ApplicationInfo.Info.Title
        If (FolderBrowser.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Dim fileName As String = FolderBrowser.SelectedPath
            TargetPathTextBox.Text = fileName
        End If
    End Sub

    Private Sub txtTargetPath_TextChanged(sender As Object, e As EventArgs) Handles TargetPathTextBox.TextChanged
        ' OK is enabled for any non-empty text. Validate_Input still rejects paths of three
        ' characters or fewer when clicked.
        If TargetPathTextBox.Text = "" Then
            OkActionButton.Enabled = False
        Else
            OkActionButton.Enabled = True
        End If
    End Sub
End Class
