' Declares the controls and support fields of a Windows Forms dialog whose interface is split into
' pages of a DevComponents DotNetBar TabControl, each holding list views, buttons, check boxes,
' check-box combo boxes, tooltips and help picture boxes. The constructor calls
' InitializeComponent before anything else so that every WithEvents field is set before later
' setup touches it. Dispose releases the components container first, then hands off to the base
' Form. The column sorter is created once with the form and lives for its whole lifetime.
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Management
Imports PresentationControls.CheckBoxComboBox
Imports W8MPCL
Imports ServiceControllerEx
Imports A.Helpers

Partial Public Class frmSecDrvProgram
    Inherits Form

    ''' <summary>
    ''' Created at field initialization, which in VB runs after the base constructor and before the
    ''' rest of New, so it already exists when InitializeComponent and any later setup execute.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter = New ListViewColumnSorter
    Dim invokeHandler As InvokeDelegate
    ''' <summary>
    ''' Container that non-visual components can register with; it stays Nothing when none are
    ''' added, which is why Dispose checks it before use.
    ''' </summary>
    Private components As IContainer

    ''' <summary>
    ''' InitializeComponent has to run first: until it returns, the WithEvents control fields are
    ''' Nothing, and any code touching them would throw a NullReferenceException.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call; on the finalizer path it is False,
        ' and managed components must not be touched there because they may already have been
        ' finalized.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called last and unconditionally, so the base Form still releases its window handle and
        ' child controls on both the explicit and the finalizer paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Friend WithEvents OFDExe As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls' events;
    ''' assigning a new object to one of these fields moves those handlers onto the new object
    ''' automatically.
    ''' </summary>
    Friend WithEvents ilDrv As System.Windows.Forms.ImageList
    Friend WithEvents CMSUser As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMICurrentUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIAllUser As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' In DotNetBar, each TabItem is paired with a TabControlPanel, and that panel hosts the
    ''' controls for one page.
    ''' </summary>
    Friend WithEvents TCDrvProgram As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIHideDrives As DevComponents.DotNetBar.TabItem
    Friend WithEvents TIRSD As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TIRestrictPRogram As DevComponents.DotNetBar.TabItem
    Friend WithEvents panRestrictPrograms As System.Windows.Forms.Panel
    Friend WithEvents grpRunEXE As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveRunExe As System.Windows.Forms.Button
    Friend WithEvents btnAddRunExe As System.Windows.Forms.Button
    Friend WithEvents btnRemoveRunExe As System.Windows.Forms.Button
    Friend WithEvents livRunExe As System.Windows.Forms.ListView
    Friend WithEvents CHSort As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHName As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpRestrictEXE As System.Windows.Forms.GroupBox
    Friend WithEvents livRestrictExe As System.Windows.Forms.ListView
    Friend WithEvents CHExeName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnRemoveRestrictExe As System.Windows.Forms.Button
    Friend WithEvents btnAddRestrictEXE As System.Windows.Forms.Button
    Friend WithEvents btnSaveRestrictExe As System.Windows.Forms.Button
    Friend WithEvents panRemovable As System.Windows.Forms.Panel
    Friend WithEvents grpRestrictAccessRemovable As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A PresentationControls drop-down whose items each carry their own check box, so several
    ''' entries can be ticked in one list instead of picking a single value.
    ''' </summary>
    Friend WithEvents cbcbWPD As PresentationControls.CheckBoxComboBox
    Friend WithEvents cbcbRemovable As PresentationControls.CheckBoxComboBox
    Friend WithEvents cbcbCDDVD As PresentationControls.CheckBoxComboBox
    Friend WithEvents chkCDDVD As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemovable As System.Windows.Forms.CheckBox
    Friend WithEvents chkWPD As System.Windows.Forms.CheckBox
    Friend WithEvents btnRestoreRemovableStorage As System.Windows.Forms.Button
    Friend WithEvents btnSaveRemovableStorage As System.Windows.Forms.Button
    Friend WithEvents chkIdleEnable As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableUSBSTOR As System.Windows.Forms.CheckBox
    Friend WithEvents panHideDrives As System.Windows.Forms.Panel
    Friend WithEvents grpHideDrive As System.Windows.Forms.GroupBox
    Friend WithEvents btnUnRestrict As System.Windows.Forms.Button
    Friend WithEvents btnRestrict As System.Windows.Forms.Button
    Friend WithEvents btnUnHide As System.Windows.Forms.Button
    Friend WithEvents btnHide As System.Windows.Forms.Button
    Friend WithEvents btnApplyHideDrive As System.Windows.Forms.Button
    Friend WithEvents livNoDrivesOrNoViewOnDrive As System.Windows.Forms.ListView
    Friend WithEvents CHDrvName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHVolumeLabel As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHCurrentUserHide As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHCurrentUserNoView As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHAllUserHide As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHAllUserNoView As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpOtherSettings As System.Windows.Forms.GroupBox
    Friend WithEvents BtnSaveHideDrives As System.Windows.Forms.Button
    Friend WithEvents chkAllocateDASD As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableNonTPM As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllocateCDRoms As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ToolTip can serve many controls, so keeping one instance per help area lets each area keep
    ''' its own delay and display settings.
    ''' </summary>
    Friend WithEvents tipHijack As System.Windows.Forms.ToolTip
    Friend WithEvents tipRestrictedApp As System.Windows.Forms.ToolTip
    Friend WithEvents tipHideRestrictDrive As System.Windows.Forms.ToolTip
    Friend WithEvents tipAppCanRun As System.Windows.Forms.ToolTip
    Friend WithEvents picAppCanRunHelp As System.Windows.Forms.PictureBox
    Friend WithEvents picRestrictAppHelp As System.Windows.Forms.PictureBox
    Friend WithEvents picHideRestrictDriveHelp As System.Windows.Forms.PictureBox
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents PanImmunity As System.Windows.Forms.Panel
    Friend WithEvents chbImmunitySelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents picImmunityHelp As System.Windows.Forms.PictureBox
    Friend WithEvents llSystemAutoPlay As System.Windows.Forms.LinkLabel
    Friend WithEvents livImmunityDrive As System.Windows.Forms.ListView
    Friend WithEvents CHDirveName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHDriveType As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHFileSystem As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHImmunity As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDeleteImmunition As System.Windows.Forms.Button
    Friend WithEvents btnStartImmunize As System.Windows.Forms.Button
    Friend WithEvents TIImmunity As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' Kept apart from ilDrv, so the two image sets can be filled and indexed independently of each
    ''' other.
    ''' </summary>
    Friend WithEvents ilImmunityDrive As System.Windows.Forms.ImageList

End Class
