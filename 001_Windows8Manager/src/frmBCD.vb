' The form loads boot entries from Services.BootStore into BootList. It lets the user reorder,
' rename, delete and flag entries, pick the default entry and set the timeout, and it writes
' everything back only when Save is pressed. Until then the edits live in the list items: column 3
' holds the entry id, column 4 the "GUIBoot" flag, column 2 and Tag the default marker, and column
' 1 begins with the partition's drive letters. After a restore or a save, the form reloads from
' the store through frmBCD_Load, which also clears DeleteID.
Imports App

Public Class frmBCD

    ''' <summary>
    ''' Hidden ids of entries the user deleted. They are only removed from the boot store when Save
    ''' runs, and forgotten whenever the list is loaded again from the store.
    ''' </summary>
    Dim DeleteID As New ArrayList
    ''' <summary>
    ''' Set from the result of the Backup button. While it is True, Save skips its backup prompt. It
    ''' is not reset by Refresh or by a successful Save.
    ''' </summary>
    Dim AllChecked As Boolean = False
    ''' <summary>
    ''' Id (column 3) of the last selected entry, set by ButtonStatus and passed to
    ''' StoreCurrentSystemIdenftier on save.
    ''' </summary>
    Dim SelectedPartition As String
    ''' <summary>
    ''' Re-entrancy guard for BootList.ItemCheck, because setting Checked inside that handler raises
    ''' ItemCheck again.
    ''' </summary>
    Dim IsDontCheck As Boolean

    ''' <summary>
    ''' Registers this form on frmBCDAdd.BcdForm before anything else. If bcdedit.exe is missing,
    ''' nothing is loaded and ButtonStatus never runs, so the buttons keep their designer states.
    ''' </summary>
    Private Sub frmBCD_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        frmBCDAdd.BcdForm = Me
        If Not IO.File.Exists(Services.BootStore.BcdEditPath) Then
            MessageBox.Show("bcdedit.exe not found in your system .", "Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        W8MPCL.DPI.SetListViewColumnWidth(BootList)
        LoadBootEntries()

    End Sub


    Private Sub LoadBootEntries()
        ' Reloading from the store discards deletions that were queued but not saved.
        DeleteID.Clear()
        ' LoadBootEntries does not clear BootList itself, so the callers that reload clear it
        ' first.
        Services.BootStore.GetBootEntryInfo(BootList)
        ' The range is widened past NumericUpDown's default of 100 so that any timeout the store
        ' holds can be shown.
        TimeoutInput.Maximum = Integer.MaxValue
        TimeoutInput.Value = Services.BootStore.BootTimeOut
        ButtonStatus(BootList)
    End Sub

    Sub btnXRefresh_Click(sender As Object, e As System.EventArgs) Handles RefreshButton.Click
        BootList.Items.Clear()
        LoadBootEntries()
    End Sub

    Private Sub btnXBackup_Click(sender As System.Object, e As System.EventArgs) Handles BackupButton.Click
        Me.Cursor = Cursors.WaitCursor
        ' A cancelled or failed backup sets AllChecked back to False, so an earlier successful
        ' backup no longer counts for Save.
        If SaveFileDlg() = True Then AllChecked = True Else AllChecked = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns True only when a file was chosen and Backup reported success. Cancel, failure or any
    ''' exception returns False, and exceptions are swallowed without a message.
    ''' </summary>
    Private Function SaveFileDlg() As Boolean
        Try
            SaveDialog.DefaultExt = ""
            ' Suggested name carries the current day in dd_MMM_yy form with a .bk extension.
            SaveDialog.FileName = "BCDBackup_" & Format(Now, "dd_MMM_yy") & ".bk"
            SaveDialog.OverwritePrompt = True
            If SaveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim f As String = SaveDialog.FileName
                If Services.BootStore.Backup(f) Then
                    Dim i As DialogResult = MessageBox.Show("Backup successful." & vbCrLf & "To open the location ?", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    If i = Windows.Forms.DialogResult.Yes Then
                        ' The /select switch with the quoted path opens the folder with the backup
                        ' file highlighted.
                        Process.Start("explorer.exe", " /select, """ & f & """")
                    End If
                    Return True
                Else
                    MessageBox.Show("An Error occured in the backup ", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If

            End If
        Catch ex As Exception
        End Try
        Return False
    End Function


    ''' <summary>
    ''' A False result from Restore is reported as an invalid store file. Exceptions are shown as
    ''' their message, and the cursor is reset after the Try in both cases.
    ''' </summary>
    Private Sub btnXRestore_Click(sender As System.Object, e As System.EventArgs) Handles RestoreButton.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            OpenDialog.AddExtension = False
            OpenDialog.DefaultExt = ""
            OpenDialog.FileName = ""
            If OpenDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim f As String = OpenDialog.FileName
                If Services.BootStore.Restore(f) Then
                    BootList.Items.Clear()
                    ' frmBCD_Load uses neither argument, so Nothing is passed to re-run the check
                    ' and reload.
                    frmBCD_Load(Nothing, Nothing)
                    MessageBox.Show("Restore successful", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Please select a valid bcdstore file", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnXUp_Click(sender As System.Object, e As System.EventArgs) Handles UpButton.Click
        DownUpItem(BootList, False, DownButton, UpButton)
        Application.DoEvents()
    End Sub

    Private Sub btnXDown_Click(sender As System.Object, e As System.EventArgs) Handles DownButton.Click
        DownUpItem(BootList, True, DownButton, UpButton)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Moves the selected item one place by cloning it, removing it with DeleteMoveToNext and
    ''' inserting the clone at the old index plus or minus one. Because later items shift up after
    ''' the removal, with A,B,C and B selected, Down gives A,C,B and Up gives B,A,C. Exceptions are
    ''' swallowed, and EndUpdate runs after the Try either way.
    ''' </summary>
    Public Sub DownUpItem(ListViewName As ListView, ButtonDown As Boolean, ButtonDownName As DevComponents.DotNetBar.ButtonX, ButtonUpName As DevComponents.DotNetBar.ButtonX)
        ListViewName.BeginUpdate()
        Try
            Dim Index As Integer = ListViewName.SelectedItems.Item(0).Index
            ' The clone is taken before removal because the original item leaves the list.
            Dim Item As ListViewItem = ListViewName.SelectedItems.Item(0).Clone
            Application.DoEvents()
            W8MPCL.ListViewMoveToNext.DeleteMoveToNext(ListViewName)

            If ButtonDown Then
                ListViewName.Items.Insert(Index + 1, Item)
                Application.DoEvents()
                ListViewName.Focus()
                ' Selecting the moved item raises SelectedIndexChanged, which recomputes the
                ' button states through ButtonStatus.
                ListViewName.Items(Index + 1).Selected = True

                ' When the old index was Count-2, the item now sits last, so Down is disabled.
                If Index = ListViewName.Items.Count - 2 Then
                    ButtonDownName.Enabled = False
                End If

            Else
                ListViewName.Items.Insert(Index - 1, Item)
                Application.DoEvents()
                ListViewName.Focus()
                ListViewName.Items(Index - 1).Selected = True
            End If
        Catch ex As Exception
        End Try
        ListViewName.EndUpdate()
    End Sub


    Private Sub btnXrename_Click(sender As System.Object, e As System.EventArgs) Handles RenameButton.Click
        Try
            ' The edited label becomes the item's Text, which Save passes to LoadBCDStore. With no
            ' selection the exception is ignored.
            BootList.SelectedItems(0).BeginEdit()
        Catch
        End Try
    End Sub

    Private Sub btnXAdd_Click(sender As System.Object, e As System.EventArgs) Handles AddButton.Click
        Dim Dlg As New Windows8Manager.frmBCDAdd : Dlg.ShowDialog()
    End Sub

    Private Sub btnXDelete_Click(sender As System.Object, e As System.EventArgs) Handles DeleteButton.Click
        Try
            If MessageBox.Show("Your are about to delete boot entry : " & BootList.SelectedItems(0).Text & " ?", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                ' Only the id is queued and the row removed. The store entry is deleted during
                ' Save, after the new boot sequence is written.
                DeleteID.Add(BootList.SelectedItems(0).SubItems(3).Text)
                W8MPCL.ListViewMoveToNext.DeleteMoveToNext(BootList)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' If no backup was made, answering Yes runs the backup dialog. If that backup is cancelled or
    ''' fails, a second prompt lets the user abort. Answering No to the first prompt saves without a
    ''' backup.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles SaveButton.Click
        If AllChecked = False Then
            If MessageBox.Show("You are about to save bcd configuration without backing them up ? " & vbCrLf & "Do you want to create a backup before saving config ?", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                If SaveFileDlg() = False Then
                    If MessageBox.Show("Are you sure you want to Save bcd configuration ?" & vbCrLf, ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim BCDId As String = ""
            For Each EachItem As ListViewItem In BootList.Items
                ' Ids are joined in the current list order, e.g. ids a, b, c give "a,b,c", and
                ' this string is passed to UpdateBootSequence.
                If BCDId = "" Then BCDId = EachItem.SubItems(3).Text Else BCDId = BCDId & "," & EachItem.SubItems(3).Text
                Services.BootStore.LoadBCDStore(EachItem.SubItems(3).Text, EachItem.Text)
                Application.DoEvents()
                ' A non-empty column 4 (the GUIBoot flag) makes ConvertToGUID run with True,
                ' otherwise with False.
                If EachItem.SubItems(4).Text = "" Then Services.BootStore.ConvertToGUID(EachItem.SubItems(3).Text, False) Else Services.BootStore.ConvertToGUID(EachItem.SubItems(3).Text, True)

            Next
            Services.BootStore.UpdateBootSequence(BCDId)

            ' Deleted ids were already removed from BootList, so they are absent from the sequence
            ' string written above.
            For Each EachID As String In DeleteID
                Services.BootStore.DeleteBCDItem(EachID)
            Next

            If PartitionCheck.Checked = True Then
                ' Uses the id of the last selected entry and the drive text currently in
                ' PartitionBox.
                Services.BootStore.StoreCurrentSystemIdenftier(SelectedPartition, PartitionBox.Text)
            End If
            ' TimeoutInput.Maximum is Integer.MaxValue, so the decimal value fits Int32.
            Services.BootStore.SetBootTimeOut(Convert.ToInt32(TimeoutInput.Value))


            For Each EachItem As ListViewItem In BootList.Items
                ' Matches the exact "Guiboot" tag set by the ItemCheck handler. Only the checked
                ' entry carries it.
                If EachItem.Tag.ToString = "Guiboot" Then
                    Services.BootStore.SetDefaultEntry((EachItem.SubItems(3).Text))
                End If
            Next
            ' Pauses before reloading so the list shows what the store now holds. The reload also
            ' clears DeleteID.
            System.Threading.Thread.Sleep(2000)
            BootList.Items.Clear()
            frmBCD_Load(Nothing, Nothing)
            Application.DoEvents()

            MessageBox.Show("Bcd configuration Saved successfully", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnXCancel1_Click(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enables or disables the buttons by selection and position. For example, with three items,
    ''' selecting index 2 disables Down, and selecting index 0 disables Up. A single entry can't be
    ''' moved or deleted. It also fills PartitionBox with the first two characters of column 1, e.g.
    ''' "C:" from a path starting "C:\".
    ''' </summary>
    Sub ButtonStatus(ListViewName As ListView)
        If ListViewName.SelectedItems.Count > 0 Then
            SelectedPartition = BootList.SelectedItems(0).SubItems(3).Text
            GuiBootCheck.Enabled = True
            PartitionCheck.Enabled = True
            PartitionBox.Text = BootList.SelectedItems(0).SubItems(1).Text.Substring(0, 2)

            Select Case ListViewName.Items.Count
                Case 1
                    UpButton.Enabled = False
                    DownButton.Enabled = False
                    DeleteButton.Enabled = False
                Case Else
                    If ListViewName.SelectedItems(0).Index = ListViewName.Items.Count - 1 Then
                        DownButton.Enabled = False : UpButton.Enabled = True
                    ElseIf ListViewName.SelectedItems(0).Index = 0 Then
                        UpButton.Enabled = False : DownButton.Enabled = True
                    Else : UpButton.Enabled = True : DownButton.Enabled = True
                    End If
                    DeleteButton.Enabled = True
            End Select
            RenameButton.Enabled = True
        Else
            DownButton.Enabled = False : UpButton.Enabled = False : RenameButton.Enabled = False : DeleteButton.Enabled = False
            PartitionCheck.Enabled = False : GuiBootCheck.Enabled = False
        End If


    End Sub

    Private Sub chkPartition_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles PartitionCheck.CheckedChanged
        ' The partition box is editable only while its checkbox is checked.
        PartitionBox.Enabled = PartitionCheck.Checked
    End Sub

    ''' <summary>
    ''' Writes the flag into column 4 of the selected item. SelectedIndexChanged sets this checkbox
    ''' from column 4, which re-enters here and writes the same value back.
    ''' </summary>
    Private Sub chbGUIBoot_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles GuiBootCheck.CheckedChanged
        If GuiBootCheck.Checked = True Then
            BootList.SelectedItems(0).SubItems(4).Text = "GUIBoot"
        Else
            BootList.SelectedItems(0).SubItems(4).Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Makes the checkboxes act like radio buttons. Checking an unchecked item unchecks every item,
    ''' marks all "ReBoot", then marks the clicked one "GuiBoot" in column 2 and Tag, and WinForms
    ''' applies its check afterwards. Clicking a checked item sets NewValue back to CurrentValue, so
    ''' it stays checked.
    ''' </summary>
    Private Sub livBoot_ItemCheck(sender As System.Object, e As System.Windows.Forms.ItemCheckEventArgs) Handles BootList.ItemCheck
        If IsDontCheck Then Exit Sub

        Try
            If e.CurrentValue = CheckState.Unchecked Then
                IsDontCheck = True
                For I As Integer = 0 To BootList.Items.Count - 1
                    BootList.Items(I).Checked = False
                    BootList.Items(I).SubItems(2).Text = "ReBoot"
                    BootList.Items(I).Tag = "ReBoot"

                Next
                BootList.Items(e.Index).SubItems(2).Text = "GuiBoot"
                BootList.Items(e.Index).Tag = "Guiboot"
            Else
                e.NewValue = e.CurrentValue
            End If
            IsDontCheck = False
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Syncs the GUIBoot checkbox from column 4 before ButtonStatus recomputes the controls.
    ''' </summary>
    Private Sub livBoot_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles BootList.SelectedIndexChanged
        If BootList.SelectedItems.Count > 0 Then
            If BootList.SelectedItems(0).SubItems(4).Text <> "" Then
                GuiBootCheck.Checked = True
            Else
                GuiBootCheck.Checked = False
            End If
        End If
        ButtonStatus(BootList)
    End Sub

    Private Sub cboPartition_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles PartitionBox.SelectedIndexChanged
        Try
            Dim LabelResult As String = Services.BootStore.GetVolumeLabel(PartitionBox.Text)
            ' An empty label leaves the previous label text on screen.
            If LabelResult <> "" Then VolumeLabel.Text = "( " & LabelResult & " )"
        Catch ex As Exception
        End Try
    End Sub


End Class
