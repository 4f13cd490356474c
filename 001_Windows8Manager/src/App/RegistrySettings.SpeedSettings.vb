Imports Microsoft.Win32
Imports W8MPCL
Namespace Global.App
Partial Module RegistrySettings

    ''' <summary>
    ''' The System, Startup and Shutdown settings of frmSystemSpeed. Each property reads and writes
    ''' one registry value; getter and setter name the same root, key and value.
    ''' </summary>
    Public Class SpeedSettings

#Region "System"
        ''' <summary>Fast startup is off while HiberbootEnabled is 0.</summary>
        Public Property TurnOffFastStartup() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager\Power", "HiberbootEnabled", 1) = 0
            End Get
            Set(value As Boolean)
                Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\Session Manager\Power").SetValue("HiberbootEnabled", If(value, 0, 1), RegistryValueKind.DWord)
            End Set
        End Property

        Public Property AutoRestartShell() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "AutoRestartShell")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "AutoRestartShell", value)
            End Set
        End Property

        ''' <summary>Explorer unloads unused DLLs from memory at once while AlwaysUnloadDLL is 1.</summary>
        Public Property disabledllunload() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", "AlwaysUnloadDLL")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", "AlwaysUnloadDLL", value)
            End Set
        End Property

        ''' <summary>NtfsMemoryUsage 2 raises the NTFS paged-pool level; off removes it (default 1).</summary>
        Public Property changentfsfpnleval() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsMemoryUsage", 1) = 2
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsMemoryUsage", If(value, 2, 1), 1)
            End Set
        End Property

        ''' <summary>No restart after a stop error while CrashControl's AutoReboot is 0.</summary>
        Public Property bcdDisableAutoReboot() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\CrashControl", "AutoReboot", 1) = 0
            End Get
            Set(value As Boolean)
                Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\CrashControl").SetValue("AutoReboot", If(value, 0, 1), RegistryValueKind.DWord)
            End Set
        End Property

        ''' <summary>The WSearch service is disabled while its Start is 4; on again is 2 (automatic).</summary>
        Public Property disablesearchsvc() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\WSearch", "Start", 2) = 4
            End Get
            Set(value As Boolean)
                Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Services\WSearch").SetValue("Start", If(value, 4, 2), RegistryValueKind.DWord)
            End Set
        End Property

        ''' <summary>
        ''' The built-in ZIP folder is closed while its CLSID entry is empty, so .zip files open in the
        ''' installed zip program; open again writes the ZIP folder's class id back.
        ''' </summary>
        Public Property CloseZIP() As Boolean
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.ClassesRoot, "CompressedFolder\CLSID", "", "{E88DCCE0-B7B3-11d1-A9F0-00AA0060FA31}") = ""
            End Get
            Set(value As Boolean)
                Registry.ClassesRoot.CreateSubKey("CompressedFolder\CLSID").SetValue("", If(value, "", "{E88DCCE0-B7B3-11d1-A9F0-00AA0060FA31}"))
            End Set
        End Property

        ''' <summary>The Program Compatibility Assistant service is disabled while its Start is 4.</summary>
        Public Property disablePCAsvc() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\PcaSvc", "Start", 2) = 4
            End Get
            Set(value As Boolean)
                Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Services\PcaSvc").SetValue("Start", If(value, 4, 2), RegistryValueKind.DWord)
            End Set
        End Property

        ''' <summary>Shortcuts resolve without their link info while LinkResolveIgnoreLinkInfo is 1.</summary>
        Public Property disablelinkresolveignore() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "LinkResolveIgnoreLinkInfo")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "LinkResolveIgnoreLinkInfo", value)
            End Set
        End Property

        ''' <summary>
        ''' Win32PrioritySeparation's foreground boost: the form's Low, Auto and High are 0, 1 and 2. A
        ''' missing value reads as the Windows default 2.
        ''' </summary>
        Public Property prioritychoose() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\PriorityControl", "Win32PrioritySeparation", 2)
            End Get
            Set(value As Integer)
                Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\PriorityControl").SetValue("Win32PrioritySeparation", value, RegistryValueKind.DWord)
            End Set
        End Property
#End Region

#Region "Startup"
        ''' <summary>Boot tracing of the prefetcher while EnableBootTrace is 1.</summary>
        Public Property bcdEventLog() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnableBootTrace")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnableBootTrace", value)
            End Set
        End Property

        ''' <summary>EnablePrefetcher; a missing value reads as the Windows default 3.</summary>
        Public Property logonexp() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnablePrefetcher", 3)
            End Get
            Set(value As Integer)
                Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters").SetValue("EnablePrefetcher", value, RegistryValueKind.DWord)
            End Set
        End Property

        ''' <summary>ReportBootOk is kept as the text "1" or "0".</summary>
        Public Property FlagBootOptions() As Boolean
            Get
                Return MyClsBlnREG_SZ.RegIsSeted(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "ReportBootOk", "1")
            End Get
            Set(value As Boolean)
                Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon").SetValue("ReportBootOk", If(value, "1", "0"))
            End Set
        End Property

        ''' <summary>
        ''' True (the form's "not apply group policies at boot") writes 0, so machine group policy is
        ''' not applied synchronously while Windows starts.
        ''' </summary>
        Public Property SynchronousMachineGroupPolicy() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "SynchronousMachineGroupPolicy", 1) = 0
            End Get
            Set(value As Boolean)
                Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System").SetValue("SynchronousMachineGroupPolicy", If(value, 0, 1), RegistryValueKind.DWord)
            End Set
        End Property

        ''' <summary>The boot optimize function is off while BootOptimizeFunction's Enable is "N".</summary>
        Public Property disableQSIB() As Boolean
            Get
                Return MyClsBlnREG_SZ.RegIsSeted(Registry.LocalMachine, "SOFTWARE\Microsoft\Dfrg\BootOptimizeFunction", "Enable", "N")
            End Get
            Set(value As Boolean)
                Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Dfrg\BootOptimizeFunction").SetValue("Enable", If(value, "N", "Y"))
            End Set
        End Property

        ''' <summary>Seconds the disk-check screen waits at boot; a missing value reads as 10.</summary>
        Public Property AutoChkTimeOutvalue() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Session Manager", "AutoChkTimeout", 10)
            End Get
            Set(value As Integer)
                Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\Session Manager").SetValue("AutoChkTimeout", value, RegistryValueKind.DWord)
            End Set
        End Property

        ''' <summary>The desktop opens at sign-in instead of the Start screen while OpenAtLogon is 0.</summary>
        Public Property GoToDesktop() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Explorer\StartPage", "OpenAtLogon", 1) = 0
            End Get
            Set(value As Boolean)
                Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\StartPage").SetValue("OpenAtLogon", If(value, 0, 1), RegistryValueKind.DWord)
            End Set
        End Property

        ''' <summary>
        ''' Puts BootExecute back to the plain autochk entry, which drops the checks scheduled for the
        ''' next boot. Returns False when the value cannot be written.
        ''' </summary>
        Public Function CancelDiskCheck() As Boolean
            Try
                Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control\Session Manager").SetValue("BootExecute", New String() {"autocheck autochk *"}, RegistryValueKind.MultiString)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
#End Region

#Region "Shutdown"
        ' The three times are kept in milliseconds as text. Each property serves the slider whose
        ' group caption names the setting: killapptime the hung app at shutdown, killwaittime the
        ' service stop, WaitToKillServiceTimeout the unresponsive application.

        Public Property killapptime() As String
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.CurrentUser, "Control Panel\Desktop", "WaitToKillAppTimeout", "20000")
            End Get
            Set(value As String)
                Registry.CurrentUser.CreateSubKey("Control Panel\Desktop").SetValue("WaitToKillAppTimeout", value)
            End Set
        End Property

        Public Property killwaittime() As String
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", "20000")
            End Get
            Set(value As String)
                Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control").SetValue("WaitToKillServiceTimeout", value)
            End Set
        End Property

        Public Property WaitToKillServiceTimeout() As String
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.CurrentUser, "Control Panel\Desktop", "HungAppTimeout", "5000")
            End Get
            Set(value As String)
                Registry.CurrentUser.CreateSubKey("Control Panel\Desktop").SetValue("HungAppTimeout", value)
            End Set
        End Property

        ''' <summary>AutoEndTasks "1" closes applications at shutdown; off removes the value.</summary>
        Public Property autoend() As Boolean
            Get
                Return MyClsBlnREG_SZ.RegIsSeted(Registry.CurrentUser, "Control Panel\Desktop", "AutoEndTasks", "1")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_SZ.SetRegValue(Registry.CurrentUser, "Control Panel\Desktop", "AutoEndTasks", "1", value)
            End Set
        End Property

        Public Property nohearthang() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\System", "AllowBlockingAppsAtShutdown")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\System", "AllowBlockingAppsAtShutdown", value)
            End Set
        End Property
#End Region

    End Class

End Module
End Namespace
