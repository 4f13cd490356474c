Imports Microsoft.Win32
Imports W8MPCL
Namespace Global.App
Partial Module RegistrySettings

    ''' <summary>
    ''' The settings of frmNetwork. Each property reads and writes one registry value; getter and
    ''' setter name the same root, key and value. The values are the ones the form's older control
    ''' names stand for (chkSackOpts, nudDefaultTTL, chkNoAutoShare, ...). LocalMachine properties
    ''' need write access to that hive.
    ''' </summary>
    Public Class RegistrySettings2

        Private Const TcpipKey As String = "SYSTEM\CurrentControlSet\Services\Tcpip\Parameters"
        Private Const LanmanServerKey As String = "SYSTEM\CurrentControlSet\Services\LanmanServer\Parameters"
        Private Const TerminalServicesKey As String = "SOFTWARE\Policies\Microsoft\Windows NT\Terminal Services"
        Private Const SkydriveKey As String = "SOFTWARE\Policies\Microsoft\Windows\Skydrive"
        Private Const MessengerKey As String = "Software\Microsoft\Windows Live\Messenger"

#Region "BSD socket buffer"
        ''' <summary>MTU in bytes; a missing value reads as 1500.</summary>
        Public Property MTU_INF() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, TcpipKey, "MTU", 1500)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, TcpipKey, "MTU", value, 1500)
            End Set
        End Property

        ''' <summary>DefaultTTL; a missing value reads as the Windows default 128.</summary>
        Public Property MachineDwordSetting() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, TcpipKey, "DefaultTTL", 128)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, TcpipKey, "DefaultTTL", value, 128)
            End Set
        End Property

        ''' <summary>NetBT's NameSrvQueryTimeout in milliseconds; default 1500.</summary>
        Public Property MachineCounterSetting() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\NetBT\Parameters", "NameSrvQueryTimeout", 1500)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\NetBT\Parameters", "NameSrvQueryTimeout", value, 1500)
            End Set
        End Property

        Public Property MachineFlagSetting() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, TcpipKey, "EnablePMTUDiscovery")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, TcpipKey, "EnablePMTUDiscovery", value)
            End Set
        End Property

        Public Property MachineFlagSecond() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, TcpipKey, "EnablePMTUBHDetect")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, TcpipKey, "EnablePMTUBHDetect", value)
            End Set
        End Property

        Public Property ValueThreeEnabled() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, TcpipKey, "Tcp1323Opts")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, TcpipKey, "Tcp1323Opts", value)
            End Set
        End Property

        Public Property MachineFlagThird() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, TcpipKey, "SackOpts")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, TcpipKey, "SackOpts", value)
            End Set
        End Property

        ''' <summary>
        ''' NetworkThrottlingIndex: -1 (stored as 0xFFFFFFFF) turns throttling off; a missing value
        ''' reads as the Windows default 10.
        ''' </summary>
        Public Property MachineIntervalSetting() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Multimedia\SystemProfile", "NetworkThrottlingIndex", 10)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Multimedia\SystemProfile", "NetworkThrottlingIndex", value, 10)
            End Set
        End Property

        ''' <summary>The bandwidth percentage the packet scheduler reserves (NonBestEffortLimit); default 20.</summary>
        Public Property MachineLimitSetting() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\Psched", "NonBestEffortLimit", 20)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\Psched", "NonBestEffortLimit", value, 20)
            End Set
        End Property

        Public Property MachineFlagFourth() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, TcpipKey, "DisableTaskOffload")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, TcpipKey, "DisableTaskOffload", value)
            End Set
        End Property

        ''' <summary>Receive window auto-tuning is off while TcpAutotuning is 0.</summary>
        Public Property NetworkProfileActive() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, TcpipKey, "TcpAutotuning", 1) = 0
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, TcpipKey, "TcpAutotuning", If(value, 0, 1), 1)
            End Set
        End Property
#End Region

#Region "Cookies and Timeouts"
        Public Property MachineFlagFifth() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, TcpipKey, "EnableConnectionRateLimiting")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, TcpipKey, "EnableConnectionRateLimiting", value)
            End Set
        End Property

        ''' <summary>The computer is hidden from the network browse list while LanmanServer's Hidden is 1.</summary>
        Public Property MachineFlagSixth() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, LanmanServerKey, "Hidden")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, LanmanServerKey, "Hidden", value)
            End Set
        End Property

        Public Property UserFlagSetting() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Network", "NoEntireNetwork")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Network", "NoEntireNetwork", value)
            End Set
        End Property

        Public Property UserFlagSecond() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "NoNetCrawling")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "NoNetCrawling", value)
            End Set
        End Property

        Public Property MachineFlagSeventh() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Terminal Server", "fDenyTSConnections")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Terminal Server", "fDenyTSConnections", value)
            End Set
        End Property

        Public Property MachineFlagEighth() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\HomeGroup", "DisableHomeGroup")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\HomeGroup", "DisableHomeGroup", value)
            End Set
        End Property

        Public Property MachineFlagNinth() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\NetworkConnectivityStatusIndicator", "NoActiveProbe")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\NetworkConnectivityStatusIndicator", "NoActiveProbe", value)
            End Set
        End Property

        ''' <summary>The combo's value (its position) for the maximum connection time; 0 when unset.</summary>
        Public Property MachineCodeSetting() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, TerminalServicesKey, "MaxConnectionTime", 0)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, TerminalServicesKey, "MaxConnectionTime", value, 0)
            End Set
        End Property

        ''' <summary>The combo's value (its position) for the maximum idle time; 0 when unset.</summary>
        Public Property MachineCodeAltSetting() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, TerminalServicesKey, "MaxIdleTime", 0)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, TerminalServicesKey, "MaxIdleTime", value, 0)
            End Set
        End Property

        ''' <summary>
        ''' The time client's SpecialPollInterval in whole days; it is stored in seconds, and a
        ''' missing value reads as the Windows default 604800 (7 days).
        ''' </summary>
        Public Property RetentionDays() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\W32Time\TimeProviders\NtpClient", "SpecialPollInterval", 604800) \ 86400
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Services\W32Time\TimeProviders\NtpClient", "SpecialPollInterval", value * 86400, 604800)
            End Set
        End Property

        ''' <summary>Messenger may run more than once while MultipleInstances is 1.</summary>
        Public Property ShouldUseX64Key() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, MessengerKey, "MultipleInstances")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, MessengerKey, "MultipleInstances", value)
            End Set
        End Property

        ''' <summary>Messenger's notification-area icon is hidden while DisableNotifyIcon is 1.</summary>
        Public Property StartupEntryEnabled() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, MessengerKey, "DisableNotifyIcon")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, MessengerKey, "DisableNotifyIcon", value)
            End Set
        End Property

        ''' <summary>Passwords (wireless keys among them) cannot be revealed while DisablePasswordReveal is 1.</summary>
        Public Property RegistryKeyProtected() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\CredUI", "DisablePasswordReveal")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SOFTWARE\Policies\Microsoft\Windows\CredUI", "DisablePasswordReveal", value)
            End Set
        End Property
#End Region

#Region "Network and security"
        Public Property MachineFlagTenth() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "LocalAccountTokenFilterPolicy")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "LocalAccountTokenFilterPolicy", value)
            End Set
        End Property

        ''' <summary>The administrative shares are not created while AutoShareWks is 0 (default 1).</summary>
        Public Property ListTCPIPv4Running() As Boolean
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, LanmanServerKey, "AutoShareWks", 1) = 0
            End Get
            Set(value As Boolean)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, LanmanServerKey, "AutoShareWks", If(value, 0, 1), 1)
            End Set
        End Property

        Public Property ListTCPIPv4Inactive() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Lsa", "RestrictAnonymous")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, "SYSTEM\CurrentControlSet\Control\Lsa", "RestrictAnonymous", value)
            End Set
        End Property

        Public Property ListUdpIpv4Startup() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoRecentDocsNetHood")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoRecentDocsNetHood", value)
            End Set
        End Property

        ''' <summary>The lock overlay on shared folders is hidden while NoLockIcon is 1.</summary>
        Public Property ListUdpIpv4Running() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoLockIcon")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoLockIcon", value)
            End Set
        End Property
#End Region

#Region "General"
        ''' <summary>OneDrive (SkyDrive) file sync is off while DisableFileSync is 1.</summary>
        Public Property NetworkAutomatic() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SkydriveKey, "DisableFileSync")
            End Get
            Set(value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SkydriveKey, "DisableFileSync", value)
            End Set
        End Property

        ''' <summary>The combo's value (its position) for sync over metered connections; -1 when unset.</summary>
        Public Property DnsMode() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, SkydriveKey, "DisableMeteredNetworkFileSync", -1)
            End Get
            Set(value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, SkydriveKey, "DisableMeteredNetworkFileSync", value, -1)
            End Set
        End Property

        ''' <summary>The number of uploads OneDrive runs at once (1-3); a missing value reads as 1.</summary>
        Public Property Ipv6Level() As Byte
            Get
                Return CByte(MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, SkydriveKey, "NumberOfConcurrentUploads", 1))
            End Get
            Set(value As Byte)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, SkydriveKey, "NumberOfConcurrentUploads", value, 1)
            End Set
        End Property
#End Region

    End Class

End Module
End Namespace
