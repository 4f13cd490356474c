' Lets the user open the folders Windows keeps for personal data, hide them, set a screenshot
' index, launch an external shredder tool, and remove executable hijack entries from the registry.
' Load fills the folder list and the two policy controls from a shared DrivePolicy instance while
' registry writes are suppressed, then allows writes. The Image File Execution Options list is
' filled by a one-shot timer, and again after adding or refreshing. Checking entries enables
' deletion, which removes each checked subkey and its row.
Imports W8MPCL
Imports Microsoft
Imports Microsoft.Win32

Public Class frmSecurityFile

    ''' <summary>
    ''' One DrivePolicy instance serves both the initial load and every later write from the
    ''' checkbox and the up-down control.
    ''' </summary>
    Private RegistryHandler As New App.RegistrySettings.DrivePolicy
    ''' <summary>
    ''' Suppresses registry writes from DisablePersonalDirCheckBox and ScreenshotIndexUpDown until
    ''' loading has finished.
    ''' </summary>
    Private CheckedEnabled As Boolean

    Private Sub frmSecurityFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadIcons()

        ' Hands this form to frmMoveSysFolderConfirm before any confirm dialog can be opened from
        ' ChangeButton.
        frmMoveSysFolderConfirm.ObjfrmFileFolderSec = Me
        LoadSysFolder()

        SetTimerEnabled()

        Dim Tips As String
        Tips = "Tips" & System.Environment.NewLine & _
            "Even though the file is encrypted and protected, it's essential to follow secure digital hygiene habits like backing up data " & _
            "regularly, using a hardware or software firewall, ensuring that the cloud service provider you use offers adequate protection, " & _
            "and scanning the PC regularly for viruses and malware."

        BalloonTip.SetBalloonCaption(SystemFolderHelpPicture, "File Shredder Tip")
        BalloonTip.SetBalloonText(SystemFolderHelpPicture, Tips)

        Tips = "Most exe files are stored and hijacked in default directory (C:\windows\). If they can coexist with windows security." & _
            vbCrLf & _
            "Note: There exists a system fix that can cause the error ""Access is denied. System error 5 has occurred.""."

        BalloonTip.SetBalloonCaption(ImageHijackHelpPicture, "Executable file hijack Tip")
        BalloonTip.SetBalloonText(ImageHijackHelpPicture, Tips)

        AddHandler BalloonTip.BalloonDisplaying, AddressOf W8MPCL.ShowHelpTip.BalloonTip_BalloonDisplaying

        ' Set last, so the values LoadSysFolder placed in the checkbox and up-down raised their
        ' change events without writing back or showing the restart message.
        CheckedEnabled = True

    End Sub

    ''' <summary>
    ''' Load relative icons and DPI config.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadIcons()
        Dim iconHeight, iconWidth As Integer
        Dim dpiScale As Single

        dpiScale = W8MPCL.DPI.GetDPIScale()

        iconHeight = 24
        ' Both image dimensions use this scaled width, so at a scale of 1.5 each tab icon becomes
        ' 24 * 1.5 = 36 pixels square.
        iconWidth = CInt(iconHeight * dpiScale)

        FileSecurityTab.Image = W8MPCL.MyClsIcon.ResizeImage(App.IconResources.FileSecurity32, iconWidth, iconWidth)
        MoveFoldersTab.Image = W8MPCL.MyClsIcon.ResizeImage(App.IconResources.MoveFolder32, iconWidth, iconWidth)
        ImageHijackTab.Image = W8MPCL.MyClsIcon.ResizeImage(App.IconResources.Hacker32, iconWidth, iconWidth)

        W8MPCL.DPI.SetListViewColumnWidth(Me.KnownFolderList)
        W8MPCL.DPI.SetListViewColumnWidth(Me.ImageFileList)

        ' Scales the image list's existing size by the same factor, so a 16x16 size would become
        ' 20x20 at a scale of 1.25.
        Me.KnownFolderImages.ImageSize = New Size(CInt(Me.KnownFolderImages.ImageSize.Width * dpiScale), CInt(Me.KnownFolderImages.ImageSize.Height * dpiScale))

    End Sub

    Private Sub FileSecurityButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileSecurityButton.Click

        ' If CheckAppPath reports False, a warning is shown and no process is started.
        If App.AppSettings.CheckAppPath = False Then
            MessageBox.Show("Sorry, the shredder utility is missing, so the operation cannot be completed.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim exepath As String = System.Windows.Forms.Application.StartupPath & "\Tools\W8MUtility.exe"
        Try
            System.Diagnostics.Process.Start(exepath)
        Catch ex As Exception
            ' Any start failure, such as a missing or blocked executable, is only reported in a
            ' message box.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub LoadSysFolder()
        RegistryHandler.LoadKnownFolders(KnownFolderList, KnownFolderImages)
        Me.DisablePersonalDirCheckBox.Checked = RegistryHandler.KnownFolderHidden
        ' NumericUpDown rejects a value outside its Minimum and Maximum range, so ScreenIndex must
        ' fall inside the designer's range.
        Me.ScreenshotIndexUpDown.Value = RegistryHandler.ScreenIndex
    End Sub

    Private Sub ChangeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeButton.Click
        Dim ObjfrmConfirm As New frmMoveSysFolderConfirm
        ObjfrmConfirm.ShowDialog()
        ' The button stays disabled after the dialog until a click on KnownFolderList finds a
        ' selection again.
        ChangeButton.Enabled = False
    End Sub

    Private Sub AddImageFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddImageFileButton.Click
        Dim objfrmAddIfeo As New frmAddImageFile()
        objfrmAddIfeo.ShowDialog()
        LoadExeFile()
    End Sub

    Private Sub OpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton.Click
        ' Reuses the double-click handler, which opens the path in the second column of the first
        ' selected row.
        KnownFolderList_DoubleClick(Nothing, Nothing)
    End Sub
    Private Sub KnownFolderList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KnownFolderList.Click
        If KnownFolderList.SelectedItems.Count <> 0 Then
            ChangeButton.Enabled = True
            OpenButton.Enabled = True
        Else
            ChangeButton.Enabled = False
            OpenButton.Enabled = False
        End If
    End Sub
    Private Sub KnownFolderList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KnownFolderList.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        Try
            ' With no selection, indexing SelectedItems throws, and the empty Catch leaves the
            ' cursor to be reset below.
            System.Diagnostics.Process.Start(KnownFolderList.SelectedItems(0).SubItems(1).Text)
        Catch
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DisablePersonalDirCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisablePersonalDirCheckBox.CheckedChanged
        If CheckedEnabled = True Then
            ' The checkbox state is written straight to the policy, and the restart notice follows
            ' every user change.
            RegistryHandler.KnownFolderHidden = Me.DisablePersonalDirCheckBox.Checked
            MessageBox.Show("The change will be applied after next Windows start." _
                            , My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub ScreenshotIndexUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScreenshotIndexUpDown.ValueChanged
        ' With the default of zero decimal places, the value is always a whole number. The
        ' designer's first value raises this event too, so nothing is written before loading ends.
        If CheckedEnabled = True Then
            RegistryHandler.ScreenIndex = CInt(Me.ScreenshotIndexUpDown.Value)
        End If
    End Sub

    Private Sub SetTimerEnabled()
        RefreshTimer.Enabled = True
    End Sub

    Private Sub RefreshTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshTimer.Tick
        ' Disposing the timer on its first tick makes this a single delayed load that runs after
        ' Load has returned.
        RefreshTimer.Dispose()
        RefreshImageFileButton_Click(Nothing, Nothing)
    End Sub

    Private Sub RefreshImageFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshImageFileButton.Click
        LoadExeFile()
    End Sub

    Private Sub DeleteImageFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteImageFileButton.Click
        If MessageBox.Show("Are you sure you want to remove registry subkey?", My.Application.Info.Title _
                           , MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            RemoveSelectedFile(Me.ImageFileList)
            ' The handler ignores its arguments, so calling it with Nothing just re-checks whether
            ' any checked rows remain and sets the Delete button to match.
            ImageFileList_ItemChecked(Nothing, Nothing)
        End If
    End Sub

    Private Sub ImageFileList_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ImageFileList.ItemChecked
        If ImageFileList.CheckedItems.Count > 0 Then
            DeleteImageFileButton.Enabled = True
        Else
            DeleteImageFileButton.Enabled = False
        End If
    End Sub

    Private Sub LoadExeFile()
        Me.Cursor = Cursors.WaitCursor

        ' Clearing first means each reload rebuilds the list from the registry instead of adding
        ' duplicate rows.
        Me.ImageFileList.Items.Clear()

        AddItemsToLiview(ImageFileList)

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AddItemsToLiview(ByVal TargetListview As System.Windows.Forms.ListView)
        Dim subkeyName, TrueExePath As String
        Dim ItemLine(2) As String
        Dim itl As System.Windows.Forms.ListViewItem

        Dim IFEOkey As Microsoft.Win32.RegistryKey
        ' CreateSubKey opens the key for writing, and it creates the key if it does not exist.
        IFEOkey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Image File Execution Options")

        For Each subkeyName In IFEOkey.GetSubKeyNames
            Dim subKey As Microsoft.Win32.RegistryKey = IFEOkey.OpenSubKey(subkeyName)
            ' The "" default turns a missing Debugger value into an empty string, and the filter
            ' below skips such entries.
            TrueExePath = subKey.GetValue("Debugger", "").ToString()
            subKey.Close()

            ' Only an exact Debugger value of systray.exe, in any case, is left out, so a full
            ' path ending in systray.exe is still listed.
            If TrueExePath.ToLower <> "systray.exe" AndAlso TrueExePath <> "" Then

                ' Each row holds the subkey name, its Debugger command, and a fixed third column,
                ' and every row starts checked.
                ItemLine(0) = subkeyName
                ItemLine(1) = TrueExePath
                ItemLine(2) = "Recommended"
                itl = New System.Windows.Forms.ListViewItem(ItemLine)
                itl.Checked = True
                TargetListview.Items.Add(itl)
            End If
        Next
        IFEOkey.Close()

    End Sub

    Private Sub RemoveSelectedFile(ByVal TargetListview As System.Windows.Forms.ListView)
        Dim item As System.Windows.Forms.ListViewItem
        For Each item In TargetListview.CheckedItems
            Try
                ' If the deletion fails, the user is told and the row stays in the list.
                Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Image File Execution Options\" + item.Text)
            Catch ex2 As Exception
                MessageBox.Show(ex2.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Continue For
            End Try

            Try
                ' The tree delete has already removed the key, so this call normally finds
                ' nothing, and any exception it raises is ignored.
                Microsoft.Win32.Registry.LocalMachine.DeleteSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Image File Execution Options\" + item.Text)
            Catch ex2 As Exception
            End Try
            ' A row is taken off the list only after its registry subkey was deleted without
            ' error.
            item.Remove()
        Next
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub


End Class
