' Declares the designer half of a Windows Forms window: its control fields, disposal of its
' component container, and a few per-instance fields that the form's other code reads.
' System.Management is imported for the WMI classes. Every control field is declared WithEvents,
' so any handler with a Handles clause is only attached once its field is assigned. Field
' initializers for the drive policy object and the two log paths run when the form is built: after
' the base Form constructor, before the constructor body calls InitializeComponent.
Imports System.Management

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSecurityDriveProgram
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class cleanup still runs if disposing the container
        ' throws.
        Try
            ' The container is released only when disposing is True, meaning an explicit Dispose
            ' call rather than the finalizer path, where other managed objects may already be
            ' collected. A Nothing container is skipped, which covers a form that never created
            ' one.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Always reached, so the base Form runs its own cleanup exactly once, with the same
            ' disposing flag it was given.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves its Handles-clause
    ''' handlers to that control. Assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents CHCurrentUserHide As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHSort As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' One ListView per list shown to the user, paired with the ColumnHeader fields that follow it.
    ''' Each header's column order is set when the header is added to its list, not here.
    ''' </summary>
    Friend WithEvents livRunExe As System.Windows.Forms.ListView
    Friend WithEvents picAppCanRunHelp As System.Windows.Forms.PictureBox
    Friend WithEvents picRestrictAppHelp As System.Windows.Forms.PictureBox
    Friend WithEvents grpRunEXE As System.Windows.Forms.GroupBox
    Friend WithEvents grpRestrictEXE As System.Windows.Forms.GroupBox
    Friend WithEvents livRestrictExe As System.Windows.Forms.ListView
    Friend WithEvents CHExeName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents picHideRestrictDriveHelp As System.Windows.Forms.PictureBox
    Friend WithEvents grpHideDrive As System.Windows.Forms.GroupBox
    Friend WithEvents livNoDrivesOrNoViewOnDrive As System.Windows.Forms.ListView
    Friend WithEvents CHDrvName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHVolumeLabel As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHCurrentUserNoView As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHAllUserHide As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHAllUserNoView As System.Windows.Forms.ColumnHeader
    Friend WithEvents ilDrv As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A DevComponents DotNetBar BalloonTip, one shared instance that can attach pop-up tips to
    ''' several controls.
    ''' </summary>
    Friend WithEvents BalloonTip1 As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents chbDisableOnSoftRemove As System.Windows.Forms.CheckBox
    Friend WithEvents chkCDDVD As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemovable As System.Windows.Forms.CheckBox
    Friend WithEvents chkWPD As System.Windows.Forms.CheckBox
    Friend WithEvents chbDeny_All As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableUSBSTOR As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdleEnable As System.Windows.Forms.CheckBox
    Friend WithEvents grbDeny_All As System.Windows.Forms.GroupBox
    Friend WithEvents grpRestrictAccessRemovable As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Three PresentationControls CheckBoxComboBox fields. Each gives a drop-down in which several
    ''' items can be ticked at once.
    ''' </summary>
    Friend WithEvents cbcbWPD As PresentationControls.CheckBoxComboBox
    Friend WithEvents cbcbRemovable As PresentationControls.CheckBoxComboBox
    Friend WithEvents cbcbCDDVD As PresentationControls.CheckBoxComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chbImmunitySelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents picImmunityHelp As System.Windows.Forms.PictureBox
    Friend WithEvents llSystemAutoPlay As System.Windows.Forms.LinkLabel
    Friend WithEvents livImmunityDrive As System.Windows.Forms.ListView
    Friend WithEvents CHDirveName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDriveType As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHFileSystem As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHImmunity As System.Windows.Forms.ColumnHeader
    Friend WithEvents ilImmunityDrive As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A standard OpenFileDialog. Its ShowDialog result has to be checked before FileName is read.
    ''' </summary>
    Friend WithEvents OFDExe As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnXCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXApplyHideDrive As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXUnRestrict As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXRestrict As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' DotNetBar ButtonItems, which appear as drop-down entries under a ButtonX. Each pair offers
    ''' an all-users choice and a current-user choice.
    ''' </summary>
    Friend WithEvents biRestrictAllUsers As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents biRestrictCurrentUser As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents biUnRestrictAllUsers As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents biUnRestrictCurrentUser As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnXHide As DevComponents.DotNetBar.ButtonX
    Friend WithEvents biHideAllUsers As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents biHideCurrentUser As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnXUnHide As DevComponents.DotNetBar.ButtonX
    Friend WithEvents biUnHideAllUsers As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents biUnHideCurrentUser As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnXSaveRemovableStorage As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXRestoreRemovableStorage As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXAddRestrictEXE As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXRemoveRestrictExe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXSaveRestrictExe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXSaveRunExe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXRemoveRunExe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXAddRunExe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXImmunize As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXUnimmunition As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' A DotNetBar SuperTabControl. Each SuperTabControlPanel field is paired with the SuperTabItem
    ''' field after it, and that item is the tab which shows the panel.
    ''' </summary>
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents stcpRSD As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiRSD As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpHideDrives As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiHideDrives As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpRestrictPrograms As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiRestrictPrograms As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpDiskImmunity As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiDiskImmunity As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents picDiskWriteProtection As System.Windows.Forms.PictureBox
    Friend WithEvents grbDiskWriteProtection As System.Windows.Forms.GroupBox
    Friend WithEvents btnXEnableDiskWriteProtecion As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXRestoreDiskWriteProtection As DevComponents.DotNetBar.ButtonX
    Friend WithEvents livDiskWriteProtection As System.Windows.Forms.ListView
    Friend WithEvents chDriveName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chIncludePartitions As System.Windows.Forms.ColumnHeader
    Friend WithEvents chType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chSize As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' A new DrivePolicy is created for each form instance, so no state is shared between two open
    ''' copies of the form.
    ''' </summary>
    Private _driveSecurityState As New App.RegistrySettings.DrivePolicy()
    ''' <summary>
    ''' The path text comes from the language resource and has its %NAME% tokens expanded once, when
    ''' the form is built. For example, "%APPDATA%\x" becomes the full roaming application-data
    ''' folder followed by \x, and an undefined variable is left unchanged.
    ''' </summary>
    Private _logFilePath As String = System.Environment.ExpandEnvironmentVariables(initialize(Of clsLanguage).language.language_Security_SubLinkCurrentUserAppDataPath)
    ''' <summary>
    ''' Expanded at the same moment as the first path, so environment changes made later are not
    ''' reflected in either field.
    ''' </summary>
    Private _secondaryLogFilePath As String = System.Environment.ExpandEnvironmentVariables(initialize(Of clsLanguage).language.language_Security_SubLinkAllUsersAppDataPath)
    ''' <summary>
    ''' The WMI service object. LoadDeviceList gets it inside its Try, so a host without WMI only
    ''' leaves the disk list empty instead of stopping the form from opening.
    ''' </summary>
    Private _remoteObject As Object

    ''' <summary>
    ''' InitializeComponent is the constructor's only call, and it runs after the field initializers
    ''' above have already run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
