' Declares the controls of a Windows Forms dialog and owns a registry-settings object alongside
' them. The controls are mostly check boxes, combo boxes, numeric up-downs, radio buttons and
' labels in group boxes, plus a share list view with toolbar buttons and three command buttons. A
' DotNetBar tab control hosts four panel and tab-item pairs. The constructor builds the controls
' through InitializeControls, and Dispose releases the component container before handing off to
' the base form.
Imports System.Security
Imports System.ComponentModel
Imports System.Management
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNetwork
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is held in a Friend WithEvents field, so any handler declared with a Handles
    ''' clause on it is detached from the old object and attached to the new one whenever the field
    ''' is reassigned.
    ''' </summary>
    Friend WithEvents grpWLM As System.Windows.Forms.GroupBox
    Friend WithEvents chkWLMNotifyIcon As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The balloon tip is a DotNetBar component rather than a standard ToolTip.
    ''' </summary>
    Friend WithEvents BalloonTip1 As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents chkWLMMultipleInstances As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These combo boxes sit next to the check boxes of similar names declared below.
    ''' </summary>
    Friend WithEvents CBMaxIdleTime As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CBMaxConnectionTime As System.Windows.Forms.ComboBox
    Friend WithEvents chkMaxIdleTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkMaxConnectionTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkfDenyTSConnections As System.Windows.Forms.CheckBox
    Friend WithEvents chbDisableViewWirelessPWD As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This up-down is declared together with a label and a check box of the same suffix.
    ''' </summary>
    Friend WithEvents nudSpecialPollInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDays As System.Windows.Forms.Label
    Friend WithEvents chkSpecialPollInterval As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoNetCrawling As System.Windows.Forms.CheckBox
    Friend WithEvents chkHideServerName As System.Windows.Forms.CheckBox
    Friend WithEvents chbNoActiveProbe As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableHomeGroup As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableConnectionRateLimiting As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoEntireNetwork As System.Windows.Forms.CheckBox
    Friend WithEvents grpShareList As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The item panel carries three button items, and the list view below has four column headers:
    ''' name, type, path and description.
    ''' </summary>
    Friend WithEvents ipShare As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents BIRefresh As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIGotoFolder As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIRemove As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents livShareList As System.Windows.Forms.ListView
    Friend WithEvents CHName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHType As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDescription As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The image list is available to controls that show icons, such as the share list view.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents grbShareSetting As System.Windows.Forms.GroupBox
    Friend WithEvents chkRestrictAnonymous As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoAutoShare As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoRecentDocsNetHood As System.Windows.Forms.CheckBox
    Friend WithEvents chbNoLockIcon As System.Windows.Forms.CheckBox
    Friend WithEvents chkLocalAccountTokenFilterPolicy As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chbDisableOneDriveFileSync As System.Windows.Forms.CheckBox
    Friend WithEvents grbOneDrive As System.Windows.Forms.GroupBox
    Friend WithEvents cbDisableMeteredNetworkFileSync As System.Windows.Forms.ComboBox
    Friend WithEvents chbOneDriveSpeed As System.Windows.Forms.CheckBox
    Friend WithEvents grbOneDriveSpeed As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chbDisableMeteredNetworkFileSync As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Two up-down values in this group are declared beside a pair of radio buttons and a check
    ''' box, each with a matching name suffix.
    ''' </summary>
    Friend WithEvents grpBandwidth As System.Windows.Forms.GroupBox
    Friend WithEvents nudNetworkThrottlingIndex As System.Windows.Forms.NumericUpDown
    Friend WithEvents radNotLimitNetworkThrottlingIndex As System.Windows.Forms.RadioButton
    Friend WithEvents radLimitNetworkThrottlingIndex As System.Windows.Forms.RadioButton
    Friend WithEvents lblLimitNetworkMS As System.Windows.Forms.Label
    Friend WithEvents nudNonBestEffortLimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents grpAccelerate As System.Windows.Forms.GroupBox
    Friend WithEvents lblMTUByte As System.Windows.Forms.Label
    Friend WithEvents lblTTLMS As System.Windows.Forms.Label
    Friend WithEvents lblDNSTimeoutMS As System.Windows.Forms.Label
    ''' <summary>
    ''' The three up-downs pair with the three value labels above them and the three caption labels
    ''' further down.
    ''' </summary>
    Friend WithEvents nudNameSrvQueryTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudDefaultTTL As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMTU As System.Windows.Forms.NumericUpDown
    Friend WithEvents grbNetworkType As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Six radio buttons are declared for the network-type group.
    ''' </summary>
    Friend WithEvents radT1 As System.Windows.Forms.RadioButton
    Friend WithEvents radCableModem As System.Windows.Forms.RadioButton
    Friend WithEvents radDSL As System.Windows.Forms.RadioButton
    Friend WithEvents radISDN As System.Windows.Forms.RadioButton
    Friend WithEvents rad36K As System.Windows.Forms.RadioButton
    Friend WithEvents rad56K As System.Windows.Forms.RadioButton
    Friend WithEvents chkSackOpts As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnablePMTUDiscovery As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnablePMTUBHDetect As System.Windows.Forms.CheckBox
    Friend WithEvents chkTcp1323Opts As System.Windows.Forms.CheckBox
    Friend WithEvents lblDNSTimeout As System.Windows.Forms.Label
    Friend WithEvents lblTTL As System.Windows.Forms.Label
    Friend WithEvents lblMTU As System.Windows.Forms.Label
    Friend WithEvents chkDisableAutoTuning As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableTaskOffload As System.Windows.Forms.CheckBox
    Friend WithEvents chkNonBestEffortLimit As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Three DotNetBar buttons are declared: restore, save and cancel.
    ''' </summary>
    Friend WithEvents btnXRestore As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXCancel As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The tab control is declared with four panels, and each panel is matched by a tab item of the
    ''' same suffix.
    ''' </summary>
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents stcpAccelerateNetwork As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiAccelerateNetwork As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpOneDrive As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiOneDrive As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpShareManager As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiShareManager As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpTweakNetwork As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiTweakNetwork As DevComponents.DotNetBar.SuperTabItem
    ''' <summary>
    ''' This is a DotNetBar slider, not a standard TrackBar.
    ''' </summary>
    Friend WithEvents sliNumberOfConcurrentUploads As DevComponents.DotNetBar.Controls.Slider

    ''' <summary>
    ''' Instance field initializers run after the implicit base constructor call and before the rest
    ''' of the constructor body. The settings object therefore already exists when
    ''' InitializeControls is called.
    ''' </summary>
    Private _config As App.RegistrySettings.RegistrySettings2 = New App.RegistrySettings.RegistrySettings2()

    ''' <summary>
    ''' The constructor has no other setup, so every control field is assigned inside
    ''' InitializeControls.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeControls()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form's Dispose still runs even if disposing the
        ' component container throws.
        Try
            ' Disposing is False when the call comes from finalization, and then other managed
            ' objects must not be touched. The Nothing check covers a form whose container was
            ' never created.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Passing the same flag on lets the base Form release its child controls and window
            ' handle in the same mode.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
