' Declares the child controls of a Windows Forms window as fields: list views with their column
' headers, step picture boxes, group boxes of check boxes and check-box combo boxes, and
' navigation buttons. Each field is Friend and WithEvents, so code in the same assembly can reach
' the control, and any method of this class can handle its events with a Handles clause. Assigning
' a new instance to a field moves those handlers to that instance. The fields start as Nothing, so
' each must be created and assigned before a handler or other member uses it.
Partial Public Class frmSecurityDriveProgram
    Inherits System.Windows.Forms.Form

    Friend WithEvents DriveNameHeader As ColumnHeader
    Friend WithEvents DriveSizeHeader As ColumnHeader
    Friend WithEvents DriveStatusHeader As ColumnHeader
    Friend WithEvents RunExeListView As ListView
    Friend WithEvents FirstStepPictureBox As PictureBox
    Friend WithEvents SecondStepPictureBox As PictureBox
    Friend WithEvents ProtectionGroupBox As GroupBox
    Friend WithEvents ResultGroupBox As GroupBox
    Friend WithEvents RestrictExeListView As ListView
    Friend WithEvents PartitionNameHeader As ColumnHeader
    Friend WithEvents PartitionSizeHeader As ColumnHeader
    Friend WithEvents ThirdStepPictureBox As PictureBox
    Friend WithEvents OptionsGroupBox2 As GroupBox
    Friend WithEvents FileListView As ListView
    Friend WithEvents FileNameHeader As ColumnHeader
    Friend WithEvents FilePathHeader As ColumnHeader
    Friend WithEvents FileSizeHeader As ColumnHeader
    Friend WithEvents FileTypeHeader As ColumnHeader
    Friend WithEvents FileDateHeader As ColumnHeader
    Friend WithEvents IconImageList As ImageList
    Friend WithEvents HintBalloonTip As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents ProtectCheckBox As CheckBox
    Friend WithEvents EncryptCheckBox As CheckBox
    Friend WithEvents HidePartitionCheckBox As CheckBox
    Friend WithEvents ReadOnlyCheckBox As CheckBox
    Friend WithEvents AutoMountCheckBox As CheckBox
    Friend WithEvents HideDriveCheckBox As CheckBox
    Friend WithEvents DisableUsbCheckBox As CheckBox
    Friend WithEvents AdvancedGroupBox As GroupBox
    Friend WithEvents SummaryGroupBox As GroupBox
    Friend WithEvents CategoryComboBox As PresentationControls.CheckBoxComboBox
    Friend WithEvents FileSystemComboBox As PresentationControls.CheckBoxComboBox
    Friend WithEvents AccessModeComboBox As PresentationControls.CheckBoxComboBox
    Friend WithEvents FourthStepPictureBox As PictureBox
    Friend WithEvents RemovableCheckBox As CheckBox
    Friend WithEvents WarningPictureBox As PictureBox
    Friend WithEvents HelpLinkLabel As LinkLabel
    Friend WithEvents ImmunityDriveListView As ListView
    Friend WithEvents ItemNameHeader As ColumnHeader
    Friend WithEvents ItemSizeHeader As ColumnHeader
    Friend WithEvents ItemPathHeader As ColumnHeader
    Friend WithEvents ItemStatusHeader As ColumnHeader
    Friend WithEvents ItemTimeHeader As ColumnHeader
    Friend WithEvents StatusImageList As ImageList
    Friend WithEvents ImageOpenDialog As OpenFileDialog
    Friend WithEvents NextButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BackButton As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' Shadows is needed because Form already has a CancelButton property. Inside this class the
    ''' name now means this ButtonX field, and assigning it does not make the button the form's
    ''' Escape-key button through Form.CancelButton.
    ''' </summary>
    Friend Shadows WithEvents CancelButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CopyButton As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' ButtonItem is a DotNetBar item rather than a Control, so these menu items cannot go into the
    ''' form's Controls collection directly and must be hosted by a DotNetBar container.
    ''' </summary>
    Friend WithEvents ProtectMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LockSetItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RefreshMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExitMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseButton As DevComponents.DotNetBar.ButtonX
End Class
