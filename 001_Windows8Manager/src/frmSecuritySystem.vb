' A partial Windows Forms class that declares the controls of a security-settings form. The
' controls cover sign-in and logon options, a legal notice, UAC and SmartScreen, Windows
' components, system restrictions, error reporting and updates, all placed on tab panels. It also
' declares the form's working state: a drive-policy object, a registry key, a list-view item and a
' panel-resized flag. The constructor calls InitializeComponent to build the controls, and Dispose
' releases the component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSecuritySystem
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so any handler in this class that names one of
    ''' these fields in a Handles clause receives its events. Friend scope lets code elsewhere in
    ''' the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents cboAdministrator As System.Windows.Forms.ComboBox
    Friend WithEvents grbLogonOptions As System.Windows.Forms.GroupBox
    Friend WithEvents chbDontDisplayNetworkSelectionUI As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This balloon tip comes from the DevComponents DotNetBar library, like the ButtonX, SuperTab
    ''' and ExpandablePanel fields further down. Changing these types means changing that library
    ''' dependency.
    ''' </summary>
    Friend WithEvents BalloonTip1 As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The legal-notice checkbox is declared alongside two text boxes, one for the notice caption
    ''' and one for the message text.
    ''' </summary>
    Friend WithEvents chkWinlogonLegalNotice As System.Windows.Forms.CheckBox
    Friend WithEvents txtLegalNoticeText As System.Windows.Forms.TextBox
    Friend WithEvents txtLegalNoticeCaption As System.Windows.Forms.TextBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' The numeric up-down for the account lockout threshold is declared separately from its
    ''' checkbox, chkAccountLockoutThreshold. A NumericUpDown holds a Decimal within its Minimum and
    ''' Maximum range, so code that reads it as a count must convert the value.
    ''' </summary>
    Friend WithEvents nudAccountLockoutThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkEnableDisableCAD As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableShutdownWithoutLogon As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayLastLogonInfo As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccountLockoutThreshold As System.Windows.Forms.CheckBox
    Friend WithEvents cmbShowAllUsers As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lilScreenSaverSettings As System.Windows.Forms.LinkLabel
    Friend WithEvents cmbEnablePasswordExpiration As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents grbLogonUsers As System.Windows.Forms.GroupBox
    Friend WithEvents cboDontDisplayLockedUserId As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Unlike the standard ComboBox fields, this one is the PresentationControls CheckBoxComboBox
    ''' type, which lets the user tick several entries in one drop-down.
    ''' </summary>
    Friend WithEvents cbcbHideUser As PresentationControls.CheckBoxComboBox
    Friend WithEvents chbShowAllUsers As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdministrator As System.Windows.Forms.CheckBox
    Friend WithEvents chkDontDisplayLockedUserId As System.Windows.Forms.CheckBox
    Friend WithEvents chkHideUser As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chbDisablePasswordProtectionOnWakeup As System.Windows.Forms.CheckBox
    Friend WithEvents chkDontDisplayLastUserName As System.Windows.Forms.CheckBox
    Friend WithEvents chbBlockDomainPicturePassword As System.Windows.Forms.CheckBox
    Friend WithEvents llSyskey As System.Windows.Forms.LinkLabel
    Friend WithEvents chbEnablePasswordExpiration As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableUAC As System.Windows.Forms.CheckBox
    Friend WithEvents grpSmartScreen As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The three SmartScreen radio buttons (rabSSAdmin, rabSSNotAdmin and rabSSDisable) are
    ''' declared next to grpSmartScreen. Radio buttons are only mutually exclusive among siblings of
    ''' the same parent container.
    ''' </summary>
    Friend WithEvents rabSSAdmin As System.Windows.Forms.RadioButton
    Friend WithEvents picSmartScreenHelp As System.Windows.Forms.PictureBox
    Friend WithEvents rabSSNotAdmin As System.Windows.Forms.RadioButton
    Friend WithEvents rabSSDisable As System.Windows.Forms.RadioButton
    Friend WithEvents llCompatibleManager As System.Windows.Forms.LinkLabel
    Friend WithEvents grbUAC As System.Windows.Forms.GroupBox
    Friend WithEvents picUACHelp As System.Windows.Forms.PictureBox
    Friend WithEvents chbEnableSecureCredentialPrompting As System.Windows.Forms.CheckBox
    Friend WithEvents chkConsentPromptBehaviorAdmin As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableEnableInstallerDetection As System.Windows.Forms.CheckBox
    Friend WithEvents chkPromptOnSecureDesktop As System.Windows.Forms.CheckBox
    Friend WithEvents GBVisualization As System.Windows.Forms.GroupBox
    Friend WithEvents chkNoDispScrSavPage As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoChangingSoundScheme As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoThemesTab As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoChangingWallPaper As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoDispAppearancePage As System.Windows.Forms.CheckBox
    Friend WithEvents gbSys As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The driver-load-policy choice is spread over three fields: this combo box, the checkbox
    ''' chbDriverLoadPolicy and the label lblDriverLoadPolicy.
    ''' </summary>
    Friend WithEvents cbDriverLoadPolicy As System.Windows.Forms.ComboBox
    Friend WithEvents chbDenyUnspecified As System.Windows.Forms.CheckBox
    Friend WithEvents chbDisablePasswordReveal As System.Windows.Forms.CheckBox
    Friend WithEvents chbConfirmFileDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableOpenFileSecurityWarning As System.Windows.Forms.CheckBox
    Friend WithEvents chkTurnOffUserInstalledGadgets As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableMSI As System.Windows.Forms.CheckBox
    Friend WithEvents chkNtfsDisableCompression As System.Windows.Forms.CheckBox
    Friend WithEvents chkNtfsDisableEncryption As System.Windows.Forms.CheckBox
    Friend WithEvents chkRestrictToPermittedSnapins As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableConfig As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' chkIgnoreShiftOveride and chkIgnoreShiftOverride, the second declared in the auto-logon
    ''' block, are two distinct fields. Renaming, wiring or reading one has no effect on the other.
    ''' </summary>
    Friend WithEvents chkIgnoreShiftOveride As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableCMDAndBAT As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoRegFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkClearPageFileAtShutdown As System.Windows.Forms.CheckBox
    Friend WithEvents chbDriverLoadPolicy As System.Windows.Forms.CheckBox
    Friend WithEvents lblDriverLoadPolicy As System.Windows.Forms.Label
    Friend WithEvents grbErrorReport As System.Windows.Forms.GroupBox
    Friend WithEvents chkIEWatsonDisabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkERSvc As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableErrorReport As System.Windows.Forms.CheckBox
    Friend WithEvents grbUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents lblMinutes As System.Windows.Forms.Label
    ''' <summary>
    ''' The reboot-relaunch timeout is entered in this up-down, with lblMinutes beside it as the
    ''' unit label. Its checkbox is chkRebootRelaunchTimeout.
    ''' </summary>
    Friend WithEvents nudRebootRelaunchTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkNoAUShutdownOption As System.Windows.Forms.CheckBox
    Friend WithEvents chkRebootRelaunchTimeout As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoAutoRebootWithLoggedOnUsers As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableWindowsUpdateAccess As System.Windows.Forms.CheckBox
    Friend WithEvents chkUpdates As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents chbDisableFileHistory As System.Windows.Forms.CheckBox
    Friend WithEvents chbNoProgramsAndFeatures As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableUAR As System.Windows.Forms.CheckBox
    Friend WithEvents chkTurnOffSideShow As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableAntiSpyware As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoMobilityCenter As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoWindowsFeatures As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableBackupUI As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableTaskMgr As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableRegistryTools As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoCDBurning As System.Windows.Forms.CheckBox
    Friend WithEvents chkSoundrec As System.Windows.Forms.CheckBox
    Friend WithEvents chkMediaCenter As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents picWinDefenderStatusManager As System.Windows.Forms.PictureBox
    Friend WithEvents chbWDSMWithWindows As System.Windows.Forms.CheckBox
    Friend WithEvents chbWDSMContextMenu As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents llTurnOnOffFeatures As System.Windows.Forms.LinkLabel
    Friend WithEvents llAutoPlay As System.Windows.Forms.LinkLabel
    Friend WithEvents btnXRestore As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXEnableWDSM As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXWindowsUACSettings As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The tab control's pages come in pairs: each SuperTabItem (stiUpdate, stiSignin, stiUAC,
    ''' stiComponents, stiSystem) goes with a SuperTabControlPanel of the same suffix. Adding a page
    ''' means declaring both fields.
    ''' </summary>
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents stcpUpdate As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiUpdate As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpSignin As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents cboMicrosoftAccounts As System.Windows.Forms.ComboBox
    Friend WithEvents chbMicrosoftAccounts As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoAdminLogon As System.Windows.Forms.CheckBox
    Friend WithEvents grbAutoLogon As System.Windows.Forms.GroupBox
    Friend WithEvents txtDefaultDomainName As System.Windows.Forms.TextBox
    Friend WithEvents lblDomainName As System.Windows.Forms.Label
    Friend WithEvents chkIgnoreShiftOverride As System.Windows.Forms.CheckBox
    Friend WithEvents chkForceAutoLogon As System.Windows.Forms.CheckBox
    Friend WithEvents btnViewPWD As System.Windows.Forms.Button
    ''' <summary>
    ''' The default password is held in a plain TextBox. btnViewPWD is declared beside it as a
    ''' separate button.
    ''' </summary>
    Friend WithEvents txtDefaultPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtDefaultUserName As System.Windows.Forms.TextBox
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    ''' <summary>
    ''' The logon count is entered in this up-down, with chkAutoLogonCount as its checkbox. Like the
    ''' other NumericUpDown fields, it yields a Decimal.
    ''' </summary>
    Friend WithEvents nudLogonCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkAutoLogonCount As System.Windows.Forms.CheckBox
    Friend WithEvents grbMicrosoftAccount As System.Windows.Forms.GroupBox
    Friend WithEvents llSetAutoSignin As System.Windows.Forms.LinkLabel
    Friend WithEvents stiSignin As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpUAC As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiUAC As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpComponents As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiComponents As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpSystem As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiSystem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents chkEnableNonTPM As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' This field initializer runs when the instance is constructed, before the body of Sub New.
    ''' The DrivePolicy object therefore exists before InitializeComponent runs, and it stays the
    ''' same instance for the form's lifetime unless it is reassigned. Dim at class level makes the
    ''' field Private.
    ''' </summary>
    Dim _policyStore As New App.RegistrySettings.DrivePolicy
    ''' <summary>
    ''' This field starts as Nothing and is not opened anywhere in this class. Any code that uses it
    ''' must first assign a key and check it for Nothing. Dispose here does not close it.
    ''' </summary>
    Dim _registryKey As Microsoft.Win32.RegistryKey

    ''' <summary>
    ''' This field also starts as Nothing. It holds a reference to a single ListViewItem rather than
    ''' a collection.
    ''' </summary>
    Dim _listItem As ListViewItem

    ''' <summary>
    ''' As a Boolean field, this flag starts as False for each new form instance.
    ''' </summary>
    Dim _advancedPanelResized As Boolean

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched. Until it runs, every
    ''' WithEvents field above is Nothing and no Handles wiring is active.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally guarantees that MyBase.Dispose runs even if disposing the component
        ' container throws.
        Try
            ' Managed components are released only when disposing is True, meaning Dispose was
            ' called explicitly rather than from a finalizer. The Nothing check covers a form that
            ' never created a container.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' The base Form.Dispose runs last, after this class's own container has been released,
            ' and it receives the same disposing flag.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
