' Loads registry-backed policy settings from the shared _policyStore into this form's check boxes
' and combo box when the form opens, and copies the control states back into the same store
' through SaveSettings and SaveUacSettings. FormLoad runs a fixed sequence: it sets the tab icons,
' attaches the help balloons, and then runs the loaders. Most settings reach the store only when a
' save method runs. StartupEnabled and ShellMenuEntryExists are the exception: they are written as
' soon as their check boxes change. SetHelpBalloons must run before LoadUacSettings, because the
' latter removes and re-adds the balloon handler that the former subscribes.
Imports Microsoft.Win32
Imports System.Management
Imports W8MPCL

Partial Public Class frmSecuritySystem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that the Handles clauses in this class can bind to
    ''' their events.
    ''' </summary>
    Friend WithEvents OptionSevenCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LogonCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ActionButton As System.Windows.Forms.Button
    Friend WithEvents CustomTextThreeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InputLabel As System.Windows.Forms.Label
    Friend WithEvents DetailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DetailLabel As System.Windows.Forms.Label
    Friend WithEvents ExpiryDaysNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ModeDependentGroup As System.Windows.Forms.GroupBox
    Friend WithEvents HelpLink As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Each SuperTabItem gets a DPI-scaled icon in ApplyTabIcons.
    ''' </summary>
    Friend WithEvents LogonSecurityTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ThirdPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents UacTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents UacPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ComponentTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SystemSecurityPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SystemSecurityTab As DevComponents.DotNetBar.SuperTabItem
    ''' <summary>
    ''' Mirrors MachineMultiFlag in both LoadSettings and SaveSettings.
    ''' </summary>
    Friend WithEvents ComponentCheckBox As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The order matters. If SetHelpBalloons ran after LoadUacSettings, the BalloonDisplaying
    ''' handler would be subscribed twice. Also, the loaders set Checked on boxes whose
    ''' CheckedChanged handlers write to the store or enable links.
    ''' </summary>
    Private Sub FormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplyTabIcons()
        SetHelpBalloons()
        LoadSettings()
        LoadUacSettings()
        InitializeHelpAndSettings()
        LoadSettings2()
        LoadExtendedFlags()
    End Sub

    ''' <summary>
    ''' Scales a 24-pixel base icon by the DPI factor and applies the same square size to every tab
    ''' image. For example, a scale of 1.25 gives CInt(30.0) = 30 pixels and a scale of 1.5 gives 36
    ''' pixels.
    ''' </summary>
    Private Sub ApplyTabIcons()
        Dim IconSize As Integer
        Dim DpiScale As Single = DPI.GetDPIScale()
        IconSize = 24
        Dim IconSizeResize As Integer = CInt(IconSize * DpiScale)

        'Add image for tab items
        SystemSecurityTab.Image = MyClsIcon.ResizeImage(App.IconResources.SysSecurity32, IconSizeResize, IconSizeResize)
        ComponentTab.Image = MyClsIcon.ResizeImage(App.IconResources.Component32, IconSizeResize, IconSizeResize)
        UacTab.Image = MyClsIcon.ResizeImage(App.IconResources.UAC32, IconSizeResize, IconSizeResize)
        LogonSecurityTab.Image = MyClsIcon.ResizeImage(App.IconResources.LogonSecurity32, IconSizeResize, IconSizeResize)
        SettingsTabItem.Image = MyClsIcon.ResizeImage(App.IconResources.Updates32, IconSizeResize, IconSizeResize)
    End Sub

    ''' <summary>
    ''' Attaches multi-paragraph help text to three controls. It then subscribes the shared handler
    ''' that runs whenever a balloon is about to show.
    ''' </summary>
    Private Sub SetHelpBalloons()
        'Show tooltip
        Dim Text As String = "Shows you immediate information regarding the status of your anti-virus program. Disabling it may expose your computer to viruses and potentially dangerous programs. Too many activities but your computer is slowing down ?" & Environment.NewLine & _
                              "Have you installed too many applications that run on startup. Disabling startup programs can be difficult especially for new users. You need know what to identify and stop. When you disable unneeded programs in Windows Startup, by keeping them from loading during your system reboot, you can actually make your computer a lot faster!" & Environment.NewLine & _
                              "Disabling Error Reporting completely stops your Windows from sending any reports to Microsoft. Disabling Error Reporting helps everyone except Microsoft. But it doesn't harm your machine, so you will not lose anything valuable. However, if you are a developer, it may be something to leave enabled." & Environment.NewLine & _
                              "Automatic Update Service - is a memory resident program that will run in the background and will affect system performance. If you turn off Automatic Updating, use time-limited demos, or if you don't always ""work"" on the computer then disable this service." & Environment.NewLine & _
                              "Remote Registry service - Enterprise computing uses a different security approach to mitigate the risk of allowing remote access. From the Windows registry an administrator can Disable Local/Remote Registry for security reasons."
        ' The paragraphs are joined with Environment.NewLine, so each one shows on its own line in
        ' the balloon.
        BalloonTipNotice.SetBalloonText(PrimaryCheckBox, Text)

        Text = "The User Account Control helps stop unauthorized changes to your system or programs on your computer. Occasionally, configuring the various settings through the Control Panel is insufficient. Sometimes you just need to tweak some aspects of UAC through the Windows Registry." & Environment.NewLine & _
               "The Virtualization of UAC is a unique feature for traditional desktop applications running on 32-bit versions of Windows Vista. You can disable File and Registry Virtualization features of UAC. When turned on, this setting virtually redirects any UAC operations from an application that tries to write to a Secure Location to a more restricted location." & Environment.NewLine & _
               "Admin Approval Mode secures your computer and prevents malware from making unauthorized changes to your machine by tricking you. If any software or component attempts to make a change on your system, an elevation prompt will appear to ask you to approve or deny the request." & Environment.NewLine & _
               "Admin approval mode - An easy way to turn off Administrator Approval Mode for the built-in Administrator account is by Using Local and Group Policy Editor." & Environment.NewLine & _
               "When UAC is enabled however applications with malicious code can hijack your computer by elevating to run as administrator. The hidden built-in administrator account bypasses UAC when installing a program. When you use Add User Accounts from Control Panel, you are prompted for UAC Administrative approval."
        BalloonTipNotice.SetBalloonText(CheckBoxSetting8, Text)

        Text = "Automatic sign-in starts Windows with the chosen account without asking for a password." & Environment.NewLine & _
               "The user name and password are kept in the registry, so anyone who can use this computer can open that account." & Environment.NewLine & _
               "Turn it on only for a computer that nobody else can reach."
        BalloonTipNotice.SetBalloonText(HelpLink, Text)

        ' This is the first subscription. LoadUacSettings removes and re-adds this same handler,
        ' so it ends up subscribed once.
        AddHandler BalloonTipNotice.BalloonDisplaying, AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying
    End Sub

    ''' <summary>
    ''' Fills the level combo with five fixed display entries and selects the one matching the
    ''' stored level. It then copies the stored flags into the check boxes.
    ''' </summary>
    Private Sub LoadSettings()
        Dim List As ArrayList
        Dim strLevel As String
        ' All reads in this method go through UACsetting, which is taken from _policyStore.
        Dim UACsetting As App.RegistrySettings.DrivePolicy = _policyStore

        Try
            List = New ArrayList
            List.Add("Always notify")
            List.Add("Notify when programs change computer")
            List.Add("Notify when programs change computer (no dimming)")
            List.Add("Never notify")
            List.Add("Turn off UAC")

            ' The list order fixes the order the levels appear in the combo.
            ComboBoxSetting.AddDataToComboBox(ComboBoxSetting5, List)

            ' The stored level is numeric, since SaveSettings assigns it through CInt. A level of
            ' 2 therefore becomes the text "2" for the match below.
            strLevel = UACsetting.UacLevel.ToString

            ' The True and False arguments and the empty last string are passed exactly as the
            ' helper expects for matching strLevel against the combo's entries.
            ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(ComboBoxSetting5, True, False, strLevel, "")
        Catch ex As Exception
        End Try

        ' These assignments sit outside the Try. If filling or matching the combo throws, the
        ' error is swallowed and the check boxes still load.
        CheckBoxSetting25.Checked = UACsetting.MachineFlagOne
        CheckBoxSetting26.Checked = UACsetting.UserFlagOne
        CheckBoxSetting27.Checked = UACsetting.UserFlagTwo

        CheckBoxSetting30.Checked = UACsetting.MachineSubKeyEnabled
        CheckBoxSetting29.Checked = UACsetting.UserFlagThree
        OptionCheckBox01.Checked = UACsetting.UserFlagFour
        OptionCheckBox06.Checked = UACsetting.MachineFlagTwo
        OptionCheckBox05.Checked = UACsetting.ShellExtensionRegistered
        OptionCheckBox04.Checked = UACsetting.UserSubKeyEnabled
        OptionCheckBox03.Checked = UACsetting.MachineFlagFive
        OptionCheckBox02.Checked = UACsetting.MachineFlagSix
        CheckBoxSetting32.Checked = UACsetting.MachineFlagThree
        CheckBoxSetting31.Checked = UACsetting.MachineFlagFour

        ' UserStringValue is handled as a Boolean here, the same way as the flag properties.
        CheckBoxSetting28.Checked = UACsetting.UserStringValue
        ComponentCheckBox.Checked = UACsetting.MachineMultiFlag
        CheckBoxSetting22.Checked = UACsetting.UserFlagSeven
        CheckBoxSetting23.Checked = UACsetting.UserFlagEight
        CheckBoxSetting24.Checked = UACsetting.UserFlagNine
        CheckBoxSetting21.Checked = UACsetting.UserFlagTen
        CheckBoxSetting20.Checked = UACsetting.UserFlagEleven
    End Sub

    ''' <summary>
    ''' Writes the state of each control back to the store, pairing the same control with the same
    ''' property as LoadSettings. Keep the two methods in step when adding or moving a setting.
    ''' </summary>
    Private Sub SaveSettings()
        Dim UACsetting As App.RegistrySettings.DrivePolicy = _policyStore

        ' The level is written only while PrimaryCheckBox is checked. Otherwise the stored level
        ' is left as it was. This matches ToggleInputEnabled, which enables the combo only in that
        ' state.
        If PrimaryCheckBox.Checked = True Then
            ' SelectedValue is converted with CInt. A selected value of "3" is stored as 3.
            UACsetting.UacLevel = CInt(ComboBoxSetting5.SelectedValue)
        End If

        UACsetting.MachineFlagOne = CheckBoxSetting25.Checked
        UACsetting.UserFlagOne = CheckBoxSetting26.Checked
        UACsetting.UserFlagTwo = CheckBoxSetting27.Checked

        UACsetting.MachineSubKeyEnabled = CheckBoxSetting30.Checked
        UACsetting.UserFlagThree = CheckBoxSetting29.Checked
        UACsetting.UserFlagFour = OptionCheckBox01.Checked
        UACsetting.MachineFlagTwo = OptionCheckBox06.Checked
        UACsetting.ShellExtensionRegistered = OptionCheckBox05.Checked
        UACsetting.UserSubKeyEnabled = OptionCheckBox04.Checked
        UACsetting.MachineFlagFive = OptionCheckBox03.Checked
        UACsetting.MachineFlagSix = OptionCheckBox02.Checked
        UACsetting.MachineFlagThree = CheckBoxSetting32.Checked
        UACsetting.MachineFlagFour = CheckBoxSetting31.Checked

        UACsetting.UserStringValue = CheckBoxSetting28.Checked
        UACsetting.MachineMultiFlag = ComponentCheckBox.Checked
        UACsetting.UserFlagSeven = CheckBoxSetting22.Checked
        UACsetting.UserFlagEight = CheckBoxSetting23.Checked
        UACsetting.UserFlagNine = CheckBoxSetting24.Checked
        UACsetting.UserFlagTen = CheckBoxSetting21.Checked
        UACsetting.UserFlagEleven = CheckBoxSetting20.Checked
    End Sub

    ''' <summary>
    ''' Clears the check boxes inside SystemSecurityPanel through the shared helper. The store sees
    ''' the result only through SaveSettings, or through boxes whose CheckedChanged handlers write
    ''' immediately.
    ''' </summary>
    Private Sub UncheckSystemPanel()
        SetCheckbox.UncheckAllCheckbox(SystemSecurityPanel, False)
    End Sub

    ''' <summary>
    ''' The store itself decides which page to open.
    ''' </summary>
    Private Sub ResetSettingsLinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles HelpLinkLabel02.LinkClicked
        _policyStore.OpenExternalPage()
    End Sub

    ''' <summary>
    ''' Keeps the combo usable only when its value would actually be saved.
    ''' </summary>
    Private Sub ToggleInputEnabled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrimaryCheckBox.CheckedChanged
        ComboBoxSetting5.Enabled = PrimaryCheckBox.Checked
    End Sub

    ''' <summary>
    ''' Copies the second group of stored flags into their check boxes, sets the built-in
    ''' administrator balloon, and loads the two write-through settings.
    ''' </summary>
    Private Sub LoadUacSettings()
        Dim Text As String

        'Load Data to Control
        With _policyStore
            ' These pairings must match SaveUacSettings one for one.
            OptionCheckBox19.Checked = .UserFlagTwelve
            OptionCheckBox18.Checked = .UserFlagThirteen
            OptionCheckBox27.Checked = .UserFlagFourteen
            OptionCheckBox20.Checked = .UserFlagFifteen
            OptionCheckBox26.Checked = .UserFlagSixteen
            OptionCheckBox25.Checked = .CurrentUserDwordFlagA
            OptionCheckBox24.Checked = .CurrentUserDwordFlagB
            OptionCheckBox23.Checked = .CurrentUserDwordFlagC
            OptionCheckBox22.Checked = .CurrentUserDwordFlagD
            ' Setting OptionCheckBox21 here fires ToggleEnabledFromCheck. HelpLinkLabel01
            ' therefore starts disabled whenever CurrentUserDwordFlagE is set.
            OptionCheckBox21.Checked = .CurrentUserDwordFlagE
            OptionCheckBox17.Checked = .LocalMachineDwordFlagA
            OptionCheckBox16.Checked = .CurrentUserDwordFlagF
            OptionCheckBox15.Checked = .LocalMachineDwordFlagB
        End With

        Text = "You can install or uninstall programs, search  your computer with approval of UAC Administrator account or standard account ? Dana Whitfield succeeded recently in changing most of her computer’s settings in Windows Vista using ordinary user access."
        ' The caption and text belong to IconPicture02 only. The balloons set in SetHelpBalloons
        ' are not affected.
        BalloonTipNotice.SetBalloonCaption(IconPicture02, "Built-in Administrator account")
        BalloonTipNotice.SetBalloonText(IconPicture02, Text)
        ' The subscription made in SetHelpBalloons is removed first, so the handler stays
        ' subscribed once and runs once when the balloon is displayed.
        RemoveHandler BalloonTipNotice.BalloonDisplaying, AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying
        AddHandler BalloonTipNotice.BalloonDisplaying, AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying

        ' Assigning Checked fires SyncCheckFromFlag and SyncFlagFromCheck when the value differs
        ' from the box's current state. Each then writes the value just read straight back to the
        ' store.
        OptionCheckBox29.Checked = ShellMenuEntryExists
        OptionCheckBox28.Checked = StartupEnabled
    End Sub

    ''' <summary>
    ''' Writes the second group of flags back to the store. OptionCheckBox28 and OptionCheckBox29
    ''' are left out because their properties are already stored on every change.
    ''' </summary>
    Private Sub SaveUacSettings()
        With _policyStore
            .UserFlagTwelve = OptionCheckBox19.Checked
            .UserFlagThirteen = OptionCheckBox18.Checked
            .UserFlagFourteen = OptionCheckBox27.Checked
            .UserFlagFifteen = OptionCheckBox20.Checked
            .UserFlagSixteen = OptionCheckBox26.Checked
            .CurrentUserDwordFlagA = OptionCheckBox25.Checked
            .CurrentUserDwordFlagB = OptionCheckBox24.Checked
            .CurrentUserDwordFlagC = OptionCheckBox23.Checked
            .CurrentUserDwordFlagD = OptionCheckBox22.Checked
            .CurrentUserDwordFlagE = OptionCheckBox21.Checked
            .LocalMachineDwordFlagA = OptionCheckBox17.Checked
            .CurrentUserDwordFlagF = OptionCheckBox16.Checked
            .LocalMachineDwordFlagB = OptionCheckBox15.Checked
        End With
    End Sub

    ''' <summary>
    ''' Clears the check boxes inside UacPanel. Any box with a write-through handler updates the
    ''' store at once. The rest wait for SaveUacSettings.
    ''' </summary>
    Private Sub UncheckUacPanel()
        SetCheckbox.UncheckAllCheckbox(UacPanel, False)
    End Sub

    ''' <summary>
    ''' Starts regedt32.exe, building its path from the Windows system directory.
    ''' </summary>
    Private Sub OpenSystemTool(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles HelpLinkLabel01.LinkClicked
        Try
            ' The program is started with no arguments. If the start fails, for example
            ' because the file is not found, the error is shown in a message box instead of being
            ' raised.
            Process.Start(Environment.SystemDirectory + "\regedt32.exe")
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The link is available only while OptionCheckBox21 is unchecked, and it follows every change
    ''' to that box.
    ''' </summary>
    Private Sub ToggleEnabledFromCheck(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCheckBox21.CheckedChanged
        HelpLinkLabel01.Enabled = Not OptionCheckBox21.Checked
    End Sub

    ''' <summary>
    ''' Write-through: the store is updated on each change rather than in SaveUacSettings.
    ''' </summary>
    Private Sub SyncFlagFromCheck(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCheckBox28.CheckedChanged
        StartupEnabled = OptionCheckBox28.Checked
    End Sub

    ''' <summary>
    ''' Write-through, like SyncFlagFromCheck. The box's state becomes the stored
    ''' ShellMenuEntryExists value immediately.
    ''' </summary>
    Private Sub SyncCheckFromFlag(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCheckBox29.CheckedChanged
        ShellMenuEntryExists = OptionCheckBox29.Checked
    End Sub

    ''' <summary>
    ''' Starts UpdateInfo.exe from the application's startup folder. It passes the enum member name,
    ''' "Download", as the command-line argument. A failed start is shown in a message box and is
    ''' not raised.
    ''' </summary>
    Private Sub OpenAppFolder(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionButton04.Click
        Try
            Process.Start(Application.StartupPath + "\UpdateInfo.exe", PublicEnum.EnumActionType.Download.ToString)
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        End Try
    End Sub

    ''' <summary>OptionCheckBox28's setting, stored at once when the box changes.</summary>
    Private Property StartupEnabled As Boolean
        Get
            ' Reads the store on every access, with no cached copy, so the value is whatever the
            ' store holds at that moment.
            Return _policyStore.StartupEnabled
        End Get
        Set(value As Boolean)
            ' Hands the value straight to the store. SyncFlagFromCheck relies on this to save the
            ' setting without a separate save step.
            _policyStore.StartupEnabled = value
        End Set
    End Property

    ''' <summary>OptionCheckBox29's setting, stored at once when the box changes.</summary>
    Private Property ShellMenuEntryExists As Boolean
        Get
            ' Reads the store on every access, like StartupEnabled.
            Return _policyStore.ShellMenuEntryExists
        End Get
        Set(value As Boolean)
            ' Hands the value straight to the store, so each change of OptionCheckBox29 is stored
            ' immediately.
            _policyStore.ShellMenuEntryExists = value
        End Set
    End Property
End Class
