<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCustomSystem
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared Friend WithEvents, so any Handles clause in this class binds
    ''' through the field itself. Assigning a different control to one of these fields moves those
    ''' handlers to the new instance, and setting a field to Nothing detaches them from the old one.
    ''' </summary>
    Friend WithEvents nudForegroundFlashCount As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' A CheckBox raises CheckedChanged whenever Checked changes, whether from a click or from code
    ''' that sets it. A handler on any of these boxes therefore also runs while stored values are
    ''' being loaded into the form, not only when the user acts. Checked stays False until something
    ''' sets it.
    ''' </summary>
    Friend WithEvents chkNoTrayItemsDisplay As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Friend lets any code in the same assembly read or replace this field, not only this form.
    ''' Code outside the assembly cannot reach it. The same holds for every control field declared
    ''' here.
    ''' </summary>
    Friend WithEvents balloonTip1 As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents chkHideClock As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' When a GroupBox is disabled, every control inside it reports Enabled as False and cannot be
    ''' used, even if its own Enabled property was set True. Enabling a child alone does not make it
    ''' usable while its group stays disabled.
    ''' </summary>
    Friend WithEvents grbNotifyIcon As System.Windows.Forms.GroupBox
    Friend WithEvents cbcbDisableNotificationIcon As PresentationControls.CheckBoxComboBox
    ''' <summary>
    ''' If ThreeState is turned on, CheckState can be Indeterminate. Checked then still reads True,
    ''' so code that needs to tell the third state apart must read CheckState rather than Checked.
    ''' </summary>
    Friend WithEvents chkDisableNotificationIcon As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableAutoTray As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoAutoTrayNotify As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaskbarNoNotification As System.Windows.Forms.CheckBox
    Friend WithEvents grbTimeFormat As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddDateFormat As System.Windows.Forms.Button
    ''' <summary>
    ''' TextBox.Text returns an empty string rather than Nothing after it is cleared, so reading it
    ''' needs no Nothing check. MaxLength, 32767 characters by default, limits only what the user
    ''' types. Text assigned from code is not cut to that length.
    ''' </summary>
    Friend WithEvents txtDateFormat As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A Label never takes focus itself. When UseMnemonic is on and its Text contains an ampersand,
    ''' the following letter becomes an access key that moves focus to the next control in tab
    ''' order. Reordering controls can therefore change where such a key lands.
    ''' </summary>
    Friend WithEvents label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' ComboBox.SelectedIndex is -1 whenever no list entry is selected, including before anything
    ''' is chosen, and SelectedItem is then Nothing. With the DropDown style the user can type text
    ''' that matches no entry. Text then holds that string while SelectedIndex stays -1, so code
    ''' reading the choice must handle both cases.
    ''' </summary>
    Friend WithEvents cbTimeFormat As System.Windows.Forms.ComboBox
    Friend WithEvents label24 As System.Windows.Forms.Label
    Friend WithEvents txtTimeText As System.Windows.Forms.TextBox
    Friend WithEvents lblDateFormat As System.Windows.Forms.Label
    Friend WithEvents lblTimeFormat As System.Windows.Forms.Label
    Friend WithEvents lblWord As System.Windows.Forms.Label
    Friend WithEvents chbStoreAppsOnTaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoTrayContextMenu As System.Windows.Forms.CheckBox
    Friend WithEvents chbLockTaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaskbarLockAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoTaskGrouping As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableTaskbarThumbnailPreview As System.Windows.Forms.CheckBox
    Friend WithEvents grbNoTaskGrouping As System.Windows.Forms.GroupBox
    Friend WithEvents cbTaskbarGlomLevel As System.Windows.Forms.ComboBox
    Friend WithEvents chkTaskbarGlomLevel As System.Windows.Forms.CheckBox
    Friend WithEvents groupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' NumericUpDown.Value must stay between Minimum and Maximum. Assigning a value outside that
    ''' range throws ArgumentOutOfRangeException instead of clamping it. A value read from storage
    ''' must be checked or clamped before it is assigned here, or loading the form fails on that
    ''' line.
    ''' </summary>
    Friend WithEvents nudForegroundLockTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkForegroundLockTimeout As System.Windows.Forms.CheckBox
    Friend WithEvents chkForegroundFlashCount As System.Windows.Forms.CheckBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents grbThumbnailPreview As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' ValueChanged fires for values set from code as well as for arrow clicks and typing. This
    ''' matches how CheckedChanged behaves on the check boxes.
    ''' </summary>
    Friend WithEvents nudNumThumbnails As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudExtendedUIHoverTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudThumbSpacingYPx As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudThumbSpacingXPx As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTaskbarThumbnailSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkNumThumbnails As System.Windows.Forms.CheckBox
    Friend WithEvents chkExtendedUIHoverTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkThumbSpacingYPx As System.Windows.Forms.CheckBox
    Friend WithEvents chkThumbSpacingXPx As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaskbarThumbnailSize As System.Windows.Forms.CheckBox
    Friend WithEvents lblYPix As System.Windows.Forms.Label
    Friend WithEvents lblXPix As System.Windows.Forms.Label
    Friend WithEvents lblWindowSizePix As System.Windows.Forms.Label
    Friend WithEvents lblThumDelayMS As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is a Decimal, so storing or comparing it as an Integer needs a conversion. CInt and
    ''' Convert.ToInt32 round halves to the nearest even number: 2.5 becomes 2 while 3.5 becomes 4.
    ''' </summary>
    Friend WithEvents nudStartJumpListItems As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkLastActiveClick As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaskbarNoPinnedList As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaskbarSmallIcons As System.Windows.Forms.CheckBox
    Friend WithEvents chkStartJumpListItems As System.Windows.Forms.CheckBox
    Friend WithEvents grbLockTaskbar As System.Windows.Forms.GroupBox
    Friend WithEvents chkTaskbarNoRedock As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaskbarNoResize As System.Windows.Forms.CheckBox
    Friend WithEvents grbDisableTaskbarCM As System.Windows.Forms.GroupBox
    Friend WithEvents chkDisableLockTaskbarCM As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoToolbarsOnTaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents chbEnablePowerSettings As System.Windows.Forms.CheckBox
    Friend WithEvents grbPowerSettings As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A PictureBox does not dispose its old Image when a new one is assigned. The previous image
    ''' must be disposed separately once no control still shows it.
    ''' </summary>
    Friend WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Clicking a LinkLabel opens nothing by itself; it only raises LinkClicked. Whatever happens
    ''' on a click comes entirely from a handler for that event.
    ''' </summary>
    Friend WithEvents lnlRestorePowerPlan As System.Windows.Forms.LinkLabel
    Friend WithEvents chbAwayModeEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chbDisableHibernate As System.Windows.Forms.CheckBox
    Friend WithEvents groupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chbDisableTLCorner As System.Windows.Forms.CheckBox
    Friend WithEvents chbDisableTRCorner As System.Windows.Forms.CheckBox
    Friend WithEvents grbSystem As System.Windows.Forms.GroupBox
    Friend WithEvents chbDesktopAppsAlwaysLaunchNewInstance As System.Windows.Forms.CheckBox
    Friend WithEvents nudMessageDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSecond As System.Windows.Forms.Label
    Friend WithEvents chkMessageDuration As System.Windows.Forms.CheckBox
    Friend WithEvents chbDesktopFirst As System.Windows.Forms.CheckBox
    Friend WithEvents chbNtfsEnableLastAccessUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents chbMetadataRetrieval As System.Windows.Forms.CheckBox
    Friend WithEvents chkVerboseStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkUserDuckingPreference As System.Windows.Forms.CheckBox
    Friend WithEvents llDragFileAction As System.Windows.Forms.LinkLabel
    Friend WithEvents pictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents groupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents chbSystemFolders As System.Windows.Forms.CheckBox
    Friend WithEvents chbSearchOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chbExtractedZIPNotShowFiles As System.Windows.Forms.CheckBox
    Friend WithEvents btnXRestore As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkRemoveShowHiddenFileOption As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowInfoTip As System.Windows.Forms.CheckBox
    Friend WithEvents chbFullPath As System.Windows.Forms.CheckBox
    Friend WithEvents chbEnablePreviewDesktop As System.Windows.Forms.CheckBox
    Friend WithEvents chbTypeAhead As System.Windows.Forms.CheckBox
    Friend WithEvents chbMoveLibraryAboveThisPC As System.Windows.Forms.CheckBox
    Friend WithEvents groupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents chbExplorerRibbonStartsMinimized As System.Windows.Forms.CheckBox
    Friend WithEvents chbNoUseStoreOpenWith As System.Windows.Forms.CheckBox
    Friend WithEvents chbHideIcons As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Every image in an ImageList is drawn at the list's single ImageSize, so an image of another
    ''' size is scaled to fit. Indexing Images with a position outside the list throws, so an index
    ''' kept elsewhere must stay in step with what the list holds.
    ''' </summary>
    Friend WithEvents ilDesktopIcon As System.Windows.Forms.ImageList
    ''' <summary>
    ''' SelectedPath is meaningful only after ShowDialog returns DialogResult.OK. After Cancel it
    ''' keeps whatever value it held before, which may be a path from an earlier use of the same
    ''' dialog.
    ''' </summary>
    Friend WithEvents folderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    ''' <summary>
    ''' ShowDialog should be checked for DialogResult.OK before FileName is used. FileName keeps its
    ''' earlier value after Cancel, and it is an empty string until a file has been picked. When
    ''' Multiselect is on, FileNames holds every chosen path and FileName only the first.
    ''' </summary>
    Friend WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' A ContextMenuStrip appears only when it is assigned to a control's ContextMenuStrip property
    ''' or opened with Show at a given position. Declaring it alone attaches it to nothing.
    ''' </summary>
    Friend WithEvents cmsDateFormat As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents chkMaterialGlass As System.Windows.Forms.CheckBox
    Friend WithEvents chkAltTabSettings As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoWindowMinimizingShortcuts As System.Windows.Forms.CheckBox
    Friend WithEvents chkWindowArrangementActive As System.Windows.Forms.CheckBox
    Friend WithEvents chkLink As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoIsShortcut As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaintDesktopVersion As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoDesktop As System.Windows.Forms.CheckBox
    Friend WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPersistBrowsers As System.Windows.Forms.CheckBox
    Friend WithEvents chkSeparateProcess As System.Windows.Forms.CheckBox
    Friend WithEvents chkAppendCompletion As System.Windows.Forms.CheckBox
    Friend WithEvents gbExplorer As System.Windows.Forms.GroupBox
    Friend WithEvents chkNoViewContextMenu As System.Windows.Forms.CheckBox
    Friend WithEvents cbcbFilePropertiesTab As PresentationControls.CheckBoxComboBox
    Friend WithEvents chbFilePropertiesTab As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoFolderOptions As System.Windows.Forms.CheckBox
    Friend WithEvents grbDisableFolderOption As System.Windows.Forms.GroupBox
    Friend WithEvents chbShowSuperHidden As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowCompColor As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowFileExt As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowHidden As System.Windows.Forms.CheckBox
    Friend WithEvents grbContextMenu As System.Windows.Forms.GroupBox
    Friend WithEvents chkMultipleInvokePromptMinimum As System.Windows.Forms.CheckBox
    Friend WithEvents grpAppearance As System.Windows.Forms.GroupBox
    Friend WithEvents cbShowDriveLettersFirst As System.Windows.Forms.ComboBox
    Friend WithEvents chkShowDriveLettersFirst As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoCheckSelect As System.Windows.Forms.CheckBox
    Friend WithEvents groupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A ComboBox's Items can hold any object. The list shows each item's ToString text unless
    ''' DisplayMember is set, so SelectedItem returns the object itself, not necessarily the string
    ''' the user sees.
    ''' </summary>
    Friend WithEvents cmbExplorerRibbonStartsMinimized As System.Windows.Forms.ComboBox
    Friend WithEvents chkTurnOffNavPane As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableThumbnails As System.Windows.Forms.CheckBox
    Friend WithEvents grbDisableThumbnails As System.Windows.Forms.GroupBox
    Friend WithEvents cbThumbnailBorder As System.Windows.Forms.ComboBox
    Friend WithEvents chkNoThumbnailCache As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableThumbnailsOnNetworkFolders As System.Windows.Forms.CheckBox
    Friend WithEvents chkThumbnailBorder As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisableImageThumbnails As System.Windows.Forms.CheckBox
    Friend WithEvents grpFolderView As System.Windows.Forms.GroupBox
    Friend WithEvents cmbAutoArrange As System.Windows.Forms.ComboBox
    Friend WithEvents llResetAllFolders As System.Windows.Forms.LinkLabel
    Friend WithEvents cbFolderType As System.Windows.Forms.ComboBox
    Friend WithEvents chkDisableAutoArrange As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoStrCmpLogical As System.Windows.Forms.CheckBox
    Friend WithEvents chkFolderType As System.Windows.Forms.CheckBox
    Friend WithEvents grpNavigatePane As System.Windows.Forms.GroupBox
    Friend WithEvents chkNavPaneShowAllFolders As System.Windows.Forms.CheckBox
    Friend WithEvents chkNavPaneExpandToCurrentFolder As System.Windows.Forms.CheckBox
    Friend WithEvents biRefreshDesktopIcon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents biGotoFolder As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents biAddIEDesktopIcon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents biDeleteDesktopIcon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnXSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXBackupQAT As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXRestoreQAT As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXResetQAT As DevComponents.DotNetBar.ButtonX
    Friend WithEvents superTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents stcpExplorer1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiExplorer1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpSystem As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiSystem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpNotification As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiNotification As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpTaskbar As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiTaskBar As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpDesktop As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiDesktop As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stcpExplorer2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stiExplorer2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents expandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cboInitialKeyboardIndicators As System.Windows.Forms.ComboBox
    Friend WithEvents cboDisableSystemKeys As System.Windows.Forms.ComboBox
    Friend WithEvents chkNoWinKeys As System.Windows.Forms.CheckBox
    Friend WithEvents chbDisableSystemKeys As System.Windows.Forms.CheckBox
    Friend WithEvents chbInitialKeyboardIndicators As System.Windows.Forms.CheckBox
    Friend WithEvents grpMouse As System.Windows.Forms.GroupBox
    Friend WithEvents pictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lilSystemMouse As System.Windows.Forms.LinkLabel
    Friend WithEvents cbMouseSensitivity As System.Windows.Forms.ComboBox
    Friend WithEvents nudMouseHoverTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudWheelScrollLines As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbWheelScrollLines As System.Windows.Forms.ComboBox
    Friend WithEvents chkMouseSensitivity As System.Windows.Forms.CheckBox
    Friend WithEvents chkWheelScrollLines As System.Windows.Forms.CheckBox
    Friend WithEvents chkMouseHoverTime As System.Windows.Forms.CheckBox
    Friend WithEvents lblMouseMS As System.Windows.Forms.Label
    Friend WithEvents cbDisableTouchKeyboard As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowDrivesWithNoMedia As System.Windows.Forms.CheckBox
    Friend WithEvents cbcbRemoveNavPaneItems As PresentationControls.CheckBoxComboBox
    Friend WithEvents chkRemoveNavPaneItems As System.Windows.Forms.CheckBox
    Friend WithEvents cbDisableDragFromMaximize As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A New clause on a field runs when the form is constructed, after the base Form constructor
    ''' and before the rest of the constructor body. Each form instance therefore owns its own
    ''' FlagHolder from the start. The field is Nothing only if some code later assigns Nothing to
    ''' it.
    ''' </summary>
    Private _customSystemStore As New App.RegistrySettings.FlagHolder
    ''' <summary>
    ''' An Image holds unmanaged GDI+ resources that are not freed promptly just by dropping the
    ''' reference. Dispose the previous image before assigning a new one here.
    ''' </summary>
    Private _previewImage As Image
    ''' <summary>
    ''' ListViewItem is a reference type, so this field refers to the same item that sits in its
    ''' ListView, not to a copy. Changes made through it show in the list, and the item can be
    ''' removed from the list while this field still refers to it.
    ''' </summary>
    Private _selectedItem As ListViewItem
    ''' <summary>
    ''' Starts as Nothing, because String fields default to Nothing and not to an empty string. In
    ''' VB a comparison such as = "" treats Nothing as equal to the empty string, but calling
    ''' .Length or another member on Nothing throws.
    ''' </summary>
    Private _currentFile As String
    ''' <summary>
    ''' This stream keeps the operating-system handle to the settings file open for as long as it
    ''' lives. The handle is released only when the stream is disposed, so dispose the old stream
    ''' before replacing or clearing this field, or the file stays open.
    ''' </summary>
    Private _settingsStream As System.IO.FileStream
    ''' <summary>
    ''' Both flags start as False when the form is created, because Boolean fields default to False.
    ''' A new form therefore begins with no unsaved changes recorded.
    ''' </summary>
    Private _isDirty As Boolean
    ''' <summary>
    ''' Unlike the control fields, this flag is Private and has no WithEvents, so changing it raises
    ''' no event. Only code inside this class, in any of its partial files, can read or set it.
    ''' </summary>
    Private _isInitializing As Boolean
End Class
