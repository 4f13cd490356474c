Imports Microsoft.Win32
Imports W8MPCL
Namespace Global.App
Partial Module RegistrySettings

    ''' <summary>
    ''' The Windows settings shown by frmCustomSystem, one property per setting. Each property
    ''' reads and writes its own registry value; the getter and setter name the same root, key and
    ''' value.
    ''' </summary>
    Public Class FlagHolder

        Private Const Explorer As String = "Software\Microsoft\Windows\CurrentVersion\Explorer"
        Private Const Advanced As String = Explorer & "\Advanced"
        Private Const Taskband As String = Explorer & "\Taskband"
        Private Const StartPage As String = Explorer & "\StartPage"
        Private Const Ribbon As String = Explorer & "\Ribbon"
        Private Const PolicyExplorer As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Private Const PolicySystem As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System"
        Private Const PolicyWindowsExplorer As String = "Software\Policies\Microsoft\Windows\Explorer"
        Private Const Launcher As String = "Software\Microsoft\Windows\CurrentVersion\ImmersiveShell\Launcher"
        Private Const EdgeUI As String = "Software\Microsoft\Windows\CurrentVersion\ImmersiveShell\EdgeUI"
        Private Const ShellBags As String = "Software\Classes\Local Settings\Software\Microsoft\Windows\Shell"
        Private Const Desktop As String = "Control Panel\Desktop"
        Private Const Mouse As String = "Control Panel\Mouse"
        Private Const International As String = "Control Panel\International"
        Private Const Power As String = "SYSTEM\CurrentControlSet\Control\Session Manager\Power"
        Private Const DetailsTabHandler As String = "*\shellex\PropertySheetHandlers\{883373C3-BF89-11D1-BE35-080036B11A03}"

        Public Property UserDwordFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Launcher, "DesktopAppsAlwaysLaunchNewInstance")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Launcher, "DesktopAppsAlwaysLaunchNewInstance", value)
            End Set
        End Property

        Public Property UserDwordOption() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, StartPage, "OpenAtLogon", 1) = 0
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, StartPage, "OpenAtLogon", If(value, 0, 1), 1)
            End Set
        End Property

        Public Property LocalMachineFlag2() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, PolicySystem, "VerboseStatus")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, PolicySystem, "VerboseStatus", value)
            End Set
        End Property

        Public Property UserModeThree() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, "Software\Microsoft\Multimedia\Audio", "UserDuckingPreference", 1) = 3
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Multimedia\Audio", "UserDuckingPreference", If(value, 3, 1), 1)
            End Set
        End Property

        Public Property DisabledMarker() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\Device Metadata", "PreventDeviceMetadataFromNetwork")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\Device Metadata", "PreventDeviceMetadataFromNetwork", value)
            End Set
        End Property

        Public Property MachineOption() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate", 1) = 0
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate", If(value, 0, 1), 1)
            End Set
        End Property

        Public Property UserDwordLevel() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, "Control Panel\Accessibility", "MessageDuration", 5)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, "Control Panel\Accessibility", "MessageDuration", value, 5)
            End Set
        End Property

        Public Property UserToggleThree() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Launcher, "SearchOnly")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Launcher, "SearchOnly", value)
            End Set
        End Property

        Public Property UserToggleFour() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Launcher, "SystemFolders")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Launcher, "SystemFolders", value)
            End Set
        End Property

        Public Property UserToggleOne() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, EdgeUI, "DisableTLCorner")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, EdgeUI, "DisableTLCorner", value)
            End Set
        End Property

        Public Property UserToggleTwo() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, EdgeUI, "DisableTRCorner")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, EdgeUI, "DisableTRCorner", value)
            End Set
        End Property

        Public Property LocalMachineFlag() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Power", "HibernateEnabled", 1) = 0
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Power", "HibernateEnabled", If(value, 0, 1), 1)
            End Set
        End Property

        Public Property CurrentUserOption() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoWinKeys")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoWinKeys", value)
            End Set
        End Property

        Public Property SharedStringValue() As String
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.Users, ".DEFAULT\Control Panel\Keyboard", "InitialKeyboardIndicators", "2")
            End Get
            Set(value As String)
                MyClsREG_SZ.SetRegValue(Registry.Users, ".DEFAULT\Control Panel\Keyboard", "InitialKeyboardIndicators", value)
            End Set
        End Property

        Public Property UserPolicyFlag2() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "NavPaneExpandToCurrentFolder")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "NavPaneExpandToCurrentFolder", value)
            End Set
        End Property

        Public Property UserSettingFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "NavPaneShowAllFolders")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "NavPaneShowAllFolders", value)
            End Set
        End Property

        Public Property ClassesRootToggle() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.ClassesRoot, "CLSID\{031E4825-7B94-4dc3-B131-E946B44C8DD5}", "SortOrderIndex", &H54) = &H38
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.ClassesRoot, "CLSID\{031E4825-7B94-4dc3-B131-E946B44C8DD5}", "SortOrderIndex", If(value, &H38, &H54), &H54)
            End Set
        End Property

        Public Property UserStringValue2() As String
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.CurrentUser, ShellBags & "\Bags\AllFolders\Shell", "FolderType", "")
            End Get
            Set(value As String)
                MyClsREG_SZ.SetRegValue(Registry.CurrentUser, ShellBags & "\Bags\AllFolders\Shell", "FolderType", value)
            End Set
        End Property

        Public Property SystemTweakEnabled() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, ShellBags & "\Bags\AllFolders\Shell", "AutoArrange")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, ShellBags & "\Bags\AllFolders\Shell", "AutoArrange", value)
            End Set
        End Property

        Public Property UserDwordFlag11() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoStrCmpLogical")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoStrCmpLogical", value)
            End Set
        End Property

        Public Property UserDwordFlag1() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "IconsOnly")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "IconsOnly", value)
            End Set
        End Property

        Public Property UserDwordFlag2() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "DisableThumbnails")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "DisableThumbnails", value)
            End Set
        End Property

        Public Property UserDwordFlag3() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "DisableThumbnailsOnNetworkFolders")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "DisableThumbnailsOnNetworkFolders", value)
            End Set
        End Property

        Public Property UserDwordFlag4() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoThumbnailCache")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoThumbnailCache", value)
            End Set
        End Property

        Public Property ClassesRootValue() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.ClassesRoot, "SystemFileAssociations\image\Treatment", "Treatment", 0)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.ClassesRoot, "SystemFileAssociations\image\Treatment", "Treatment", value, 0)
            End Set
        End Property

        Public Property UserIntSetting() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, PolicyWindowsExplorer, "ExplorerRibbonStartsMinimized", 0)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyWindowsExplorer, "ExplorerRibbonStartsMinimized", value, 0)
            End Set
        End Property

        Public Property UserDwordFlag5() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Advanced, "HideDrivesWithNoMedia", 1) = 0
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "HideDrivesWithNoMedia", If(value, 0, 1), 1)
            End Set
        End Property

        Public Property UserDwordFlag8() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "AutoCheckSelect")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "AutoCheckSelect", value)
            End Set
        End Property

        Public Property UserStringFlag() As Boolean
            Get
                Return MyClsBlnREG_SZ.RegIsSeted(Registry.CurrentUser, Explorer & "\AutoComplete", "Append Completion", "yes")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_SZ.SetRegValue(Registry.CurrentUser, Explorer & "\AutoComplete", "Append Completion", "yes", value)
            End Set
        End Property

        Public Property UserDwordFlag6() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "PersistBrowsers")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "PersistBrowsers", value)
            End Set
        End Property

        Public Property UserDwordFlag7() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "SeparateProcess")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "SeparateProcess", value)
            End Set
        End Property

        Public Property UserChoiceFlag() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Advanced, "Hidden", 2) = 1
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "Hidden", If(value, 1, 2), 2)
            End Set
        End Property

        Public Property UserDwordFlag15() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "ShowSuperHidden")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "ShowSuperHidden", value)
            End Set
        End Property

        Public Property UserDwordFlag10() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Advanced, "HideFileExt", 1) = 0
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "HideFileExt", If(value, 0, 1), 1)
            End Set
        End Property

        Public Property UserDwordFlag12() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "ShowCompColor")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "ShowCompColor", value)
            End Set
        End Property

        Public Property UserDwordFlag13() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "ExtractedZIPNotShowFiles")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "ExtractedZIPNotShowFiles", value)
            End Set
        End Property

        Public Property UserDwordFlag9() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Explorer & "\CabinetState", "FullPath")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Explorer & "\CabinetState", "FullPath", value)
            End Set
        End Property

        Public Property UserSystemFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "ShowInfoTip")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "ShowInfoTip", value)
            End Set
        End Property

        Public Property UserAltKeyFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyWindowsExplorer, "NoUseStoreOpenWith")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyWindowsExplorer, "NoUseStoreOpenWith", value)
            End Set
        End Property

        Public Property MachineIntSetting() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, Explorer, "ShowDriveLettersFirst", 0)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, Explorer, "ShowDriveLettersFirst", value, 0)
            End Set
        End Property

        Public Property UserSystemFlagTwo() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "TypeAhead")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "TypeAhead", value)
            End Set
        End Property

        Public Property UserDwordFlag14() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoFolderOptions")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoFolderOptions", value)
            End Set
        End Property

        Public Property MachineSubKeyFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, PolicyExplorer, "NoHiddenFilesOption")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, PolicyExplorer, "NoHiddenFilesOption", value)
            End Set
        End Property

        Public Property UserDwordFlag16() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoViewContextMenu")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoViewContextMenu", value)
            End Set
        End Property

        Public Property UserValueFlag() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Explorer, "MultipleInvokePromptMinimum", 15) = 100
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Explorer, "MultipleInvokePromptMinimum", If(value, 100, 15), 15)
            End Set
        End Property

        Public Property UserPrimaryFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoSecurityTab")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoSecurityTab", value)
            End Set
        End Property

        Public Property UserSecondaryFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoPreviousVersionsPage")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoPreviousVersionsPage", value)
            End Set
        End Property

        Public Property UserTertiaryFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoCustomizeThisFolder")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoCustomizeThisFolder", value)
            End Set
        End Property

        Public Property MachineFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, PolicyExplorer, "NoHardwareTab")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, PolicyExplorer, "NoHardwareTab", value)
            End Set
        End Property

        Public Property UserAltKeyFlagTwo() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Desktop, "PaintDesktopVersion")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Desktop, "PaintDesktopVersion", value)
            End Set
        End Property

        Public Property UserPolicyFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Explorer, "AltTabSettings")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Explorer, "AltTabSettings", value)
            End Set
        End Property

        Public Property UserDwordFlagThree() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoDesktop")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoDesktop", value)
            End Set
        End Property

        Public Property UserStringValue() As Boolean
            Get
                Return MyClsBlnREG_SZ.RegIsSeted(Registry.CurrentUser, Desktop, "WindowArrangementActive", "0")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_SZ.SetRegValue(Registry.CurrentUser, Desktop, "WindowArrangementActive", "0", value)
            End Set
        End Property

        Public Property UserOtherKeyFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyWindowsExplorer, "NoWindowMinimizingShortcuts")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyWindowsExplorer, "NoWindowMinimizingShortcuts", value)
            End Set
        End Property

        Public Property UserStringValueTwo() As Boolean
            Get
                Return MyClsBlnREG_SZ.RegIsSeted(Registry.CurrentUser, Desktop, "DragFromMaximize", "0")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_SZ.SetRegValue(Registry.CurrentUser, Desktop, "DragFromMaximize", "0", value)
            End Set
        End Property

        Public Property UserSystemFlagThree() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Advanced, "DisablePreviewDesktop", 1) = 0
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "DisablePreviewDesktop", If(value, 0, 1), 1)
            End Set
        End Property

        Public Property UserSystemFlagFour() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows\DWM", "MaterialGlass")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\DWM", "MaterialGlass", value)
            End Set
        End Property

        Public Property UserFlagAltKey() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "HideIcons")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "HideIcons", value)
            End Set
        End Property

        Public Property UserIntValue() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Advanced, "TaskbarGlomLevel", 0)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "TaskbarGlomLevel", value, 0)
            End Set
        End Property

        Public Property UserFlagFive() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "TaskbarSmallIcons")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "TaskbarSmallIcons", value)
            End Set
        End Property

        Public Property UserFlagEleven() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "LastActiveClick")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "LastActiveClick", value)
            End Set
        End Property

        Public Property UserFlagTwelve() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "TaskbarNoPinnedList")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "TaskbarNoPinnedList", value)
            End Set
        End Property

        Public Property UserFlagThirteen() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, Advanced, "StoreAppsOnTaskbar")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "StoreAppsOnTaskbar", value)
            End Set
        End Property

        Public Property UserFlagSix() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "TaskbarLockAll")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "TaskbarLockAll", value)
            End Set
        End Property

        Public Property UserFlagSeven() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "LockTaskbar")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "LockTaskbar", value)
            End Set
        End Property

        Public Property UserFlagFourteen() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoTrayContextMenu")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoTrayContextMenu", value)
            End Set
        End Property

        Public Property UserSystemFlagFive() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Advanced, "TaskbarSizeMove", 1) = 0
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "TaskbarSizeMove", If(value, 0, 1), 1)
            End Set
        End Property

        Public Property UserFlagNine() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "TaskbarNoRedock")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "TaskbarNoRedock", value)
            End Set
        End Property

        Public Property UserFlagTen() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "TaskbarNoResize")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "TaskbarNoResize", value)
            End Set
        End Property

        Public Property UserFlagEight() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoToolbarsOnTaskbar")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoToolbarsOnTaskbar", value)
            End Set
        End Property

        Public Property NumericValue8() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Advanced, "Start_JumpListItems", 10)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "Start_JumpListItems", value, 10)
            End Set
        End Property

        Public Property UserFlagFifteen() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "TaskbarNoThumbnail")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "TaskbarNoThumbnail", value)
            End Set
        End Property

        Public Property NumericValue4() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Advanced, "ExtendedUIHoverTime", 400)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Advanced, "ExtendedUIHoverTime", value, 400)
            End Set
        End Property

        Public Property NumericValue7() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Taskband, "MinThumbSizePx", 200)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Taskband, "MinThumbSizePx", value, 200)
            End Set
        End Property

        Public Property NumericValue6() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Taskband, "ThumbSpacingXPx", 16)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Taskband, "ThumbSpacingXPx", value, 16)
            End Set
        End Property

        Public Property NumericValue5() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Taskband, "ThumbSpacingYPx", 16)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Taskband, "ThumbSpacingYPx", value, 16)
            End Set
        End Property

        Public Property NumericValue3() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Taskband, "NumThumbnails", 10)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Taskband, "NumThumbnails", value, 10)
            End Set
        End Property

        Public Property NumericValue1() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Desktop, "ForegroundFlashCount", 7)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Desktop, "ForegroundFlashCount", value, 7)
            End Set
        End Property

        Public Property GUI() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoTrayItemsDisplay")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoTrayItemsDisplay", value)
            End Set
        End Property

        Public Property Misc() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoAutoTrayNotify")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoAutoTrayNotify", value)
            End Set
        End Property

        Public Property Logs() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Explorer, "EnableAutoTray", 1) = 1
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Explorer, "EnableAutoTray", If(value, 1, 0), 1)
            End Set
        End Property

        Public Property Cleaner() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "HideClock")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "HideClock", value)
            End Set
        End Property

        Public Property CleanToolArguments() As String
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.CurrentUser, International, "sShortDate", "")
            End Get
            Set(value As String)
                MyClsREG_SZ.SetRegValue(Registry.CurrentUser, International, "sShortDate", value)
            End Set
        End Property

        Public Property AutoCleanAfterBoot() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "TaskbarNoNotification")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "TaskbarNoNotification", value)
            End Set
        End Property

        Public Property AutoCleanBrowser() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, "Software\Microsoft\TabletTip\1.7", "TipbandDesiredVisibility", 1) = 0
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\TabletTip\1.7", "TipbandDesiredVisibility", If(value, 0, 1), 1)
            End Set
        End Property

        ''' <summary>Wheel scroll lines, kept as text; -1 scrolls one screen at a time.</summary>
        Public Property UserLongValue() As Long
            Get
                Return CLng(Val(MyClsREG_SZ.GetRegValue(Registry.CurrentUser, Desktop, "WheelScrollLines", "3")))
            End Get
            Set(value As Long)
                MyClsREG_SZ.SetRegValue(Registry.CurrentUser, Desktop, "WheelScrollLines", value.ToString)
            End Set
        End Property

        ''' <summary>Mouse hover time in ms, kept as text. The value read is held within 0 to 5000.</summary>
        Public Property ClampedLimit() As Integer
            Get
                Return Math.Min(5000, Math.Max(0, CInt(Val(MyClsREG_SZ.GetRegValue(Registry.CurrentUser, Mouse, "MouseHoverTime", "400")))))
            End Get
            Set(value As Integer)
                MyClsREG_SZ.SetRegValue(Registry.CurrentUser, Mouse, "MouseHoverTime", value.ToString)
            End Set
        End Property

        ''' <summary>Mouse sensitivity, kept as text and read back as a whole number.</summary>
        Public Property RoundedSteps() As Integer
            Get
                Return CInt(Math.Round(Val(MyClsREG_SZ.GetRegValue(Registry.CurrentUser, Mouse, "MouseSensitivity", "10"))))
            End Get
            Set(value As Integer)
                MyClsREG_SZ.SetRegValue(Registry.CurrentUser, Mouse, "MouseSensitivity", value.ToString)
            End Set
        End Property

        ''' <summary>
        ''' The keyboard scancode map, as hex text without leading zeros (the entry number 1 is
        ''' saved as the byte 01 and read back as "1"). An empty text removes the map.
        ''' </summary>
        Public Property BinaryModeValue() As String
            Get
                Using key As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")
                    Dim map As Byte() = If(key Is Nothing, Nothing, TryCast(key.GetValue("Scancode Map"), Byte()))
                    If map Is Nothing Then Return ""
                    Return BitConverter.ToString(map).Replace("-", "").TrimStart("0"c).PadLeft(1, "0"c)
                End Using
            End Get
            Set(value As String)
                Using key As RegistryKey = Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\Keyboard Layout")
                    If value = "" Then
                        key.DeleteValue("Scancode Map", False)
                    Else
                        Dim map((value.Length + 1) \ 2 - 1) As Byte
                        For i As Integer = 0 To map.Length - 1
                            map(i) = Convert.ToByte(value.Substring(i * 2, Math.Min(2, value.Length - i * 2)), 16)
                        Next
                        key.SetValue("Scancode Map", map, RegistryValueKind.Binary)
                    End If
                End Using
            End Set
        End Property

        ''' <summary>True while away mode is on.</summary>
        Public Function HasMatchingEntry() As Boolean
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, Power, "AwayModeEnabled")
        End Function

        ''' <summary>Turns away mode on or off.</summary>
        Public Sub RunCommand(ByVal enable As Boolean)
            MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, Power, "AwayModeEnabled", enable)
        End Sub

        ''' <summary>
        ''' The navigation pane is off while byte 4 of the explorer sizer is 0. Setting it keeps
        ''' the other bytes of the stored sizer.
        ''' </summary>
        Public Property BinaryPreference() As Boolean
            Get
                Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(Explorer & "\Modules\GlobalSettings\Sizer")
                    Dim sizer As Byte() = If(key Is Nothing, Nothing, TryCast(key.GetValue("PageSpaceControlSizer"), Byte()))
                    Return sizer IsNot Nothing AndAlso sizer.Length > 4 AndAlso sizer(4) = 0
                End Using
            End Get
            Set(value As Boolean)
                Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(Explorer & "\Modules\GlobalSettings\Sizer")
                    Dim sizer As Byte() = TryCast(key.GetValue("PageSpaceControlSizer"), Byte())
                    If sizer Is Nothing OrElse sizer.Length < 16 Then sizer = New Byte() {&HA0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, &HBD, 3, 0, 0}
                    sizer(4) = If(value, CByte(0), CByte(1))
                    key.SetValue("PageSpaceControlSizer", sizer, RegistryValueKind.Binary)
                End Using
            End Set
        End Property

        ''' <summary>
        ''' True while the shell folder with this class id is taken out of the navigation pane.
        ''' </summary>
        Default Public Property Item(ByVal classId As String) As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, "Software\Classes\CLSID\" & classId, "System.IsPinnedToNameSpaceTree", 1) = 0
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Classes\CLSID\" & classId, "System.IsPinnedToNameSpaceTree", If(value, 0, 1), 1)
            End Set
        End Property

        ''' <summary>Favorites taken out of the navigation pane.</summary>
        Public Property CurrentUserDwordFlag() As Boolean
            Get
                Return Me("{323CA680-C24D-4099-B94D-446DD2D7249E}")
            End Get
            Set(value As Boolean)
                Me("{323CA680-C24D-4099-B94D-446DD2D7249E}") = value
            End Set
        End Property

        ''' <summary>Homegroup taken out of the navigation pane.</summary>
        Public Property ShellFlag() As Boolean
            Get
                Return Me("{B4FB3F98-C1EA-428d-A78A-D1F5659CBA93}")
            End Get
            Set(value As Boolean)
                Me("{B4FB3F98-C1EA-428d-A78A-D1F5659CBA93}") = value
            End Set
        End Property

        ''' <summary>The default text of a key under HKEY_LOCAL_MACHINE; "" when it is missing.</summary>
        Public Function GetMachineValue(ByVal keyPath As String) As String
            Return MyClsREG_SZ.GetRegValue(Registry.LocalMachine, keyPath, "", "")
        End Function

        ''' <summary>Forgets the view settings of every folder.</summary>
        Public Sub ClearUserKeys()
            Registry.CurrentUser.DeleteSubKeyTree(ShellBags & "\Bags", False)
            Registry.CurrentUser.DeleteSubKeyTree(ShellBags & "\BagMRU", False)
        End Sub

        ''' <summary>The Details tab of file properties is gone while its handler key is absent.</summary>
        Public Property ClassKeyAbsent() As Boolean
            Get
                Using key As RegistryKey = Registry.ClassesRoot.OpenSubKey(DetailsTabHandler)
                    Return key Is Nothing
                End Using
            End Get
            Set(value As Boolean)
                If value Then
                    Registry.ClassesRoot.DeleteSubKeyTree(DetailsTabHandler, False)
                Else
                    Registry.ClassesRoot.CreateSubKey(DetailsTabHandler).Close()
                End If
            End Set
        End Property

        ''' <summary>Shortcut arrows are off while lnkfile has no IsShortcut value.</summary>
        Public Property RunAtStartup() As Boolean
            Get
                Using key As RegistryKey = Registry.ClassesRoot.OpenSubKey("lnkfile")
                    Return key Is Nothing OrElse key.GetValue("IsShortcut") Is Nothing
                End Using
            End Get
            Set(value As Boolean)
                MyClsBlnREG_SZ.SetRegValue(Registry.ClassesRoot, "lnkfile", "IsShortcut", "", Not value)
            End Set
        End Property

        ''' <summary>New shortcuts get no "- Shortcut" suffix while the link value is four zero bytes.</summary>
        Public Property BinaryPolicyFlag() As Boolean
            Get
                Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(Explorer)
                    Dim link As Byte() = If(key Is Nothing, Nothing, TryCast(key.GetValue("link"), Byte()))
                    Return link IsNot Nothing AndAlso Array.TrueForAll(link, Function(b) b = 0)
                End Using
            End Get
            Set(value As Boolean)
                Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(Explorer)
                    If value Then
                        key.SetValue("link", New Byte() {0, 0, 0, 0}, RegistryValueKind.Binary)
                    Else
                        key.DeleteValue("link", False)
                    End If
                End Using
            End Set
        End Property

        ''' <summary>Resets the Quick Access Toolbar by removing its stored items.</summary>
        Public Sub DeleteUserValue()
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(Ribbon, True)
                If key IsNot Nothing Then key.DeleteValue("QatItems", False)
            End Using
        End Sub

        ''' <summary>Task grouping off, read for the user and written for the user and the machine.</summary>
        Public Property UserAndMachineFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, "NoTaskGrouping")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, "NoTaskGrouping", value)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, PolicyExplorer, "NoTaskGrouping", value)
            End Set
        End Property

        ''' <summary>Foreground lock timeout in thousands of milliseconds.</summary>
        Public Property NumericValue2() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, Desktop, "ForegroundLockTimeout", 200000) \ 1000
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.CurrentUser, Desktop, "ForegroundLockTimeout", value * 1000, 200000)
            End Set
        End Property

        ''' <summary>One notification area icon hidden; the key is the policy value's name.</summary>
        Public Property CleanGUIData(ByVal valueName As String) As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, PolicyExplorer, valueName)
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, PolicyExplorer, valueName, value)
            End Set
        End Property

        ''' <summary>Shows the AM text and the time format of the clock.</summary>
        Public Sub LoadCleanToolData(ByVal timeText As TextBox, ByVal timeFormat As ComboBox)
            timeText.Text = MyClsREG_SZ.GetRegValue(Registry.CurrentUser, International, "s1159", "")
            timeFormat.Text = MyClsREG_SZ.GetRegValue(Registry.CurrentUser, International, "sTimeFormat", "")
        End Sub

        ''' <summary>Writes the text shown beside the clock (AM and PM alike) and the time format.</summary>
        Public Sub SetCleanToolData(ByVal timeText As String, ByVal timeFormat As String)
            MyClsREG_SZ.SetRegValue(Registry.CurrentUser, International, "s1159", timeText)
            MyClsREG_SZ.SetRegValue(Registry.CurrentUser, International, "s2359", timeText)
            If timeFormat <> "" Then MyClsREG_SZ.SetRegValue(Registry.CurrentUser, International, "sTimeFormat", timeFormat)
        End Sub

    End Class

End Module
End Namespace
