Partial Class frmNetWork
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNetWork))
        Me.toolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.chk_NO_FRAGMENT_VALUE = New System.Windows.Forms.CheckBox()
        Me.groupBox18 = New System.Windows.Forms.GroupBox()
        Me.nud_MaxUserPort = New System.Windows.Forms.NumericUpDown()
        Me.rad_StaticPort = New System.Windows.Forms.RadioButton()
        Me.rad_DynamicPort = New System.Windows.Forms.RadioButton()
        Me.label20 = New System.Windows.Forms.Label()
        Me.chk_ERouteDiscovery = New System.Windows.Forms.CheckBox()
        Me.chk_EnableDynRemediation = New System.Windows.Forms.CheckBox()
        Me.chk_EnableTCPChimney = New System.Windows.Forms.CheckBox()
        Me.chk_EnableICMPRedirect = New System.Windows.Forms.CheckBox()
        Me.label12 = New System.Windows.Forms.Label()
        Me.label11 = New System.Windows.Forms.Label()
        Me.label9 = New System.Windows.Forms.Label()
        Me.chk_EnableWsd = New System.Windows.Forms.CheckBox()
        Me.chk_EnableTCPA = New System.Windows.Forms.CheckBox()
        Me.chk_EnableDeadGWDetect = New System.Windows.Forms.CheckBox()
        Me.chk_EnablePMTUDiscovery = New System.Windows.Forms.CheckBox()
        Me.chk_EnableAutoDoh = New System.Windows.Forms.CheckBox()
        Me.chk_DisableIPSourceRouting = New System.Windows.Forms.CheckBox()
        Me.chk_DeadGWDetectDefault = New System.Windows.Forms.CheckBox()
        Me.chk_EnableTCPChimney2 = New System.Windows.Forms.CheckBox()
        Me.chk_EnableSecurityFilters = New System.Windows.Forms.CheckBox()
        Me.chk_EnableTCPChimney1 = New System.Windows.Forms.CheckBox()
        Me.chk_EnableTCPChimney3 = New System.Windows.Forms.CheckBox()
        Me.chk_EnableAutoDoh1 = New System.Windows.Forms.CheckBox()
        Me.chk_EnableAutoDoh2 = New System.Windows.Forms.CheckBox()
        Me.chk_EnableAutoDoh3 = New System.Windows.Forms.CheckBox()
        Me.chk_EnableEccCurves = New System.Windows.Forms.CheckBox()
        Me.chk_EnableOCSP = New System.Windows.Forms.CheckBox()
        Me.chk_EnableNegotiation = New System.Windows.Forms.CheckBox()
        Me.chk_EnablePMTUBHDetect = New System.Windows.Forms.CheckBox()
        Me.chk_EnableCachedList = New System.Windows.Forms.CheckBox()
        Me.chk_EnableSACKOpts = New System.Windows.Forms.CheckBox()
        Me.chk_EnableTimestamps = New System.Windows.Forms.CheckBox()
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btn_Apply = New System.Windows.Forms.Button()
        Me.button4 = New System.Windows.Forms.Button()
        Me.tabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.tabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.label94 = New System.Windows.Forms.Label()
        Me.group23 = New System.Windows.Forms.GroupBox()
        Me.cbo_ReceiveSide = New System.Windows.Forms.ComboBox()
        Me.group26 = New System.Windows.Forms.GroupBox()
        Me.trakc_Net = New System.Windows.Forms.TrackBar()
        Me.label16 = New System.Windows.Forms.Label()
        Me.label14 = New System.Windows.Forms.Label()
        Me.label13 = New System.Windows.Forms.Label()
        Me.pictureBox4 = New System.Windows.Forms.PictureBox()
        Me.itbS_Network = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.panel11 = New System.Windows.Forms.Panel()
        Me.group1 = New System.Windows.Forms.GroupBox()
        Me.itempanel = New DevComponents.DotNetBar.ItemPanel()
        Me.AddIPBit = New DevComponents.DotNetBar.ButtonItem()
        Me.RemoveIPBit = New DevComponents.DotNetBar.ButtonItem()
        Me.RenewIPBit = New DevComponents.DotNetBar.ButtonItem()
        Me.listView_Network = New System.Windows.Forms.ListView()
        Me.colhADNAME = New System.Windows.Forms.ColumnHeader()
        Me.coIDN = New System.Windows.Forms.ColumnHeader()
        Me.coAD = New System.Windows.Forms.ColumnHeader()
        Me.colMA = New System.Windows.Forms.ColumnHeader()
        Me.group3 = New System.Windows.Forms.GroupBox()
        Me.itbs_Performance = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.groupBox4 = New System.Windows.Forms.GroupBox()
        Me.com_MSS_Value = New System.Windows.Forms.ComboBox()
        Me.com_TCPChimney_Value = New System.Windows.Forms.ComboBox()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.chk_EnableDHCPStartEnable = New System.Windows.Forms.NumericUpDown()
        Me.txt_DHCPContinueDiscoveryTimeout = New System.Windows.Forms.Label()
        Me.itbS_Advanced = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.panel4 = New System.Windows.Forms.Panel()
        Me.nud_WakeOnMagicPacketOnly = New System.Windows.Forms.NumericUpDown()
        Me.groupBox11 = New System.Windows.Forms.GroupBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.nud_ProxyTime = New System.Windows.Forms.NumericUpDown()
        Me.nud_Timeout_On_AC = New System.Windows.Forms.NumericUpDown()
        Me.nud_Timeout_On_DC = New System.Windows.Forms.NumericUpDown()
        Me.groupBox12 = New System.Windows.Forms.GroupBox()
        Me.rad_SystemBiasInterrupt_2 = New System.Windows.Forms.RadioButton()
        Me.rad_SystemBiasInterrupt_1 = New System.Windows.Forms.RadioButton()
        Me.rad_SystemBiasInterrupt_4 = New System.Windows.Forms.RadioButton()
        Me.rad_SystemBiasInterrupt_3 = New System.Windows.Forms.RadioButton()
        Me.rad_SystemBiasInterrupt_5 = New System.Windows.Forms.RadioButton()
        Me.rad_SystemBiasInterrupt_6 = New System.Windows.Forms.RadioButton()
        Me.chk_WakeOnMagicPacketOnly = New System.Windows.Forms.CheckBox()
        Me.chk_WakeOnPatternMatch = New System.Windows.Forms.CheckBox()
        Me.itbS_Energy = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.groupBox18.SuspendLayout()
        CType(Me.nud_MaxUserPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl2.SuspendLayout()
        Me.tabControlPanel6.SuspendLayout()
        Me.panel2.SuspendLayout()
        Me.group23.SuspendLayout()
        Me.group26.SuspendLayout()
        CType(Me.trakc_Net, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlPanel5.SuspendLayout()
        Me.panel11.SuspendLayout()
        Me.group1.SuspendLayout()
        Me.group3.SuspendLayout()
        Me.tabControlPanel4.SuspendLayout()
        Me.panel1.SuspendLayout()
        Me.groupBox4.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        CType(Me.chk_EnableDHCPStartEnable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlPanel3.SuspendLayout()
        Me.panel4.SuspendLayout()
        CType(Me.nud_WakeOnMagicPacketOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox11.SuspendLayout()
        CType(Me.nud_ProxyTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Timeout_On_AC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_Timeout_On_DC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox12.SuspendLayout()
        Me.SuspendLayout()
        '
        'toolTip
        '
        Me.toolTip.AutoPopDelay = 30000
        Me.toolTip.InitialDelay = 200
        Me.toolTip.ReshowDelay = 100
        Me.toolTip.ShowAlways = True
        '
        'chk_NO_FRAGMENT_VALUE
        '
        Me.chk_NO_FRAGMENT_VALUE.AutoSize = True
        Me.chk_NO_FRAGMENT_VALUE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_NO_FRAGMENT_VALUE.Location = New System.Drawing.Point(24, 387)
        Me.chk_NO_FRAGMENT_VALUE.Name = "chk_NO_FRAGMENT_VALUE"
        Me.chk_NO_FRAGMENT_VALUE.Size = New System.Drawing.Size(199, 21)
        Me.chk_NO_FRAGMENT_VALUE.TabIndex = 136
        Me.chk_NO_FRAGMENT_VALUE.Text = "DisableFragmentation"
        Me.toolTip.SetToolTip(Me.chk_NO_FRAGMENT_VALUE, resources.GetString("chk_NO_FRAGMENT_VALUE.ToolTip"))
        Me.chk_NO_FRAGMENT_VALUE.UseVisualStyleBackColor = True
        '
        'groupBox18
        '
        Me.groupBox18.Controls.Add(Me.nud_MaxUserPort)
        Me.groupBox18.Controls.Add(Me.rad_StaticPort)
        Me.groupBox18.Controls.Add(Me.rad_DynamicPort)
        Me.groupBox18.Controls.Add(Me.label20)
        Me.groupBox18.Location = New System.Drawing.Point(13, 267)
        Me.groupBox18.Name = "groupBox18"
        Me.groupBox18.Size = New System.Drawing.Size(608, 58)
        Me.groupBox18.TabIndex = 135
        Me.groupBox18.TabStop = False
        Me.groupBox18.Text = "TcpIp Port Range"
        Me.toolTip.SetToolTip(Me.groupBox18, resources.GetString("groupBox18.ToolTip"))
        '
        'nud_MaxUserPort
        '
        Me.nud_MaxUserPort.Enabled = False
        Me.nud_MaxUserPort.Location = New System.Drawing.Point(170, 28)
        Me.nud_MaxUserPort.Maximum = New Decimal(New Integer() {70, 0, 0, 0})
        Me.nud_MaxUserPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_MaxUserPort.Name = "nud_MaxUserPort"
        Me.nud_MaxUserPort.Size = New System.Drawing.Size(45, 24)
        Me.nud_MaxUserPort.TabIndex = 117
        Me.nud_MaxUserPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nud_MaxUserPort.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'rad_StaticPort
        '
        Me.rad_StaticPort.AutoSize = True
        Me.rad_StaticPort.Location = New System.Drawing.Point(378, 28)
        Me.rad_StaticPort.Name = "rad_StaticPort"
        Me.rad_StaticPort.Size = New System.Drawing.Size(181, 21)
        Me.rad_StaticPort.TabIndex = 120
        Me.rad_StaticPort.TabStop = True
        Me.rad_StaticPort.Text = "Static Port Range: (1025 -- 5000)"
        Me.rad_StaticPort.UseVisualStyleBackColor = True
        '
        'rad_DynamicPort
        '
        Me.rad_DynamicPort.AutoSize = True
        Me.rad_DynamicPort.Location = New System.Drawing.Point(37, 28)
        Me.rad_DynamicPort.Name = "rad_DynamicPort"
        Me.rad_DynamicPort.Size = New System.Drawing.Size(132, 21)
        Me.rad_DynamicPort.TabIndex = 119
        Me.rad_DynamicPort.TabStop = True
        Me.rad_DynamicPort.Text = "Dynamic Port Range"
        Me.rad_DynamicPort.UseVisualStyleBackColor = True
        '
        'label20
        '
        Me.label20.AutoSize = True
        Me.label20.Location = New System.Drawing.Point(221, 30)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(122, 17)
        Me.label20.TabIndex = 118
        Me.label20.Text = "Max User Port Value :"
        '
        'chk_ERouteDiscovery
        '
        Me.chk_ERouteDiscovery.AutoSize = True
        Me.chk_ERouteDiscovery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_ERouteDiscovery.Location = New System.Drawing.Point(24, 360)
        Me.chk_ERouteDiscovery.Name = "chk_ERouteDiscovery"
        Me.chk_ERouteDiscovery.Size = New System.Drawing.Size(311, 21)
        Me.chk_ERouteDiscovery.TabIndex = 73
        Me.chk_ERouteDiscovery.Text = "Disable Router Discovery (Enable if active)" & vbCrLf
        Me.toolTip.SetToolTip(Me.chk_ERouteDiscovery, resources.GetString("chk_ERouteDiscovery.ToolTip"))
        Me.chk_ERouteDiscovery.UseVisualStyleBackColor = True
        '
        'chk_EnableDynRemediation
        '
        Me.chk_EnableDynRemediation.AutoSize = True
        Me.chk_EnableDynRemediation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableDynRemediation.Location = New System.Drawing.Point(24, 333)
        Me.chk_EnableDynRemediation.Name = "chk_EnableDynRemediation"
        Me.chk_EnableDynRemediation.Size = New System.Drawing.Size(343, 21)
        Me.chk_EnableDynRemediation.TabIndex = 71
        Me.chk_EnableDynRemediation.Text = "Enable path MTU discovery remediation (slows down"
        Me.toolTip.SetToolTip(Me.chk_EnableDynRemediation, "When DisableTaskOffload equals 1, do not enable hardware offload.")
        Me.chk_EnableDynRemediation.UseVisualStyleBackColor = True
        '
        'chk_EnableTCPChimney
        '
        Me.chk_EnableTCPChimney.AutoSize = True
        Me.chk_EnableTCPChimney.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableTCPChimney.Location = New System.Drawing.Point(38, 199)
        Me.chk_EnableTCPChimney.Name = "chk_EnableTCPChimney"
        Me.chk_EnableTCPChimney.Size = New System.Drawing.Size(187, 21)
        Me.chk_EnableTCPChimney.TabIndex = 12
        Me.chk_EnableTCPChimney.Text = "Disable TCP Chimney"
        Me.toolTip.SetToolTip(Me.chk_EnableTCPChimney, resources.GetString("chk_EnableTCPChimney.ToolTip"))
        Me.chk_EnableTCPChimney.UseVisualStyleBackColor = True
        '
        'chk_EnableICMPRedirect
        '
        Me.chk_EnableICMPRedirect.AutoSize = True
        Me.chk_EnableICMPRedirect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableICMPRedirect.Location = New System.Drawing.Point(337, 199)
        Me.chk_EnableICMPRedirect.Name = "chk_EnableICMPRedirect"
        Me.chk_EnableICMPRedirect.Size = New System.Drawing.Size(177, 21)
        Me.chk_EnableICMPRedirect.TabIndex = 14
        Me.chk_EnableICMPRedirect.Text = "Disable ICMP Redirect"
        Me.toolTip.SetToolTip(Me.chk_EnableICMPRedirect, "When DisableTaskOffload equals 1, do not enable hardware offload.")
        Me.chk_EnableICMPRedirect.UseVisualStyleBackColor = True
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label12.Location = New System.Drawing.Point(76, 166)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(218, 17)
        Me.label12.TabIndex = 61
        Me.label12.Text = "Maximum ARP Retrans Retry:"
        Me.label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toolTip.SetToolTip(Me.label12, "")
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label11.Location = New System.Drawing.Point(142, 138)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(152, 17)
        Me.label11.TabIndex = 60
        Me.label11.Text = "Maximum SYN Retries:"
        Me.label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toolTip.SetToolTip(Me.label11, resources.GetString("label11.ToolTip"))
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label9.Location = New System.Drawing.Point(56, 110)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(238, 17)
        Me.label9.TabIndex = 58
        Me.label9.Text = "Maximum Connections Retries :"
        Me.label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.toolTip.SetToolTip(Me.label9, resources.GetString("label9.ToolTip"))
        '
        'chk_EnableWsd
        '
        Me.chk_EnableWsd.AutoSize = True
        Me.chk_EnableWsd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableWsd.Location = New System.Drawing.Point(14, 76)
        Me.chk_EnableWsd.Name = "chk_EnableWsd"
        Me.chk_EnableWsd.Size = New System.Drawing.Size(293, 21)
        Me.chk_EnableWsd.TabIndex = 145
        Me.chk_EnableWsd.Text = "Disable Windows Scaling (Enable if active)"
        Me.toolTip.SetToolTip(Me.chk_EnableWsd, "Not Recomended")
        Me.chk_EnableWsd.UseVisualStyleBackColor = True
        '
        'chk_EnableTCPA
        '
        Me.chk_EnableTCPA.AutoSize = True
        Me.chk_EnableTCPA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableTCPA.Location = New System.Drawing.Point(26, 53)
        Me.chk_EnableTCPA.Name = "chk_EnableTCPA"
        Me.chk_EnableTCPA.Size = New System.Drawing.Size(303, 21)
        Me.chk_EnableTCPA.TabIndex = 142
        Me.chk_EnableTCPA.Text = "Disable TCP Autosensing (Not recommended)"
        Me.toolTip.SetToolTip(Me.chk_EnableTCPA, "")
        Me.chk_EnableTCPA.UseVisualStyleBackColor = True
        '
        'chk_EnableDeadGWDetect
        '
        Me.chk_EnableDeadGWDetect.AutoSize = True
        Me.chk_EnableDeadGWDetect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableDeadGWDetect.Location = New System.Drawing.Point(26, 24)
        Me.chk_EnableDeadGWDetect.Name = "chk_EnableDeadGWDetect"
        Me.chk_EnableDeadGWDetect.Size = New System.Drawing.Size(438, 21)
        Me.chk_EnableDeadGWDetect.TabIndex = 141
        Me.chk_EnableDeadGWDetect.Text = "Disable Dead Gateway Detection (Enable if active) "
        Me.toolTip.SetToolTip(Me.chk_EnableDeadGWDetect, resources.GetString("chk_EnableDeadGWDetect.ToolTip"))
        Me.chk_EnableDeadGWDetect.UseVisualStyleBackColor = True
        '
        'chk_EnablePMTUDiscovery
        '
        Me.chk_EnablePMTUDiscovery.AutoSize = True
        Me.chk_EnablePMTUDiscovery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnablePMTUDiscovery.Location = New System.Drawing.Point(14, 10)
        Me.chk_EnablePMTUDiscovery.Name = "chk_EnablePMTUDiscovery"
        Me.chk_EnablePMTUDiscovery.Size = New System.Drawing.Size(262, 21)
        Me.chk_EnablePMTUDiscovery.TabIndex = 143
        Me.chk_EnablePMTUDiscovery.Text = "Disable PMTU Discovery (Optimization)"
        Me.toolTip.SetToolTip(Me.chk_EnablePMTUDiscovery, resources.GetString("chk_EnablePMTUDiscovery.ToolTip"))
        Me.chk_EnablePMTUDiscovery.UseVisualStyleBackColor = True
        '
        'chk_EnableAutoDoh
        '
        Me.chk_EnableAutoDoh.AutoSize = True
        Me.chk_EnableAutoDoh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableAutoDoh.Location = New System.Drawing.Point(325, 76)
        Me.chk_EnableAutoDoh.Name = "chk_EnableAutoDoh"
        Me.chk_EnableAutoDoh.Size = New System.Drawing.Size(208, 21)
        Me.chk_EnableAutoDoh.TabIndex = 138
        Me.chk_EnableAutoDoh.Text = "Disable Automatic DOH"
        Me.toolTip.SetToolTip(Me.chk_EnableAutoDoh, "")
        Me.chk_EnableAutoDoh.UseVisualStyleBackColor = True
        '
        'chk_DisableIPSourceRouting
        '
        Me.chk_DisableIPSourceRouting.AutoSize = True
        Me.chk_DisableIPSourceRouting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_DisableIPSourceRouting.Location = New System.Drawing.Point(26, 83)
        Me.chk_DisableIPSourceRouting.Name = "chk_DisableIPSourceRouting"
        Me.chk_DisableIPSourceRouting.Size = New System.Drawing.Size(377, 21)
        Me.chk_DisableIPSourceRouting.TabIndex = 136
        Me.chk_DisableIPSourceRouting.Text = "Disable IP Best Common Processor Distributions"
        Me.toolTip.SetToolTip(Me.chk_DisableIPSourceRouting, "")
        Me.chk_DisableIPSourceRouting.UseVisualStyleBackColor = True
        '
        'chk_DeadGWDetectDefault
        '
        Me.chk_DeadGWDetectDefault.AutoSize = True
        Me.chk_DeadGWDetectDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_DeadGWDetectDefault.Location = New System.Drawing.Point(325, 43)
        Me.chk_DeadGWDetectDefault.Name = "chk_DeadGWDetectDefault"
        Me.chk_DeadGWDetectDefault.Size = New System.Drawing.Size(210, 21)
        Me.chk_DeadGWDetectDefault.TabIndex = 135
        Me.chk_DeadGWDetectDefault.Text = "Disable Best Effort Connection"
        Me.toolTip.SetToolTip(Me.chk_DeadGWDetectDefault, resources.GetString("chk_DeadGWDetectDefault.ToolTip"))
        Me.chk_DeadGWDetectDefault.UseVisualStyleBackColor = True
        '
        'chk_EnableTCPChimney2
        '
        Me.chk_EnableTCPChimney2.AutoSize = True
        Me.chk_EnableTCPChimney2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableTCPChimney2.Location = New System.Drawing.Point(14, 43)
        Me.chk_EnableTCPChimney2.Name = "chk_EnableTCPChimney2"
        Me.chk_EnableTCPChimney2.Size = New System.Drawing.Size(302, 21)
        Me.chk_EnableTCPChimney2.TabIndex = 134
        Me.chk_EnableTCPChimney2.Text = "Disable TCP Chimney Offload (Optimization)"
        Me.toolTip.SetToolTip(Me.chk_EnableTCPChimney2, resources.GetString("chk_EnableTCPChimney2.ToolTip"))
        Me.chk_EnableTCPChimney2.UseVisualStyleBackColor = True
        '
        'chk_EnableSecurityFilters
        '
        Me.chk_EnableSecurityFilters.AutoSize = True
        Me.chk_EnableSecurityFilters.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableSecurityFilters.Location = New System.Drawing.Point(325, 10)
        Me.chk_EnableSecurityFilters.Name = "chk_EnableSecurityFilters"
        Me.chk_EnableSecurityFilters.Size = New System.Drawing.Size(239, 21)
        Me.chk_EnableSecurityFilters.TabIndex = 59
        Me.chk_EnableSecurityFilters.Text = "Disable Network Filtering Driver"
        Me.toolTip.SetToolTip(Me.chk_EnableSecurityFilters, "")
        Me.chk_EnableSecurityFilters.UseVisualStyleBackColor = True
        '
        'chk_EnableTCPChimney1
        '
        Me.chk_EnableTCPChimney1.AutoSize = True
        Me.chk_EnableTCPChimney1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableTCPChimney1.Location = New System.Drawing.Point(26, 25)
        Me.chk_EnableTCPChimney1.Name = "chk_EnableTCPChimney1"
        Me.chk_EnableTCPChimney1.Size = New System.Drawing.Size(295, 21)
        Me.chk_EnableTCPChimney1.TabIndex = 137
        Me.chk_EnableTCPChimney1.Text = "Disable TCP Chimney Offload (Enable for Use)"
        Me.toolTip.SetToolTip(Me.chk_EnableTCPChimney1, "")
        Me.chk_EnableTCPChimney1.UseVisualStyleBackColor = True
        '
        'chk_EnableTCPChimney3
        '
        Me.chk_EnableTCPChimney3.AutoSize = True
        Me.chk_EnableTCPChimney3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableTCPChimney3.Location = New System.Drawing.Point(26, 54)
        Me.chk_EnableTCPChimney3.Name = "chk_EnableTCPChimney3"
        Me.chk_EnableTCPChimney3.Size = New System.Drawing.Size(283, 21)
        Me.chk_EnableTCPChimney3.TabIndex = 184
        Me.chk_EnableTCPChimney3.Text = "Disable Path MTU Discovery with Blackholes"
        Me.toolTip.SetToolTip(Me.chk_EnableTCPChimney3, "")
        Me.chk_EnableTCPChimney3.UseVisualStyleBackColor = True
        '
        'chk_EnableAutoDoh1
        '
        Me.chk_EnableAutoDoh1.AutoSize = True
        Me.chk_EnableAutoDoh1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableAutoDoh1.Location = New System.Drawing.Point(24, 22)
        Me.chk_EnableAutoDoh1.Name = "chk_EnableAutoDoh1"
        Me.chk_EnableAutoDoh1.Size = New System.Drawing.Size(267, 21)
        Me.chk_EnableAutoDoh1.TabIndex = 150
        Me.chk_EnableAutoDoh1.Text = "Disable Automatic DNS Configuring"
        Me.toolTip.SetToolTip(Me.chk_EnableAutoDoh1, "")
        Me.chk_EnableAutoDoh1.UseVisualStyleBackColor = True
        '
        'chk_EnableAutoDoh2
        '
        Me.chk_EnableAutoDoh2.AutoSize = True
        Me.chk_EnableAutoDoh2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableAutoDoh2.Location = New System.Drawing.Point(37, 96)
        Me.chk_EnableAutoDoh2.Name = "chk_EnableAutoDoh2"
        Me.chk_EnableAutoDoh2.Size = New System.Drawing.Size(247, 21)
        Me.chk_EnableAutoDoh2.TabIndex = 72
        Me.chk_EnableAutoDoh2.Text = "Enable Dynamic Article TCP Window"
        Me.toolTip.SetToolTip(Me.chk_EnableAutoDoh2, resources.GetString("chk_EnableAutoDoh2.ToolTip"))
        Me.chk_EnableAutoDoh2.UseVisualStyleBackColor = True
        '
        'chk_EnableAutoDoh3
        '
        Me.chk_EnableAutoDoh3.AutoSize = True
        Me.chk_EnableAutoDoh3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableAutoDoh3.Location = New System.Drawing.Point(24, 113)
        Me.chk_EnableAutoDoh3.Name = "chk_EnableAutoDoh3"
        Me.chk_EnableAutoDoh3.Size = New System.Drawing.Size(199, 21)
        Me.chk_EnableAutoDoh3.TabIndex = 75
        Me.chk_EnableAutoDoh3.Text = "Disable Arc Dead Detect"
        Me.toolTip.SetToolTip(Me.chk_EnableAutoDoh3, resources.GetString("chk_EnableAutoDoh3.ToolTip"))
        Me.chk_EnableAutoDoh3.UseVisualStyleBackColor = True
        '
        'chk_EnableEccCurves
        '
        Me.chk_EnableEccCurves.AutoSize = True
        Me.chk_EnableEccCurves.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableEccCurves.Location = New System.Drawing.Point(38, 45)
        Me.chk_EnableEccCurves.Name = "chk_EnableEccCurves"
        Me.chk_EnableEccCurves.Size = New System.Drawing.Size(234, 21)
        Me.chk_EnableEccCurves.TabIndex = 144
        Me.chk_EnableEccCurves.Text = "Disable Common ECC Curves"
        Me.toolTip.SetToolTip(Me.chk_EnableEccCurves, resources.GetString("chk_EnableEccCurves.ToolTip"))
        Me.chk_EnableEccCurves.UseVisualStyleBackColor = True
        '
        'chk_EnableOCSP
        '
        Me.chk_EnableOCSP.AutoSize = True
        Me.chk_EnableOCSP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableOCSP.Location = New System.Drawing.Point(14, 109)
        Me.chk_EnableOCSP.Name = "chk_EnableOCSP"
        Me.chk_EnableOCSP.Size = New System.Drawing.Size(290, 21)
        Me.chk_EnableOCSP.TabIndex = 147
        Me.chk_EnableOCSP.Text = "Disable Default Configuration 6to4"
        Me.toolTip.SetToolTip(Me.chk_EnableOCSP, resources.GetString("chk_EnableOCSP.ToolTip"))
        Me.chk_EnableOCSP.UseVisualStyleBackColor = True
        '
        'chk_EnableNegotiation
        '
        Me.chk_EnableNegotiation.AutoSize = True
        Me.chk_EnableNegotiation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableNegotiation.Location = New System.Drawing.Point(325, 109)
        Me.chk_EnableNegotiation.Name = "chk_EnableNegotiation"
        Me.chk_EnableNegotiation.Size = New System.Drawing.Size(248, 21)
        Me.chk_EnableNegotiation.TabIndex = 148
        Me.chk_EnableNegotiation.Text = "Disable Peer Util Proc Distribution"
        Me.toolTip.SetToolTip(Me.chk_EnableNegotiation, resources.GetString("chk_EnableNegotiation.ToolTip"))
        Me.chk_EnableNegotiation.UseVisualStyleBackColor = True
        '
        'chk_EnablePMTUBHDetect
        '
        Me.chk_EnablePMTUBHDetect.AutoSize = True
        Me.chk_EnablePMTUBHDetect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnablePMTUBHDetect.Location = New System.Drawing.Point(24, 134)
        Me.chk_EnablePMTUBHDetect.Name = "chk_EnablePMTUBHDetect"
        Me.chk_EnablePMTUBHDetect.Size = New System.Drawing.Size(288, 21)
        Me.chk_EnablePMTUBHDetect.TabIndex = 152
        Me.chk_EnablePMTUBHDetect.Text = "Disable Transport Security Layer Protocol "
        Me.toolTip.SetToolTip(Me.chk_EnablePMTUBHDetect, resources.GetString("chk_EnablePMTUBHDetect.ToolTip"))
        Me.chk_EnablePMTUBHDetect.UseVisualStyleBackColor = True
        '
        'chk_EnableCachedList
        '
        Me.chk_EnableCachedList.AutoSize = True
        Me.chk_EnableCachedList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableCachedList.Location = New System.Drawing.Point(24, 78)
        Me.chk_EnableCachedList.Name = "chk_EnableCachedList"
        Me.chk_EnableCachedList.Size = New System.Drawing.Size(259, 21)
        Me.chk_EnableCachedList.TabIndex = 153
        Me.chk_EnableCachedList.Text = "Disable Domain Name Resolution"
        Me.toolTip.SetToolTip(Me.chk_EnableCachedList, "")
        Me.chk_EnableCachedList.UseVisualStyleBackColor = True
        '
        'chk_EnableSACKOpts
        '
        Me.chk_EnableSACKOpts.AutoSize = True
        Me.chk_EnableSACKOpts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableSACKOpts.Location = New System.Drawing.Point(24, 50)
        Me.chk_EnableSACKOpts.Name = "chk_EnableSACKOpts"
        Me.chk_EnableSACKOpts.Size = New System.Drawing.Size(325, 21)
        Me.chk_EnableSACKOpts.TabIndex = 154
        Me.chk_EnableSACKOpts.Text = "Disable Domain Dead Detection (Enable if active)"
        Me.toolTip.SetToolTip(Me.chk_EnableSACKOpts, resources.GetString("chk_EnableSACKOpts.ToolTip"))
        Me.chk_EnableSACKOpts.UseVisualStyleBackColor = True
        '
        'chk_EnableTimestamps
        '
        Me.chk_EnableTimestamps.AutoSize = True
        Me.chk_EnableTimestamps.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_EnableTimestamps.Location = New System.Drawing.Point(24, 106)
        Me.chk_EnableTimestamps.Name = "chk_EnableTimestamps"
        Me.chk_EnableTimestamps.Size = New System.Drawing.Size(286, 21)
        Me.chk_EnableTimestamps.TabIndex = 155
        Me.chk_EnableTimestamps.Text = "Disable Domain Name Resolution Timeout"
        Me.toolTip.SetToolTip(Me.chk_EnableTimestamps, "")
        Me.chk_EnableTimestamps.UseVisualStyleBackColor = True
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, "")
        Me.imageList1.Images.SetKeyName(1, "")
        '
        'btn_Apply
        '
        Me.btn_Apply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Apply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn_Apply.Location = New System.Drawing.Point(437, 459)
        Me.btn_Apply.Name = "btn_Apply"
        Me.btn_Apply.Size = New System.Drawing.Size(93, 29)
        Me.btn_Apply.TabIndex = 90
        Me.btn_Apply.Text = "Apply"
        '
        'button4
        '
        Me.button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.button4.Location = New System.Drawing.Point(533, 459)
        Me.button4.Name = "button4"
        Me.button4.Size = New System.Drawing.Size(93, 29)
        Me.button4.TabIndex = 91
        Me.button4.Text = "Close"
        '
        'tabControl2
        '
        Me.tabControl2.CanReorderTabs = True
        Me.tabControl2.Controls.Add(Me.tabControlPanel6)
        Me.tabControl2.Controls.Add(Me.tabControlPanel5)
        Me.tabControl2.Controls.Add(Me.tabControlPanel4)
        Me.tabControl2.Controls.Add(Me.tabControlPanel3)
        Me.tabControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabControl2.Location = New System.Drawing.Point(0, 0)
        Me.tabControl2.Name = "tabControl2"
        Me.tabControl2.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Bold)
        Me.tabControl2.SelectedTabIndex = 0
        Me.tabControl2.Size = New System.Drawing.Size(635, 454)
        Me.tabControl2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Dock
        Me.tabControl2.TabIndex = 93
        Me.tabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabControl2.Tabs.Add(Me.itbS_Energy)
        Me.tabControl2.Tabs.Add(Me.itbS_Advanced)
        Me.tabControl2.Tabs.Add(Me.itbs_Performance)
        Me.tabControl2.Tabs.Add(Me.itbS_Network)
        '
        'tabControlPanel6
        '
        Me.tabControlPanel6.Controls.Add(Me.panel2)
        Me.tabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControlPanel6.Location = New System.Drawing.Point(0, 33)
        Me.tabControlPanel6.Name = "tabControlPanel6"
        Me.tabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.tabControlPanel6.Size = New System.Drawing.Size(635, 421)
        Me.tabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.tabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.tabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.tabControlPanel6.Style.GradientAngle = 90
        Me.tabControlPanel6.TabIndex = 4
        Me.tabControlPanel6.TabItem = Me.itbS_Network
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.SystemColors.Window
        Me.panel2.Controls.Add(Me.label94)
        Me.panel2.Controls.Add(Me.chk_EnableAutoDoh3)
        Me.panel2.Controls.Add(Me.group23)
        Me.panel2.Controls.Add(Me.pictureBox4)
        Me.panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel2.Location = New System.Drawing.Point(1, 1)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(633, 419)
        Me.panel2.TabIndex = 0
        '
        'label94
        '
        Me.label94.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label94.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.label94.Location = New System.Drawing.Point(117, 6)
        Me.label94.Name = "label94"
        Me.label94.Size = New System.Drawing.Size(502, 91)
        Me.label94.TabIndex = 188
        Me.label94.Text = ""
        '
        'group23
        '
        Me.group23.Controls.Add(Me.cbo_ReceiveSide)
        Me.group23.Controls.Add(Me.chk_EnableAutoDoh2)
        Me.group23.Controls.Add(Me.group26)
        Me.group23.Controls.Add(Me.chk_EnableEccCurves)
        Me.group23.Location = New System.Drawing.Point(14, 115)
        Me.group23.Name = "group23"
        Me.group23.Size = New System.Drawing.Size(605, 294)
        Me.group23.TabIndex = 74
        Me.group23.TabStop = False
        '
        'cbo_ReceiveSide
        '
        Me.cbo_ReceiveSide.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ReceiveSide.Enabled = False
        Me.cbo_ReceiveSide.FormattingEnabled = True
        Me.cbo_ReceiveSide.Location = New System.Drawing.Point(272, 43)
        Me.cbo_ReceiveSide.Name = "cbo_ReceiveSide"
        Me.cbo_ReceiveSide.Size = New System.Drawing.Size(286, 25)
        Me.cbo_ReceiveSide.TabIndex = 186
        '
        'group26
        '
        Me.group26.Controls.Add(Me.trakc_Net)
        Me.group26.Controls.Add(Me.label16)
        Me.group26.Controls.Add(Me.label14)
        Me.group26.Controls.Add(Me.label13)
        Me.group26.Location = New System.Drawing.Point(26, 98)
        Me.group26.Name = "group26"
        Me.group26.Size = New System.Drawing.Size(552, 120)
        Me.group26.TabIndex = 73
        Me.group26.TabStop = False
        '
        'trakc_Net
        '
        Me.trakc_Net.AutoSize = False
        Me.trakc_Net.Location = New System.Drawing.Point(67, 67)
        Me.trakc_Net.Maximum = 3
        Me.trakc_Net.Minimum = 1
        Me.trakc_Net.Name = "trakc_Net"
        Me.trakc_Net.Size = New System.Drawing.Size(418, 39)
        Me.trakc_Net.TabIndex = 9
        Me.trakc_Net.Value = 1
        '
        'label16
        '
        Me.label16.AutoSize = True
        Me.label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label16.Location = New System.Drawing.Point(254, 43)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(49, 17)
        Me.label16.TabIndex = 10
        Me.label16.Text = "Auto :"
        '
        'label14
        '
        Me.label14.AutoSize = True
        Me.label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label14.Location = New System.Drawing.Point(65, 43)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(35, 17)
        Me.label14.TabIndex = 12
        Me.label14.Text = "Max :"
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label13.Location = New System.Drawing.Point(461, 43)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(31, 17)
        Me.label13.TabIndex = 11
        Me.label13.Text = "Min :"
        '
        'pictureBox4
        '
        Me.pictureBox4.Image = CType(resources.GetObject("pictureBox4.Image"), System.Drawing.Image)
        Me.pictureBox4.Location = New System.Drawing.Point(14, 4)
        Me.pictureBox4.Name = "pictureBox4"
        Me.pictureBox4.Size = New System.Drawing.Size(96, 96)
        Me.pictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pictureBox4.TabIndex = 7
        Me.pictureBox4.TabStop = False
        '
        'itbS_Network
        '
        Me.itbS_Network.AttachedControl = Me.tabControlPanel6
        Me.itbS_Network.Image = CType(resources.GetObject("itbS_Network.Image"), System.Drawing.Image)
        Me.itbS_Network.Name = "itbS_Network"
        Me.itbS_Network.Text = "Network"
        '
        'tabControlPanel5
        '
        Me.tabControlPanel5.Controls.Add(Me.panel11)
        Me.tabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControlPanel5.Location = New System.Drawing.Point(0, 33)
        Me.tabControlPanel5.Name = "tabControlPanel5"
        Me.tabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.tabControlPanel5.Size = New System.Drawing.Size(635, 421)
        Me.tabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.tabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.tabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.tabControlPanel5.Style.GradientAngle = 90
        Me.tabControlPanel5.TabIndex = 3
        Me.tabControlPanel5.TabItem = Me.itbs_Performance
        '
        'panel11
        '
        Me.panel11.BackColor = System.Drawing.SystemColors.Window
        Me.panel11.Controls.Add(Me.group1)
        Me.panel11.Controls.Add(Me.group3)
        Me.panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel11.Location = New System.Drawing.Point(1, 1)
        Me.panel11.Name = "panel11"
        Me.panel11.Size = New System.Drawing.Size(633, 419)
        Me.panel11.TabIndex = 1
        '
        'group1
        '
        Me.group1.Controls.Add(Me.itempanel)
        Me.group1.Controls.Add(Me.listView_Network)
        Me.group1.Location = New System.Drawing.Point(8, 7)
        Me.group1.Name = "group1"
        Me.group1.Size = New System.Drawing.Size(617, 231)
        Me.group1.TabIndex = 5
        Me.group1.TabStop = False
        Me.group1.Text = "IP Address List"
        '
        'itempanel
        '
        Me.itempanel.BackgroundStyle.Class = "MainPanelBackground"
        Me.itempanel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.itempanel.ContainerControlProcessDialogKey = True
        Me.itempanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.itempanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.itempanel.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.AddIPBit, Me.RemoveIPBit, Me.RenewIPBit})
        Me.itempanel.ItemSpacing = 4
        Me.itempanel.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.itempanel.Location = New System.Drawing.Point(491, 20)
        Me.itempanel.Name = "itempanel"
        Me.itempanel.Size = New System.Drawing.Size(123, 208)
        Me.itempanel.TabIndex = 59
        '
        'AddIPBit
        '
        Me.AddIPBit.BeginGroup = True
        Me.AddIPBit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.AddIPBit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AddIPBit.ForeColor = System.Drawing.SystemColors.Highlight
        Me.AddIPBit.HotFontUnderline = True
        Me.AddIPBit.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.AddIPBit.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Standard
        Me.AddIPBit.Image = CType(resources.GetObject("AddIPBit.Image"), System.Drawing.Image)
        Me.AddIPBit.Name = "AddIPBit"
        Me.AddIPBit.Text = "Add"
        '
        'RemoveIPBit
        '
        Me.RemoveIPBit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.RemoveIPBit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RemoveIPBit.ForeColor = System.Drawing.SystemColors.Highlight
        Me.RemoveIPBit.HotFontUnderline = True
        Me.RemoveIPBit.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.RemoveIPBit.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Standard
        Me.RemoveIPBit.Image = CType(resources.GetObject("RemoveIPBit.Image"), System.Drawing.Image)
        Me.RemoveIPBit.Name = "RemoveIPBit"
        Me.RemoveIPBit.Text = "Remove"
        '
        'RenewIPBit
        '
        Me.RenewIPBit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.RenewIPBit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RenewIPBit.ForeColor = System.Drawing.SystemColors.Highlight
        Me.RenewIPBit.HotFontUnderline = True
        Me.RenewIPBit.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.RenewIPBit.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Standard
        Me.RenewIPBit.Image = CType(resources.GetObject("RenewIPBit.Image"), System.Drawing.Image)
        Me.RenewIPBit.Name = "RenewIPBit"
        Me.RenewIPBit.Text = "Renew IP"
        '
        'listView_Network
        '
        Me.listView_Network.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colhADNAME, Me.coIDN, Me.coAD, Me.colMA})
        Me.listView_Network.Dock = System.Windows.Forms.DockStyle.Left
        Me.listView_Network.FullRowSelect = True
        Me.listView_Network.Location = New System.Drawing.Point(3, 20)
        Me.listView_Network.MultiSelect = False
        Me.listView_Network.Name = "listView_Network"
        Me.listView_Network.Size = New System.Drawing.Size(488, 208)
        Me.listView_Network.SmallImageList = Me.imageList1
        Me.listView_Network.TabIndex = 0
        Me.listView_Network.UseCompatibleStateImageBehavior = False
        Me.listView_Network.View = System.Windows.Forms.View.Details
        '
        'colhADNAME
        '
        Me.colhADNAME.Tag = "ID"
        Me.colhADNAME.Text = "Name"
        Me.colhADNAME.Width = 80
        '
        'coIDN
        '
        Me.coIDN.Tag = "ID"
        Me.coIDN.Text = "IDN"
        '
        'coAD
        '
        Me.coAD.Tag = "COMM_TYPE"
        Me.coAD.Text = "IP Address"
        Me.coAD.Width = 210
        '
        'colMA
        '
        Me.colMA.Tag = "MARK"
        Me.colMA.Text = "Mask"
        Me.colMA.Width = 100
        '
        'group3
        '
        Me.group3.Controls.Add(Me.chk_EnableTimestamps)
        Me.group3.Controls.Add(Me.chk_EnableSACKOpts)
        Me.group3.Controls.Add(Me.chk_EnableCachedList)
        Me.group3.Controls.Add(Me.chk_EnablePMTUBHDetect)
        Me.group3.Controls.Add(Me.chk_EnableAutoDoh1)
        Me.group3.Location = New System.Drawing.Point(9, 244)
        Me.group3.Name = "group3"
        Me.group3.Size = New System.Drawing.Size(616, 165)
        Me.group3.TabIndex = 4
        Me.group3.TabStop = False
        Me.group3.Text = "SharingServices"
        '
        'itbs_Performance
        '
        Me.itbs_Performance.AttachedControl = Me.tabControlPanel5
        Me.itbs_Performance.Image = CType(resources.GetObject("itbs_Performance.Image"), System.Drawing.Image)
        Me.itbs_Performance.Name = "itbs_Performance"
        Me.itbs_Performance.Text = "IP Protocol"
        '
        'tabControlPanel4
        '
        Me.tabControlPanel4.Controls.Add(Me.panel1)
        Me.tabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControlPanel4.Location = New System.Drawing.Point(0, 33)
        Me.tabControlPanel4.Name = "tabControlPanel4"
        Me.tabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.tabControlPanel4.Size = New System.Drawing.Size(635, 421)
        Me.tabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.tabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.tabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.tabControlPanel4.Style.GradientAngle = 90
        Me.tabControlPanel4.TabIndex = 2
        Me.tabControlPanel4.TabItem = Me.itbS_Advanced
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.SystemColors.Window
        Me.panel1.Controls.Add(Me.chk_EnableNegotiation)
        Me.panel1.Controls.Add(Me.groupBox4)
        Me.panel1.Controls.Add(Me.groupBox2)
        Me.panel1.Controls.Add(Me.chk_EnableDHCPStartEnable)
        Me.panel1.Controls.Add(Me.txt_DHCPContinueDiscoveryTimeout)
        Me.panel1.Controls.Add(Me.chk_EnableAutoDoh)
        Me.panel1.Controls.Add(Me.chk_DeadGWDetectDefault)
        Me.panel1.Controls.Add(Me.chk_EnableSecurityFilters)
        Me.panel1.Controls.Add(Me.chk_EnableOCSP)
        Me.panel1.Controls.Add(Me.chk_EnableWsd)
        Me.panel1.Controls.Add(Me.chk_EnablePMTUDiscovery)
        Me.panel1.Controls.Add(Me.chk_EnableTCPChimney2)
        Me.panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel1.Location = New System.Drawing.Point(1, 1)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(633, 419)
        Me.panel1.TabIndex = 1
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.com_MSS_Value)
        Me.groupBox4.Controls.Add(Me.com_TCPChimney_Value)
        Me.groupBox4.Controls.Add(Me.chk_EnableTCPChimney3)
        Me.groupBox4.Controls.Add(Me.chk_EnableTCPChimney1)
        Me.groupBox4.Controls.Add(Me.chk_DisableIPSourceRouting)
        Me.groupBox4.Location = New System.Drawing.Point(17, 147)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Size = New System.Drawing.Size(598, 114)
        Me.groupBox4.TabIndex = 146
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Process Senp Size Sf Ethrernet"
        '
        'com_MSS_Value
        '
        Me.com_MSS_Value.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.com_MSS_Value.Enabled = False
        Me.com_MSS_Value.FormattingEnabled = True
        Me.com_MSS_Value.Location = New System.Drawing.Point(325, 54)
        Me.com_MSS_Value.Name = "com_MSS_Value"
        Me.com_MSS_Value.Size = New System.Drawing.Size(99, 25)
        Me.com_MSS_Value.TabIndex = 185
        '
        'com_TCPChimney_Value
        '
        Me.com_TCPChimney_Value.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.com_TCPChimney_Value.Enabled = False
        Me.com_TCPChimney_Value.FormattingEnabled = True
        Me.com_TCPChimney_Value.Location = New System.Drawing.Point(325, 23)
        Me.com_TCPChimney_Value.Name = "com_TCPChimney_Value"
        Me.com_TCPChimney_Value.Size = New System.Drawing.Size(99, 25)
        Me.com_TCPChimney_Value.TabIndex = 183
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.chk_EnableTCPA)
        Me.groupBox2.Controls.Add(Me.chk_EnableDeadGWDetect)
        Me.groupBox2.Location = New System.Drawing.Point(17, 270)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(598, 84)
        Me.groupBox2.TabIndex = 144
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "DHCP My Continue Discovery Maximum Retries:"
        '
        'chk_EnableDHCPStartEnable
        '
        Me.chk_EnableDHCPStartEnable.Enabled = False
        Me.chk_EnableDHCPStartEnable.Location = New System.Drawing.Point(533, 74)
        Me.chk_EnableDHCPStartEnable.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.chk_EnableDHCPStartEnable.Name = "chk_EnableDHCPStartEnable"
        Me.chk_EnableDHCPStartEnable.Size = New System.Drawing.Size(50, 24)
        Me.chk_EnableDHCPStartEnable.TabIndex = 139
        Me.chk_EnableDHCPStartEnable.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chk_EnableDHCPStartEnable.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'txt_DHCPContinueDiscoveryTimeout
        '
        Me.txt_DHCPContinueDiscoveryTimeout.AutoSize = True
        Me.txt_DHCPContinueDiscoveryTimeout.Location = New System.Drawing.Point(588, 77)
        Me.txt_DHCPContinueDiscoveryTimeout.Name = "txt_DHCPContinueDiscoveryTimeout"
        Me.txt_DHCPContinueDiscoveryTimeout.Size = New System.Drawing.Size(35, 17)
        Me.txt_DHCPContinueDiscoveryTimeout.TabIndex = 140
        Me.txt_DHCPContinueDiscoveryTimeout.Text = "Start"
        '
        'itbS_Advanced
        '
        Me.itbS_Advanced.AttachedControl = Me.tabControlPanel4
        Me.itbS_Advanced.Image = CType(resources.GetObject("itbS_Advanced.Image"), System.Drawing.Image)
        Me.itbS_Advanced.Name = "itbS_Advanced"
        Me.itbS_Advanced.Text = "IP Protocol"
        '
        'tabControlPanel3
        '
        Me.tabControlPanel3.Controls.Add(Me.panel4)
        Me.tabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControlPanel3.Location = New System.Drawing.Point(0, 33)
        Me.tabControlPanel3.Name = "tabControlPanel3"
        Me.tabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.tabControlPanel3.Size = New System.Drawing.Size(635, 421)
        Me.tabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.tabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.tabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.tabControlPanel3.Style.GradientAngle = 90
        Me.tabControlPanel3.TabIndex = 1
        Me.tabControlPanel3.TabItem = Me.itbS_Energy
        '
        'panel4
        '
        Me.panel4.BackColor = System.Drawing.SystemColors.Window
        Me.panel4.Controls.Add(Me.groupBox18)
        Me.panel4.Controls.Add(Me.nud_WakeOnMagicPacketOnly)
        Me.panel4.Controls.Add(Me.groupBox11)
        Me.panel4.Controls.Add(Me.chk_NO_FRAGMENT_VALUE)
        Me.panel4.Controls.Add(Me.chk_ERouteDiscovery)
        Me.panel4.Controls.Add(Me.chk_EnableDynRemediation)
        Me.panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel4.Location = New System.Drawing.Point(1, 1)
        Me.panel4.Name = "panel4"
        Me.panel4.Size = New System.Drawing.Size(633, 419)
        Me.panel4.TabIndex = 1
        '
        'nud_WakeOnMagicPacketOnly
        '
        Me.nud_WakeOnMagicPacketOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nud_WakeOnMagicPacketOnly.Enabled = False
        Me.nud_WakeOnMagicPacketOnly.Location = New System.Drawing.Point(367, 332)
        Me.nud_WakeOnMagicPacketOnly.Name = "nud_WakeOnMagicPacketOnly"
        Me.nud_WakeOnMagicPacketOnly.Size = New System.Drawing.Size(55, 24)
        Me.nud_WakeOnMagicPacketOnly.TabIndex = 72
        Me.nud_WakeOnMagicPacketOnly.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nud_WakeOnMagicPacketOnly.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'groupBox11
        '
        Me.groupBox11.Controls.Add(Me.label5)
        Me.groupBox11.Controls.Add(Me.label3)
        Me.groupBox11.Controls.Add(Me.label4)
        Me.groupBox11.Controls.Add(Me.nud_ProxyTime)
        Me.groupBox11.Controls.Add(Me.nud_Timeout_On_AC)
        Me.groupBox11.Controls.Add(Me.nud_Timeout_On_DC)
        Me.groupBox11.Controls.Add(Me.groupBox12)
        Me.groupBox11.Controls.Add(Me.chk_WakeOnMagicPacketOnly)
        Me.groupBox11.Controls.Add(Me.chk_EnableTCPChimney)
        Me.groupBox11.Controls.Add(Me.chk_EnableICMPRedirect)
        Me.groupBox11.Controls.Add(Me.chk_WakeOnPatternMatch)
        Me.groupBox11.Controls.Add(Me.label12)
        Me.groupBox11.Controls.Add(Me.label11)
        Me.groupBox11.Controls.Add(Me.label9)
        Me.groupBox11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.groupBox11.Location = New System.Drawing.Point(13, 7)
        Me.groupBox11.Name = "groupBox11"
        Me.groupBox11.Size = New System.Drawing.Size(608, 254)
        Me.groupBox11.TabIndex = 70
        Me.groupBox11.TabStop = False
        Me.groupBox11.Text = "Idle Timeout:"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label5.Location = New System.Drawing.Point(387, 110)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(38, 17)
        Me.label5.TabIndex = 72
        Me.label5.Text = "AC -"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label3.Location = New System.Drawing.Point(387, 138)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(25, 17)
        Me.label3.TabIndex = 71
        Me.label3.Text = "DC"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label4.Location = New System.Drawing.Point(387, 166)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(25, 17)
        Me.label4.TabIndex = 70
        Me.label4.Text = "DC"
        '
        'nud_ProxyTime
        '
        Me.nud_ProxyTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nud_ProxyTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nud_ProxyTime.Location = New System.Drawing.Point(300, 165)
        Me.nud_ProxyTime.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nud_ProxyTime.Name = "nud_ProxyTime"
        Me.nud_ProxyTime.Size = New System.Drawing.Size(79, 24)
        Me.nud_ProxyTime.TabIndex = 11
        Me.nud_ProxyTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nud_Timeout_On_AC
        '
        Me.nud_Timeout_On_AC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nud_Timeout_On_AC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nud_Timeout_On_AC.Location = New System.Drawing.Point(300, 136)
        Me.nud_Timeout_On_AC.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.nud_Timeout_On_AC.Name = "nud_Timeout_On_AC"
        Me.nud_Timeout_On_AC.Size = New System.Drawing.Size(80, 24)
        Me.nud_Timeout_On_AC.TabIndex = 10
        Me.nud_Timeout_On_AC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nud_Timeout_On_AC.Value = New Decimal(New Integer() {32, 0, 0, 0})
        '
        'nud_Timeout_On_DC
        '
        Me.nud_Timeout_On_DC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nud_Timeout_On_DC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nud_Timeout_On_DC.Location = New System.Drawing.Point(300, 107)
        Me.nud_Timeout_On_DC.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.nud_Timeout_On_DC.Name = "nud_Timeout_On_DC"
        Me.nud_Timeout_On_DC.Size = New System.Drawing.Size(79, 24)
        Me.nud_Timeout_On_DC.TabIndex = 8
        Me.nud_Timeout_On_DC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nud_Timeout_On_DC.Value = New Decimal(New Integer() {1500, 0, 0, 0})
        '
        'groupBox12
        '
        Me.groupBox12.Controls.Add(Me.rad_SystemBiasInterrupt_2)
        Me.groupBox12.Controls.Add(Me.rad_SystemBiasInterrupt_1)
        Me.groupBox12.Controls.Add(Me.rad_SystemBiasInterrupt_4)
        Me.groupBox12.Controls.Add(Me.rad_SystemBiasInterrupt_3)
        Me.groupBox12.Controls.Add(Me.rad_SystemBiasInterrupt_5)
        Me.groupBox12.Controls.Add(Me.rad_SystemBiasInterrupt_6)
        Me.groupBox12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.groupBox12.Location = New System.Drawing.Point(43, 22)
        Me.groupBox12.Name = "groupBox12"
        Me.groupBox12.Size = New System.Drawing.Size(523, 81)
        Me.groupBox12.TabIndex = 1
        Me.groupBox12.TabStop = False
        Me.groupBox12.Text = "Continue Timeout:"
        '
        'rad_SystemBiasInterrupt_2
        '
        Me.rad_SystemBiasInterrupt_2.AutoSize = True
        Me.rad_SystemBiasInterrupt_2.Location = New System.Drawing.Point(354, 53)
        Me.rad_SystemBiasInterrupt_2.Name = "rad_SystemBiasInterrupt_2"
        Me.rad_SystemBiasInterrupt_2.Size = New System.Drawing.Size(103, 21)
        Me.rad_SystemBiasInterrupt_2.TabIndex = 7
        Me.rad_SystemBiasInterrupt_2.Tag = "IdleTimeout_Continuetimeout"
        Me.rad_SystemBiasInterrupt_2.Text = "FAST NTP"
        Me.rad_SystemBiasInterrupt_2.UseVisualStyleBackColor = True
        '
        'rad_SystemBiasInterrupt_1
        '
        Me.rad_SystemBiasInterrupt_1.AutoSize = True
        Me.rad_SystemBiasInterrupt_1.Location = New System.Drawing.Point(197, 53)
        Me.rad_SystemBiasInterrupt_1.Name = "rad_SystemBiasInterrupt_1"
        Me.rad_SystemBiasInterrupt_1.Size = New System.Drawing.Size(109, 21)
        Me.rad_SystemBiasInterrupt_1.TabIndex = 6
        Me.rad_SystemBiasInterrupt_1.Tag = "ARP_Max_Frame_size"
        Me.rad_SystemBiasInterrupt_1.Text = "RAPID SEND"
        Me.rad_SystemBiasInterrupt_1.UseVisualStyleBackColor = True
        '
        'rad_SystemBiasInterrupt_4
        '
        Me.rad_SystemBiasInterrupt_4.AutoSize = True
        Me.rad_SystemBiasInterrupt_4.Location = New System.Drawing.Point(31, 53)
        Me.rad_SystemBiasInterrupt_4.Name = "rad_SystemBiasInterrupt_4"
        Me.rad_SystemBiasInterrupt_4.Size = New System.Drawing.Size(48, 21)
        Me.rad_SystemBiasInterrupt_4.TabIndex = 5
        Me.rad_SystemBiasInterrupt_4.Tag = "SACK"
        Me.rad_SystemBiasInterrupt_4.Text = "SACK"
        Me.rad_SystemBiasInterrupt_4.UseVisualStyleBackColor = True
        '
        'rad_SystemBiasInterrupt_3
        '
        Me.rad_SystemBiasInterrupt_3.AutoSize = True
        Me.rad_SystemBiasInterrupt_3.Location = New System.Drawing.Point(354, 24)
        Me.rad_SystemBiasInterrupt_3.Name = "rad_SystemBiasInterrupt_3"
        Me.rad_SystemBiasInterrupt_3.Size = New System.Drawing.Size(55, 21)
        Me.rad_SystemBiasInterrupt_3.TabIndex = 4
        Me.rad_SystemBiasInterrupt_3.Tag = "PFTA"
        Me.rad_SystemBiasInterrupt_3.Text = "PFTA"
        Me.rad_SystemBiasInterrupt_3.UseVisualStyleBackColor = True
        '
        'rad_SystemBiasInterrupt_5
        '
        Me.rad_SystemBiasInterrupt_5.AutoSize = True
        Me.rad_SystemBiasInterrupt_5.Location = New System.Drawing.Point(31, 24)
        Me.rad_SystemBiasInterrupt_5.Name = "rad_SystemBiasInterrupt_5"
        Me.rad_SystemBiasInterrupt_5.Size = New System.Drawing.Size(104, 21)
        Me.rad_SystemBiasInterrupt_5.TabIndex = 2
        Me.rad_SystemBiasInterrupt_5.Tag = "TTL_MAX_REV"
        Me.rad_SystemBiasInterrupt_5.Text = "Router Change"
        Me.rad_SystemBiasInterrupt_5.UseVisualStyleBackColor = True
        '
        'rad_SystemBiasInterrupt_6
        '
        Me.rad_SystemBiasInterrupt_6.AutoSize = True
        Me.rad_SystemBiasInterrupt_6.Location = New System.Drawing.Point(197, 24)
        Me.rad_SystemBiasInterrupt_6.Name = "rad_SystemBiasInterrupt_6"
        Me.rad_SystemBiasInterrupt_6.Size = New System.Drawing.Size(94, 21)
        Me.rad_SystemBiasInterrupt_6.TabIndex = 3
        Me.rad_SystemBiasInterrupt_6.Tag = "TTL_MAX_REV"
        Me.rad_SystemBiasInterrupt_6.Text = "Disable ECN"
        Me.rad_SystemBiasInterrupt_6.UseVisualStyleBackColor = True
        '
        'chk_WakeOnMagicPacketOnly
        '
        Me.chk_WakeOnMagicPacketOnly.AutoSize = True
        Me.chk_WakeOnMagicPacketOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_WakeOnMagicPacketOnly.Location = New System.Drawing.Point(337, 227)
        Me.chk_WakeOnMagicPacketOnly.Name = "chk_WakeOnMagicPacketOnly"
        Me.chk_WakeOnMagicPacketOnly.Size = New System.Drawing.Size(124, 21)
        Me.chk_WakeOnMagicPacketOnly.TabIndex = 15
        Me.chk_WakeOnMagicPacketOnly.Text = "Wake TimeOut:"
        Me.chk_WakeOnMagicPacketOnly.UseVisualStyleBackColor = True
        '
        'chk_WakeOnPatternMatch
        '
        Me.chk_WakeOnPatternMatch.AutoSize = True
        Me.chk_WakeOnPatternMatch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_WakeOnPatternMatch.Location = New System.Drawing.Point(38, 227)
        Me.chk_WakeOnPatternMatch.Name = "chk_WakeOnPatternMatch"
        Me.chk_WakeOnPatternMatch.Size = New System.Drawing.Size(224, 21)
        Me.chk_WakeOnPatternMatch.TabIndex = 13
        Me.chk_WakeOnPatternMatch.Text = "Wake On PatternMatch (Low)"
        Me.chk_WakeOnPatternMatch.UseVisualStyleBackColor = True
        '
        'itbS_Energy
        '
        Me.itbS_Energy.AttachedControl = Me.tabControlPanel3
        Me.itbS_Energy.Image = CType(resources.GetObject("itbS_Energy.Image"), System.Drawing.Image)
        Me.itbS_Energy.Name = "itbS_Energy"
        Me.itbS_Energy.Text = "TCP/IP Parameters"
        '
        'frmNetWork
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(635, 495)
        Me.Controls.Add(Me.tabControl2)
        Me.Controls.Add(Me.btn_Apply)
        Me.Controls.Add(Me.button4)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmNetWork"
        Me.groupBox18.ResumeLayout(False)
        Me.groupBox18.PerformLayout()
        CType(Me.nud_MaxUserPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl2.ResumeLayout(False)
        Me.tabControlPanel6.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        Me.group23.ResumeLayout(False)
        Me.group23.PerformLayout()
        Me.group26.ResumeLayout(False)
        Me.group26.PerformLayout()
        CType(Me.trakc_Net, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlPanel5.ResumeLayout(False)
        Me.panel11.ResumeLayout(False)
        Me.group1.ResumeLayout(False)
        Me.group3.ResumeLayout(False)
        Me.group3.PerformLayout()
        Me.tabControlPanel4.ResumeLayout(False)
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox4.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        CType(Me.chk_EnableDHCPStartEnable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlPanel3.ResumeLayout(False)
        Me.panel4.ResumeLayout(False)
        Me.panel4.PerformLayout()
        CType(Me.nud_WakeOnMagicPacketOnly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox11.ResumeLayout(False)
        Me.groupBox11.PerformLayout()
        CType(Me.nud_ProxyTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Timeout_On_AC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_Timeout_On_DC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox12.ResumeLayout(False)
        Me.groupBox12.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
