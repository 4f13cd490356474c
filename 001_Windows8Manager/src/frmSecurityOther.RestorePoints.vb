' Manages Volume Shadow Copy storage and System Restore points from this form. WMI queries through
' _restoreService list each shadow storage in the mode combo, and keep its allocated space and
' provider ID in two lists in the same order. The usage slider sets a byte target, which the OK
' button passes to vssadmin to resize that storage. Other handlers delete a volume's shadow
' storage through WMI, remove checked restore points through srclient.dll, or open the System
' Restore wizard. Two registry-backed properties read and write the swprv service start value and
' the VSS shadow-copy frequency.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Management
Imports System.Security.Principal
Imports Microsoft.Win32
Imports System.ServiceProcess
Imports W8MPCL
Imports App

Partial Public Class frmSecurityOther
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Target maximum shadow-storage size in bytes; the slider sets it, UpdateSizeLabel raises it
    ''' to at least 300 MB, and RunCleanupTool passes it to vssadmin.
    ''' </summary>
    Dim _pendingBytes As Long
    ''' <summary>
    ''' Only read in this code: the cancel button deletes shadow storage only when this is above
    ''' zero.
    ''' </summary>
    Dim _pendingRestoreCount As Long
    ''' <summary>
    ''' Holds each shadow storage's AllocatedSpace text, at the same index as its combo entry from
    ''' GetShadowStroage.
    ''' </summary>
    Dim _restorePointTypes As New ArrayList
    ''' <summary>
    ''' Holds each shadow storage's ProviderId text, index-aligned with the combo and the list
    ''' above.
    ''' </summary>
    Dim _restorePointDates As New ArrayList
    ''' <summary>
    ''' Late-bound WMI service set by GetShadowStroage; the volume lookups and DeleteRestorePoint
    ''' query through it, so GetShadowStroage must run before them.
    ''' </summary>
    Dim _restoreService

    ''' <summary>
    ''' System Restore's own call: removes the restore point with this sequence number and gives 0
    ''' on success.
    ''' </summary>
    Private Declare Function SRRemoveRestorePoint Lib "srclient.dll" (ByVal dwRPNum As Integer) As Integer

    Private Sub UsageSliderValueChanged(sender As Object, e As EventArgs) Handles UsageSlider.ValueChanged
        ' The slider's percent of the drive becomes the new maximum size, which the resize applies.
        _pendingBytes = CLng(DriveMax / 100 * UsageSlider.Value)
        ' This may overwrite the target just computed, raising it to the 300 MB floor.
        UpdateSizeLabel()
        OkButton.Enabled = True
    End Sub

    Private Sub UpdateSizeLabel()
        ' Example: if DriveMax is 21,474,836,480 bytes and the slider is at 1, the target is
        ' 214,748,364 bytes, below 314,572,800, so the Else branch shows the minimum and resets
        ' the target; a slider at 0 is clamped the same way.
        If UsageSlider.Value <> 0 AndAlso _pendingBytes > 300 * 1024 * 1024 Then
            ModeLabel.Text = UsageSlider.Value & " Percent (Sugestded to 300MB or " & FormatUnit.FormatBytes(_pendingBytes)(0) & FormatUnit.FormatBytes(_pendingBytes)(1) & ")"
        Else
            ModeLabel.Text = UsageSlider.Value & " Percent (Minimum 300MB)"
            _pendingBytes = 300 * 1024 * 1024
        End If
    End Sub

    Private Sub RunCleanupTool(sender As Object, e As EventArgs) Handles OkButton.Click
        Cursor = Cursors.WaitCursor
        OkButton.Enabled = False
        Try
            ' The drive letter is the first character of the combo text; empty text throws here
            ' and the Catch shows the message.
            Dim ldrive As String = ModeComboBox.Text.Chars(0)
            Dim restorepoint As New Process
            restorepoint.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            restorepoint.StartInfo.FileName = Environment.SystemDirectory & "\vssadmin.exe"
            ' MaxSize is the first two parts of FormatBytes joined, the same text the size label
            ' shows.
            restorepoint.StartInfo.Arguments = "resize shadowstorage /For=" & ldrive & " /On=" & ldrive & " /MaxSize=" & FormatUnit.FormatBytes(_pendingBytes)(0) & FormatUnit.FormatBytes(_pendingBytes)(1)
            restorepoint.Start()
            ' Polling with DoEvents keeps the form responsive while vssadmin runs; OkButton was
            ' disabled so this click cannot start a second run meanwhile.
            Do Until restorepoint.HasExited
                Application.DoEvents()
            Loop
            ' ExitCode is read before Close releases the process handle; a nonzero code leads to
            ' the offer to open the System Restore wizard.
            If restorepoint.ExitCode = 0 Then
                MessageBox.Show(ldrive & ": Set shadow maximum size to " & (FormatUnit.FormatBytes(_pendingBytes)(0) & FormatUnit.FormatBytes(_pendingBytes)(1)), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ReloadRestorePoints()
            Else
                If MessageBox.Show("This will erease ALL existing restore points and backups on disk" & ldrive, ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    OpenSystemRestore(Nothing, Nothing)
                End If
            End If
            restorepoint.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Reached after success or a caught error, so the button and cursor are always restored.
        OkButton.Enabled = True
        Cursor = Cursors.Default
    End Sub

    Private Sub ConfirmDeleteRestorePoint(sender As Object, e As EventArgs) Handles CancelButton.Click
        ' Deletion goes through WMI for every shadow storage whose volume name equals the combo
        ' text, then the lists are rebuilt.
        If _pendingRestoreCount > 0 Then
            If MessageBox.Show("This will erease ALL existing restore points and backups on disk " & ModeComboBox.Text.Remove(1, 1).ToString(), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                DeleteRestorePoint(ModeComboBox.Text)
                ReloadRestorePoints()
            End If
        Else
            MessageBox.Show("No shadow stroage on this disk", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub OpenSystemRestore(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles HelpLinkLabel.LinkClicked
        Try
            System.Diagnostics.Process.Start(System.Environment.SystemDirectory & "\rstrui.exe")
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the combo and both lists together keeps their indexes aligned before
    ''' ConfigureServiceStartup runs.
    ''' </summary>
    Private Sub ReloadRestorePoints()
        Cursor = Cursors.WaitCursor
        ModeComboBox.Items.Clear()
        _restorePointTypes.Clear()
        _restorePointDates.Clear()
        ConfigureServiceStartup()
        Cursor = Cursors.Default
    End Sub

    Public Sub GetShadowStroage(ByVal ComboBoxName As System.Windows.Forms.ComboBox)
        Try
            Dim objResources
            Dim resource
            ' The WMI service that every query below goes through.
            _restoreService = GetObject("winmgmts:\\.\root\cimv2")
            objResources = _restoreService.ExecQuery("Select * from Win32_ShadowStorage")

            ' Each storage adds one combo entry and one entry to each list, in that order.
            For Each resource In objResources
                ComboBoxName.Items.Add(GetRestorePointDescription(resource.Volume.ToString))
                _restorePointTypes.Add(resource.AllocatedSpace.ToString)
                _restorePointDates.Add(resource.ProviderId.ToString)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Function GetRestorePointDescription(ByVal VolumeName As String) As String
        Try
            Dim obj
            obj = _restoreService.ExecQuery("SELECT * FROM Win32_Volume")
            For Each resource In obj
                ' Matches on the text after the first "{", ignoring case; if either string lacks
                ' "{", the index fails and the Catch yields an empty result.
                If resource.DeviceID.ToString.Split("{"c)(1).ToLower = VolumeName.Split("{"c)(1).ToLower Then
                    Return resource.Name.ToString
                End If
            Next
        Catch ex As Exception

        End Try
        ' Empty when no volume matched or the query failed.
        Return ""
    End Function

    Private Sub DeleteRestorePoint(ByVal cVolumeLtr As String)
        Dim objResources

        ' Unlike the lookups, this method catches nothing, so WMI errors reach the click handler.
        objResources = _restoreService.ExecQuery("Select * from Win32_ShadowStorage")

        For Each resource In objResources
            ' Here the volume is matched on the text after "{", as when the combo was filled,
            ' and its name is compared against the combo text.
            If GetRestorePointDescription(resource.Volume.ToString).ToLower = cVolumeLtr.ToLower Then
                resource.Delete()
            End If
        Next
    End Sub

    Private Function FindRestorePointId(ByVal VolumeName As String) As String
        Try
            Dim obj
            obj = _restoreService.ExecQuery("SELECT * FROM Win32_Volume")
            For Each resource In obj
                ' Compares the whole DeviceID, ignoring case, rather than only the part after "{".
                If resource.DeviceID.ToString.ToLower = VolumeName.ToLower Then
                    Return resource.Name.ToString
                End If
            Next
        Catch ex As Exception

        End Try
        Return ""
    End Function

    Private Function GetDriveTotalSize(ByVal DevCode As String) As String
        Try
            Dim objs = System.IO.DriveInfo.GetDrives()
            For Each usb As System.IO.DriveInfo In objs
                ' DriveInfo names end in a backslash, so "C:" matches "C:\".
                If usb.Name.ToLower = DevCode.ToLower + "\" Then
                    Return usb.TotalSize.ToString
                End If
            Next
        Catch ex As Exception
        End Try
        Return ""
    End Function

    Private Property SystemRestoreFlag As Boolean
        Get
            ' Reads and writes the Start value of the swprv service key through MyClsBlnREG_DWORD.
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\swprv", "Start")
        End Get
        Set(ByVal value As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\swprv", "Start", value)
        End Set
    End Property

    Private Property RestoreRetentionDays As Integer
        Get
            Try
                ' ShadowCopyFrequency is held in seconds; 86400 seconds make one day.
                Dim lvalue As Integer = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\VSS\Diag\").GetValue("ShadowCopyFrequency", 0)
                If lvalue >= 86400 Then
                    ' CInt rounds to even: 129600 seconds (1.5 days) gives 2, and 216000 (2.5
                    ' days) also gives 2.
                    Return CInt(lvalue / 86400)
                End If
            Catch ex As Exception

            End Try
            ' A value under one day, a missing key or a read error all report 1 day.
            Return 1
        End Get
        Set(ByVal value As Integer)
            Try
                ' Integer multiplication overflows above 24855 days, and the Catch then drops the
                ' write silently.
                Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Services\VSS\Diag\").SetValue("ShadowCopyFrequency", value * 86400)
            Catch ex As Exception

            End Try
        End Set
    End Property

    Private Sub UseLimitCheckedChanged(sender As System.Object, e As System.EventArgs) Handles EnableCheckBox.CheckedChanged
        ' The day count and its apply button are usable only while the checkbox is checked.
        LimitNumeric.Enabled = EnableCheckBox.Checked
        BrowseButton.Enabled = EnableCheckBox.Checked
    End Sub

    Private Sub RetentionDaysChanged(sender As System.Object, e As System.EventArgs) Handles BrowseButton.Click
        ' The NumericUpDown value is converted to whole days and stored as seconds by the setter.
        RestoreRetentionDays = Convert.ToInt32(LimitNumeric.Value)
        MessageBox.Show("Please use Volume Shadow Service Manager In Hyper Utility To Tweak Other Parameters", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Function TranslateRestoreType(ByVal ProviderId As String) As String
        ' Maps a provider ID string to a display name by exact string match; anything else gives
        ' "Unknown provider".
        Select Case ProviderId
            Case ("{b5946137-7b9f-4925-af80-51abd60b20d5}") : Return "NTFS Compress/Encryption Driver"
            Case ("{65ee1dba-8ff4-4a58-ac1c-3470ee2f376a}") : Return "Volsnap Volume Shadow Copy Service"
            Case ("{89300202-3cec-4981-9171-19f59559e0f2}") : Return "WindowsSoftware Shadow Copy Provider"
            Case ("{18d9f11f-d49b-40a8-8e6a-cb571829b40e}") : Return "CSV Shadow Copy Provider"
            Case ("{bd8504c2-afd6-49fb-80b7-596e386a1afe}") : Return "Windows Web Site Files Shadow Copy Provider"
            Case ("{22a1bdb7-b76c-4112-ba4b-68d2ec0f7819}") : Return "File Replication Service Writer"
            Case ("{4b8108d6-555c-432f-9700-b305eb38485a}") : Return "Intelsnap Provider"
            Case ("{925048ab-641a-4376-9ff3-26a73b638019}") : Return "Headless Volume Shadow Copy Provider"
            Case ("{db01ec7c-0247-00b8-0013-34f0dd83b300}") : Return "Virtualized_VDS Software Provider"
            Case ("{312d3ddb-fc59-4c94-946b-b454cd0c6394}") : Return "Network File System VSS Writer"
            Case Else : Return "Unknown provider"
        End Select

    End Function

    Private Sub DeleteCheckedRestorePoints(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        If MessageBox.Show("This will erease ALL existing restore points and backups on disk" & ", Continue?", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim i As Integer
            Cursor = Cursors.WaitCursor
            For Each item As ListViewItem In InstalledItemList.CheckedItems
                Try
                    ' Each checked item's Tag is passed as the restore point sequence number; the
                    ' item leaves the list only when the call returns 0.
                    i = SRRemoveRestorePoint(item.Tag)
                    If i = 0 Then
                        item.Remove()
                    End If
                Catch ex As Exception
                End Try
            Next
        End If
        ' Runs whether or not the user confirmed, and after each per-item error was swallowed.
        UpdateExportButton()
        Cursor = Cursors.Default
    End Sub
End Class
