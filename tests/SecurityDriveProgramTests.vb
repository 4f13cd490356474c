Imports Microsoft.Win32
Imports Windows8Manager

''' <summary>
''' Answers the modal dialogs that a click opens, from a timer that ticks inside their modal loop:
''' every MessageBox is recorded (its text) and answered with Answer; a file dialog picks
''' FileToChoose; any other modal form is handed once to OnForm.
''' </summary>
Friend NotInheritable Class ModalDialogAnswerer
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public FileToChoose As String
    Public OnForm As Action(Of Form)
    Private ReadOnly _handled As New HashSet(Of Form)
    Private ReadOnly _timer As New Timer With {.Interval = 100}
    Private _ticks As Integer

    Public Sub New()
        AddHandler _timer.Tick, AddressOf Tick
        _timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        _ticks += 1
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse f.IsDisposed OrElse _handled.Contains(f) Then Continue For
            ' A file dialog is answered again every second until it closes: Mono's dialog may
            ' ignore an Open pressed while it is still filling its list.
            If f.GetType().Name <> "DialogForm" Then
                _handled.Add(f)
            ElseIf _ticks Mod 10 <> 1 Then
                Continue For
            End If
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(MessageBoxText(f))
                f.DialogResult = Answer
            ElseIf f.GetType().Name = "DialogForm" Then
                ' Mono's file dialog: type the name and press Open.
                AllControls(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileToChoose
                Dim open = AllControls(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open")
                f.BeginInvoke(New MethodInvoker(AddressOf open.PerformClick))
            ElseIf OnForm IsNot Nothing Then
                ' Run after this tick, so that the timer can answer the dialogs the form opens next.
                Dim dialog = f
                f.BeginInvoke(New MethodInvoker(Sub() OnForm(dialog)))
            End If
        Next
    End Sub

    Private Shared Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub

End Class

''' <summary>The Drives and Programs screen (frmSecurityDriveProgram), opened as frmMain opens it.</summary>
Public Class SecurityDriveProgramTests
    Implements IDisposable

    ' The registry keys and values are hidden strings: the stand-in table gives their ids' digits.
    Private Shared ReadOnly PolicyKey As String = App.StringTable.GetString(107447)
    Private ReadOnly _folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "w8m-drive-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _oldDirectory As String = Environment.CurrentDirectory

    Public Sub New()
        IO.Directory.CreateDirectory(_folder)
        ' The drive-letter paths of the immunity and disk jobs ("Q:\AdminCompanion") are plain
        ' relative names on Linux: they land in this folder.
        Environment.CurrentDirectory = _folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = _oldDirectory
        ' Mono cannot delete a name holding a backslash (Q:\AdminCompanion) while MONO_IOMAP is set.
        Process.Start("rm", "-rf " & _folder).WaitForExit()
    End Sub

    ''' <summary>Makes an empty file under the very name given (Mono's MONO_IOMAP would turn a backslash in it into a folder step).</summary>
    Private Shared Sub MakeFile(name As String)
        Process.Start("touch", "'" & name & "'").WaitForExit()   ' Mono splits the arguments as a shell does
    End Sub

    Private Shared Function OpenScreen() As frmSecurityDriveProgram
        Dim form As New frmSecurityDriveProgram
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Brings a tab to the front, as a click on it does (buttons on hidden tabs do not click).</summary>
    Private Shared Sub ShowTab(form As frmSecurityDriveProgram, tab As DevComponents.DotNetBar.SuperTabItem)
        form.MainTabControl.SelectedTab = tab
        Application.DoEvents()
    End Sub

    Private Shared Sub DeleteValue(root As RegistryKey, keyPath As String, valueName As String)
        Using key As RegistryKey = root.OpenSubKey(keyPath, True)
            If key IsNot Nothing Then key.DeleteValue(valueName, False)
        End Using
    End Sub

    Private Shared Function ReadValue(root As RegistryKey, keyPath As String, valueName As String) As Object
        Using key As RegistryKey = root.OpenSubKey(keyPath)
            Return If(key Is Nothing, Nothing, key.GetValue(valueName))
        End Using
    End Function

    ''' <summary>Removes the values that the policy Save writes.</summary>
    Private Shared Sub DeletePolicyValues()
        Dim keyAndValue = {174465, 174584, 174684, 148033, 174767, 174933, 174954, 175045}
        For i = 0 To keyAndValue.Length - 1 Step 2
            DeleteValue(Registry.LocalMachine, App.StringTable.GetString(keyAndValue(i)), App.StringTable.GetString(keyAndValue(i + 1)))
        Next
        For Each key In {App.StringTable.GetString(90183), "", App.StringTable.GetString(90260), "cb1keypath"}
            For Each v In {"disablescripthost", "powershellexecutionpolicy", "changemountedrivepermission"}
                DeleteValue(Registry.LocalMachine, App.StringTable.GetString(174601) & key, v)
            Next
        Next
    End Sub

    <Fact>
    Public Sub MarkedDrivesSaveToTheHideAndNoViewMasks()
        Dim values = {App.StringTable.GetString(174412), App.StringTable.GetString(174429)}
        Dim form = OpenScreen()
        Try
            ' The rows' drive letters are hidden strings; the test gives three rows its own letters.
            Dim rows = form.FileListView.Items.Cast(Of ListViewItem).Take(3).ToArray()
            rows(0).Text = "P:\" : rows(1).Text = "Q:\" : rows(2).Text = "R:\"
            rows(0).Selected = True
            Assert.True(form.ActionItemTwo.Enabled)
            form.ActionItemTwo.PerformClick()           ' P: hidden for the current user
            Assert.Equal(Color.Red, rows(0).ForeColor)
            Assert.False(form.ActionItemTwo.Enabled)
            rows(1).Selected = True
            form.LockSetItem.PerformClick()             ' Q: no view for the current user
            rows(2).Selected = True
            form.ActionItemOne.PerformClick()           ' R: hidden for all users
            form.ProtectMenuItem.PerformClick()         ' R: no view for all users
            form.BackButton.PerformClick()

            Assert.Equal(1 << 15, ReadValue(Registry.CurrentUser, PolicyKey, values(0)))
            Assert.Equal(1 << 16, ReadValue(Registry.CurrentUser, PolicyKey, values(1)))
            Assert.Equal(1 << 17, ReadValue(Registry.LocalMachine, PolicyKey, values(0)))
            Assert.Equal(1 << 17, ReadValue(Registry.LocalMachine, PolicyKey, values(1)))

            ' Clearing the only mark of a mask deletes that value.
            rows(1).Selected = True
            form.ExitMenuItem.PerformClick()
            form.BackButton.PerformClick()
            Assert.Null(ReadValue(Registry.CurrentUser, PolicyKey, values(1)))
        Finally
            form.Dispose()
            For Each v In values
                DeleteValue(Registry.CurrentUser, PolicyKey, v)
                DeleteValue(Registry.LocalMachine, PolicyKey, v)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub RemovablePolicyAndTheDependentOptionsSave()
        Dim restrictKey = App.StringTable.GetString(174465), restrictValue = App.StringTable.GetString(174584)
        Dim autoplayKey = App.StringTable.GetString(174684), autoplayValue = App.StringTable.GetString(148033)
        Dim comboKey = App.StringTable.GetString(174601) & App.StringTable.GetString(90183)
        Dim secondKey = App.StringTable.GetString(174601) & "cb1keypath"
        Dim form = OpenScreen()
        Using answerer As New ModalDialogAnswerer
            Try
                ShowTab(form, form.RemovableDriveTab)
                ' Restricting removable drives locks the detailed options, and Save keeps only the restriction.
                form.AutoMountCheckBox.Checked = True
                Assert.False(form.AdvancedGroupBox.Enabled)
                form.ActionButtonTwo.PerformClick()
                Assert.Equal(1, ReadValue(Registry.LocalMachine, restrictKey, restrictValue))
                Assert.Equal({"cb4"}, answerer.Messages)

                form.AutoMountCheckBox.Checked = False
                Assert.True(form.AdvancedGroupBox.Enabled)
                Assert.False(form.AccessModeComboBox.Enabled)
                form.EncryptCheckBox.Checked = True          ' its combo beside it opens
                Assert.True(form.AccessModeComboBox.Enabled)
                Assert.False(form.FileSystemComboBox.Enabled)
                form.AccessModeComboBox.CheckBoxItems("cb11").Checked = True
                form.HideDriveCheckBox.Checked = True
                form.ActionButtonTwo.PerformClick()

                Assert.Equal(0, ReadValue(Registry.LocalMachine, restrictKey, restrictValue))
                Assert.Equal(4, ReadValue(Registry.LocalMachine, autoplayKey, autoplayValue))
                Assert.Equal(1, ReadValue(Registry.LocalMachine, comboKey, "disablescripthost"))
                Assert.Equal(0, ReadValue(Registry.LocalMachine, comboKey, "powershellexecutionpolicy"))
                Assert.Equal(1, ReadValue(Registry.LocalMachine, secondKey, "disablescripthost"))
            Finally
                form.Dispose()
                DeletePolicyValues()
            End Try
        End Using

        ' The saved states show again on reopening.
        Using key = Registry.LocalMachine.CreateSubKey(comboKey)
            key.SetValue("powershellexecutionpolicy", 1)
        End Using
        form = OpenScreen()
        Try
            Assert.True(form.AccessModeComboBox.CheckBoxItems("cb12").Checked)
            Assert.False(form.AccessModeComboBox.CheckBoxItems("cb11").Checked)
        Finally
            form.Dispose()
            DeletePolicyValues()
        End Try
    End Sub

    <Fact>
    Public Sub ResetAsksThenRestoresTheDefaultsAndSaves()
        Dim restrictKey = App.StringTable.GetString(174465), restrictValue = App.StringTable.GetString(174584)
        Dim autoplayKey = App.StringTable.GetString(174684), autoplayValue = App.StringTable.GetString(148033)
        Dim form = OpenScreen()
        Using answerer As New ModalDialogAnswerer With {.Answer = DialogResult.No}
            Try
                ShowTab(form, form.RemovableDriveTab)
                form.AutoMountCheckBox.Checked = True
                form.ActionButtonThree.PerformClick()
                Assert.Equal({"delw1msg"}, answerer.Messages)
                Assert.True(form.AutoMountCheckBox.Checked)

                answerer.Answer = DialogResult.Yes
                form.ActionButtonThree.PerformClick()
                Assert.Equal({"delw1msg", "delw1msg", "cb4"}, answerer.Messages)
                Assert.False(form.AutoMountCheckBox.Checked)
                Assert.False(form.HideDriveCheckBox.Checked)
                Assert.True(form.EncryptCheckBox.Checked AndAlso form.HidePartitionCheckBox.Checked AndAlso form.ReadOnlyCheckBox.Checked)
                Assert.True(form.AccessModeComboBox.Enabled AndAlso form.FileSystemComboBox.Enabled AndAlso form.CategoryComboBox.Enabled)
                Assert.Equal(0, ReadValue(Registry.LocalMachine, restrictKey, restrictValue))
                Assert.Equal(3, ReadValue(Registry.LocalMachine, autoplayKey, autoplayValue))
            Finally
                form.Dispose()
                DeletePolicyValues()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub FirstProgramListShowsRemovesAndSaves()
        ' The list's add dialog takes its file filter from a hidden string, which the stand-in
        ' table cannot give as a filter, so the test writes the saved list itself.
        Dim listKey = App.StringTable.GetString(175107), flag = App.StringTable.GetString(175084)
        Dim programs = {IO.Path.Combine(_folder, "one.exe"), IO.Path.Combine(_folder, "two.exe")}
        Using key = Registry.CurrentUser.CreateSubKey(listKey)
            For Each p In programs
                key.SetValue(p, IO.Path.GetFileName(p))
            Next
        End Using
        Dim form = OpenScreen()
        Using answerer As New ModalDialogAnswerer
            Try
                ShowTab(form, form.DisableTab)
                Assert.Equal(programs, form.RestrictExeListView.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).OrderBy(Function(t) t))
                form.RestrictExeListView.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "one.exe").Selected = True
                form.ActionButtonFive.PerformClick()
                form.ActionButtonSix.PerformClick()
                Assert.Equal({"saveactpathmsg"}, answerer.Messages)
                Assert.Equal({programs(1)}, Registry.CurrentUser.OpenSubKey(listKey).GetValueNames())
                Assert.Equal(1, ReadValue(Registry.CurrentUser, PolicyKey, flag))
                form.Dispose()

                form = OpenScreen()
                ShowTab(form, form.DisableTab)
                Assert.Equal({"two.exe"}, form.RestrictExeListView.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                form.RestrictExeListView.Items(0).Selected = True
                form.ActionButtonFive.PerformClick()
                Assert.False(form.ActionButtonFive.Enabled)
                form.ActionButtonSix.PerformClick()           ' an empty list turns the restriction off
                Assert.Null(Registry.CurrentUser.OpenSubKey(listKey))
                Assert.Equal(0, ReadValue(Registry.CurrentUser, PolicyKey, flag))
            Finally
                form.Dispose()
                Registry.CurrentUser.DeleteSubKeyTree(listKey, False)
                DeleteValue(Registry.CurrentUser, PolicyKey, flag)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SecondProgramListAddsRemovesAppliesAndShowsAgain()
        Dim listKey = App.StringTable.GetString(175456), flag = App.StringTable.GetString(175433)
        Dim program = IO.Path.Combine(_folder, "allowed.exe")
        IO.File.WriteAllText(program, "")
        Dim form = OpenScreen()
        Using answerer As New ModalDialogAnswerer With {.FileToChoose = program}
            Try
                ShowTab(form, form.DisableTab)
                form.ActionButtonNine.PerformClick()
                Assert.Equal("allowed.exe", form.RunExeListView.Items(0).SubItems(1).Text)
                form.ActionButtonSeven.PerformClick()
                ' The program's own executable is kept allowed too, and the list is numbered from 2.
                Assert.Equal(IO.Path.GetFileName(Application.ExecutablePath), ReadValue(Registry.CurrentUser, listKey, App.StringTable.GetString(43624)))
                Assert.Equal("allowed.exe", ReadValue(Registry.CurrentUser, listKey, "2"))
                Assert.Equal(1, ReadValue(Registry.CurrentUser, PolicyKey, flag))
                form.Dispose()

                form = OpenScreen()
                ShowTab(form, form.DisableTab)
                Assert.Contains("allowed.exe", form.RunExeListView.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
                form.RunExeListView.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = "allowed.exe").Selected = True
                form.ActionButtonEight.PerformClick()
                While form.RunExeListView.Items.Count > 0
                    form.RunExeListView.Items(0).Selected = True
                    form.ActionButtonEight.PerformClick()
                End While
                form.ActionButtonSeven.PerformClick()         ' an empty list turns the flag off
                Assert.Null(ReadValue(Registry.CurrentUser, PolicyKey, flag))
                Assert.Empty(answerer.Messages)
            Finally
                form.Dispose()
                Registry.CurrentUser.DeleteSubKeyTree(listKey, False)
                DeleteValue(Registry.CurrentUser, PolicyKey, flag)
            End Try
        End Using
    End Sub

    ''' <summary>Adds drive Q:, a folder the test makes, to the immunity list and checks it.</summary>
    Private Shared Function AddTestDrive(form As frmSecurityDriveProgram, format As String) As ListViewItem
        IO.Directory.CreateDirectory("Q:")
        ShowTab(form, form.DiskImmunityTab)
        Dim row = form.ImmunityDriveListView.Items.Add(New ListViewItem({"Q:\", "", "", format, ""}))
        row.Checked = True
        Return row
    End Function

    <Fact>
    Public Sub ImmunityCreatesTheHiddenMarkerFolderOnTheCheckedDrive()
        Dim form = OpenScreen()
        Using answerer As New ModalDialogAnswerer
            Try
                AddTestDrive(form, "NTFS")
                Assert.True(form.ActionButtonTen.Enabled AndAlso form.ActionButtonEleven.Enabled)
                form.ActionButtonTen.PerformClick()
                Assert.True(IO.Directory.Exists("Q:\AdminCompanion"))
                Assert.Equal({"faileddrivesgettinghidden"}, answerer.Messages)
                ' The list is read again from the system's drives.
                Assert.DoesNotContain("Q:\", form.ImmunityDriveListView.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            Finally
                form.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ImmunitySkipsADriveWhoseMarkerNameIsTakenByAFileTheUserKeeps()
        Dim form = OpenScreen()
        IO.Directory.CreateDirectory("Q:")
        MakeFile("Q:\AdminCompanion")
        Using answerer As New ModalDialogAnswerer With {.Answer = DialogResult.No}
            Try
                AddTestDrive(form, "FAT32")
                form.ActionButtonTen.PerformClick()
                Assert.Equal({"deleteprotecteddrivefolder1Qdeleteprotecteddrivefolder2", "failedtorefreshhiddendrive0", "faileddrivesgettinghidden"}, answerer.Messages)
                Assert.True(IO.File.Exists("Q:\AdminCompanion"))
                Assert.False(IO.Directory.Exists("Q:\AdminCompanion"))
            Finally
                form.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RemovingImmunityDeletesTheMarkerFolder()
        ' The folder name is a hidden string here: the stand-in gives its id's digits.
        Dim marker = "Q" & App.StringTable.GetString(90819)
        IO.Directory.CreateDirectory(marker)
        Dim form = OpenScreen()
        Using answerer As New ModalDialogAnswerer
            Try
                AddTestDrive(form, "NTFS")
                form.ActionButtonEleven.PerformClick()
                Assert.False(IO.Directory.Exists(marker))
                Assert.Equal({App.StringTable.GetString(91603)}, answerer.Messages)
            Finally
                form.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub UnlockAndLockWriteTheDiskToolScriptAndStartTheTool()
        Dim form = OpenScreen()
        Try
            ' Without WMI the disk list stays empty and both buttons stay off.
            Assert.Equal(0, form.DriveListView2.Items.Count)
            Assert.False(form.ActionButtonTwelve.Enabled)
            ' A disk row as the WMI query fills it; its Tag is the disk number.
            form.DriveListView2.Items.Add(New ListViewItem({"disk", "Q:", "fixed", "1GB"}) With {.Tag = "2"}).Selected = True
            Assert.True(form.ActionButtonTwelve.Enabled AndAlso form.ActionButtonThirteen.Enabled)

            ' The tool itself (the system folder's disk tool) is not to be had here: its start fails
            ' inside the code's own Try, the error is shown, and the cursor is back.
            Using answerer As New ModalDialogAnswerer
                form.ActionButtonTwelve.PerformClick()
                Assert.Equal({"898872", "89912"}, IO.File.ReadAllLines("language_Security_SubLinkCurrentUserAppDataPath"))
                form.ActionButtonThirteen.PerformClick()
                Assert.Equal({"898872", "89969"}, IO.File.ReadAllLines("language_Security_SubLinkAllUsersAppDataPath"))
                Assert.Equal(2, answerer.Messages.Count)
            End Using
            Assert.Equal(Cursors.Default, form.Cursor)
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
