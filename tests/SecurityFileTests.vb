Imports Microsoft.Win32
Imports Windows8Manager

''' <summary>The File Security screen (frmSecurityFile) with its dialogs frmAddImageFile and frmMoveSysFolderConfirm.</summary>
Public Class SecurityFileTests
    Implements IDisposable

    Private Const ImageFileKey As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Image File Execution Options"
    Private Const ShellFoldersKey As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\User Shell Folders"
    Private Const DocumentsId As String = "{fdd39ad0-238f-46af-adb4-6c85480369c7}"
    Private Const SameDriveWarning As String = "New location can cause many problems" & vbCrLf & ". Are you sure you want to continue?"
    Private Const Done As String = "The folder location has been changed."

    Private ReadOnly _folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "w8m-file-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _source As String
    Private ReadOnly _target As String

    Public Sub New()
        _source = IO.Path.Combine(_folder, "Documents")
        _target = IO.Path.Combine(_folder, "NewPlace")
        IO.Directory.CreateDirectory(_source)
        IO.Directory.CreateDirectory(_target)
        IO.File.WriteAllText(IO.Path.Combine(_source, "letter.txt"), "x")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DeleteValue(Registry.CurrentUser, ShellFoldersKey, "Personal")
        DeleteValue(Registry.CurrentUser, App.StringTable.GetString(167534), App.StringTable.GetString(175600))
        IO.Directory.Delete(_folder, True)
    End Sub

    Private Shared Sub DeleteValue(root As RegistryKey, keyPath As String, valueName As String)
        Using key As RegistryKey = root.OpenSubKey(keyPath, True)
            If key IsNot Nothing Then key.DeleteValue(valueName, False)
        End Using
    End Sub

    Private Shared Sub SetValue(keyPath As String, valueName As String, value As String)
        Using key = Registry.CurrentUser.CreateSubKey(keyPath)
            key.SetValue(valueName, value, RegistryValueKind.ExpandString)
        End Using
    End Sub

    Private Shared Function ReadValue(root As RegistryKey, keyPath As String, valueName As String) As Object
        Using key As RegistryKey = root.OpenSubKey(keyPath)
            Return If(key Is Nothing, Nothing, key.GetValue(valueName, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames))
        End Using
    End Function

    Private Shared Function OpenScreen() As frmSecurityFile
        Dim form As New frmSecurityFile
        form.Show()
        ' The executable list loads from a timer, once the form is up.
        PumpUntil(Function() False, 300)
        Return form
    End Function

    ''' <summary>Brings a tab to the front, as a click on it does (buttons on hidden tabs do not click).</summary>
    Private Shared Sub ShowTab(form As frmSecurityFile, tab As DevComponents.DotNetBar.SuperTabItem)
        form.MainTabControl.SelectedTab = tab
        Application.DoEvents()
    End Sub

    ''' <summary>Selects the row whose path is given, as a click in the list does.</summary>
    Private Shared Function SelectFolder(form As frmSecurityFile, path As String) As ListViewItem
        ShowTab(form, form.MoveFoldersTab)
        Dim row = form.KnownFolderList.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = path)
        row.Selected = True
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.KnownFolderList, {EventArgs.Empty})
        Return row
    End Function

    Private Function ChangeThroughConfirm(form As frmSecurityFile, setUp As Action(Of frmMoveSysFolderConfirm)) As List(Of String)
        Using answerer As New ModalDialogAnswerer With {.Answer = DialogResult.Yes}
            answerer.OnForm = Sub(f)
                                  Dim confirm = DirectCast(f, frmMoveSysFolderConfirm)
                                  confirm.TargetPathTextBox.Text = _target
                                  setUp(confirm)
                                  confirm.OkActionButton.PerformClick()
                              End Sub
            Assert.True(form.ChangeButton.Enabled)
            form.ChangeButton.PerformClick()
            Assert.False(form.ChangeButton.Enabled)
            Return answerer.Messages
        End Using
    End Function

    <Fact>
    Public Sub ProgramAddedThroughTheDialogShowsInTheImageFileListAndCanBeRemoved()
        Dim program = IO.Path.Combine(_folder, "runner.exe")
        IO.File.WriteAllText(program, "")
        Dim form = OpenScreen()
        Using answerer As New ModalDialogAnswerer With {.Answer = DialogResult.Yes}
            Try
                ShowTab(form, form.ImageHijackTab)
                answerer.OnForm = Sub(f)
                                      Dim add = DirectCast(f, frmAddImageFile)
                                      add.ImageFileTextBox.Text = "w8mtest.exe"
                                      add.DebuggerTextBox.Text = program
                                      add.OkActionButton.PerformClick()
                                  End Sub
                form.AddImageFileButton.PerformClick()
                Dim row = form.ImageFileList.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "w8mtest.exe")
                Assert.Equal(program, row.SubItems(1).Text)
                Assert.Equal(program, ReadValue(Registry.LocalMachine, ImageFileKey & "\w8mtest.exe", "Debugger"))

                For Each other As ListViewItem In form.ImageFileList.Items
                    other.Checked = False
                Next
                row.Checked = True
                form.DeleteImageFileButton.PerformClick()
                Assert.Equal({"Are you sure you want to remove registry subkey?"}, answerer.Messages)
                Assert.Null(Registry.LocalMachine.OpenSubKey(ImageFileKey & "\w8mtest.exe"))
                form.RefreshImageFileButton.PerformClick()
                Assert.DoesNotContain("w8mtest.exe", form.ImageFileList.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            Finally
                form.Dispose()
                Registry.LocalMachine.DeleteSubKeyTree(ImageFileKey & "\w8mtest.exe", False)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub KnownFolderMovedThroughTheConfirmDialogLandsAtItsNewPlace()
        SetValue(ShellFoldersKey, "Personal", _source)
        Dim form = OpenScreen()
        Try
            Dim row = SelectFolder(form, _source)
            Assert.Equal(DocumentsId, row.SubItems(2).Text)
            Assert.True(form.OpenButton.Enabled)

            Dim messages = ChangeThroughConfirm(form, Sub(c) c.MoveRadio.Checked = True)

            Assert.Equal({SameDriveWarning, Done}, messages)
            Assert.True(IO.File.Exists(IO.Path.Combine(_target, "letter.txt")))
            Assert.False(IO.Directory.Exists(_source))
            Assert.Equal(_target, ReadValue(Registry.CurrentUser, ShellFoldersKey, "Personal"))
            Assert.Contains(_target, form.KnownFolderList.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CopyLeavesTheContentsAndChangesTheUserFolderValue()
        ' The screen's own user-folder rows: their value names and key are hidden strings.
        SetValue(App.StringTable.GetString(167534), App.StringTable.GetString(175600), _source)
        Dim form = OpenScreen()
        Try
            SelectFolder(form, _source)
            Dim messages = ChangeThroughConfirm(form, Sub(c) c.CopyRadio.Checked = True)

            Assert.Equal({SameDriveWarning, Done}, messages)
            Assert.True(IO.File.Exists(IO.Path.Combine(_source, "letter.txt")))
            Assert.True(IO.File.Exists(IO.Path.Combine(_target, "letter.txt")))
            Assert.Equal(_target, ReadValue(Registry.CurrentUser, App.StringTable.GetString(167534), App.StringTable.GetString(175600)))
            Assert.Contains(_target, form.KnownFolderList.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DoNothingChangesOnlyTheLocation()
        SetValue(ShellFoldersKey, "Personal", _source)
        Dim form = OpenScreen()
        Try
            SelectFolder(form, _source)
            ChangeThroughConfirm(form, Sub(c) c.NothingRadio.Checked = True)

            Assert.True(IO.File.Exists(IO.Path.Combine(_source, "letter.txt")))
            Assert.False(IO.File.Exists(IO.Path.Combine(_target, "letter.txt")))
            Assert.Equal(_target, ReadValue(Registry.CurrentUser, ShellFoldersKey, "Personal"))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ConfirmDialogChecksTheTargetBeforeItMovesAnything()
        SetValue(ShellFoldersKey, "Personal", _source)
        IO.File.WriteAllText(IO.Path.Combine(_target, "letter.txt"), "taken")
        Dim form = OpenScreen()
        Dim confirm As New frmMoveSysFolderConfirm
        Using answerer As New ModalDialogAnswerer With {.Answer = DialogResult.Yes}
            Try
                SelectFolder(form, _source)
                confirm.Show()
                Assert.Equal(_source, confirm.OriginalPathValue.Text)
                Assert.False(confirm.OkActionButton.Enabled)

                confirm.TargetPathTextBox.Text = "/a"              ' too short
                confirm.OkActionButton.PerformClick()
                Assert.Equal({"Verify target Location."}, answerer.Messages)

                confirm.TargetPathTextBox.Text = _source           ' the folder itself
                confirm.OkActionButton.PerformClick()
                Assert.Equal({SameDriveWarning, "Target location cannot be same as source"}, answerer.Messages.Skip(1))

                answerer.Answer = DialogResult.No                  ' the same-drive warning declined
                confirm.TargetPathTextBox.Text = _target
                confirm.OkActionButton.PerformClick()
                Assert.Equal({SameDriveWarning}, answerer.Messages.Skip(3))
                Assert.False(confirm.IsDisposed)
                Assert.Equal(_source, ReadValue(Registry.CurrentUser, ShellFoldersKey, "Personal"))

                answerer.Answer = DialogResult.Yes                 ' a target holding a file of the same name
                confirm.MoveRadio.Checked = True
                confirm.OkActionButton.PerformClick()
                Assert.Equal({SameDriveWarning, "Target location should be empty or the file not in use."}, answerer.Messages.Skip(4))
                Assert.True(confirm.IsDisposed)
                Assert.Equal(_source, ReadValue(Registry.CurrentUser, ShellFoldersKey, "Personal"))
            Finally
                confirm.Dispose()
                form.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub PersonalFolderLockAndScreenshotIndexSaveAndShowAgain()
        Const PolicyKey As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Const ExplorerKey As String = "Software\Microsoft\Windows\CurrentVersion\Explorer"
        Dim form = OpenScreen()
        Using answerer As New ModalDialogAnswerer
            Try
                form.DisablePersonalDirCheckBox.Checked = True
                form.ScreenshotIndexUpDown.Value = 7
                Assert.Equal({"The change will be applied after next Windows start."}, answerer.Messages)
                Assert.Equal(1, ReadValue(Registry.CurrentUser, PolicyKey, "DisablePersonalDirChange"))
                Assert.Equal(7, ReadValue(Registry.CurrentUser, ExplorerKey, "ScreenshotIndex"))
                form.Dispose()

                form = OpenScreen()
                Assert.True(form.DisablePersonalDirCheckBox.Checked)
                Assert.Equal(7D, form.ScreenshotIndexUpDown.Value)
                Assert.Single(answerer.Messages)                   ' loading writes nothing and asks nothing

                ' The shredder utility is not beside the program: the warning alone, and no start.
                ShowTab(form, form.FileSecurityTab)
                form.FileSecurityButton.PerformClick()
                Assert.Equal(2, answerer.Messages.Count)
                Assert.Equal("Sorry, the shredder utility is missing, so the operation cannot be completed.", answerer.Messages(1))

                form.CloseButton.PerformClick()
                Assert.True(form.IsDisposed)
            Finally
                form.Dispose()
                DeleteValue(Registry.CurrentUser, PolicyKey, "DisablePersonalDirChange")
                DeleteValue(Registry.CurrentUser, ExplorerKey, "ScreenshotIndex")
            End Try
        End Using
    End Sub

End Class
