' Sets up the drive-security form when it loads. It scales tab icons, image lists and list view
' columns to the screen DPI, then fills the drive list with volume labels and icons and marks
' restricted drives. After that it applies saved settings, shows the two exe lists, refreshes
' drive statuses and attaches the help balloon texts. ApplyDpiScaling must run before
' AssignDriveLabelsAndIcons so that icons are added to an image list that is already resized.
Imports W8MPCL

Partial Public Class frmSecurityDriveProgram
    Inherits System.Windows.Forms.Form

    Friend WithEvents ActionItemOne As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ActionItemTwo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ActionButtonOne As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ActionItemThree As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ActionItemFour As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ActionButtonTwo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ActionButtonThree As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ActionButtonFour As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ActionButtonFive As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ActionButtonSix As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ActionButtonSeven As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ActionButtonEight As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ActionButtonNine As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ActionButtonTen As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ActionButtonEleven As DevComponents.DotNetBar.ButtonX
    Friend WithEvents MainTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents HideDrivePanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents RemovableDriveTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents RemovableDrivePanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents HideDriveTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents DisablePanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents DisableTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents DiskImmunityPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents DiskImmunityTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents HelpPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ActionButtonTwelve As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ActionButtonThirteen As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DriveListView2 As System.Windows.Forms.ListView
    Friend WithEvents DriveColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents SizeColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents TypeColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusColumnHeader As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Runs each loading step in a fixed order. The balloon tips are wired last, after every list
    ''' and control has been filled.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ApplyDpiScaling()
        PopulateDrives()

        ' Pumps pending window messages between the heavier loading steps so the form can repaint
        ' while OnFormLoad is still running.
        Application.DoEvents()

        ApplySettingsToControls()

        Application.DoEvents()

        ShowRestrictExeList()

        Application.DoEvents()

        ShowRunExeList()
        Application.DoEvents()

        RefreshDriveStatuses()

        ' The first balloon text joins two resource strings with a newline, so it shows as two
        ' lines.
        Dim sText As String = My.Resources.defSec_intro_CloseAllBrowser & System.Environment.NewLine & My.Resources.defSec_intro_RestartForRemove
        HintBalloonTip.SetBalloonCaption(Me.ThirdStepPictureBox, My.Resources.Tip_Caption)
        HintBalloonTip.SetBalloonText(Me.ThirdStepPictureBox, sText)
        sText = My.Resources.defSec_DriveLetter_Intro
        HintBalloonTip.SetBalloonCaption(Me.HelpPictureBox, My.Resources.Tip_Caption)
        HintBalloonTip.SetBalloonText(Me.HelpPictureBox, sText)
        sText = My.Resources.defSec_intro_drivein
        HintBalloonTip.SetBalloonCaption(Me.SecondStepPictureBox, My.Resources.Tip_Caption)
        HintBalloonTip.SetBalloonText(Me.SecondStepPictureBox, sText)
        sText = My.Resources.defSec_intro_drivenotin
        HintBalloonTip.SetBalloonCaption(Me.FirstStepPictureBox, My.Resources.Tip_Caption)
        HintBalloonTip.SetBalloonText(Me.FirstStepPictureBox, sText)
        sText = My.Resources.defSec_intro_open_reg_or_file
        HintBalloonTip.SetBalloonCaption(Me.WarningPictureBox, My.Resources.Tip_Caption)
        HintBalloonTip.SetBalloonText(Me.WarningPictureBox, sText)
        ' The handler is attached only after every balloon caption and text above has been set.
        AddHandler HintBalloonTip.BalloonDisplaying, AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying

    End Sub
    Private Sub ApplyDpiScaling()
        ' Single-valued scale factor for the current DPI, used below to size icons and image
        ' lists.
        Dim iScale As Single = W8MPCL.DPI.GetDPIScale

        Dim iSizeDefault As Integer = 24
        ' Tab icons are scaled from a 24-pixel base, so a scale of 1.5 gives 36 and 1.25 gives 30
        ' pixels. CInt rounds any fraction to the nearest whole number.
        Dim iSize As Integer = CInt(iSizeDefault * iScale)

        HideDriveTab.Image = MyClsIcon.ResizeImage(App.IconResources.HideDrive32, iSize, iSize)
        RemovableDriveTab.Image = MyClsIcon.ResizeImage(App.IconResources.RemovableDrive32, iSize, iSize)
        DisableTab.Image = MyClsIcon.ResizeImage(App.IconResources.Disable32, iSize, iSize)
        DiskImmunityTab.Image = MyClsIcon.ResizeImage(App.IconResources.DiskImmunity32, iSize, iSize)

        DPI.SetListViewColumnWidth(FileListView)
        DPI.SetListViewColumnWidth(RestrictExeListView)
        DPI.SetListViewColumnWidth(RunExeListView)
        DPI.SetListViewColumnWidth(ImmunityDriveListView)

        ' Each image list keeps its designer aspect ratio, so 16x16 at scale 1.5 becomes 24x24.
        ' Images added later are drawn at this new size.
        IconImageList.ImageSize = New Drawing.Size(CInt(IconImageList.ImageSize.Width * iScale), CInt(IconImageList.ImageSize.Height * iScale))
        StatusImageList.ImageSize = New Drawing.Size(CInt(StatusImageList.ImageSize.Width * iScale), CInt(StatusImageList.ImageSize.Height * iScale))

    End Sub
    ''' <summary>
    ''' Labels and icons are filled in first, then restricted drives are marked on the same
    ''' FileListView rows, and the device list is loaded last.
    ''' </summary>
    Private Sub PopulateDrives()
        AssignDriveLabelsAndIcons()
        _driveSecurityState.MarkRestrictedDrives(FileListView)
        LoadDeviceList()
    End Sub
    Private Sub AssignDriveLabelsAndIcons()
        ' Each row's Text is compared with DriveInfo.Name, so it must hold the same root form.
        ' Each row needs at least two subitems, because column 1 receives the volume label.
        For Each o As ListViewItem In FileListView.Items

            o.SubItems(1).Text = GetVolumeLabel(o.Text)

            Dim ico As Drawing.Icon = MyClsIcon.GetDefaultIconByDPI(o.Text, "")

            If ico Is Nothing = False Then
                IconImageList.Images.Add(ico)
                ' The new icon is the last entry in the list, so its index is Count - 1. A drive
                ' with no icon keeps its existing ImageIndex.
                o.ImageIndex = IconImageList.Images.Count - 1
            End If

        Next
        ' Sorting happens only after every row has its label and icon.
        ListViewHelper.SortAscendingListView(FileListView)
    End Sub
    ''' <summary>
    ''' Returns the volume label of the drive whose Name matches DriveName exactly, using a
    ''' case-sensitive string compare. It returns an empty string if no drive matches or if drive
    ''' enumeration throws.
    ''' </summary>
    Private Function GetVolumeLabel(ByVal DriveName As String) As String

        Try
            For Each driveinfo As IO.DriveInfo In IO.DriveInfo.GetDrives

                ' The inner Try skips a drive whose label cannot be read and carries on with the
                ' remaining drives.
                Try

                    If driveinfo.Name = DriveName Then

                        Return driveinfo.VolumeLabel

                    End If


                Catch ex As Exception

                End Try


            Next

        Catch ex As Exception

        End Try

        ' Reached when no drive name matched or when an exception ended the search.
        Return ""


    End Function

End Class
