' Lists the results of two WMI queries in a list view, where the user can open a row's parent
' folder or remove the row through a WMI method call. The form also loads, edits and saves
' OneDrive values held in _config. Rows from the two queries are told apart by their Tag, and the
' selected row's Tag decides whether the open and remove buttons are enabled. The OneDrive
' checkboxes cascade: disabling file sync disables the group holding the other two options, and
' each option's checkbox enables its own control.
Imports System.IO
Imports System.Management
Imports W8MPCL
Imports A

Partial Public Class frmNetWork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' LoadOneDriveSettings reads this object and SaveOneDriveSettings writes it, both through
    ''' With, so it must be set before either runs.
    ''' </summary>
    Private _config As RegistrySettings.RegistrySettings2

    Friend WithEvents livShareList As System.Windows.Forms.ListView
    Friend WithEvents BIGotoFolder As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIRemove As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents panOneDrive As System.Windows.Forms.Panel
    Friend WithEvents chbOneDriveSpeed As System.Windows.Forms.CheckBox
    Friend WithEvents grbOneDriveSpeed As System.Windows.Forms.GroupBox
    Friend WithEvents trbNumberOfConcurrentUploads As System.Windows.Forms.TrackBar
    Friend WithEvents chbDisableOneDriveFileSync As System.Windows.Forms.CheckBox
    Friend WithEvents grbOneDrive As System.Windows.Forms.GroupBox
    Friend WithEvents chbDisableMeteredNetworkFileSync As System.Windows.Forms.CheckBox
    Friend WithEvents cbDisableMeteredNetworkFileSync As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Appends one row per result of each of two WMI queries and never clears the list, so a reload
    ''' must clear it first. Each row holds three result properties plus a fixed label in column 1,
    ''' and the row's Tag repeats that label so later code can tell which query produced it.
    ''' </summary>
    Private Sub LoadShareList()
        Dim itemadd As ListViewItem
        Dim items(3) As String
        Dim searcher As New ManagementObjectSearcher(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48045))
        For Each cService As Object In searcher.Get
            items(0) = cService(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(45847)).ToString
            items(1) = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48128)
            items(2) = cService(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(3694)).ToString
            items(3) = cService(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(1507)).ToString
            itemadd = New ListViewItem(items)
            ' Rows from the first query get image 0; the second loop uses image 1.
            itemadd.ImageIndex = 0
            itemadd.Tag = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48128)
            livShareList.Items.Add(itemadd)
        Next
        searcher = New System.Management.ManagementObjectSearcher(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48141))
        For Each cDriver As Object In searcher.Get
            items(0) = cDriver(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(45847)).ToString
            items(1) = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48218)
            items(2) = cDriver(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(3694)).ToString
            items(3) = cDriver(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(1507)).ToString
            itemadd = New ListViewItem(items)
            itemadd.ImageIndex = 1
            ' Only rows carrying this second label enable the remove and open buttons in
            ' livShareList_SelectedIndexChanged.
            itemadd.Tag = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48218)
            livShareList.Items.Add(itemadd)
        Next
        ' Called with Nothing to match the button states to the new list; right after a refresh
        ' nothing is selected, so both buttons end up disabled.
        livShareList_SelectedIndexChanged(Nothing, Nothing)
    End Sub
    Private Sub BIRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BIRefresh.Click
        ' LoadShareList only appends, so without this every refresh would duplicate all rows.
        livShareList.Items.Clear()
        LoadShareList()
    End Sub

    ''' <summary>
    ''' Starts the process named by the looked-up string, passing the parent folder of the selected
    ''' row's column-2 path. Any failure, including having no selection, is swallowed by the empty
    ''' Catch.
    ''' </summary>
    Private Sub BIGotoFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BIGotoFolder.Click
        Try
            Dim path As String = livShareList.SelectedItems(0).SubItems(2).Text
            ' For a drive root such as "C:\", Directory.GetParent returns Nothing and ToString
            ' would throw, so such paths take the fixed argument instead. A path such as
            ' "C:\Data\Share" opens "C:\Data".
            If Not path.Length = 3 Then
                Process.Start(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(4600), Directory.GetParent(path).ToString)
            Else
                Process.Start(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(4600), c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48227))
            End If

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Walks the instances of one WMI class, calls a method on each instance matching the selected
    ''' row, and turns the numeric return property into text through GetReturnCodeMessage. Success
    ''' is recognised when that text equals the code-0 message. Any exception, such as a return
    ''' value too large for Int16, is shown as a message box.
    ''' </summary>
    Private Sub BIRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BIRemove.Click
        Dim searcher As New ManagementClass(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48326))
        Dim M_ManagementBaseObject As ManagementBaseObject
        Dim serviceEx As Object
        Dim resultText As String
        Try
            For Each serviceEx In searcher.GetInstances()
                ' Matches the instance path to column 2 without regard to case. Instances with
                ' that path are invoked in turn until one succeeds.
                If serviceEx(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(3694)).ToString().ToUpper = livShareList.SelectedItems(0).SubItems(2).Text.ToUpper Then
                    ' CallByName resolves the method named by the looked-up string at run time and
                    ' passes the three following arguments. If the result is not a
                    ' ManagementBaseObject, the cast throws into the Catch.
                    M_ManagementBaseObject = CType(CallByName(serviceEx, c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48349), CallType.Method, c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(4030), Nothing, Nothing), ManagementBaseObject)
                    resultText = GetReturnCodeMessage(Convert.ToInt16(M_ManagementBaseObject.Properties(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48374)).Value))
                    If resultText = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48397) Then
                        ' Removes the selected row in place, so the list stays in step without
                        ' another WMI query.
                        ListViewMoveToNext.DeleteMoveToNext(livShareList)
                        Exit For
                    Else
                        ' A failed call only shows its text, and the loop goes on to any other
                        ' matching instance.
                        MessageBox.Show(resultText)
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Maps codes 0, 2, 8, 9, 10 and 21 to 25 to fixed messages and every other code to an empty
    ''' string, so an unknown code shows an empty message box in BIRemove_Click. The code-0 text
    ''' doubles as the success marker there, so it must stay distinct from the others.
    ''' </summary>
    Private Function GetReturnCodeMessage(ByVal returnCode As Integer) As String
        Select Case returnCode
            Case 0
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48397)
            Case 2
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48412)
            Case 8
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48439)
            Case 9
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48470)
            Case 10
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48495)
            Case 21
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48522)
            Case 22
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48557)
            Case 23
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48588)
            Case 24
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48619)
            Case 25
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48674)
            Case Else
                Return ""
        End Select

    End Function
    Private Sub livShareList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles livShareList.SelectedIndexChanged
        ' Tag is typed Object, so this comparison is late bound. Having no selection, or selecting
        ' a row from the first query, disables both buttons.
        If livShareList.SelectedItems.Count > 0 AndAlso livShareList.SelectedItems(0).Tag = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48218) Then
            BIRemove.Enabled = True
            BIGotoFolder.Enabled = True
        Else
            BIRemove.Enabled = False
            BIGotoFolder.Enabled = False
        End If

    End Sub

    Private Sub livShareList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livShareList.ColumnClick
        ' The shared sorter receives the clicked column through e.
        clsListViewItemSorter.sortListView(livShareList, e)
    End Sub
    ''' <summary>
    ''' Filling and matching the combo box sits in its own Try, so a failure there still lets the
    ''' track bar load. Setting the track bar outside its Minimum to Maximum range throws
    ''' ArgumentOutOfRangeException, which is not caught here.
    ''' </summary>
    Private Sub LoadOneDriveSettings()
        With _config
            chbDisableOneDriveFileSync.Checked = .DisableFileSync
            Try
                Dim tax As New ArrayList
                tax.Add(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48711))
                tax.Add(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48766))
                tax.Add(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48819))
                ComboBoxSetting.AddDataToComboBox(cbDisableMeteredNetworkFileSync, tax)
                Dim value As Integer = .DisableMeteredNetworkFileSync
                ' The stored integer is matched as text against the three entries added above. The
                ' last argument is the same looked-up string that RestoreOneDriveDefaults selects.
                ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(cbDisableMeteredNetworkFileSync, True, False, value.ToString, c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48908))
            Catch ex As Exception
            End Try
            trbNumberOfConcurrentUploads.Value = .NumberOfConcurrentUploads
            ' Setting the track bar raises no CheckedChanged, so this call brings
            ' grbOneDriveSpeed's enabled state in line with its checkbox.
            chbOneDriveSpeed_CheckedChanged(Nothing, Nothing)
        End With
    End Sub
    ''' <summary>
    ''' Nothing is written while panOneDrive is disabled. DisableFileSync is always written, but the
    ''' metered-network and upload values are written only while grbOneDrive is enabled and their
    ''' own checkbox is checked. An unchecked option leaves the stored value unchanged rather than
    ''' clearing it.
    ''' </summary>
    Private Sub SaveOneDriveSettings()
        If panOneDrive.Enabled Then
            With _config
                .DisableFileSync = chbDisableOneDriveFileSync.Checked
                If grbOneDrive.Enabled Then
                    If chbDisableMeteredNetworkFileSync.Checked Then
                        .DisableMeteredNetworkFileSync = cbDisableMeteredNetworkFileSync.SelectedValue.ToString
                    End If
                    If chbOneDriveSpeed.Checked Then
                        ' The track bar value is narrowed to a byte; for example, 4 is stored as
                        ' 4.
                        .NumberOfConcurrentUploads = CByte(trbNumberOfConcurrentUploads.Value)
                    End If
                End If
            End With
        End If
    End Sub
    Private Sub RestoreOneDriveDefaults()
        SetCheckbox.UncheckAllCheckbox(panOneDrive, False)
        ' With both option checkboxes checked, SaveOneDriveSettings can write the default combo
        ' value and one concurrent upload, provided grbOneDrive is enabled.
        chbDisableMeteredNetworkFileSync.Checked = True
        cbDisableMeteredNetworkFileSync.SelectedValue = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48908)
        chbOneDriveSpeed.Checked = True
        trbNumberOfConcurrentUploads.Value = 1
        ' Saves at once; btnRestoreNetwork_Click then calls btnSaveNetwork_Click, so these values
        ' are written a second time.
        SaveOneDriveSettings()

    End Sub
    Private Sub chbDisableOneDriveFileSync_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDisableOneDriveFileSync.CheckedChanged
        ' Disabling sync greys out the whole group, which also makes SaveOneDriveSettings skip
        ' both options inside it.
        grbOneDrive.Enabled = Not chbDisableOneDriveFileSync.Checked
    End Sub
    Private Sub chbDisableMeteredNetworkFileSync_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDisableMeteredNetworkFileSync.CheckedChanged
        cbDisableMeteredNetworkFileSync.Enabled = chbDisableMeteredNetworkFileSync.Checked
    End Sub
    Private Sub chbOneDriveSpeed_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbOneDriveSpeed.CheckedChanged
        grbOneDriveSpeed.Enabled = chbOneDriveSpeed.Checked
    End Sub
    ''' <summary>
    ''' Saves each section in a fixed order, then reports that settings were applied.
    ''' </summary>
    Private Sub btnSaveNetwork_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveNetwork.Click
        Me.Cursor = Cursors.WaitCursor
        SaveOption()
        SaveTuningData()
        SaveQuickAccessData()
        SaveOneDriveSettings()
        Me.Cursor = Cursors.Default
        AppSettings.NotifyApplied()
    End Sub
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Reliability", "CA2000:Dispose objects before losing scope")> _
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining Or System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)> _
    Private Sub btnRestoreNetwork_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRestoreNetwork.Click
        Dim result As DialogResult

        result = MessageBox.Show(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48913), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Only Yes continues; No returns before any control is touched.
        If result = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' The other sections are reset before the OneDrive part, and the final save click then
        ' writes every section from the reset controls.
        UncheckAllServices()
        UncheckTuning()
        UncheckAllCheckBox()

        RestoreOneDriveDefaults()
        btnSaveNetwork_Click(Nothing, Nothing)
    End Sub

End Class
