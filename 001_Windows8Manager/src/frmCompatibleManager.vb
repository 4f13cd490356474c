' Lists, adds and removes per-user compatibility-layer entries kept in the current user's
' AppCompatFlags\Layers registry key, where each value name is an executable path and its data is
' the layer string. On load, the image list is scaled for DPI before GetCompatibleUAC fills the
' list view with one row, and possibly one icon, per value. Adding writes "~ RUNASADMIN" for the
' chosen file and then updates or appends its row. Deleting removes the row only when the registry
' value was really removed.
Imports W8MPCL.MyClsIcon
Imports W8MPCL
Imports Microsoft.Win32
Imports System.IO

Public Class frmCompatibleManager

    Private Sub frmComplete_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' This must run before icons are added, because resizing an image list that already holds
        ' images discards them.
        ChangeResolutionSize()
        GetCompatibleUAC(_livCompatibleUAC, ImageList1)
        _lblTotalTip.Text = "Total:" & _livCompatibleUAC.Items.Count
        Dim strDescription = "The Application Compatibility Mode is actually designed to re-enable many of the configuration features for Windows 2000, Windows NT 4.0, and Windows 95. Please drag the below area for some settings."
        BalloonTip1.SetBalloonCaption(_picHelp, "Help")
        BalloonTip1.SetBalloonText(_picHelp, strDescription)
        AddHandler BalloonTip1.BalloonDisplaying, AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying
    End Sub

    Private Sub ChangeResolutionSize()
        Dim scale = DPI.GetDPIScale
        ' With a scale of 1.5, a 16x16 image size becomes 24x24.
        ImageList1.ImageSize = New Size(CInt(ImageList1.ImageSize.Width * scale), CInt(ImageList1.ImageSize.Height * scale))
    End Sub

    Private Sub btnXDelete_Click(sender As System.Object, e As System.EventArgs) Handles _btnXDelete.Click
        ' SelectedItems(0) is reached only while a row is selected, since the delete button is
        ' enabled only then; the first column holds the registry value name.
        If DeleteCompatibleUACByName(_livCompatibleUAC.SelectedItems(0).Text) Then
            ListViewMoveToNext.DeleteMoveToNext(_livCompatibleUAC)
        End If
    End Sub

    Private Sub btnXAdd_Click(sender As System.Object, e As System.EventArgs) Handles _btnXAdd.Click
        OpenFileDialog1.Filter = "Executable files (*.exe)|*.exe"
        OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles).ToString
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            AddCompatible(_livCompatibleUAC, OpenFileDialog1.FileName, ImageList1)
        End If
    End Sub

    Private Sub livCompatibleUAC_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles _livCompatibleUAC.SelectedIndexChanged
        If _livCompatibleUAC.SelectedItems.Count > 0 Then _btnXDelete.Enabled = True Else _btnXDelete.Enabled = False
    End Sub

    Private Sub GetCompatibleUAC(ByVal listView As ListView, ByVal imgList As ImageList)
        Try
            ' If the key is absent, OpenSubKey gives Nothing, so GetValueNames throws and the
            ' empty catch leaves the list empty without a message.
            Using myKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers")
                For Each item In myKey.GetValueNames
                    ' The bound 1 gives two columns: the path and its layer data.
                    Dim items(1) As String
                    items(0) = item
                    items(1) = CStr(myKey.GetValue(item, ""))
                    Dim lv As ListViewItem
                    lv = New ListViewItem(items)
                    Dim ico = MyClsIcon.GetDefaultIconByDPI(item, "")
                    If ico IsNot Nothing Then
                        imgList.Images.Add(ico)
                        ' Each icon is appended, so the last index is the one just added.
                        lv.ImageIndex = imgList.Images.Count - 1
                    End If

                    ' Red marks entries whose executable no longer exists on disk.
                    If Not File.Exists(item) Then
                        lv.ForeColor = Color.Red
                    End If

                    listView.Items.Add(lv)
                Next
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Function DeleteCompatibleUACByName(ByVal compatibleEXE As String) As Boolean
        Try
            ' The key is opened writable; a missing value or key raises an error that is shown,
            ' and False keeps the row in place.
            Using myKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers", True)
                myKey.DeleteValue(compatibleEXE)
                Return True
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function

    Private Sub AddCompatible(ByVal listView As ListView, ByVal compatibleEXE As String, ByVal imgList As ImageList)
        Try
            ' CreateSubKey opens the key or creates it, so adding works even when no entry exists
            ' yet.
            Using myKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers")
                ' An existing value for the same path is overwritten, replacing any other layer
                ' flags with "~ RUNASADMIN".
                myKey.SetValue(compatibleEXE, "~ RUNASADMIN")
            End Using
            ' A path already listed keeps its row, with the status it now has.
            Dim lv As ListViewItem = listView.Items.Cast(Of ListViewItem).FirstOrDefault(Function(existing) String.Equals(existing.Text, compatibleEXE, StringComparison.OrdinalIgnoreCase))
            If lv IsNot Nothing Then
                lv.SubItems(1).Text = "~ RUNASADMIN"
            Else
                Dim items(1) As String
                items(0) = compatibleEXE
                items(1) = "~ RUNASADMIN"
                lv = New ListViewItem(items)
                Dim ico = MyClsIcon.GetDefaultIconByDPI(compatibleEXE, "")
                If ico IsNot Nothing Then
                    imgList.Images.Add(ico)
                    lv.ImageIndex = imgList.Images.Count - 1
                End If

                listView.Items.Add(lv)
            End If
            ' Selecting the row after focusing raises SelectedIndexChanged, which enables the
            ' delete button for it.
            lv.EnsureVisible()
            listView.Focus()
            lv.Selected = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


End Class
