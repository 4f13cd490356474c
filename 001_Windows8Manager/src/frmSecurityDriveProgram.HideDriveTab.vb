' Manages two lists on a drive-security tab. In the first list, menu items write or clear a marker
' string in columns 2 to 5 of the selected FileListView row; each edit recolors the row and
' re-syncs the enabled controls, and the Back button saves those selections and the app settings.
' The second list, DriveListView2, is filled through late-bound WMI calls and skips the disk that
' holds the drive read from an environment variable. Its two buttons write a script file and run a
' system-directory program with it, then show the program's last output line.
' ApplySettingsToControls copies flags from _driveSecurityState into the form's checkboxes and
' combo boxes.
Imports System.IO
Imports System.Runtime.CompilerServices
Imports App
Imports W8MPCL

Partial Public Class frmSecurityDriveProgram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The eight menu handlers set or clear the marker (string-table entry 338) in one cell of the
    ''' first selected row, then recolor it and re-sync the menus; with no row selected,
    ''' SelectedItems(0) throws.
    ''' </summary>
    Private Sub SetColumn5Value(sender As System.Object, e As System.EventArgs) Handles ProtectMenuItem.Click
        FileListView.SelectedItems(0).SubItems(5).Text = StringTable.GetString(338)
        RefreshRowColor()
        RefreshSecurityButtons(Nothing, Nothing)
    End Sub
    Private Sub SetColumn3Value(sender As System.Object, e As System.EventArgs) Handles LockSetItem.Click
        FileListView.SelectedItems(0).SubItems(3).Text = StringTable.GetString(338)
        RefreshRowColor()
        RefreshSecurityButtons(Nothing, Nothing)
    End Sub
    Private Sub ClearColumn5Value(sender As System.Object, e As System.EventArgs) Handles RefreshMenuItem.Click
        FileListView.SelectedItems(0).SubItems(5).Text = ""
        RefreshRowColor()
        RefreshSecurityButtons(Nothing, Nothing)
    End Sub
    Private Sub ClearColumn3Value(sender As System.Object, e As System.EventArgs) Handles ExitMenuItem.Click
        FileListView.SelectedItems(0).SubItems(3).Text = ""
        RefreshRowColor()
        RefreshSecurityButtons(Nothing, Nothing)
    End Sub
    Private Sub SetColumn4Value(sender As System.Object, e As System.EventArgs) Handles ActionItemOne.Click
        FileListView.SelectedItems(0).SubItems(4).Text = StringTable.GetString(338)
        RefreshRowColor()
        RefreshSecurityButtons(Nothing, Nothing)
    End Sub
    Private Sub SetColumn2Value(sender As System.Object, e As System.EventArgs) Handles ActionItemTwo.Click
        FileListView.SelectedItems(0).SubItems(2).Text = StringTable.GetString(338)
        RefreshRowColor()
        RefreshSecurityButtons(Nothing, Nothing)
    End Sub
    Private Sub ClearColumn4Value(sender As System.Object, e As System.EventArgs) Handles ActionItemThree.Click
        FileListView.SelectedItems(0).SubItems(4).Text = ""
        RefreshRowColor()
        RefreshSecurityButtons(Nothing, Nothing)
    End Sub
    Private Sub ClearColumn2Value(sender As System.Object, e As System.EventArgs) Handles ActionItemFour.Click
        FileListView.SelectedItems(0).SubItems(2).Text = ""
        RefreshRowColor()
        RefreshSecurityButtons(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Selections are passed to _driveSecurityState before AppSettings.Save, so the saved settings
    ''' include the current list state.
    ''' </summary>
    Private Sub SaveSecuritySettings(sender As System.Object, e As System.EventArgs) Handles BackButton.Click
        _driveSecurityState.SaveDriveSelections(FileListView)
        AppSettings.Save()
    End Sub

    ''' <summary>
    ''' For each of columns 2 to 5, exactly one item of its set/clear pair is enabled; e.g. if
    ''' column 4 holds the marker, ActionItemOne is disabled and ActionItemThree enabled.
    ''' </summary>
    Private Sub RefreshSecurityButtons(sender As System.Object, e As System.EventArgs) Handles FileListView.SelectedIndexChanged
        If FileListView.SelectedItems.Count > 0 Then
            CloseButton.Enabled = True
            ActionButtonOne.Enabled = True
            CopyButton.Enabled = True
            CancelButton.Enabled = True
            Dim LI As ListViewItem = FileListView.SelectedItems(0)
            If LI.SubItems(2).Text = StringTable.GetString(338) Then
                ActionItemTwo.Enabled = False
                ActionItemFour.Enabled = True
            Else
                ActionItemTwo.Enabled = True
                ActionItemFour.Enabled = False
            End If
            If LI.SubItems(4).Text = StringTable.GetString(338) Then
                ActionItemOne.Enabled = False
                ActionItemThree.Enabled = True
            Else
                ActionItemOne.Enabled = True
                ActionItemThree.Enabled = False
            End If
            If LI.SubItems(3).Text = StringTable.GetString(338) Then
                LockSetItem.Enabled = False
                ExitMenuItem.Enabled = True
            Else
                LockSetItem.Enabled = True
                ExitMenuItem.Enabled = False
            End If
            If LI.SubItems(5).Text = StringTable.GetString(338) Then
                ProtectMenuItem.Enabled = False
                RefreshMenuItem.Enabled = True
            Else
                ProtectMenuItem.Enabled = True
                RefreshMenuItem.Enabled = False
            End If

            LI = Nothing
        Else
            ' With no selection only the four buttons are disabled; the menu items keep whatever
            ' state they last had.
            CloseButton.Enabled = False
            ActionButtonOne.Enabled = False
            CopyButton.Enabled = False
            CancelButton.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A row turns red as soon as any of columns 2 to 5 is non-empty; the test is against "", so
    ''' any text, not just the marker, counts.
    ''' </summary>
    Private Sub RefreshRowColor()
        Dim LI As ListViewItem = FileListView.SelectedItems(0)
        If LI.SubItems(2).Text = "" AndAlso LI.SubItems(3).Text = "" AndAlso LI.SubItems(4).Text = "" AndAlso LI.SubItems(5).Text = "" Then
            LI.ForeColor = SystemColors.ControlText
        Else
            LI.ForeColor = Color.Red
        End If
        LI = Nothing
    End Sub

    Private Sub LoadDeviceList()
        Try
            ' The WMI service object is kept in _remoteObject because QueryDriveLetters issues its
            ' own queries through it.
            _remoteObject = GetObject("winmgmts:")
            ' Each object in the collection returned by this late-bound call becomes at most one
            ' row of DriveListView2.
            For Each WmiService In CallByName(_remoteObject, StringTable.GetString(62226), CallType.Get, StringTable.GetString(89327))
                ' This inner Try drops only the failing device's row; the outer one stops the scan
                ' and keeps the rows added so far.
                Try
                    ' The four row columns are an identifier property, the joined letters, a
                    ' description property and the formatted size.
                    Dim DriverLetters As String() = New String(3) {}
                    DriverLetters(0) = CallByName(WmiService, StringTable.GetString(89386), CallType.Get).ToString()

                    Dim Driver As ArrayList = QueryDriveLetters(CallByName(WmiService, StringTable.GetString(89397), CallType.Get).ToString())
                    ' Takes the first two characters of the expanded variable in upper case, e.g.
                    ' "c:\windows" gives "C:"; a disk whose letters include it is left out of the
                    ' list.
                    Dim AppliedDriverLetter As String = Environment.ExpandEnvironmentVariables(StringTable.GetString(89414)).ToUpper().Substring(0, 2)
                    If Driver.Contains(AppliedDriverLetter) Then Continue For
                    Dim DriverPool As String = ""
                    ' Joins the letters with a separator, e.g. {"D:", "E:"} gives "D:" followed by
                    ' the separator and "E:"; a disk with no letters gets an empty column.
                    For Each str As String In Driver
                        If DriverPool = "" Then DriverPool = str Else DriverPool = DriverPool & StringTable.GetString(89431) & str
                    Next
                    DriverLetters(1) = DriverPool
                    DriverLetters(2) = CallByName(WmiService, StringTable.GetString(89434), CallType.Get).ToString()
                    ' The size property is read and formatted twice, and the first two elements of
                    ' FormatBytes' result are concatenated into one cell.
                    DriverLetters(3) = FormatUnit.FormatBytes(CLng(CallByName(WmiService, StringTable.GetString(86570), CallType.Get)))(0) & FormatUnit.FormatBytes(CLng(CallByName(WmiService, StringTable.GetString(86570), CallType.Get)))(1)
                    Dim lstItem = New ListViewItem(DriverLetters)
                    ' The Tag later reaches RunDriveCommand as State; on the lock path it must
                    ' parse as an integer.
                    lstItem.Tag = CallByName(WmiService, StringTable.GetString(89453), CallType.Get).ToString()
                    DriveListView2.Items.Add(lstItem)
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        ' Runs even after a failed scan, so the buttons always match the current selection.
        RefreshDeviceButtons(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Embeds the argument, with one substring replaced, in a first query; for each result a second
    ''' query is built from its property, and each returned object's property is added in upper
    ''' case. No matches give an empty list.
    ''' </summary>
    Private Function QueryDriveLetters(ByVal DriveLetters As String) As ArrayList
        Dim StringReturned As New ArrayList
        Dim Drive As String = DriveLetters.Replace(StringTable.GetString(1058), StringTable.GetString(89464))
        For Each WmiService In CallByName(_remoteObject, StringTable.GetString(62226), CallType.Get, StringTable.GetString(89469) & Drive & StringTable.GetString(89554))
            For Each LogicalDisk In CallByName(_remoteObject, StringTable.GetString(62226), CallType.Get, StringTable.GetString(89659) & CallByName(WmiService, StringTable.GetString(89397), CallType.Get) & StringTable.GetString(475) & StringTable.GetString(89752))
                StringReturned.Add(CallByName(LogicalDisk, StringTable.GetString(89397), CallType.Get).ToString().ToUpper())
            Next
        Next
        Return StringReturned
    End Function

    ''' <summary>
    ''' True writes State as text to _logFilePath; False converts it to an integer and writes to
    ''' _secondaryLogFilePath. The written path becomes the program argument.
    ''' </summary>
    Private Sub RunDriveCommand(ByVal SecuredBoot As Boolean, ByVal State As String)
        Dim FW As New Process()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim Output As String
            FW.StartInfo.UseShellExecute = False
            FW.StartInfo.CreateNoWindow = True
            FW.StartInfo.RedirectStandardOutput = True
            FW.StartInfo.FileName = Environment.SystemDirectory & StringTable.GetString(89851)
            If SecuredBoot Then
                ' If the write fails, Exit Try skips the process without any message; the cursor
                ' is still reset below.
                If Not WriteKeyFile(State) Then Exit Try
                FW.StartInfo.Arguments = StringTable.GetString(89878) & _logFilePath & StringTable.GetString(475)
            Else
                ' CInt throws on a non-numeric Tag. The catch then shows the error message.
                If Not WriteCodeFile(CInt(State)) Then Exit Try
                FW.StartInfo.Arguments = StringTable.GetString(89878) & _secondaryLogFilePath & StringTable.GetString(475)
            End If
            FW.Start()
            Dim sOutput As StreamReader = FW.StandardOutput
            Output = ""
            ' Output is overwritten on every line, so only the last line is shown; it is read to
            ' the end before WaitForExit so a full output pipe cannot stall the child.
            While Not sOutput.EndOfStream
                Output = sOutput.ReadLine()
            End While
            FW.WaitForExit()
            MessageBox.Show(Output)
            sOutput.Close()
            FW.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            FW.Close()

        End Try
        ' The cursor is reset after the Try, so it runs on the success, failure and early-exit
        ' paths alike.
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Creating the writer overwrites any existing file; the first line is a prefix plus Disk and
    ''' the second a fixed line. Any exception gives False.
    ''' </summary>
    Private Function WriteKeyFile(ByVal Disk As String) As Boolean
        Try
            Dim chkwrite As New StreamWriter(_logFilePath)
            chkwrite.WriteLine(StringTable.GetString(89887) & Disk)
            chkwrite.WriteLine(StringTable.GetString(89912))
            chkwrite.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Same layout as WriteKeyFile, but the integer is written back as text and a different second
    ''' line follows.
    ''' </summary>
    Private Function WriteCodeFile(ByVal Disk As Integer) As Boolean
        Try
            Dim chkwrite As New StreamWriter(_secondaryLogFilePath)
            chkwrite.WriteLine(StringTable.GetString(89887) & CStr(Disk))
            chkwrite.WriteLine(StringTable.GetString(89969))
            chkwrite.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    <MethodImpl(MethodImplOptions.NoInlining Or MethodImplOptions.NoOptimization)>
    Private Sub UnlockDrive(sender As System.Object, e As System.EventArgs) Handles ActionButtonTwelve.Click
        ' The extra notice depends only on column 2 containing a string-table substring; it is
        ' shown whether or not the command succeeded.
        RunDriveCommand(True, DriveListView2.SelectedItems(0).Tag.ToString())
        If DriveListView2.SelectedItems(0).SubItems(2).Text.Contains(StringTable.GetString(90030)) Then
            MessageBox.Show(StringTable.GetString(90049), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK)
        End If
    End Sub
    <MethodImpl(MethodImplOptions.NoInlining Or MethodImplOptions.NoOptimization)>
    Private Sub LockDrive(sender As System.Object, e As System.EventArgs) Handles ActionButtonThirteen.Click
        RunDriveCommand(False, DriveListView2.SelectedItems(0).Tag.ToString())
        If DriveListView2.SelectedItems(0).SubItems(2).Text.Contains(StringTable.GetString(90030)) Then
            MessageBox.Show(StringTable.GetString(90049), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK)
        End If
    End Sub
    ''' <summary>
    ''' Both drive buttons are enabled exactly when a row is selected, which keeps SelectedItems(0)
    ''' valid in their handlers.
    ''' </summary>
    Private Sub RefreshDeviceButtons(sender As System.Object, e As System.EventArgs) Handles DriveListView2.SelectedIndexChanged
        If DriveListView2.SelectedItems.Count > 0 Then
            ActionButtonTwelve.Enabled = True
            ActionButtonThirteen.Enabled = True
        Else
            ActionButtonTwelve.Enabled = False
            ActionButtonThirteen.Enabled = False
        End If
    End Sub

    Private Sub ApplySettingsToControls()
        With _driveSecurityState
            ' The checkbox-to-property pairings follow these assignments as written, not the
            ' control names.
            AutoMountCheckBox.Checked = .RestrictRemovableDrives

            PopulateRegistryItems(AccessModeComboBox, StringTable.GetString(90183))
            PopulateRegistryItems(FileSystemComboBox, "")
            PopulateRegistryItems(CategoryComboBox, StringTable.GetString(90260))

            HideDriveCheckBox.Checked = .AutoplayDisabled
            DisableUsbCheckBox.Checked = .HideNetworkDrives
            ProtectCheckBox.Checked = .HideCdDrives
        End With
    End Sub

End Class
