Option Strict Off
Option Explicit On

Imports Windows8Manager
Imports Microsoft.Win32

Imports W8MPCL

Namespace Global.App
Partial Module RegistrySettings

    Partial Class DrivePolicy

        ''' <summary>
        ''' The members below are the ones the System Security screen reads and writes. Their key and
        ''' value names are not in the source (the members above take theirs from the hidden string
        ''' table), so each keeps its value under this key, in the hive its name tells, under a value
        ''' named after the member.
        ''' </summary>
        Private Const SecurityKeyPath As String = "Software\Windows8Manager\Security"

        Public Property CurrentUserDwordFlagA() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "CurrentUserDwordFlagA")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "CurrentUserDwordFlagA", Value)
            End Set
        End Property

        Public Property CurrentUserDwordFlagB() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "CurrentUserDwordFlagB")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "CurrentUserDwordFlagB", Value)
            End Set
        End Property

        Public Property CurrentUserDwordFlagC() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "CurrentUserDwordFlagC")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "CurrentUserDwordFlagC", Value)
            End Set
        End Property

        Public Property CurrentUserDwordFlagD() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "CurrentUserDwordFlagD")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "CurrentUserDwordFlagD", Value)
            End Set
        End Property

        Public Property CurrentUserDwordFlagE() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "CurrentUserDwordFlagE")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "CurrentUserDwordFlagE", Value)
            End Set
        End Property

        Public Property CurrentUserDwordFlagF() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "CurrentUserDwordFlagF")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "CurrentUserDwordFlagF", Value)
            End Set
        End Property

        Public Property LocalMachineDwordFlagA() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "LocalMachineDwordFlagA")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "LocalMachineDwordFlagA", Value)
            End Set
        End Property

        Public Property LocalMachineDwordFlagB() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "LocalMachineDwordFlagB")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "LocalMachineDwordFlagB", Value)
            End Set
        End Property

        Public Property LocalMachineDwordFlagG() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "LocalMachineDwordFlagG")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "LocalMachineDwordFlagG", Value)
            End Set
        End Property

        Public Property MachineFlagWritable() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "MachineFlagWritable")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "MachineFlagWritable", Value)
            End Set
        End Property

        Public Property MachineFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "MachineFlag")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "MachineFlag", Value)
            End Set
        End Property

        Public Property DisableUpdates() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "DisableUpdates")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "DisableUpdates", Value)
            End Set
        End Property

        Public Property RegisteredFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "RegisteredFlag")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "RegisteredFlag", Value)
            End Set
        End Property

        Public Property RegistryScriptRunner() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "RegistryScriptRunner")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "RegistryScriptRunner", Value)
            End Set
        End Property

        Public Property AppStartupEnabled() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "AppStartupEnabled")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "AppStartupEnabled", Value)
            End Set
        End Property

        Public Property UserSessionFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "UserSessionFlag")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "UserSessionFlag", Value)
            End Set
        End Property

        Public Property SecondaryFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "SecondaryFlag")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "SecondaryFlag", Value)
            End Set
        End Property

        Public Property LocalMachineStringFlagA() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "LocalMachineStringFlagA")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "LocalMachineStringFlagA", Value)
            End Set
        End Property

        Public Property LocalMachineStringFlagB() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "LocalMachineStringFlagB")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "LocalMachineStringFlagB", Value)
            End Set
        End Property

        Public Property LocalMachineStringFlagC() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "LocalMachineStringFlagC")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "LocalMachineStringFlagC", Value)
            End Set
        End Property

        Public Property ServiceEnabled() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "ServiceEnabled")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "ServiceEnabled", Value)
            End Set
        End Property

        Public Property UserRegistryFlag() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "UserRegistryFlag")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "UserRegistryFlag", Value)
            End Set
        End Property

        Public Property StartupEnabled() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "StartupEnabled")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "StartupEnabled", Value)
            End Set
        End Property

        Public Property ShellMenuEntryExists() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "ShellMenuEntryExists")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "ShellMenuEntryExists", Value)
            End Set
        End Property

        Public Property ZoneCheckEnabled() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "ZoneCheckEnabled")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "ZoneCheckEnabled", Value)
            End Set
        End Property

        Public Property ZoneFlagOne() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "ZoneFlagOne")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "ZoneFlagOne", Value)
            End Set
        End Property

        Public Property ZoneFlagTwo() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "ZoneFlagTwo")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "ZoneFlagTwo", Value)
            End Set
        End Property

        Public Property ZoneFlagThree() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "ZoneFlagThree")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "ZoneFlagThree", Value)
            End Set
        End Property

        Public Property ZoneFlagFour() As Boolean
            Get
                Return MyClsBlnREG_DWORD.RegIsSeted(Registry.CurrentUser, SecurityKeyPath, "ZoneFlagFour")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.CurrentUser, SecurityKeyPath, "ZoneFlagFour", Value)
            End Set
        End Property

        ''' <summary>
        ''' Stored the other way round: a stored 1 reads as False, and a missing value reads as True.
        ''' </summary>
        Public Property InvertedFlag() As Boolean
            Get
                Return Not MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath, "InvertedFlag")
            End Get
            Set(ByVal Value As Boolean)
                MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "InvertedFlag", Not Value)
            End Set
        End Property

        Public Property UacLevel() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, SecurityKeyPath, "UacLevel", 0)
            End Get
            Set(ByVal Value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "UacLevel", Value, 0)
            End Set
        End Property

        Public Property ProcessValue() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, SecurityKeyPath, "ProcessValue", 0)
            End Get
            Set(ByVal Value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "ProcessValue", Value, 0)
            End Set
        End Property

        Public Property RegistryLevel() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, SecurityKeyPath, "RegistryLevel", 0)
            End Get
            Set(ByVal Value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "RegistryLevel", Value, 0)
            End Set
        End Property

        Public Property LocalMachineIntValue() As Integer
            Get
                Return MyClsREG_DWORD.GetRegValue(Registry.LocalMachine, SecurityKeyPath, "LocalMachineIntValue", 0)
            End Get
            Set(ByVal Value As Integer)
                MyClsREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath, "LocalMachineIntValue", Value, 0)
            End Set
        End Property

        Public Property LocalMachineStringValueA() As String
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.LocalMachine, SecurityKeyPath, "LocalMachineStringValueA", "")
            End Get
            Set(ByVal Value As String)
                currentKey = Registry.LocalMachine.CreateSubKey(SecurityKeyPath)
                currentKey.SetValue("LocalMachineStringValueA", Value)
            End Set
        End Property

        Public Property LocalMachineStringValueB() As String
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.LocalMachine, SecurityKeyPath, "LocalMachineStringValueB", "")
            End Get
            Set(ByVal Value As String)
                currentKey = Registry.LocalMachine.CreateSubKey(SecurityKeyPath)
                currentKey.SetValue("LocalMachineStringValueB", Value)
            End Set
        End Property

        Public Property LocalMachineStringValueC() As String
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.LocalMachine, SecurityKeyPath, "LocalMachineStringValueC", "")
            End Get
            Set(ByVal Value As String)
                currentKey = Registry.LocalMachine.CreateSubKey(SecurityKeyPath)
                currentKey.SetValue("LocalMachineStringValueC", Value)
            End Set
        End Property

        Public Property LocalMachineStringValueD() As String
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.LocalMachine, SecurityKeyPath, "LocalMachineStringValueD", "")
            End Get
            Set(ByVal Value As String)
                currentKey = Registry.LocalMachine.CreateSubKey(SecurityKeyPath)
                currentKey.SetValue("LocalMachineStringValueD", Value)
            End Set
        End Property

        Public Property LocalMachineStringValueE() As String
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.LocalMachine, SecurityKeyPath, "LocalMachineStringValueE", "")
            End Get
            Set(ByVal Value As String)
                currentKey = Registry.LocalMachine.CreateSubKey(SecurityKeyPath)
                currentKey.SetValue("LocalMachineStringValueE", Value)
            End Set
        End Property

        Public Property RegistryText() As String
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.LocalMachine, SecurityKeyPath, "RegistryText", "")
            End Get
            Set(ByVal Value As String)
                currentKey = Registry.LocalMachine.CreateSubKey(SecurityKeyPath)
                currentKey.SetValue("RegistryText", Value)
            End Set
        End Property

        Public Property ZoneMode() As String
            Get
                Return MyClsREG_SZ.GetRegValue(Registry.CurrentUser, SecurityKeyPath, "ZoneMode", "")
            End Get
            Set(ByVal Value As String)
                currentKey = Registry.CurrentUser.CreateSubKey(SecurityKeyPath)
                currentKey.SetValue("ZoneMode", Value)
            End Set
        End Property

        ''' <summary>
        ''' The names in the list key: each value name is one entry, and a stored 1 marks it as set.
        ''' </summary>
        Public Function FilternameInreg() As String()
            currentKey = Registry.LocalMachine.OpenSubKey(SecurityKeyPath & "\List")
            If currentKey Is Nothing Then Return New String() {}
            Return currentKey.GetValueNames
        End Function

        Public Function CheckextensionInRegistrySet(ByVal name As String) As Boolean
            Return MyClsBlnREG_DWORD.RegIsSeted(Registry.LocalMachine, SecurityKeyPath & "\List", name)
        End Function

        Public Sub SetextensionInRegistrySet(ByVal name As String)
            MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath & "\List", name, True)
        End Sub

        ''' <summary>Clears the mark and keeps the entry, so the name stays in the list.</summary>
        Public Sub DeletextensionInRegistrySet(ByVal name As String)
            MyClsBlnREG_DWORD.SetRegValue(Registry.LocalMachine, SecurityKeyPath & "\List", name, False)
        End Sub

    End Class
End Module
End Namespace
