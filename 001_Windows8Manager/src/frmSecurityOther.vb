' A settings form that checks a Windows service named in the string table, offers to enable and
' start it, and then fills ModeComboBox with per-drive storage entries through GetShadowStroage.
' When the form loads it scales icons for DPI, sets up the service and controls, then calls
' InitializeState and sets _notifyOnChange last. Picking a drive fills DriveMax,
' _pendingRestoreCount and _pendingBytes, which drive three size labels and UsageSlider. If the
' service or storage query fails, LimitGroup is disabled instead of showing an error.
Imports W8MPCL
Imports ServiceControllerExtended
Imports App

Partial Public Class frmSecurityOther
    Inherits System.Windows.Forms.Form

    Friend WithEvents HelpButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SecondaryMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ApplyButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RestoreButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BackupButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ScanButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RefreshButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SettingsTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SettingsTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents RestoreTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents BackupTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ControlPanelTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ControlPanelTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents DetailsExpandablePanel As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents HelpButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CloseButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents InstalledItemList As System.Windows.Forms.ListView
    Friend WithEvents NameColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents PathColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents ShadowTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents BannerPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents UsageSlider As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents AboutTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ConfirmButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CancelButton2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents IconPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DescriptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents BackupTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents InfoLinkLabel As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' Makes the details panel grow by the DPI factor only once, so closing and reopening it does
    ''' not scale it again.
    ''' </summary>
    Private HasScaled As Boolean
    ''' <summary>
    ''' Total size in bytes of the drive chosen in ModeComboBox; the slider's percent is a share of it.
    ''' </summary>
    Dim DriveMax As Long
    ''' <summary>
    ''' The order matters: icons are scaled, the balloon handler is attached, and the controls are
    ''' filled before _notifyOnChange becomes True, so changes made while loading happen before the
    ''' flag is set.
    ''' </summary>
    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        ApplyDpiScaling()
        AddHandler NotifyBalloon.BalloonDisplaying, AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying
        ConfigureServiceStartup()
        InitializeState()
        _notifyOnChange = True
    End Sub

    ''' <summary>
    ''' Tab icons are 24 logical pixels scaled by the DPI factor, for example 24 × 1.5 = 36 pixels
    ''' square; IconList's current size is scaled by the same factor.
    ''' </summary>
    Private Sub ApplyDpiScaling()
        Dim Scale As Single = DPI.GetDPIScale
        Dim TabIcoSize As Int32 = CInt(24 * Scale)
        ShadowTab.Image = MyClsIcon.ResizeImage(IconResources.SystemRestore32, TabIcoSize, TabIcoSize)
        ControlPanelTab.Image = MyClsIcon.ResizeImage(IconResources.ControlPanel32, TabIcoSize, TabIcoSize)
        RestoreTab.Image = MyClsIcon.ResizeImage(IconResources.BackupActivation32, TabIcoSize, TabIcoSize)
        BackupTab.Image = MyClsIcon.ResizeImage(IconResources.BackupActivation32, TabIcoSize, TabIcoSize)
        IconList.ImageSize = New Size(CInt(IconList.ImageSize.Width * Scale), CInt(IconList.ImageSize.Height * Scale))
    End Sub

    ''' <summary>
    ''' On the first expand the height is multiplied by the DPI scale, for example 200 at 1.25
    ''' becomes 250. HasScaled stops later expands from growing it again.
    ''' </summary>
    Private Sub HandleDetailsExpandedChanged(sender As Object, e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles DetailsExpandablePanel.ExpandedChanged
        If DetailsExpandablePanel.Expanded AndAlso Not HasScaled Then
            DetailsExpandablePanel.Height = CInt(DPI.GetDPIScale * DetailsExpandablePanel.Height)
            HasScaled = True
        End If
    End Sub

    ''' <summary>
    ''' Sets list column widths, checks the service's startup type, loads drive entries, sets the
    ''' retention value, sets the banner balloon, loads the list and copies the auto-start flag.
    ''' </summary>
    Private Sub ConfigureServiceStartup()
        DPI.SetListViewColumnWidth(InstalledItemList)
        Try
            Dim Service As New ServiceControllerEx(StringTable.GetString(100633))
            ' If the startup type matches the string-table value, the user is asked first. Saying
            ' Yes changes the startup type, starts the service and waits three seconds before the
            ' storage query. Saying No disables LimitGroup.
            If Service.StartupType = StringTable.GetString(100640) Then
                If MessageBox.Show(StringTable.GetString(100657), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Service.StartupType = StringTable.GetString(100760)
                    Service.Start()
                    Threading.Thread.Sleep(3000)
                    Try
                        ' Selecting index 0 raises SelectedIndexChanged, which fills the size
                        ' labels and slider for the first drive.
                        GetShadowStroage(ModeComboBox)
                        ModeComboBox.SelectedIndex = 0
                    Catch ex As Exception
                        LimitGroup.Enabled = False
                    End Try
                Else
                    LimitGroup.Enabled = False
                End If
            Else
                Try
                    GetShadowStroage(ModeComboBox)
                    ModeComboBox.SelectedIndex = 0
                Catch ex As Exception
                    LimitGroup.Enabled = False
                End Try
            End If
        Catch ex As Exception
            LimitGroup.Enabled = False
        End Try

        ' Any exception from assigning the stored retention, such as a value outside the control's
        ' range, is ignored and the control keeps its designer value.
        Try
            LimitNumeric.Value = RestoreRetentionDays
        Catch ex As Exception
        End Try

        Dim Tip As String = StringTable.GetString(100773)
        NotifyBalloon.SetBalloonCaption(BannerPictureBox, StringTable.GetString(101435))
        NotifyBalloon.SetBalloonText(BannerPictureBox, Tip)
        LoadWmiItems(Nothing, Nothing)
        ' Assigning this raises CheckedChanged when the value differs, which writes the flag back
        ' and sets HelpGroup's enabled state.
        AutoStartCheckBox.Checked = SystemRestoreFlag
    End Sub

    ''' <summary>
    ''' HelpGroup is enabled only while the box is unchecked.
    ''' </summary>
    Private Sub HandleHelpCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AutoStartCheckBox.CheckedChanged
        SystemRestoreFlag = AutoStartCheckBox.Checked
        HelpGroup.Enabled = Not AutoStartCheckBox.Checked
    End Sub

    ''' <summary>
    ''' Any exception, such as an index past the stored arrays or a failed size lookup, is
    ''' swallowed, so labels already set keep their new text and the rest keep their old text.
    ''' </summary>
    Private Sub HandleSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ModeComboBox.SelectedIndexChanged
        Try
            Dim index As Integer = ModeComboBox.SelectedIndex
            DriveMax = CLng(GetDriveTotalSize(ModeComboBox.Text))
            _pendingRestoreCount = CLng(_restorePointDates(index).ToString)
            _pendingBytes = CLng(_restorePointTypes(index).ToString)

            ' Remove(1, 1) drops the character at index 1, so "C:" becomes "C". The first two
            ' elements of FormatUnit.FormatBytes are joined after the string-table text.
            PathLabel.Text = ModeComboBox.Text.Remove(1, 1) + StringTable.GetString(101488) + FormatUnit.FormatBytes(DriveMax)(0) + FormatUnit.FormatBytes(DriveMax)(1)
            DescriptionLabel.Text = ModeComboBox.Text.Remove(1, 1) + StringTable.GetString(101527) + FormatUnit.FormatBytes(_pendingRestoreCount)(0) + FormatUnit.FormatBytes(_pendingRestoreCount)(1)
            StatusLabel.Text = ModeComboBox.Text.Remove(1, 1) + StringTable.GetString(101596) + FormatUnit.FormatBytes(_pendingBytes)(0) + FormatUnit.FormatBytes(_pendingBytes)(1)
            ' 314572800 bytes is 300 × 1024 × 1024. Values at or below it put the slider at 0.
            If _pendingBytes <= 314572800 Then
                UsageSlider.Value = 0
            Else
                ' The percent of the drive in use, for example 10 GiB of a 100 GiB drive gives 10.
                ' If DriveMax is 0, the result is infinite, CInt throws, and the Catch below takes
                ' over.
                UsageSlider.Value = CInt(_pendingBytes / DriveMax * 100)
            End If

            UpdateSizeLabel()
        Catch ex As Exception
        End Try
    End Sub

End Class
