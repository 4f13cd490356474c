''' <summary>
''' A dialog that collects a caption, an entry type and a partition, then has App.Services.BootStore
''' add a boot entry and refreshes the owning frmBCD through the shared BcdForm reference. On load
''' it fills the type list with two string-table entries and the partition list with drives that
''' contain a given folder. Later type changes rebuild the partition list with type-specific checks
''' and reset the caption. Save stays enabled only while both the caption and the partition text are
''' non-empty. BcdForm must be set before Save is clicked, since Save calls its refresh handler.
''' </summary>
Public Class frmBCDAdd
    Public Shared BcdForm As frmBCD
    ''' <summary>
    ''' Stays False until Load ends, so type-change events raised while the type list is first
    ''' filled do not rebuild the partition list.
    ''' </summary>
    Dim isLoad As Boolean

    Private Sub frmBCDAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim arrayListData As ArrayList
        Dim value As String
        Try
            CaptionTextBox.Text = App.StringTable.GetString(4912)
            ' Add data to Type
            arrayListData = New ArrayList
            arrayListData.Add(App.StringTable.GetString(4951))
            arrayListData.Add(App.StringTable.GetString(4998))
            W8MPCL.ComboBoxSetting.AddDataToComboBox(TypeComboBox, arrayListData)

            arrayListData.Clear()
            ' Add data to Partition
            For Each value In Environment.GetLogicalDrives()
                If System.IO.Directory.Exists(value & App.StringTable.GetString(5051)) Then
                    ' Each entry repeats the drive's first two characters around a string-table
                    ' separator, so "C:\" yields "C:" + separator + "C:".
                    arrayListData.Add(value.Substring(0, 2) & App.StringTable.GetString(5068) & value.Substring(0, 2))
                End If
            Next
            W8MPCL.ComboBoxSetting.AddDataToComboBox(PartitionComboBox, arrayListData)
        Catch ex As Exception
        End Try
        isLoad = True
    End Sub

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' If the selected type matches neither string-table value, nothing is added, but the list
        ' is still refreshed and the dialog still closes.
        If TypeComboBox.SelectedValue = App.StringTable.GetString(5075) Then
            App.Services.BootStore.AddWindowBoot(CaptionTextBox.Text, CStr(PartitionComboBox.SelectedValue))
        ElseIf TypeComboBox.SelectedValue = App.StringTable.GetString(5082) Then
            App.Services.BootStore.AddLegacy(CaptionTextBox.Text, CStr(PartitionComboBox.SelectedValue))
        End If

        BcdForm.btnXRefresh_Click(Nothing, Nothing)
        Close()
    End Sub

    Private Sub CancelActionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelActionButton.Click
        Close()
    End Sub

    Private Sub CaptionTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaptionTextBox.TextChanged
        If CaptionTextBox.Text <> "" AndAlso PartitionComboBox.Text <> "" Then
            SaveButton.Enabled = True
        Else
            SaveButton.Enabled = False
        End If
    End Sub

    Private Sub PartitionComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartitionComboBox.SelectedIndexChanged
        Try
            ' An empty result leaves the label unchanged, and lookup errors are ignored so that
            ' the Save state below is still updated.
            Dim value As String = App.Services.BootStore.GetBcdObjectPartition(PartitionComboBox.Text)
            If value <> "" Then
                VolumeLabel.Text = App.StringTable.GetString(4737) & value & App.StringTable.GetString(4010)
            End If
        Catch ex As Exception
        End Try

        ' Uses the same rule as the caption handler, so Save tracks whichever of the two fields
        ' changed last.
        If CaptionTextBox.Text <> "" AndAlso PartitionComboBox.Text <> "" Then
            SaveButton.Enabled = True
        Else
            SaveButton.Enabled = False
        End If
    End Sub

    Private Sub TypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeComboBox.SelectedIndexChanged
        If isLoad Then
            Dim PartitionList As New ArrayList
            If PartitionComboBox.Items.Count > 0 Then
                ' Clears the existing binding so the rebuilt list replaces the old entries.
                PartitionComboBox.DataSource = Nothing
            End If

            If TypeComboBox.SelectedValue = App.StringTable.GetString(5082) Then
                ' Switching type overwrites any caption the user typed with that type's default.
                CaptionTextBox.Text = App.StringTable.GetString(5089)

                For Each DriveLetter As String In Environment.GetLogicalDrives()
                    ' For this type a drive qualifies only if it has a given file and either of
                    ' two folders, while the other type needs only the first folder.
                    If System.IO.File.Exists(DriveLetter & App.StringTable.GetString(5130)) Then
                        If System.IO.Directory.Exists(DriveLetter & App.StringTable.GetString(5051)) OrElse System.IO.Directory.Exists(DriveLetter & App.StringTable.GetString(5143)) Then
                            PartitionList.Add(DriveLetter.Substring(0, 2) & App.StringTable.GetString(5068) & DriveLetter.Substring(0, 2))
                        End If
                    End If
                Next
                W8MPCL.ComboBoxSetting.AddDataToComboBox(PartitionComboBox, PartitionList)
            ElseIf TypeComboBox.SelectedValue = App.StringTable.GetString(5075) Then
                CaptionTextBox.Text = App.StringTable.GetString(4912)

                For Each DriveLetter As String In Environment.GetLogicalDrives()
                    If System.IO.Directory.Exists(DriveLetter & App.StringTable.GetString(5051)) Then
                        PartitionList.Add(DriveLetter.Substring(0, 2) & App.StringTable.GetString(5068) & DriveLetter.Substring(0, 2))
                    End If
                Next
                W8MPCL.ComboBoxSetting.AddDataToComboBox(PartitionComboBox, PartitionList)
            End If
        End If
    End Sub
End Class
