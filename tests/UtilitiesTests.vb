Imports WindowsUtilities
Imports App.Resources

''' <summary>
''' 002_WindowsUtilities through its main window as the program opens it (frmMain's default
''' instance). The tools are Windows programs: each test makes the tool files it needs in its own
''' folder, which stands for the system folder (Module_GetItem.SystemDirectory and
''' ShellHelper.SystemFolder, both "" under Mono), and removes them afterwards.
''' </summary>
Public Class UtilitiesTests
    Implements IDisposable

    Private ReadOnly _systemFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "utilities-tests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    Private ReadOnly _madeDesktop As Boolean
    Private ReadOnly _messages As New List(Of String)
    Private ReadOnly _tools As New List(Of String)
    Private WithEvents _closer As New Timer With {.Interval = 100}

    Public Sub New()
        IO.Directory.CreateDirectory(_systemFolder)
        ' Every run begins within the trial (a fresh first-run record).
        DeleteUserValue("Software\Windows8Manager", "FirstRun")
        ' Windows always has a desktop folder; a fresh Linux account may not.
        _madeDesktop = Not IO.Directory.Exists(_desktop)
        IO.Directory.CreateDirectory(_desktop)
        Module_GetItem.SystemDirectory = _systemFolder
        ShellHelper.SystemFolder = _systemFolder
        _closer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _closer.Dispose()
        WindowsUtilities.My.MyProject.Forms.frmMain.Dispose()
        Module_GetItem.SystemDirectory = Environment.SystemDirectory
        ShellHelper.SystemFolder = Environment.SystemDirectory
        For Each tool In _tools
            IO.File.Delete(tool)
            IO.File.Delete(tool & ".ran")
        Next
        IO.Directory.Delete(_systemFolder, True)
        If _madeDesktop Then IO.Directory.Delete(_desktop, True)
    End Sub

    ''' <summary>Message boxes are modal: this timer notes their caption and closes them.</summary>
    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles _closer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            _messages.Add(box.Text)
            box.Close()
        Next
    End Sub

    ''' <summary>
    ''' A tool file, named as the pages name it (system folder and name joined), that records its
    ''' arguments, a line each, in a file beside it when it runs.
    ''' </summary>
    Private Function MakeTool(name As String) As String
        Dim path As String = (_systemFolder & name).Replace("\"c, "/"c)
        IO.File.WriteAllText(path, "#!/bin/sh" & vbLf & "printf '%s\n' ""$@"" > """ & path & ".ran""" & vbLf)
        Process.Start("chmod", "+x """ & path & """").WaitForExit()
        _tools.Add(path)
        Return path
    End Function

    ''' <summary>Opens the main window as the program does; its Load opens the System page.</summary>
    Private Shared Function OpenMain() As frmMain
        Dim main As frmMain = WindowsUtilities.My.MyProject.Forms.frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Private Shared Function PageList(main As frmMain) As ListView
        Return main.ActiveMdiChild.Controls.OfType(Of ListView)().Single()
    End Function

    Private Shared Function Item(list As ListView, text As String) As ListViewItem
        Return list.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = text)
    End Function

    Private Shared Sub Choose(main As frmMain, category As DevComponents.DotNetBar.ButtonItem)
        Dim panel = main.ItemPanel1.Controls.OfType(Of ToolStrip)().Single()
        panel.Items.Cast(Of ToolStripItem)().Single(Function(view) view.Tag Is category).PerformClick()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub TheStartCheckRunsTheTrialAndRefusesAfterIt()
        Using owner As New Form
            Assert.True(W8MPCL.RegisterPWDOK.RegisteredAndPasswordOK(owner))
            Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Windows8Manager")
                key.SetValue("FirstRun", Date.Today.AddDays(-16).ToString("yyyy-MM-dd"))
            End Using
            Try
                Assert.False(W8MPCL.RegisterPWDOK.RegisteredAndPasswordOK(owner))
                Assert.Single(_messages)
            Finally
                DeleteUserValue("Software\Windows8Manager", "FirstRun")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CategorySwitchCreatesThePageOnceAndReusesIt()
        Dim main = OpenMain()
        Assert.Equal("Windows Utilities v1.0", main.Text)
        Dim systemPage = main.ActiveMdiChild
        Assert.IsType(Of frmSystem)(systemPage)
        Assert.True(main.btiSystem.Checked)

        Choose(main, main.btiDevice)
        Assert.IsType(Of frmDevices)(main.ActiveMdiChild)
        Assert.True(main.btiDevice.Checked)
        Assert.False(main.btiSystem.Checked)

        Choose(main, main.btiSystem)
        Assert.Same(systemPage, main.ActiveMdiChild)
        Assert.Equal(2, main.MdiChildren.Length)

        ' Control Panel starts control.exe, which Linux does not have: the error is shown.
        Choose(main, main.btiControlPanel)
        Assert.Single(_messages)
        Assert.Equal(2, main.MdiChildren.Length)
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        Dim main = OpenMain()
        main.btiExit.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub SelectionEnablesTheToolbarOnACSharpPage()
        MakeTool("\taskmgr.exe")
        Dim main = OpenMain()
        Dim list = PageList(main)
        Item(list, "Task Manager").Selected = True
        Application.DoEvents()
        Assert.True(main.btiLaunch.Enabled And main.btiCreateToDesktop.Enabled And main.btiPinToTaskbar.Enabled And main.CBIRunAsAdministrator.Enabled)
        Assert.Same(main.ContextMenuStrip1, list.ContextMenuStrip)

        list.SelectedItems.Clear()
        Application.DoEvents()
        Assert.False(main.btiLaunch.Enabled Or main.btiCreateToDesktop.Enabled Or main.btiPinToTaskbar.Enabled Or main.CBIRunAsAdministrator.Enabled)
        Assert.Null(list.ContextMenuStrip)
    End Sub

    <Fact>
    Public Sub SelectionEnablesTheToolbarOnTheDevicesPage()
        ' frmDevices is a VB page: it reaches frmMain through ShellHelper's My.Forms.MainForm.
        MakeTool(ResourceStrings.ReadString(2672))
        Dim main = OpenMain()
        Choose(main, main.btiDevice)
        Dim list = PageList(main)
        list.Items(0).Selected = True
        Application.DoEvents()
        Assert.True(main.btiLaunch.Enabled And main.btiCreateToDesktop.Enabled And main.btiPinToTaskbar.Enabled And main.CBIRunAsAdministrator.Enabled)
        Assert.Same(main.ContextMenuStrip1, list.ContextMenuStrip)

        list.SelectedItems.Clear()
        Application.DoEvents()
        Assert.False(main.btiLaunch.Enabled Or main.btiCreateToDesktop.Enabled Or main.btiPinToTaskbar.Enabled Or main.CBIRunAsAdministrator.Enabled)
        Assert.Null(list.ContextMenuStrip)
    End Sub

    <Fact>
    Public Sub AToolFileAppearsInItsPageAndLaunchStartsIt()
        Dim tool = MakeTool("\taskkill.exe")
        Dim main = OpenMain()
        Dim killAll = Item(PageList(main), "Kill All Running Programs")
        Assert.Equal("Kill all the running programs.", killAll.ToolTipText)
        killAll.Selected = True
        main.btiLaunch.PerformClick()
        Assert.True(PumpUntil(Function() IO.File.Exists(tool & ".ran")))
        Assert.Equal({"/F", "/FI", "USERNAME eq " & Environment.UserName, "/FI", "IMAGENAME ne explorer.exe", "/FI", "IMAGENAME ne dwm.exe"},
                     IO.File.ReadAllText(tool & ".ran").TrimEnd().Split(ChrW(10)))
    End Sub

    <Fact>
    Public Sub BackOnTheSystemPageTheToolbarFollowsItsOwnSelection()
        MakeTool("\cmd.exe")
        Dim main = OpenMain()
        Choose(main, main.btiNetwork)
        Item(PageList(main), "ping").Selected = True
        Application.DoEvents()
        Assert.True(main.btiLaunch.Enabled)
        Choose(main, main.btiSystem)
        Assert.False(main.btiLaunch.Enabled Or main.btiCreateToDesktop.Enabled Or main.btiPinToTaskbar.Enabled)
    End Sub

    <Fact>
    Public Sub CreateToDesktopWritesAShellLinkWithTheRunAsAdministratorFlag()
        Dim tool = MakeTool("\taskkill.exe")
        Dim main = OpenMain()
        Item(PageList(main), "Kill All Running Programs").Selected = True
        main.CBIRunAsAdministrator.Checked = True
        Dim link = IO.Path.Combine(_desktop, "Kill All Running Programs.lnk")
        Try
            main.btiCreateToDesktop.PerformClick()
            Dim data = IO.File.ReadAllBytes(link)
            Assert.Equal(&H4C, BitConverter.ToInt32(data, 0))
            Assert.Equal(New Guid("00021401-0000-0000-C000-000000000046"), New Guid(data.Skip(4).Take(16).ToArray()))
            Dim flags = BitConverter.ToInt32(data, &H14)
            Assert.Equal(&H2000 Or &H40 Or &H20 Or &H2, flags And (&H2000 Or &H40 Or &H20 Or &H2))
            Assert.Equal(84, BitConverter.ToInt32(data, &H38))
            ' The target is the LinkInfo's local path; arguments and icon location are Unicode strings.
            Assert.Contains(_systemFolder & "\taskkill.exe", Text.Encoding.Default.GetString(data))
            Assert.Contains(BitConverter.ToString(Text.Encoding.Unicode.GetBytes("/F /FI ""USERNAME eq")), BitConverter.ToString(data))
            Assert.Contains(BitConverter.ToString(Text.Encoding.Unicode.GetBytes(_systemFolder & "\imageres.dll")), BitConverter.ToString(data))
            Assert.Equal({"Windows Utilities"}, _messages)
        Finally
            IO.File.Delete(link)
        End Try
    End Sub

    <Fact>
    Public Sub PinLeavesNoTemporaryShortcut()
        MakeTool("\taskmgr.exe")
        Dim main = OpenMain()
        Item(PageList(main), "Task Manager").Selected = True
        Dim pinned = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Microsoft", "Internet Explorer", "Quick Launch", "User Pinned", "TaskBar", "Task Manager.lnk")
        Try
            main.btiPinToTaskbar.PerformClick()
            Assert.True(IO.File.Exists(pinned))
            Assert.False(IO.File.Exists(IO.Path.Combine(_desktop, "Task Manager.lnk")))
        Finally
            IO.File.Delete(pinned)
        End Try
    End Sub

    <Fact>
    Public Sub AMissingToolFileIsNotListedAndItsLaunchShowsTheError()
        Dim tool = MakeTool("\taskmgr.exe")
        Dim main = OpenMain()
        Dim list = PageList(main)
        Assert.DoesNotContain(list.Items.Cast(Of ListViewItem)(), Function(i) i.Text = "Resource Monitor")
        Item(list, "Task Manager").Selected = True
        IO.File.Delete(tool)
        main.btiLaunch.PerformClick()
        Assert.Single(_messages)
    End Sub

    <Fact>
    Public Sub ABadIconIndexLeavesTheItemWithoutIconAndItsShortcutFails()
        Dim tool = MakeTool("\odd.exe")
        Dim main = OpenMain()
        Dim list = PageList(main)
        Dim images = list.LargeImageList
        Module_GetItem.GetItem(tool, "Odd Tool", list, images, "", "", False, tool, "x")
        Dim odd = Item(list, "Odd Tool")
        Assert.Equal(-1, odd.ImageIndex)
        odd.Selected = True
        main.btiCreateToDesktop.PerformClick()
        Assert.False(IO.File.Exists(IO.Path.Combine(_desktop, "Odd Tool.lnk")))
        Assert.Single(_messages)
    End Sub

End Class
