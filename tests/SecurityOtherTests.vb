Imports System.IO
Imports Microsoft.Win32
Imports Windows8Manager

''' <summary>
''' The Other Security screen (frmSecurityOther) as frmMain opens it: Control Panel applets, shadow
''' storage and restore points, and the activation backup.
''' </summary>
Public Class SecurityOtherTests
    Implements IDisposable

    Private Const NameSpaceKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\ControlPanel\NameSpace"
    Private Const PolicyKey As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Private Const AppletId As String = "{0a1b2c3d-1111-2222-3333-444455556666}"

    ''' <summary>A Control Panel applet as Windows lists one: its NameSpace entry and its CLSID details.</summary>
    Public Sub New()
        Registry.LocalMachine.CreateSubKey(NameSpaceKey & "\" & AppletId).SetValue("", "Test Applet")
        Registry.ClassesRoot.CreateSubKey("CLSID\" & AppletId).SetValue("System.ApplicationName", "Test.Applet")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Registry.LocalMachine.DeleteSubKeyTree(NameSpaceKey & "\" & AppletId, False)
        Registry.ClassesRoot.DeleteSubKeyTree("CLSID\" & AppletId, False)
        Registry.CurrentUser.DeleteSubKeyTree(PolicyKey & "\DisallowCpl", False)
        DeleteUserValue(PolicyKey, "DisallowCpl")
        DeleteUserValue(PolicyKey, "NoControlPanel")
    End Sub

    ''' <summary>As frmMain's opener: build the form, then show SecurityDialogHost.Instance (modeless here).</summary>
    Private Shared Function OpenForm() As frmSecurityOther
        Dim built As New frmSecurityOther
        App.ApplicationHost.SecurityDialogHost.Instance.Show()
        Application.DoEvents()
        Return built
    End Function

    Private Shared Function AppletRow(form As frmSecurityOther) As ListViewItem
        Return form.AppletList.Items.Cast(Of ListViewItem)().FirstOrDefault(Function(row) row.SubItems(1).Text = AppletId)
    End Function

    ''' <summary>
    ''' Answers the modal dialogs that a click opens, from a timer that runs inside their message loop:
    ''' message boxes get the given answer (their text is kept), folder pickers are confirmed.
    ''' </summary>
    Private NotInheritable Class DialogAnswerer
        Implements IDisposable
        Public ReadOnly Messages As New List(Of String)
        Private ReadOnly _timer As New Timer With {.Interval = 100}

        Public Sub New(answer As DialogResult)
            AddHandler _timer.Tick,
                Sub()
                    For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                        ' Mono keeps a folder picker's last result, so only message boxes are told apart by theirs.
                        If dialog.GetType().Name = "MessageBoxForm" AndAlso dialog.DialogResult = DialogResult.None Then
                            Messages.Add(MessageBoxText(dialog))
                            dialog.DialogResult = answer
                        ElseIf dialog.GetType().Name <> "MessageBoxForm" AndAlso dialog.AcceptButton IsNot Nothing Then
                            dialog.AcceptButton.PerformClick()
                        End If
                    Next
                End Sub
            _timer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _timer.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub OpensThroughTheHostWithTheAppletList()
        Dim form = OpenForm()
        Try
            Assert.Same(form, App.ApplicationHost.SecurityDialogHost.Instance)
            Assert.True(form.Visible)
            Dim row = AppletRow(form)
            Assert.Equal("Test Applet", row.Text)
            Assert.Equal("Test.Applet", row.SubItems(4).Text)
            Assert.NotEqual(Color.Red, row.BackColor)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub OpensWithAnEmptyAppletListWhereWindowsListsNone()
        Registry.LocalMachine.DeleteSubKeyTree(NameSpaceKey, False)
        Dim form = OpenForm()
        Try
            Assert.True(form.Visible)
            Assert.Empty(form.AppletList.Items)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub HideAndUnhideAnApplet()
        Dim form = OpenForm()
        Try
            form.SettingsTabControl.SelectedTab = form.ControlPanelTab
            AppletRow(form).Selected = True
            form.RemoveButton.PerformClick()
            Assert.Equal(1, Registry.CurrentUser.OpenSubKey(PolicyKey).GetValue("DisallowCpl"))
            Assert.Equal("Test.Applet", Registry.CurrentUser.OpenSubKey(PolicyKey & "\DisallowCpl").GetValue("1"))
            Assert.Equal(Color.Red, AppletRow(form).BackColor)

            AppletRow(form).Selected = True
            form.RemoveButton.PerformClick()
            Assert.Empty(Registry.CurrentUser.OpenSubKey(PolicyKey & "\DisallowCpl").GetValueNames())
            Assert.NotEqual(Color.Red, AppletRow(form).BackColor)

            ' With a gap left by an earlier removal ("1" and "3"), hiding takes a free name.
            Using list = Registry.CurrentUser.CreateSubKey(PolicyKey & "\DisallowCpl")
                list.SetValue("1", "Other.One")
                list.SetValue("3", "Other.Three")
            End Using
            AppletRow(form).Selected = True
            form.RemoveButton.PerformClick()
            Assert.Equal("Other.Three", Registry.CurrentUser.OpenSubKey(PolicyKey & "\DisallowCpl").GetValue("3"))
            Assert.Equal("Test.Applet", Registry.CurrentUser.OpenSubKey(PolicyKey & "\DisallowCpl").GetValue("4"))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DeleteAnAppletAfterConfirming()
        Dim form = OpenForm()
        Try
            form.SettingsTabControl.SelectedTab = form.ControlPanelTab
            AppletRow(form).Selected = True
            Using answerer As New DialogAnswerer(DialogResult.Yes)
                form.DeleteButton.PerformClick()
                Assert.Single(answerer.Messages)
            End Using
            Assert.Null(AppletRow(form))
            Assert.Null(Registry.LocalMachine.OpenSubKey(NameSpaceKey & "\" & AppletId))
            ' Only the NameSpace entry goes; the CLSID details stay.
            Assert.NotNull(Registry.ClassesRoot.OpenSubKey("CLSID\" & AppletId))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AddTheSixBuiltInAppletGroups()
        ' Class id and title of each group are hidden strings, so they are written under their placeholders.
        Dim groups = {(103761, "98827"), (104051, "98921"), (104398, "98995"), (104628, "99069"), (104882, "99131"), (105261, "99169")}
        Dim form = OpenForm()
        Try
            form.SettingsTabControl.SelectedTab = form.ControlPanelTab
            For Each item In {form.MenuSettingsItem, form.MenuExportItem, form.MenuImportItem, form.MenuAboutItem, form.HelpButtonItem, form.SecondaryMenuItem}
                item.PerformClick()
            Next
            For Each group In groups
                Assert.Equal(group.Item2, Registry.ClassesRoot.OpenSubKey("CLSID\" & group.Item1).GetValue(""))
                Assert.Equal(group.Item2, Registry.LocalMachine.OpenSubKey(NameSpaceKey & "\" & group.Item1).GetValue(""))
            Next
        Finally
            form.Dispose()
            For Each group In groups
                Registry.ClassesRoot.DeleteSubKeyTree("CLSID\" & group.Item1, False)
                Registry.LocalMachine.DeleteSubKeyTree(NameSpaceKey & "\" & group.Item1, False)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub TurnTheControlPanelOffAndOn()
        Dim form = OpenForm()
        Try
            Using answerer As New DialogAnswerer(DialogResult.OK)
                form.ClearOnExitCheckBox.Checked = True
                Assert.Equal(1, Registry.CurrentUser.OpenSubKey(PolicyKey).GetValue("NoControlPanel"))
                Assert.False(form.AppletList.Enabled)
                form.ClearOnExitCheckBox.Checked = False
                Assert.Equal(0, Registry.CurrentUser.OpenSubKey(PolicyKey).GetValue("NoControlPanel"))
                Assert.True(form.AppletList.Enabled)
                Assert.Equal(2, answerer.Messages.Count)
            End Using
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BackupAndRestoreTheTwoActivationFolders()
        Dim root = Path.Combine(Path.GetTempPath(), "activation-test-" & Guid.NewGuid().ToString("N"))
        Dim store = Path.Combine(root, "System32", "spp", "store")
        Dim tokens = Path.Combine(root, "System32", "spp", "tokens")
        Dim target = Path.Combine(root, "backup")
        Directory.CreateDirectory(store)
        Directory.CreateDirectory(tokens)
        Directory.CreateDirectory(target)
        File.WriteAllText(Path.Combine(store, "data"), "store")
        File.WriteAllText(Path.Combine(tokens, "data"), "tokens")
        Environment.SetEnvironmentVariable("SystemRoot", root)
        App.AppSettings.PathSettings.BackupFolder = target
        Dim form = OpenForm()
        Try
            form.SettingsTabControl.SelectedTab = form.BackupTab
            Using answerer As New DialogAnswerer(DialogResult.No)
                form.CancelButton2.PerformClick()
                Assert.Single(answerer.Messages)
            End Using
            ' The two subfolder names are hidden strings: the backup sits under their placeholders.
            Assert.Equal("store", File.ReadAllText(Path.Combine(target & "106472", "data")))
            Assert.Equal("tokens", File.ReadAllText(Path.Combine(target & "106489", "data")))

            File.WriteAllText(Path.Combine(store, "data"), "changed")
            File.Delete(Path.Combine(tokens, "data"))
            Using answerer As New DialogAnswerer(DialogResult.OK)
                form.ConfirmButton.PerformClick()
                Assert.Equal("106656", Assert.Single(answerer.Messages))
            End Using
            Assert.Equal("store", File.ReadAllText(Path.Combine(store, "data")))
            Assert.Equal("tokens", File.ReadAllText(Path.Combine(tokens, "data")))
            Assert.Equal(target, App.AppSettings.PathSettings.BackupFolder)
        Finally
            form.Dispose()
            Environment.SetEnvironmentVariable("SystemRoot", Nothing)
            App.AppSettings.PathSettings.BackupFolder = ""
            Directory.Delete(root, True)
            For Each copy In {target & "106472", target & "106489"}
                If Directory.Exists(copy) Then Directory.Delete(copy, True)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub BackupTheActivationStoreToAFolderAndRestoreIt()
        Dim root = Path.Combine(Path.GetTempPath(), "activation-test-" & Guid.NewGuid().ToString("N"))
        Dim store = Path.Combine(root, "System32", "spp", "store")
        Dim target = Path.Combine(root, "backup")
        Directory.CreateDirectory(store)
        Directory.CreateDirectory(target)
        File.WriteAllText(Path.Combine(store, "data"), "store")
        Environment.SetEnvironmentVariable("SystemRoot", root)
        App.AppSettings.PathSettings.BackupFolder = target
        Dim form = OpenForm()
        Try
            form.SettingsTabControl.SelectedTab = form.RestoreTab
            Using answerer As New DialogAnswerer(DialogResult.No)
                form.BackupButton.PerformClick()
                Assert.Equal("105642", Assert.Single(answerer.Messages))
            End Using
            Assert.Equal("store", File.ReadAllText(Path.Combine(target, "data")))

            ' Restore takes a folder only where the three files that mark a backup (hidden names,
            ' appended to the folder as they are) exist; the service check fails here and is passed.
            For Each marker In {"105816", "105835", "105858"}
                File.WriteAllText(target & marker, "")
            Next
            File.WriteAllText(Path.Combine(store, "data"), "changed")
            Using answerer As New DialogAnswerer(DialogResult.OK)
                form.RestoreButton.PerformClick()
                Assert.Equal("105950", Assert.Single(answerer.Messages))
            End Using
            Assert.Equal("store", File.ReadAllText(Path.Combine(store, "data")))
        Finally
            form.Dispose()
            Environment.SetEnvironmentVariable("SystemRoot", Nothing)
            App.AppSettings.PathSettings.BackupFolder = ""
            Directory.Delete(root, True)
        End Try
    End Sub

    <Fact>
    Public Sub ShadowStorageAndRestorePointJobsShowTheirErrorPaths()
        Dim form = OpenForm()
        Try
            ' No WMI here: the restore-point list stays empty, so deleting restore points stays off.
            form.DetailsExpandablePanel.Expanded = True
            form.HelpButton.PerformClick()
            Assert.Empty(form.InstalledItemList.Items)
            Assert.False(form.CloseButton.Enabled)
            ' No drive is listed, so the shadow storage group (resize, delete storage) is turned off.
            Assert.Empty(form.ModeComboBox.Items)
            Assert.False(form.LimitGroup.Enabled)
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
