Imports Microsoft.Win32

Partial Class frmSysSecurity
    Inherits System.Windows.Forms.Form

    Private securityTool As New Tools.RegistryTools.Helper()
    Private regKey As RegistryKey
    Private lvItem As ListViewItem
    Private blnState As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnRestoreSysSecurity As System.Windows.Forms.Button
    Friend WithEvents BtnSaveSysSecurity As System.Windows.Forms.Button
    Friend WithEvents TCSecurity As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TISystem As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIUpdateErrorReport As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TILogin As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIUAC As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIComponent As DevComponents.DotNetBar.TabItem
    Friend WithEvents panErrorReportUpgrade As System.Windows.Forms.Panel
    Friend WithEvents grbErrorReport As System.Windows.Forms.GroupBox
    Friend WithEvents chkIEWatsonDisabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkERSvc As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableErrorReport As System.Windows.Forms.CheckBox
    Friend WithEvents grbUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents chkNoAUShutdownOption As System.Windows.Forms.CheckBox
    Friend WithEvents chkRebootRelaunchTimeout As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoAutoRebootWithLoggedOnUsers As System.Windows.Forms.CheckBox
    Friend WithEvents lblMinutes As System.Windows.Forms.Label
    Friend WithEvents nudRebootRelaunchTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkDisableWindowsUpdateAccess As System.Windows.Forms.CheckBox
    Friend WithEvents chkUpdates As System.Windows.Forms.CheckBox
    Friend WithEvents panLogon As System.Windows.Forms.Panel
    Friend WithEvents panUAC As System.Windows.Forms.Panel
    Friend WithEvents llCompatibleManager As System.Windows.Forms.LinkLabel
    Friend WithEvents chkDisableUAC As System.Windows.Forms.CheckBox
    Friend WithEvents grbUAC As System.Windows.Forms.GroupBox
    Friend WithEvents chkConsentPromptBehaviorAdmin As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableEnableInstallerDetection As System.Windows.Forms.CheckBox
    Friend WithEvents chkPromptOnSecureDesktop As System.Windows.Forms.CheckBox
    Friend WithEvents btnWindowsUACSettings As System.Windows.Forms.Button
    Friend WithEvents PanSystemComponent As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents chkDisableUAR As System.Windows.Forms.CheckBox
    Friend WithEvents chkTurnOffSideShow As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableAntiSpyware As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoMobilityCenter As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoWindowsFeatures As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableBackupUI As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableTaskMgr As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableRegistryTools As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoCDBurning As System.Windows.Forms.CheckBox
    Friend WithEvents llTurnOnOffFeatures As System.Windows.Forms.LinkLabel
    Friend WithEvents chkSoundrec As System.Windows.Forms.CheckBox
    Friend WithEvents chkMediaCenter As System.Windows.Forms.CheckBox
    Friend WithEvents panSystemSecurity As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents llAutoPlay As System.Windows.Forms.LinkLabel
    Friend WithEvents gbSys As System.Windows.Forms.GroupBox
    Friend WithEvents chkDisableOpenFileSecurityWarning As System.Windows.Forms.CheckBox
    Friend WithEvents chkTurnOffUserInstalledGadgets As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableMSI As System.Windows.Forms.CheckBox
    Friend WithEvents chkNtfsDisableCompression As System.Windows.Forms.CheckBox
    Friend WithEvents chkNtfsDisableEncryption As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoDispAppearancePage As System.Windows.Forms.CheckBox
    Friend WithEvents chkRestrictToPermittedSnapins As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableConfig As System.Windows.Forms.CheckBox
    Friend WithEvents chkIgnoreShiftOveride As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableCMDAndBAT As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoRegFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkClearPageFileAtShutdown As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoChangingWallPaper As System.Windows.Forms.CheckBox
    Friend WithEvents GBVisualization As System.Windows.Forms.GroupBox
    Friend WithEvents chkNoThemesTab As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoChangingSoundScheme As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoDispScrSavPage As System.Windows.Forms.CheckBox
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents grbLogonUsers As System.Windows.Forms.GroupBox
    Friend WithEvents chkAdministrator As System.Windows.Forms.CheckBox
    Friend WithEvents cboAdministrator As System.Windows.Forms.ComboBox
    Friend WithEvents cbcbHideUser As PresentationControls.CheckBoxComboBox
    Friend WithEvents chkHideUser As System.Windows.Forms.CheckBox
    Friend WithEvents cboDontDisplayLockedUserId As System.Windows.Forms.ComboBox
    Friend WithEvents chkDontDisplayLockedUserId As System.Windows.Forms.CheckBox
    Friend WithEvents grbLogonOptions As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents txtLegalNoticeText As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtLegalNoticeCaption As System.Windows.Forms.TextBox
    Friend WithEvents chkWinlogonLegalNotice As System.Windows.Forms.CheckBox
    Friend WithEvents chkDontDisplayLastUserName As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableDisableCAD As System.Windows.Forms.CheckBox
    Friend WithEvents nudAccountLockoutThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkDisableShutdownWithoutLogon As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayLastLogonInfo As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccountLockoutThreshold As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents llSyskey As System.Windows.Forms.LinkLabel
    Friend WithEvents picUACHelp As System.Windows.Forms.PictureBox
    Friend WithEvents tipUAC As System.Windows.Forms.ToolTip
    Friend WithEvents picSmartScreenHelp As System.Windows.Forms.PictureBox
    Friend WithEvents grpSmartScreen As System.Windows.Forms.GroupBox
    Friend WithEvents rabSSAdmin As System.Windows.Forms.RadioButton
    Friend WithEvents rabSSNotAdmin As System.Windows.Forms.RadioButton
    Friend WithEvents rabSSDisable As System.Windows.Forms.RadioButton
    Friend WithEvents tipSmartScreen As System.Windows.Forms.ToolTip
    Friend WithEvents chbConfirmFileDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chbNoProgramsAndFeatures As System.Windows.Forms.CheckBox
    Friend WithEvents chbShowAllUsers As System.Windows.Forms.CheckBox
    Friend WithEvents cmbShowAllUsers As System.Windows.Forms.ComboBox
    Friend WithEvents chbDisablePasswordReveal As System.Windows.Forms.CheckBox
    Friend WithEvents chbDisableFileHistory As System.Windows.Forms.CheckBox
    Friend WithEvents chbBlockDomainPicturePassword As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chbDisablePasswordProtectionOnWakeup As System.Windows.Forms.CheckBox
    Friend WithEvents chbEnableSecureCredentialPrompting As System.Windows.Forms.CheckBox
    Friend WithEvents llSetAutoSignin As System.Windows.Forms.LinkLabel
    Friend WithEvents chkAutoAdminLogon As System.Windows.Forms.CheckBox
    Friend WithEvents grbAutoLogon As System.Windows.Forms.GroupBox
    Friend WithEvents txtDefaultDomainName As System.Windows.Forms.TextBox
    Friend WithEvents lblDomainName As System.Windows.Forms.Label
    Friend WithEvents chkIgnoreShiftOverride As System.Windows.Forms.CheckBox
    Friend WithEvents chkForceAutoLogon As System.Windows.Forms.CheckBox
    Friend WithEvents btnViewPWD As System.Windows.Forms.Button
    Friend WithEvents txtDefaultPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtDefaultUserName As System.Windows.Forms.TextBox
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents nudLogonCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkAutoLogonCount As System.Windows.Forms.CheckBox
    Friend WithEvents cboMicrosoftAccounts As System.Windows.Forms.ComboBox
    Friend WithEvents chbMicrosoftAccounts As System.Windows.Forms.CheckBox
    Friend WithEvents grbMicrosoftAccount As System.Windows.Forms.GroupBox
    Friend WithEvents chbDenyUnspecified As System.Windows.Forms.CheckBox
    Friend WithEvents chbDontDisplayNetworkSelectionUI As System.Windows.Forms.CheckBox
    Friend WithEvents cmbEnablePasswordExpiration As System.Windows.Forms.ComboBox
    Friend WithEvents chbEnablePasswordExpiration As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lilScreenSaverSettings As System.Windows.Forms.LinkLabel
    Friend WithEvents lblDriverLoadPolicy As System.Windows.Forms.Label
    Friend WithEvents cbDriverLoadPolicy As System.Windows.Forms.ComboBox
#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region
End Class
