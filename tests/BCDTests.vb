Imports System.IO
Imports System.Reflection
Imports Windows8Manager

''' <summary>
''' The boot manager (frmBCD, frmBCDAdd) over the bcdedit stand-in (stubs/bcdedit), which each test
''' gets on PATH with a fresh store file of its own.
''' </summary>
Public Class BCDTests
    Implements IDisposable

    Private ReadOnly _path As String = Environment.GetEnvironmentVariable("PATH")
    Private ReadOnly _folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "bcdtests")).FullName
    Private ReadOnly _store As String = Path.Combine(_folder, "store.txt")
    Private ReadOnly _backup As String = Path.Combine(_folder, "backup.bk")
    Private _form As frmBCD

    Public Sub New()
        Dim standIn As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "bcdedit", "bin", "Debug", "net48"))
        Environment.SetEnvironmentVariable("PATH", standIn & Path.PathSeparator & _path)
        Environment.SetEnvironmentVariable("BCDEDIT_STORE", _store)
        File.Delete(_store)
        File.Delete(_backup)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If _form IsNot Nothing Then _form.Dispose()
        Environment.SetEnvironmentVariable("PATH", _path)
        Environment.SetEnvironmentVariable("BCDEDIT_STORE", Nothing)
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>Opens the boot manager as frmMain does (a new frmBCD, shown), closing the one before.</summary>
    Private Function OpenBCD() As frmBCD
        If _form IsNot Nothing Then _form.Dispose()
        _form = New frmBCD
        ' The file dialogs open in the tests' own folder: Mono's dialog lists a crowded folder slowly.
        _form.SaveDialog.InitialDirectory = _folder
        _form.OpenDialog.InitialDirectory = _folder
        _form.Show()
        Application.DoEvents()
        Return _form
    End Function

    Private Shared Function Entries(form As frmBCD) As String()
        Return form.BootList.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>Clicks Save, answers No to the backup offer and OK to the result.</summary>
    Private Shared Function Save(form As frmBCD) As List(Of String)
        Using answers As New Dialogs(Reply(DialogResult.No), Reply(DialogResult.OK))
            form.SaveButton.PerformClick()
            Return answers.Messages
        End Using
    End Function

    <Fact>
    Public Sub LoadListsTheStoreEntriesTheDefaultAndTheTimeout()
        Dim form = OpenBCD()
        Assert.Equal({"Windows 8", "Windows 7"}, Entries(form))
        Dim first = form.BootList.Items(0)
        Assert.True(first.Checked)
        Assert.Equal("Guiboot", first.Tag)
        Assert.Equal("C:\Windows\system32\winload.exe", first.SubItems(1).Text)
        Assert.Equal("GUIBoot", first.SubItems(4).Text)
        Assert.False(form.BootList.Items(1).Checked)
        Assert.Equal("", form.BootList.Items(1).SubItems(4).Text)
        Assert.Equal(30D, form.TimeoutInput.Value)
    End Sub

    <Fact>
    Public Sub CheckingAnEntryAndSavingMakesItTheDefault()
        Dim form = OpenBCD()
        form.BootList.Items(1).Checked = True
        Assert.False(form.BootList.Items(0).Checked)
        Assert.Equal("Bcd configuration Saved successfully", Save(form).Last())

        form = OpenBCD()
        Assert.False(form.BootList.Items(0).Checked)
        Assert.True(form.BootList.Items(1).Checked)
    End Sub

    <Fact>
    Public Sub TimeoutAboveOneHundredIsSavedAndShownAgain()
        Dim form = OpenBCD()
        form.TimeoutInput.Value = 150
        Save(form)
        Assert.Equal(150D, OpenBCD().TimeoutInput.Value)
    End Sub

    <Fact>
    Public Sub MovingAnEntryDownChangesTheBootSequence()
        Dim form = OpenBCD()
        form.BootList.Items(0).Selected = True
        Assert.True(form.DownButton.Enabled)
        form.DownButton.PerformClick()
        Assert.Equal({"Windows 7", "Windows 8"}, Entries(form))
        Save(form)
        Assert.Equal({"Windows 7", "Windows 8"}, Entries(OpenBCD()))
    End Sub

    <Fact>
    Public Sub DeletingAnEntryAsksFirstAndSaveRemovesItFromTheStore()
        Dim form = OpenBCD()
        form.BootList.Items(1).Selected = True
        Using answers As New Dialogs(Reply(DialogResult.Yes))
            form.DeleteButton.PerformClick()
            Assert.Equal("Your are about to delete boot entry : Windows 7 ?", answers.Messages.Single())
        End Using
        Assert.Equal({"Windows 8"}, Entries(form))
        Save(form)
        Assert.Equal({"Windows 8"}, Entries(OpenBCD()))
    End Sub

    <Fact>
    Public Sub RefreshAfterADeleteForgetsTheDelete()
        Dim form = OpenBCD()
        form.BootList.Items(1).Selected = True
        Using New Dialogs(Reply(DialogResult.Yes))
            form.DeleteButton.PerformClick()
        End Using
        form.RefreshButton.PerformClick()
        Save(form)
        Assert.Equal({"Windows 8", "Windows 7"}, Entries(OpenBCD()))
    End Sub

    <Fact>
    Public Sub SaveWritesNameMenuStyleAndPartition()
        Dim form = OpenBCD()
        form.BootList.Items(1).Selected = True
        form.BootList.Items(1).Text = "Windows 7 SP1"
        form.GuiBootCheck.Checked = True
        form.PartitionCheck.Checked = True
        form.PartitionBox.Text = "E:"
        Save(form)

        Dim item = OpenBCD().BootList.Items(1)
        Assert.Equal("Windows 7 SP1", item.Text)
        Assert.Equal("GUIBoot", item.SubItems(4).Text)
        Assert.Equal("E:\Windows\system32\winload.exe", item.SubItems(1).Text)
    End Sub

    ''' <summary>
    ''' The type list's entries are hidden strings, which the stand-in table leaves as placeholders that
    ''' match neither type, and no drive here has the hidden marker folders; so the dialog's lists are
    ''' given the one entry (value and text) that the code compares against, then it is filled in and saved.
    ''' </summary>
    Private Shared Function FillAdd(type As Integer, caption As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim add = DirectCast(dialog, frmBCDAdd)
                   Dim bind = Sub(combo As ComboBox, value As String) combo.DataSource = New List(Of KeyValuePair(Of String, String)) From {New KeyValuePair(Of String, String)(value, value)}
                   bind(add.TypeComboBox, App.StringTable.GetString(type))
                   bind(add.PartitionComboBox, "E:")
                   add.CaptionTextBox.Text = caption
                   add.SaveButton.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub AddingALegacyEntryShowsItInTheList()
        Dim form = OpenBCD()
        Using New Dialogs(FillAdd(5082, "Windows XP"))
            form.AddButton.PerformClick()
        End Using
        Assert.Equal({"Windows 8", "Windows 7", "Windows XP"}, Entries(form))
        Assert.Equal("E:\ntldr", form.BootList.Items(2).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub AddingAWindowsEntryShowsItInTheList()
        Dim form = OpenBCD()
        Using New Dialogs(FillAdd(5075, "Windows 8 copy"))
            form.AddButton.PerformClick()
        End Using
        Assert.Equal({"Windows 8", "Windows 7", "Windows 8 copy"}, Entries(form))
        Assert.Equal("E:\Windows\system32\winload.exe", form.BootList.Items(2).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub BackupWritesTheStoreAndRestoreBringsItBack()
        Dim form = OpenBCD()
        Using answers As New Dialogs(ChooseFile(form.SaveDialog, _backup), Reply(DialogResult.No))
            form.BackupButton.PerformClick()
            Assert.StartsWith("Backup successful.", answers.Messages.Single())
        End Using
        Assert.True(File.Exists(_backup))

        App.Services.BootStore.SetBootTimeOut(5)
        form.RefreshButton.PerformClick()
        Assert.Equal(5D, form.TimeoutInput.Value)

        Using answers As New Dialogs(ChooseFile(form.OpenDialog, _backup), Reply(DialogResult.OK))
            form.RestoreButton.PerformClick()
            Assert.Equal("Restore successful", answers.Messages.Single())
        End Using
        Assert.Equal(30D, form.TimeoutInput.Value)
    End Sub

    <Fact>
    Public Sub RestoringAFileThatIsNoStoreSaysSo()
        File.WriteAllText(_backup, "not a boot store")
        Dim form = OpenBCD()
        Using answers As New Dialogs(ChooseFile(form.OpenDialog, _backup), Reply(DialogResult.OK))
            form.RestoreButton.PerformClick()
            Assert.Equal("Please select a valid bcdstore file", answers.Messages.Single())
        End Using
        Assert.Equal(2, form.BootList.Items.Count)
    End Sub

    <Fact>
    Public Sub WithoutBcdeditTheFormSaysSoAndListsNothing()
        Environment.SetEnvironmentVariable("PATH", _path)
        Using answers As New Dialogs(Reply(DialogResult.OK))
            Dim form = OpenBCD()
            Assert.True(PumpUntil(Function() answers.Messages.Count = 1))
            Assert.Equal("bcdedit.exe not found in your system .", answers.Messages.Single())
            Assert.Equal(0, form.BootList.Items.Count)
        End Using
    End Sub

    Private Shared Function Reply(result As DialogResult) As Action(Of Form)
        Return Sub(dialog) dialog.DialogResult = result
    End Function

    ''' <summary>Types the file's path into the (Mono) file dialog and clicks its Open/Save button.</summary>
    Private Shared Function ChooseFile(fileDialog As FileDialog, file As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fileDialog)
                   DirectCast(field("fileNameComboBox"), ComboBox).Text = file
                   DirectCast(field("openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Answers the modal dialogs that the next steps open (message boxes, file dialogs, frmBCDAdd), in
    ''' order, from a timer that ticks inside their modal loop. It keeps each message box's text, and
    ''' cancels any dialog it has no answer for, so that no test hangs.
    ''' </summary>
    Private NotInheritable Class Dialogs
        Implements IDisposable

        Public ReadOnly Messages As New List(Of String)
        Private ReadOnly _answers As Queue(Of Action(Of Form))
        Private ReadOnly _handled As New HashSet(Of Form)
        Private WithEvents _timer As New Timer With {.Interval = 100}

        Public Sub New(ParamArray answers As Action(Of Form)())
            _answers = New Queue(Of Action(Of Form))(answers)
            _timer.Start()
        End Sub

        Private Sub Answer(sender As Object, e As EventArgs) Handles _timer.Tick
            Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not _handled.Contains(f))
            If dialog Is Nothing Then Return
            _handled.Add(dialog)
            Dim text = MessageBoxText(dialog)
            If text IsNot Nothing Then Messages.Add(text)
            If _answers.Count > 0 Then _answers.Dequeue()(dialog) Else dialog.DialogResult = DialogResult.Cancel
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _timer.Dispose()
        End Sub
    End Class

End Class
