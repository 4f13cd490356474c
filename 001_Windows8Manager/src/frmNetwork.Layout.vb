' Builds the whole control tree of a fixed-size dialog with four tabs of network and web security
' options. Every control is created first, and layout is suspended on each container. Then
' properties, positions and parent-child links are set, and layout is resumed in the same
' container order at the end. Most check boxes and some labels get a hover hint through the single
' BalloonTipHint extender, with the text written inline as markup, read from the form's resource
' file through resources, or read from App.StringTable by numeric key. Each SuperTabControlPanel
' is paired both ways with a SuperTabItem, and TabControlMain.Tabs fixes the order of the tab
' strip. No event handlers are attached in this method, and several spinners and drop-down lists
' start disabled.
Partial Class frmNetwork
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeControls()
        ' _components owns the non-control components, here ImageListIcons. It must exist before
        ' the image list is constructed with it, because the image list registers itself with this
        ' container and is disposed together with it rather than with any control.
        Me._components = New System.ComponentModel.Container()
        ' Looks up resources embedded for frmNetwork. Every GetString or GetObject key used below,
        ' such as "CheckBoxMetered.BalloonText" or "PictureBoxLogo.Image", must match an entry in
        ' the form's resource file exactly, including the control name before the dot.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNetwork))
        ' Every field is constructed before any property is set. Later sections can therefore add
        ' a control to a parent, or point at a sibling such as ListViewNetworks.SmallImageList or
        ' NetworkTabPanel.TabItem, whatever order those sections appear in.
        Me.GroupBoxAdapters = New System.Windows.Forms.GroupBox()
        Me.CheckBoxAutoConnect = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShowNotifications = New System.Windows.Forms.CheckBox()
        Me.ComboBoxAdapter = New System.Windows.Forms.ComboBox()
        Me.GroupBoxConnection = New System.Windows.Forms.GroupBox()
        Me.ComboBoxInterface = New System.Windows.Forms.ComboBox()
        Me.CheckBoxEnableDhcp = New System.Windows.Forms.CheckBox()
        Me.CheckBoxEnableProxy = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSecure = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMetered = New System.Windows.Forms.CheckBox()
        Me.NumericUpDownTimeout = New System.Windows.Forms.NumericUpDown()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.CheckBoxAutoReconnect = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLogging = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFirewall = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBroadcast = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWakeOnLan = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPriority = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCompression = New System.Windows.Forms.CheckBox()
        Me.GroupBoxAdvanced = New System.Windows.Forms.GroupBox()
        Me.ItemPanelMenu = New DevComponents.DotNetBar.ItemPanel()
        Me.ButtonItemApply = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItemRefresh = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItemReset = New DevComponents.DotNetBar.ButtonItem()
        Me.ListViewNetworks = New System.Windows.Forms.ListView()
        ' ColumnHeader instances are components, not controls. They only show up once they are
        ' added to ListViewNetworks.Columns, and the CType on each is an identity conversion.
        Me.ColumnHeaderName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderAddress = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageListIcons = New System.Windows.Forms.ImageList(Me._components)
        Me.GroupBoxPorts = New System.Windows.Forms.GroupBox()
        Me.CheckBoxUseSsl = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVerbose = New System.Windows.Forms.CheckBox()
        Me.CheckBoxKeepAlive = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRetry = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCache = New System.Windows.Forms.CheckBox()
        Me.LabelHostName = New System.Windows.Forms.Label()
        Me.LabelPort = New System.Windows.Forms.Label()
        Me.AutomaticCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBoxDns = New System.Windows.Forms.GroupBox()
        Me.CheckBoxIpv6 = New System.Windows.Forms.CheckBox()
        Me.ComboBoxDnsMode = New System.Windows.Forms.ComboBox()
        Me.GroupBoxTimeouts = New System.Windows.Forms.GroupBox()
        Me.LevelSlider = New DevComponents.DotNetBar.Controls.Slider()
        Me.LabelSubnet = New System.Windows.Forms.Label()
        Me.LabelGateway = New System.Windows.Forms.Label()
        Me.CheckBoxDebug = New System.Windows.Forms.CheckBox()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.GroupBoxBandwidth = New System.Windows.Forms.GroupBox()
        Me.NumericUpDownLimit = New System.Windows.Forms.NumericUpDown()
        Me.RadioButtonStatic = New System.Windows.Forms.RadioButton()
        Me.RadioButtonDhcp = New System.Windows.Forms.RadioButton()
        Me.LabelMaxConnections = New System.Windows.Forms.Label()
        Me.NumericUpDownMaxConnections = New System.Windows.Forms.NumericUpDown()
        Me.GroupBoxSecurity = New System.Windows.Forms.GroupBox()
        Me.LabelHeader = New System.Windows.Forms.Label()
        Me.LabelFooter = New System.Windows.Forms.Label()
        Me.LabelNote = New System.Windows.Forms.Label()
        Me.NumericUpDownRetries = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownPort = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownBufferSize = New System.Windows.Forms.NumericUpDown()
        Me.GroupBoxLogging = New System.Windows.Forms.GroupBox()
        Me.RadioPresetA = New System.Windows.Forms.RadioButton()
        Me.RadioPresetB = New System.Windows.Forms.RadioButton()
        Me.RadioPresetC = New System.Windows.Forms.RadioButton()
        Me.RadioPresetD = New System.Windows.Forms.RadioButton()
        Me.RadioPresetE = New System.Windows.Forms.RadioButton()
        Me.RadioPresetF = New System.Windows.Forms.RadioButton()
        Me.CheckBoxFlag1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFlag2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFlag3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFlag4 = New System.Windows.Forms.CheckBox()
        Me.LabelHint1 = New System.Windows.Forms.Label()
        Me.LabelHint2 = New System.Windows.Forms.Label()
        Me.LabelHint3 = New System.Windows.Forms.Label()
        Me.CheckBoxFlag5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFlag6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCustomValue = New System.Windows.Forms.CheckBox()
        ' One BalloonTipHint extender serves every control that has a hover hint. It must be
        ' created before the first SetBalloonCaption or SetBalloonText call, which registers a
        ' control with it.
        Me.BalloonTipHint = New DevComponents.DotNetBar.BalloonTip()
        Me.ButtonAction3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonAction1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonAction2 = New DevComponents.DotNetBar.ButtonX()
        ' One SuperTabControl holds four panels, and each panel is tied to one SuperTabItem. Panel
        ' names and tab captions do not line up one to one: NetworkTabPanel, for example, is shown
        ' by the tab captioned General.
        Me.TabControlMain = New DevComponents.DotNetBar.SuperTabControl()
        Me.NetworkTabPanel = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItemOneDrive = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabPanelThird = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItemShared = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabPanelFourth = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItemTweakNetwork = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabPanelMain = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TabItemNetwork = New DevComponents.DotNetBar.SuperTabItem()
        ' Layout is suspended on every container that receives children, with the form itself
        ' last. Adding children and setting sizes then queues layout instead of running a pass
        ' after each property. The ResumeLayout calls at the end release these containers in the
        ' same order.
        Me.GroupBoxAdapters.SuspendLayout()
        Me.GroupBoxConnection.SuspendLayout()
        ' NumericUpDown implements ISupportInitialize. Between BeginInit and EndInit its Value is
        ' not checked against Minimum and Maximum, so Value may be assigned before or after the
        ' range without throwing. EndInit then constrains Value into the range.
        CType(Me.NumericUpDownTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAdvanced.SuspendLayout()
        Me.GroupBoxPorts.SuspendLayout()
        Me.GroupBoxDns.SuspendLayout()
        Me.GroupBoxTimeouts.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxBandwidth.SuspendLayout()
        CType(Me.NumericUpDownLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownMaxConnections, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSecurity.SuspendLayout()
        CType(Me.NumericUpDownRetries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownBufferSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxLogging.SuspendLayout()
        ' SuperTabControl also takes part in ISupportInitialize, so its tabs, panels and selected
        ' index are settled together at EndInit rather than one property at a time.
        CType(Me.TabControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlMain.SuspendLayout()
        Me.NetworkTabPanel.SuspendLayout()
        Me.TabPanelThird.SuspendLayout()
        Me.TabPanelFourth.SuspendLayout()
        Me.TabPanelMain.SuspendLayout()
        ' The form is suspended last, after all its descendants, so that nothing it hosts is laid
        ' out before the whole tree is built.
        Me.SuspendLayout()
        '
        'GroupBoxAdapters
        '
        Me.GroupBoxAdapters.BackColor = System.Drawing.Color.Transparent
        ' Transparent lets the TabPanelFourth background show through. The box is 669x84 and sits
        ' at y=274, 9px under GroupBoxConnection, whose bottom edge is 151+114=265. Its two check
        ' boxes stack at y=24 and y=53.
        Me.GroupBoxAdapters.Controls.Add(Me.CheckBoxAutoConnect)
        Me.GroupBoxAdapters.Controls.Add(Me.CheckBoxShowNotifications)
        Me.GroupBoxAdapters.Location = New System.Drawing.Point(18, 274)
        Me.GroupBoxAdapters.Name = "GroupBoxAdapters"
        Me.GroupBoxAdapters.Size = New System.Drawing.Size(669, 84)
        Me.GroupBoxAdapters.TabIndex = 11
        Me.GroupBoxAdapters.TabStop = False
        Me.GroupBoxAdapters.Text = "Name resolution priority"
        '
        'CheckBoxAutoConnect
        '
        Me.CheckBoxAutoConnect.AutoSize = True
        ' A Nothing caption gives a balloon with body text only. The text is DotNetBar markup: the
        ' outer div indents by 3px and the inner div sets a 9.5pt font, and the same pattern is
        ' used by every inline hint in this method.
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxAutoConnect, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxAutoConnect, "<div style=""padding-left: 3px;""><div style=""font-size: 9.5pt;"">DNS queries dir" & _
                    "ectly to IPv6 capable DNS servers over native or 6to4 IPv6 transit networks.<" & _
                    "/div></div>")
        Me.CheckBoxAutoConnect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxAutoConnect.Location = New System.Drawing.Point(26, 53)
        Me.CheckBoxAutoConnect.Name = "CheckBoxAutoConnect"
        ' With AutoSize on, this 303x21 size is only what the caption measured when the layout was
        ' saved. The check box re-measures itself from Text and Font, so editing the caption
        ' changes its width but does not move any neighbour.
        Me.CheckBoxAutoConnect.Size = New System.Drawing.Size(303, 21)
        ' Tab order inside GroupBoxAdapters runs from top to bottom: CheckBoxShowNotifications at
        ' y=24 is 0 and this box at y=53 is 1.
        Me.CheckBoxAutoConnect.TabIndex = 1
        Me.CheckBoxAutoConnect.Text = "Disable IPv6-to-IPv4 (6to4) over private IPv4 networks"
        Me.CheckBoxAutoConnect.UseVisualStyleBackColor = True
        '
        'CheckBoxShowNotifications
        '
        Me.CheckBoxShowNotifications.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxShowNotifications, Nothing)
        ' This hint comes from the resource entry "CheckBoxShowNotifications.BalloonText" instead
        ' of an inline literal. Changing the hint means changing that resource entry, not this
        ' line.
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxShowNotifications, resources.GetString("CheckBoxShowNotifications.BalloonText"))
        Me.CheckBoxShowNotifications.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxShowNotifications.Location = New System.Drawing.Point(26, 24)
        Me.CheckBoxShowNotifications.Name = "CheckBoxShowNotifications"
        Me.CheckBoxShowNotifications.Size = New System.Drawing.Size(438, 21)
        Me.CheckBoxShowNotifications.TabIndex = 0
        Me.CheckBoxShowNotifications.Text = "Prefer IPv4 over IPv6 in prefix resolution (out of the box configuration)"
        Me.CheckBoxShowNotifications.UseVisualStyleBackColor = True
        '
        'ComboBoxAdapter
        '
        Me.ComboBoxAdapter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' DropDownList style forbids typed text, so only entries in Items can be chosen. No items
        ' are added in this method, and the list starts disabled.
        Me.ComboBoxAdapter.Enabled = False
        Me.ComboBoxAdapter.FormattingEnabled = True
        ' x=325 puts the list 16px to the right of CheckBoxEnableDhcp, which spans 26 to
        ' 26+283=309 on the same y=54 row, so it reads as that row's value field.
        Me.ComboBoxAdapter.Location = New System.Drawing.Point(325, 54)
        Me.ComboBoxAdapter.Name = "ComboBoxAdapter"
        Me.ComboBoxAdapter.Size = New System.Drawing.Size(99, 25)
        Me.ComboBoxAdapter.TabIndex = 3
        '
        'GroupBoxConnection
        '
        Me.GroupBoxConnection.BackColor = System.Drawing.Color.Transparent
        ' The first control added to a parent gets child index 0 and is drawn in front of later
        ' ones. Keyboard order comes from TabIndex instead: EnableProxy 0, Interface 1, EnableDhcp
        ' 2, Adapter 3, Secure 4. That walks each check box and then its list, row by row.
        Me.GroupBoxConnection.Controls.Add(Me.ComboBoxAdapter)
        Me.GroupBoxConnection.Controls.Add(Me.ComboBoxInterface)
        Me.GroupBoxConnection.Controls.Add(Me.CheckBoxEnableDhcp)
        Me.GroupBoxConnection.Controls.Add(Me.CheckBoxEnableProxy)
        Me.GroupBoxConnection.Controls.Add(Me.CheckBoxSecure)
        ' On TabPanelFourth this box starts at y=151, under the two columns of loose check boxes,
        ' whose last row ends at 113+21=134.
        Me.GroupBoxConnection.Location = New System.Drawing.Point(18, 151)
        Me.GroupBoxConnection.Name = "GroupBoxConnection"
        Me.GroupBoxConnection.Size = New System.Drawing.Size(669, 114)
        Me.GroupBoxConnection.TabIndex = 10
        Me.GroupBoxConnection.TabStop = False
        ' The two literals joined with & _ form a single caption string, concatenated at compile
        ' time. The caption wraps only if it does not fit the 669px box width.
        Me.GroupBoxConnection.Text = "TCP connects timeout (not IPv6) for IPv4 (TCP/IPv4) and IPv6 (TCP/IPv6) packet tr" & _
    "ansmissions"
        '
        'ComboBoxInterface
        '
        Me.ComboBoxInterface.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ' Starts disabled with no items, like ComboBoxAdapter. Nothing in this method enables
        ' either list.
        Me.ComboBoxInterface.Enabled = False
        Me.ComboBoxInterface.FormattingEnabled = True
        ' At y=23 the list lines up with CheckBoxEnableProxy at y=25, whose right edge is
        ' 26+295=321, so the list starts 4px after it.
        Me.ComboBoxInterface.Location = New System.Drawing.Point(325, 23)
        Me.ComboBoxInterface.Name = "ComboBoxInterface"
        Me.ComboBoxInterface.Size = New System.Drawing.Size(99, 25)
        Me.ComboBoxInterface.TabIndex = 1
        '
        'CheckBoxEnableDhcp
        '
        Me.CheckBoxEnableDhcp.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxEnableDhcp, Nothing)
        ' This hint is inline markup. Double quotes inside the VB string are doubled, so each ""
        ' turns into one quote in the style attribute.
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxEnableDhcp, "<div style=""padding-left: 3px;""><div style=""font-size: 9.5pt;"">Specifies the am" & _
                    "ount of time (in milliseconds) to complete a connection request before failing." & _
                    "</div></div>")
        Me.CheckBoxEnableDhcp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxEnableDhcp.Location = New System.Drawing.Point(26, 54)
        Me.CheckBoxEnableDhcp.Name = "CheckBoxEnableDhcp"
        Me.CheckBoxEnableDhcp.Size = New System.Drawing.Size(283, 21)
        Me.CheckBoxEnableDhcp.TabIndex = 2
        Me.CheckBoxEnableDhcp.Text = "Time-out for completing connection requests (SYN)"
        Me.CheckBoxEnableDhcp.UseVisualStyleBackColor = True
        '
        'CheckBoxEnableProxy
        '
        Me.CheckBoxEnableProxy.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxEnableProxy, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxEnableProxy, "<div style=""padding-left: 3px;""><div style=""font-size: 9.5pt;"">no more packets " & _
                    "will need to be processed, the connection will become available to service new " & _
                    "requests.</div></div>")
        Me.CheckBoxEnableProxy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxEnableProxy.Location = New System.Drawing.Point(26, 25)
        Me.CheckBoxEnableProxy.Name = "CheckBoxEnableProxy"
        Me.CheckBoxEnableProxy.Size = New System.Drawing.Size(295, 21)
        Me.CheckBoxEnableProxy.TabIndex = 0
        Me.CheckBoxEnableProxy.Text = "Time delay to release TCP connection (TIME_WAIT)"
        Me.CheckBoxEnableProxy.UseVisualStyleBackColor = True
        '
        'CheckBoxSecure
        '
        Me.CheckBoxSecure.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxSecure, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxSecure, "<div style=""padding-left: 3px;""><div style=""font-size: 9.5pt;"">This time-out " & _
                    "is designed to prevent a malicious Denial of Service (DoS) attack against a host" & _
                    ", disabling the overwhelming of the server by not allowing too many half-open t" & _
                    "hreads.</div></div>")
        Me.CheckBoxSecure.ForeColor = System.Drawing.SystemColors.ControlText
        ' At y=83 this is the third row of the box, with no list beside it. Its TabIndex 4 puts it
        ' after both list rows.
        Me.CheckBoxSecure.Location = New System.Drawing.Point(26, 83)
        Me.CheckBoxSecure.Name = "CheckBoxSecure"
        Me.CheckBoxSecure.Size = New System.Drawing.Size(377, 21)
        Me.CheckBoxSecure.TabIndex = 4
        Me.CheckBoxSecure.Text = "Limit of connections to the server from the same network (TCP)"
        Me.CheckBoxSecure.UseVisualStyleBackColor = True
        '
        'CheckBoxMetered
        '
        Me.CheckBoxMetered.AutoSize = True
        ' Transparent BackColor only takes effect because UseVisualStyleBackColor is False below.
        ' This check box sits directly on TabPanelFourth, so the panel's background must show
        ' through it.
        Me.CheckBoxMetered.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxMetered, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxMetered, resources.GetString("CheckBoxMetered.BalloonText"))
        Me.CheckBoxMetered.ForeColor = System.Drawing.SystemColors.ControlText
        ' Right column of TabPanelFourth at x=374. Both columns use rows at y=14, 47, 80 and 113,
        ' 33px apart, and this is the bottom row.
        Me.CheckBoxMetered.Location = New System.Drawing.Point(374, 113)
        Me.CheckBoxMetered.Name = "CheckBoxMetered"
        Me.CheckBoxMetered.Size = New System.Drawing.Size(248, 21)
        Me.CheckBoxMetered.TabIndex = 9
        Me.CheckBoxMetered.Text = "Threshold maximum number of TCP open connections"
        Me.CheckBoxMetered.UseVisualStyleBackColor = False
        '
        'NumericUpDownTimeout
        '
        Me.NumericUpDownTimeout.Enabled = False
        ' x=582 is the right edge of CheckBoxAutoReconnect (374+208). At y=78 it sits 2px above
        ' that check box's y=80 row, so the spinner reads as its value field.
        Me.NumericUpDownTimeout.Location = New System.Drawing.Point(582, 78)
        ' New Decimal(Integer()) takes the low, middle and high 32-bit words of the 96-bit integer
        ' and then a flags word holding sign and scale. With only the low word set, {1,0,0,0} is
        ' exactly 1. Maximum keeps the NumericUpDown default of 100, so the range is 1 to 100.
        Me.NumericUpDownTimeout.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownTimeout.Name = "NumericUpDownTimeout"
        Me.NumericUpDownTimeout.Size = New System.Drawing.Size(50, 24)
        Me.NumericUpDownTimeout.TabIndex = 6
        Me.NumericUpDownTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ' Value 7 lies inside 1..100. Because BeginInit is in effect, even a value outside the
        ' range would not throw here; EndInit would constrain it instead.
        Me.NumericUpDownTimeout.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.BackColor = System.Drawing.Color.Transparent
        ' Follows the spinner: 582 plus its width of 50 gives 632, and a 5px gap gives x=637.
        Me.LabelStatus.Location = New System.Drawing.Point(637, 81)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(35, 17)
        Me.LabelStatus.TabIndex = 7
        Me.LabelStatus.Text = "Value"
        '
        'CheckBoxAutoReconnect
        '
        Me.CheckBoxAutoReconnect.AutoSize = True
        Me.CheckBoxAutoReconnect.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxAutoReconnect, Nothing)
        ' Like most hints here it has no caption, only body markup. If a caption is added later,
        ' every other SetBalloonCaption call still passes Nothing, so balloons would start to
        ' differ in style.
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxAutoReconnect, "<div style=""padding-left: 3px;""><div style=""font-size: 9.5pt;"">Determines the " & _
                    "number of times that the TCP makes to retransmit unacknowledged data segments f" & _
                    "or the IPV4 layer.</div></div>")
        Me.CheckBoxAutoReconnect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxAutoReconnect.Location = New System.Drawing.Point(374, 80)
        Me.CheckBoxAutoReconnect.Name = "CheckBoxAutoReconnect"
        Me.CheckBoxAutoReconnect.Size = New System.Drawing.Size(208, 21)
        Me.CheckBoxAutoReconnect.TabIndex = 5
        Me.CheckBoxAutoReconnect.Text = "Max number of IPv4 data retransmissions"
        Me.CheckBoxAutoReconnect.UseVisualStyleBackColor = False
        '
        'CheckBoxLogging
        '
        Me.CheckBoxLogging.AutoSize = True
        Me.CheckBoxLogging.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxLogging, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxLogging, resources.GetString("CheckBoxLogging.BalloonText"))
        Me.CheckBoxLogging.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxLogging.Location = New System.Drawing.Point(374, 47)
        Me.CheckBoxLogging.Name = "CheckBoxLogging"
        Me.CheckBoxLogging.Size = New System.Drawing.Size(210, 21)
        Me.CheckBoxLogging.TabIndex = 3
        Me.CheckBoxLogging.Text = "Timeout for half-open connections"
        Me.CheckBoxLogging.UseVisualStyleBackColor = False
        '
        'CheckBoxFirewall
        '
        Me.CheckBoxFirewall.AutoSize = True
        Me.CheckBoxFirewall.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxFirewall, Nothing)
        ' This hint is read at run time from App.StringTable by numeric key. App.StringTable must
        ' therefore be ready before InitializeControls runs, or the form cannot be built.
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxFirewall, App.StringTable.GetString(68584))
        Me.CheckBoxFirewall.ForeColor = System.Drawing.SystemColors.ControlText
        ' Top row of the right column, at the same y=14 as CheckBoxPriority in the left column.
        Me.CheckBoxFirewall.Location = New System.Drawing.Point(374, 14)
        Me.CheckBoxFirewall.Name = "CheckBoxFirewall"
        Me.CheckBoxFirewall.Size = New System.Drawing.Size(239, 21)
        Me.CheckBoxFirewall.TabIndex = 1
        Me.CheckBoxFirewall.Text = "Max number of IPv6 data retransmissions"
        Me.CheckBoxFirewall.UseVisualStyleBackColor = False
        '
        'CheckBoxBroadcast
        '
        Me.CheckBoxBroadcast.AutoSize = True
        Me.CheckBoxBroadcast.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxBroadcast, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxBroadcast, resources.GetString("CheckBoxBroadcast.BalloonText"))
        Me.CheckBoxBroadcast.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxBroadcast.Location = New System.Drawing.Point(23, 113)
        Me.CheckBoxBroadcast.Name = "CheckBoxBroadcast"
        Me.CheckBoxBroadcast.Size = New System.Drawing.Size(290, 21)
        ' Tab order on TabPanelFourth crosses the columns row by row. Priority 0 and Firewall 1
        ' are at y=14, Compression 2 and Logging 3 at y=47, WakeOnLan 4, AutoReconnect 5, the
        ' spinner 6 and its label 7 at y=80, and this box 8 and Metered 9 at y=113. The two group
        ' boxes follow as 10 and 11.
        Me.CheckBoxBroadcast.TabIndex = 8
        Me.CheckBoxBroadcast.Text = "Dynamic data retransmission for performance"
        Me.CheckBoxBroadcast.UseVisualStyleBackColor = False
        '
        'CheckBoxWakeOnLan
        '
        Me.CheckBoxWakeOnLan.AutoSize = True
        Me.CheckBoxWakeOnLan.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxWakeOnLan, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxWakeOnLan, "<div style=""padding-left: 3px;""><div style=""font-size: 9.5pt;"">With IPv6 TCP/" & _
                    "SYN uses the following sequence of time-outs: Connection process is started, wa" & _
                    "it 1 second, retry the connection.</div></div>")
        Me.CheckBoxWakeOnLan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxWakeOnLan.Location = New System.Drawing.Point(23, 80)
        Me.CheckBoxWakeOnLan.Name = "CheckBoxWakeOnLan"
        Me.CheckBoxWakeOnLan.Size = New System.Drawing.Size(293, 21)
        Me.CheckBoxWakeOnLan.TabIndex = 4
        Me.CheckBoxWakeOnLan.Text = "TCP/IPv6 retransmitting connection times"
        Me.CheckBoxWakeOnLan.UseVisualStyleBackColor = False
        '
        'CheckBoxPriority
        '
        Me.CheckBoxPriority.AutoSize = True
        Me.CheckBoxPriority.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxPriority, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxPriority, resources.GetString("CheckBoxPriority.BalloonText"))
        Me.CheckBoxPriority.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxPriority.Location = New System.Drawing.Point(23, 14)
        Me.CheckBoxPriority.Name = "CheckBoxPriority"
        Me.CheckBoxPriority.Size = New System.Drawing.Size(262, 21)
        Me.CheckBoxPriority.TabIndex = 0
        Me.CheckBoxPriority.Text = "Initial retransmit time (local SYN or ACK wait)"
        Me.CheckBoxPriority.UseVisualStyleBackColor = False
        '
        'CheckBoxCompression
        '
        Me.CheckBoxCompression.AutoSize = True
        Me.CheckBoxCompression.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxCompression, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxCompression, resources.GetString("CheckBoxCompression.BalloonText"))
        Me.CheckBoxCompression.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxCompression.Location = New System.Drawing.Point(23, 47)
        Me.CheckBoxCompression.Name = "CheckBoxCompression"
        Me.CheckBoxCompression.Size = New System.Drawing.Size(302, 21)
        Me.CheckBoxCompression.TabIndex = 2
        Me.CheckBoxCompression.Text = "TCP/IP with keep-alive time for the inactive connection"
        Me.CheckBoxCompression.UseVisualStyleBackColor = False
        '
        'GroupBoxAdvanced
        '
        Me.GroupBoxAdvanced.BackColor = System.Drawing.Color.Transparent
        ' ItemPanelMenu is added first and gets child index 0, and ListViewNetworks gets index 1.
        ' Windows Forms docks children from the highest index down, so the list docks Left first
        ' and the Fill panel takes what is left. Swapping these two Add calls would let the Fill
        ' panel take the whole area before the list is placed.
        Me.GroupBoxAdvanced.Controls.Add(Me.ItemPanelMenu)
        Me.GroupBoxAdvanced.Controls.Add(Me.ListViewNetworks)
        ' The client area of this 682x231 box starts at (3,20). The list takes 549px of it and the
        ' menu panel the remaining 127px: 3+549+127+3=682 wide and 20+208+3=231 tall. These
        ' numbers are why the two docked children have the locations and sizes set below.
        Me.GroupBoxAdvanced.Location = New System.Drawing.Point(11, 6)
        Me.GroupBoxAdvanced.Name = "GroupBoxAdvanced"
        Me.GroupBoxAdvanced.Size = New System.Drawing.Size(682, 231)
        Me.GroupBoxAdvanced.TabIndex = 0
        Me.GroupBoxAdvanced.TabStop = False
        Me.GroupBoxAdvanced.Text = "Network service component"
        '
        'ItemPanelMenu
        '
        '
        '
        '
        Me.ItemPanelMenu.BackgroundStyle.Class = ""
        Me.ItemPanelMenu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanelMenu.ContainerControlProcessDialogKey = True
        Me.ItemPanelMenu.Cursor = System.Windows.Forms.Cursors.Hand
        ' Dock Fill overrides the Location and Size set below. They only record the space that is
        ' left once ListViewNetworks has docked Left.
        Me.ItemPanelMenu.Dock = System.Windows.Forms.DockStyle.Fill
        ' The three items are listed in display order. With Vertical orientation and ItemSpacing 4
        ' they stack top to bottom, 4px apart.
        Me.ItemPanelMenu.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItemApply, Me.ButtonItemRefresh, Me.ButtonItemReset})
        Me.ItemPanelMenu.ItemSpacing = 4
        Me.ItemPanelMenu.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanelMenu.Location = New System.Drawing.Point(552, 20)
        Me.ItemPanelMenu.Name = "ItemPanelMenu"
        Me.ItemPanelMenu.Size = New System.Drawing.Size(127, 208)
        Me.ItemPanelMenu.TabIndex = 1
        '
        'ButtonItemApply
        '
        Me.ButtonItemApply.BeginGroup = True
        Me.ButtonItemApply.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItemApply.Cursor = System.Windows.Forms.Cursors.Hand
        ' Highlight text with HotTrack colour, underline on hover and Color hot tracking makes
        ' each item look and react like a link rather than drawing a button face. The other two
        ' items repeat these settings, so any style change has to be made to all three.
        Me.ButtonItemApply.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ButtonItemApply.HotFontUnderline = True
        Me.ButtonItemApply.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.ButtonItemApply.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        ' The image is read from resources by key "ButtonItemApply.Image" and cast to Image.
        ' ImageFixedSize 16x16 then draws it at that size whatever the resource image's own
        ' dimensions are.
        Me.ButtonItemApply.Image = CType(resources.GetObject("ButtonItemApply.Image"), System.Drawing.Image)
        Me.ButtonItemApply.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ButtonItemApply.Name = "ButtonItemApply"
        Me.ButtonItemApply.Text = "..."
        '
        'ButtonItemRefresh
        '
        Me.ButtonItemRefresh.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItemRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItemRefresh.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ButtonItemRefresh.HotFontUnderline = True
        Me.ButtonItemRefresh.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.ButtonItemRefresh.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.ButtonItemRefresh.Image = CType(resources.GetObject("ButtonItemRefresh.Image"), System.Drawing.Image)
        Me.ButtonItemRefresh.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ButtonItemRefresh.Name = "ButtonItemRefresh"
        Me.ButtonItemRefresh.Text = "Happy Btn"
        '
        'ButtonItemReset
        '
        Me.ButtonItemReset.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItemReset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItemReset.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ButtonItemReset.HotFontUnderline = True
        Me.ButtonItemReset.HotForeColor = System.Drawing.SystemColors.HotTrack
        Me.ButtonItemReset.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.ButtonItemReset.Image = CType(resources.GetObject("ButtonItemReset.Image"), System.Drawing.Image)
        Me.ButtonItemReset.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ButtonItemReset.Name = "ButtonItemReset"
        Me.ButtonItemReset.Text = "Favorites"
        '
        'ListViewNetworks
        '
        Me.ListViewNetworks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderName, Me.ColumnHeaderAddress, Me.ColumnHeaderType, Me.ColumnHeaderStatus})
        Me.ListViewNetworks.Dock = System.Windows.Forms.DockStyle.Left
        Me.ListViewNetworks.FullRowSelect = True
        Me.ListViewNetworks.Location = New System.Drawing.Point(3, 20)
        ' With MultiSelect off and FullRowSelect on, at most one row is selected at a time, and a
        ' click anywhere in a row selects the whole row.
        Me.ListViewNetworks.MultiSelect = False
        Me.ListViewNetworks.Name = "ListViewNetworks"
        Me.ListViewNetworks.Size = New System.Drawing.Size(549, 208)
        ' Rows draw icons from ImageListIcons by image index or key. The image list holds no
        ' images after this method, so rows show icons only once images are added to it.
        Me.ListViewNetworks.SmallImageList = Me.ImageListIcons
        Me.ListViewNetworks.TabIndex = 0
        Me.ListViewNetworks.UseCompatibleStateImageBehavior = False
        ' Column headers are only shown in Details view, so the four ColumnHeader settings below
        ' have no visible effect in any other view.
        Me.ListViewNetworks.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderName
        '
        Me.ColumnHeaderName.Tag = "NR"
        Me.ColumnHeaderName.Text = "Value"
        Me.ColumnHeaderName.Width = 80
        '
        'ColumnHeaderAddress
        '
        Me.ColumnHeaderAddress.Tag = "STATUS"
        Me.ColumnHeaderAddress.Text = "Status"
        Me.ColumnHeaderAddress.Width = 70
        '
        'ColumnHeaderType
        '
        Me.ColumnHeaderType.Tag = "NAME"
        Me.ColumnHeaderType.Text = "Setting"
        Me.ColumnHeaderType.Width = 250
        '
        'ColumnHeaderStatus
        '
        Me.ColumnHeaderStatus.Tag = "GROUP"
        Me.ColumnHeaderStatus.Text = "Component category"
        Me.ColumnHeaderStatus.Width = 110
        '
        'ImageListIcons
        '
        Me.ImageListIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListIcons.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'GroupBoxPorts
        '
        Me.GroupBoxPorts.BackColor = System.Drawing.Color.Transparent
        ' Add order differs from keyboard order. TabIndex runs Cache 0 at y=22, Verbose 1 at y=50,
        ' KeepAlive 2 at y=78, UseSsl 3 at y=106 and Retry 4 at y=134, one row every 28px from top
        ' to bottom.
        Me.GroupBoxPorts.Controls.Add(Me.CheckBoxUseSsl)
        Me.GroupBoxPorts.Controls.Add(Me.CheckBoxVerbose)
        Me.GroupBoxPorts.Controls.Add(Me.CheckBoxKeepAlive)
        Me.GroupBoxPorts.Controls.Add(Me.CheckBoxRetry)
        Me.GroupBoxPorts.Controls.Add(Me.CheckBoxCache)
        ' On TabPanelThird this box starts at y=243, 6px below GroupBoxAdvanced, which ends at
        ' 6+231=237. It is 165 tall, so it ends at 408.
        Me.GroupBoxPorts.Location = New System.Drawing.Point(12, 243)
        Me.GroupBoxPorts.Name = "GroupBoxPorts"
        Me.GroupBoxPorts.Size = New System.Drawing.Size(681, 165)
        Me.GroupBoxPorts.TabIndex = 1
        Me.GroupBoxPorts.TabStop = False
        Me.GroupBoxPorts.Text = "Default security enabled or disabled"
        '
        'CheckBoxUseSsl
        '
        Me.CheckBoxUseSsl.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxUseSsl, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxUseSsl, "<div style=""padding-left: 3px;""><div style=""font-size: 9.5pt;"">This setting al" & _
                    "lows to set the browser alerts when attempts are made to display content that is" & _
                    " not encrypted.</div></div>")
        Me.CheckBoxUseSsl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxUseSsl.Location = New System.Drawing.Point(24, 106)
        Me.CheckBoxUseSsl.Name = "CheckBoxUseSsl"
        Me.CheckBoxUseSsl.Size = New System.Drawing.Size(286, 21)
        Me.CheckBoxUseSsl.TabIndex = 3
        Me.CheckBoxUseSsl.Text = "Web HTTP security setting for SSL transaction"
        Me.CheckBoxUseSsl.UseVisualStyleBackColor = True
        '
        'CheckBoxVerbose
        '
        Me.CheckBoxVerbose.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxVerbose, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxVerbose, resources.GetString("CheckBoxVerbose.BalloonText"))
        Me.CheckBoxVerbose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxVerbose.Location = New System.Drawing.Point(24, 50)
        Me.CheckBoxVerbose.Name = "CheckBoxVerbose"
        Me.CheckBoxVerbose.Size = New System.Drawing.Size(325, 21)
        Me.CheckBoxVerbose.TabIndex = 1
        Me.CheckBoxVerbose.Text = "Web to disable automatic prompts for file downloads"
        Me.CheckBoxVerbose.UseVisualStyleBackColor = True
        '
        'CheckBoxKeepAlive
        '
        Me.CheckBoxKeepAlive.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxKeepAlive, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxKeepAlive, "<div style=""padding-left: 3px;""><div style=""font-size: 9.5pt;"">The more syste" & _
                    "m scanning a file, the CPU time is higher. If you disable smart screen filter, " & _
                    "Windows skips the file or scanning application, leaving time to other tasks.</d" & _
                    "iv></div>")
        Me.CheckBoxKeepAlive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxKeepAlive.Location = New System.Drawing.Point(24, 78)
        Me.CheckBoxKeepAlive.Name = "CheckBoxKeepAlive"
        Me.CheckBoxKeepAlive.Size = New System.Drawing.Size(259, 21)
        Me.CheckBoxKeepAlive.TabIndex = 2
        Me.CheckBoxKeepAlive.Text = "Smart screen filter for file download protection"
        Me.CheckBoxKeepAlive.UseVisualStyleBackColor = True
        '
        'CheckBoxRetry
        '
        Me.CheckBoxRetry.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxRetry, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxRetry, resources.GetString("CheckBoxRetry.BalloonText"))
        Me.CheckBoxRetry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxRetry.Location = New System.Drawing.Point(24, 134)
        Me.CheckBoxRetry.Name = "CheckBoxRetry"
        Me.CheckBoxRetry.Size = New System.Drawing.Size(288, 21)
        Me.CheckBoxRetry.TabIndex = 4
        Me.CheckBoxRetry.Text = "Basic authentication over an unencrypted channel"
        Me.CheckBoxRetry.UseVisualStyleBackColor = True
        '
        'CheckBoxCache
        '
        Me.CheckBoxCache.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxCache, Nothing)
        ' Another hint keyed into App.StringTable. The number is an opaque lookup key and must
        ' stay paired with this control.
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxCache, App.StringTable.GetString(71269))
        Me.CheckBoxCache.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxCache.Location = New System.Drawing.Point(24, 22)
        Me.CheckBoxCache.Name = "CheckBoxCache"
        Me.CheckBoxCache.Size = New System.Drawing.Size(267, 21)
        Me.CheckBoxCache.TabIndex = 0
        Me.CheckBoxCache.Text = "Security warning to display mixed content"
        Me.CheckBoxCache.UseVisualStyleBackColor = True
        '
        'LabelHostName
        '
        Me.LabelHostName.AutoSize = True
        Me.LabelHostName.ForeColor = System.Drawing.SystemColors.ControlText
        ' Sits at x=254 between LabelSubnet (x=65) and LabelGateway (x=461), all on the y=43 row
        ' inside GroupBoxTimeouts above LevelSlider.
        Me.LabelHostName.Location = New System.Drawing.Point(254, 43)
        Me.LabelHostName.Name = "LabelHostName"
        Me.LabelHostName.Size = New System.Drawing.Size(49, 17)
        Me.LabelHostName.TabIndex = 1
        Me.LabelHostName.Text = "Value: "
        '
        'LabelPort
        '
        Me.LabelPort.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ' Anchored on all four sides, the label keeps its left offset of 116 and its right and
        ' bottom margins if NetworkTabPanel changes size. AutoSize is off, so the long Text wraps
        ' inside the 563x74 box instead of growing onto one line.
        Me.LabelPort.BackColor = System.Drawing.Color.Transparent
        Me.LabelPort.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        ' x=116 clears PictureBoxLogo, which spans 13 to 109 at the 96px width given to it.
        Me.LabelPort.Location = New System.Drawing.Point(116, 9)
        Me.LabelPort.Name = "LabelPort"
        Me.LabelPort.Size = New System.Drawing.Size(563, 74)
        Me.LabelPort.TabIndex = 0
        Me.LabelPort.Text = "Deep and detailed system settings that are disabled by default are in the registr" & _
            "y knows the default value of the set of such important components of the switch " & _
            "typically disabled by default and their capabilities and revision."
        '
        'AutomaticCheckBox
        '
        Me.AutomaticCheckBox.AutoSize = True
        Me.AutomaticCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipHint.SetBalloonCaption(Me.AutomaticCheckBox, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.AutomaticCheckBox, resources.GetString("AutomaticCheckBox.BalloonText"))
        Me.AutomaticCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        ' At (23,116) the check box overlaps the top edge of GroupBoxDns, which starts at (14,118)
        ' and has no Text of its own. The check box therefore occupies that group box's caption
        ' position.
        Me.AutomaticCheckBox.Location = New System.Drawing.Point(23, 116)
        Me.AutomaticCheckBox.Name = "AutomaticCheckBox"
        Me.AutomaticCheckBox.Size = New System.Drawing.Size(199, 21)
        Me.AutomaticCheckBox.TabIndex = 2
        ' The caption ends in a tab character (ChrW(9)). Any code that compares Text with a
        ' literal must include it.
        Me.AutomaticCheckBox.Text = "Web to disabling mixed content" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.AutomaticCheckBox.UseVisualStyleBackColor = False
        '
        'GroupBoxDns
        '
        Me.GroupBoxDns.BackColor = System.Drawing.Color.Transparent
        ' CheckBoxIpv6 is added before GroupBoxTimeouts, so it has the lower child index and is
        ' drawn in front. That matters because the check box at (74,97) overlaps the top edge of
        ' GroupBoxTimeouts at (62,98), which also has no Text. Reordering these Adds would hide
        ' part of it behind the box.
        Me.GroupBoxDns.Controls.Add(Me.CheckBoxIpv6)
        Me.GroupBoxDns.Controls.Add(Me.ComboBoxDnsMode)
        Me.GroupBoxDns.Controls.Add(Me.GroupBoxTimeouts)
        Me.GroupBoxDns.Controls.Add(Me.CheckBoxDebug)
        Me.GroupBoxDns.Location = New System.Drawing.Point(14, 118)
        Me.GroupBoxDns.Name = "GroupBoxDns"
        Me.GroupBoxDns.Size = New System.Drawing.Size(677, 291)
        Me.GroupBoxDns.TabIndex = 1
        Me.GroupBoxDns.TabStop = False
        '
        'CheckBoxIpv6
        '
        Me.CheckBoxIpv6.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxIpv6, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxIpv6, resources.GetString("CheckBoxIpv6.BalloonText"))
        Me.CheckBoxIpv6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxIpv6.Location = New System.Drawing.Point(74, 97)
        Me.CheckBoxIpv6.Name = "CheckBoxIpv6"
        Me.CheckBoxIpv6.Size = New System.Drawing.Size(247, 21)
        Me.CheckBoxIpv6.TabIndex = 1
        ' Caption read from App.StringTable at run time. With AutoSize on, its width follows
        ' whatever string comes back.
        Me.CheckBoxIpv6.Text = App.StringTable.GetString(72292)
        Me.CheckBoxIpv6.UseVisualStyleBackColor = True
        '
        'ComboBoxDnsMode
        '
        Me.ComboBoxDnsMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDnsMode.Enabled = False
        Me.ComboBoxDnsMode.FormattingEnabled = True
        ' x=277 is exactly where CheckBoxDebug ends (43+234), on nearly the same row (43 against
        ' 45), so the list reads as that check box's value.
        Me.ComboBoxDnsMode.Location = New System.Drawing.Point(277, 43)
        Me.ComboBoxDnsMode.Name = "ComboBoxDnsMode"
        Me.ComboBoxDnsMode.Size = New System.Drawing.Size(286, 25)
        Me.ComboBoxDnsMode.TabIndex = 1
        '
        'GroupBoxTimeouts
        '
        Me.GroupBoxTimeouts.Controls.Add(Me.LevelSlider)
        Me.GroupBoxTimeouts.Controls.Add(Me.LabelHostName)
        Me.GroupBoxTimeouts.Controls.Add(Me.LabelSubnet)
        Me.GroupBoxTimeouts.Controls.Add(Me.LabelGateway)
        ' Nested inside GroupBoxDns rather than in the tab panel, so its (62,98) is measured from
        ' GroupBoxDns's own corner.
        Me.GroupBoxTimeouts.Location = New System.Drawing.Point(62, 98)
        Me.GroupBoxTimeouts.Name = "GroupBoxTimeouts"
        Me.GroupBoxTimeouts.Size = New System.Drawing.Size(552, 120)
        Me.GroupBoxTimeouts.TabIndex = 0
        Me.GroupBoxTimeouts.TabStop = False
        '
        'LevelSlider
        '
        Me.LevelSlider.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LevelSlider.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        ' The slider has three positions, from Minimum 1 to Maximum 3, and starts at 1. Its own
        ' label is hidden. The slider spans x=63 to 63+427=490, so LabelSubnet at 65,
        ' LabelHostName at 254 and LabelGateway at 461 sit above its left end, middle and right
        ' end.
        Me.LevelSlider.LabelVisible = False
        Me.LevelSlider.Location = New System.Drawing.Point(63, 74)
        ' Maximum is set before Minimum and Value, so the range 1..3 is already complete when
        ' Value 1 is assigned.
        Me.LevelSlider.Maximum = 3
        Me.LevelSlider.Minimum = 1
        Me.LevelSlider.Name = "LevelSlider"
        Me.LevelSlider.Size = New System.Drawing.Size(427, 27)
        Me.LevelSlider.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LevelSlider.TabIndex = 3
        Me.LevelSlider.Value = 1
        '
        'LabelSubnet
        '
        Me.LabelSubnet.AutoSize = True
        Me.LabelSubnet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSubnet.Location = New System.Drawing.Point(65, 43)
        Me.LabelSubnet.Name = "LabelSubnet"
        Me.LabelSubnet.Size = New System.Drawing.Size(35, 17)
        Me.LabelSubnet.TabIndex = 0
        ' Caption read from App.StringTable. This label and LabelGateway both take their text this
        ' way, while LabelHostName uses an inline literal.
        Me.LabelSubnet.Text = App.StringTable.GetString(72516)
        '
        'LabelGateway
        '
        Me.LabelGateway.AutoSize = True
        Me.LabelGateway.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelGateway.Location = New System.Drawing.Point(461, 43)
        Me.LabelGateway.Name = "LabelGateway"
        Me.LabelGateway.Size = New System.Drawing.Size(31, 17)
        Me.LabelGateway.TabIndex = 2
        Me.LabelGateway.Text = App.StringTable.GetString(72525)
        '
        'CheckBoxDebug
        '
        Me.CheckBoxDebug.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxDebug, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxDebug, resources.GetString("CheckBoxDebug.BalloonText"))
        Me.CheckBoxDebug.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxDebug.Location = New System.Drawing.Point(43, 45)
        Me.CheckBoxDebug.Name = "CheckBoxDebug"
        Me.CheckBoxDebug.Size = New System.Drawing.Size(234, 21)
        Me.CheckBoxDebug.TabIndex = 0
        Me.CheckBoxDebug.Text = App.StringTable.GetString(72688)
        Me.CheckBoxDebug.UseVisualStyleBackColor = True
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.BackColor = System.Drawing.Color.Transparent
        ' The image comes from the resource key "PictureBoxLogo.Image". With AutoSize size mode
        ' the box takes the image's own size, so the 96x96 set below is replaced whenever the
        ' image's dimensions differ.
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(13, 7)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(96, 96)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLogo.TabIndex = 7
        Me.PictureBoxLogo.TabStop = False
        '
        'GroupBoxBandwidth
        '
        Me.GroupBoxBandwidth.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxBandwidth.Controls.Add(Me.NumericUpDownLimit)
        Me.GroupBoxBandwidth.Controls.Add(Me.RadioButtonStatic)
        Me.GroupBoxBandwidth.Controls.Add(Me.RadioButtonDhcp)
        Me.GroupBoxBandwidth.Controls.Add(Me.LabelMaxConnections)
        Me.GroupBoxBandwidth.Location = New System.Drawing.Point(13, 266)
        Me.GroupBoxBandwidth.Name = "GroupBoxBandwidth"
        Me.GroupBoxBandwidth.Size = New System.Drawing.Size(678, 58)
        Me.GroupBoxBandwidth.TabIndex = 2
        Me.GroupBoxBandwidth.TabStop = False
        ' The group box caption is read from App.StringTable by key, like the captions of both
        ' radio buttons and the label inside it.
        Me.GroupBoxBandwidth.Text = App.StringTable.GetString(72840)
        '
        'NumericUpDownLimit
        '
        Me.NumericUpDownLimit.Enabled = False
        ' x=170 follows RadioButtonDhcp, which spans 37 to 37+132=169, so the spinner reads as
        ' that option's value. It starts disabled.
        Me.NumericUpDownLimit.Location = New System.Drawing.Point(170, 28)
        ' {70,0,0,0} is 70 and {1,0,0,0} below is 1, so the range is 1 to 70 with a starting value
        ' of 10.
        Me.NumericUpDownLimit.Maximum = New Decimal(New Integer() {70, 0, 0, 0})
        Me.NumericUpDownLimit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownLimit.Name = "NumericUpDownLimit"
        Me.NumericUpDownLimit.Size = New System.Drawing.Size(45, 24)
        Me.NumericUpDownLimit.TabIndex = 1
        Me.NumericUpDownLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownLimit.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'RadioButtonStatic
        '
        Me.RadioButtonStatic.AutoSize = True
        ' Both radio buttons have GroupBoxBandwidth as parent, so checking one clears the other.
        ' Neither is checked in this method.
        Me.RadioButtonStatic.Location = New System.Drawing.Point(404, 25)
        Me.RadioButtonStatic.Name = "RadioButtonStatic"
        Me.RadioButtonStatic.Size = New System.Drawing.Size(181, 21)
        Me.RadioButtonStatic.TabIndex = 3
        Me.RadioButtonStatic.TabStop = True
        Me.RadioButtonStatic.Text = App.StringTable.GetString(73039)
        Me.RadioButtonStatic.UseVisualStyleBackColor = True
        '
        'RadioButtonDhcp
        '
        Me.RadioButtonDhcp.AutoSize = True
        Me.RadioButtonDhcp.Location = New System.Drawing.Point(37, 28)
        Me.RadioButtonDhcp.Name = "RadioButtonDhcp"
        Me.RadioButtonDhcp.Size = New System.Drawing.Size(132, 21)
        Me.RadioButtonDhcp.TabIndex = 0
        Me.RadioButtonDhcp.TabStop = True
        Me.RadioButtonDhcp.Text = App.StringTable.GetString(73153)
        Me.RadioButtonDhcp.UseVisualStyleBackColor = True
        '
        'LabelMaxConnections
        '
        Me.LabelMaxConnections.AutoSize = True
        ' x=221 is the spinner's right edge (170+45) plus a 6px gap.
        Me.LabelMaxConnections.Location = New System.Drawing.Point(221, 30)
        Me.LabelMaxConnections.Name = "LabelMaxConnections"
        Me.LabelMaxConnections.Size = New System.Drawing.Size(122, 17)
        Me.LabelMaxConnections.TabIndex = 2
        Me.LabelMaxConnections.Text = App.StringTable.GetString(73223)
        '
        'NumericUpDownMaxConnections
        '
        Me.NumericUpDownMaxConnections.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        ' Starts disabled. No Minimum or Maximum is set, so it keeps the NumericUpDown default
        ' range of 0 to 100, and its Value of 20 lies inside it.
        Me.NumericUpDownMaxConnections.Enabled = False
        ' Placed on TabPanelMain at x=363, exactly where CheckBoxCustomValue ends (20+343), one
        ' pixel above its y=332 row, so it reads as that check box's value field.
        Me.NumericUpDownMaxConnections.Location = New System.Drawing.Point(363, 331)
        Me.NumericUpDownMaxConnections.Name = "NumericUpDownMaxConnections"
        Me.NumericUpDownMaxConnections.Size = New System.Drawing.Size(55, 24)
        Me.NumericUpDownMaxConnections.TabIndex = 4
        Me.NumericUpDownMaxConnections.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownMaxConnections.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'GroupBoxSecurity
        '
        Me.GroupBoxSecurity.BackColor = System.Drawing.Color.Transparent
        ' The box is laid out in rows: GroupBoxLogging at the top, then three rows each made of a
        ' hint label, a spinner at x=300 and a unit label at x=387 (y about 110, 138 and 166),
        ' then two pairs of check boxes at y=199 and y=227.
        Me.GroupBoxSecurity.Controls.Add(Me.LabelHeader)
        Me.GroupBoxSecurity.Controls.Add(Me.LabelFooter)
        Me.GroupBoxSecurity.Controls.Add(Me.LabelNote)
        Me.GroupBoxSecurity.Controls.Add(Me.NumericUpDownRetries)
        Me.GroupBoxSecurity.Controls.Add(Me.NumericUpDownPort)
        Me.GroupBoxSecurity.Controls.Add(Me.NumericUpDownBufferSize)
        Me.GroupBoxSecurity.Controls.Add(Me.GroupBoxLogging)
        Me.GroupBoxSecurity.Controls.Add(Me.CheckBoxFlag1)
        Me.GroupBoxSecurity.Controls.Add(Me.CheckBoxFlag2)
        Me.GroupBoxSecurity.Controls.Add(Me.CheckBoxFlag3)
        Me.GroupBoxSecurity.Controls.Add(Me.CheckBoxFlag4)
        Me.GroupBoxSecurity.Controls.Add(Me.LabelHint1)
        Me.GroupBoxSecurity.Controls.Add(Me.LabelHint2)
        Me.GroupBoxSecurity.Controls.Add(Me.LabelHint3)
        Me.GroupBoxSecurity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBoxSecurity.Location = New System.Drawing.Point(13, 6)
        Me.GroupBoxSecurity.Name = "GroupBoxSecurity"
        Me.GroupBoxSecurity.Size = New System.Drawing.Size(678, 254)
        Me.GroupBoxSecurity.TabIndex = 1
        Me.GroupBoxSecurity.TabStop = False
        Me.GroupBoxSecurity.Text = "BSD socket buffers or connections priority configuration"
        '
        'LabelHeader
        '
        Me.LabelHeader.AutoSize = True
        Me.LabelHeader.ForeColor = System.Drawing.SystemColors.ControlText
        ' Unit label for the first spinner row: "(B)" beside NumericUpDownBufferSize. The two "kB"
        ' labels below mark the rows for NumericUpDownPort and NumericUpDownRetries.
        Me.LabelHeader.Location = New System.Drawing.Point(387, 110)
        Me.LabelHeader.Name = "LabelHeader"
        Me.LabelHeader.Size = New System.Drawing.Size(38, 17)
        Me.LabelHeader.TabIndex = 3
        Me.LabelHeader.Text = "(B)"
        '
        'LabelFooter
        '
        Me.LabelFooter.AutoSize = True
        Me.LabelFooter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFooter.Location = New System.Drawing.Point(387, 138)
        Me.LabelFooter.Name = "LabelFooter"
        Me.LabelFooter.Size = New System.Drawing.Size(25, 17)
        Me.LabelFooter.TabIndex = 6
        Me.LabelFooter.Text = "kB"
        '
        'LabelNote
        '
        Me.LabelNote.AutoSize = True
        Me.LabelNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNote.Location = New System.Drawing.Point(387, 166)
        Me.LabelNote.Name = "LabelNote"
        Me.LabelNote.Size = New System.Drawing.Size(25, 17)
        Me.LabelNote.TabIndex = 9
        Me.LabelNote.Text = "kB"
        '
        'NumericUpDownRetries
        '
        Me.NumericUpDownRetries.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumericUpDownRetries.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NumericUpDownRetries.Location = New System.Drawing.Point(300, 165)
        ' Maximum 100000 with no Minimum or Value set, so the range is 0 to 100000 and the spinner
        ' starts at 0.
        Me.NumericUpDownRetries.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownRetries.Name = "NumericUpDownRetries"
        Me.NumericUpDownRetries.Size = New System.Drawing.Size(79, 24)
        Me.NumericUpDownRetries.TabIndex = 8
        Me.NumericUpDownRetries.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDownPort
        '
        Me.NumericUpDownPort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumericUpDownPort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NumericUpDownPort.Location = New System.Drawing.Point(300, 136)
        ' The range is 0 to 256 and the starting value is 32.
        Me.NumericUpDownPort.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.NumericUpDownPort.Name = "NumericUpDownPort"
        Me.NumericUpDownPort.Size = New System.Drawing.Size(80, 24)
        Me.NumericUpDownPort.TabIndex = 5
        Me.NumericUpDownPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownPort.Value = New Decimal(New Integer() {32, 0, 0, 0})
        '
        'NumericUpDownBufferSize
        '
        Me.NumericUpDownBufferSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumericUpDownBufferSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NumericUpDownBufferSize.Location = New System.Drawing.Point(300, 107)
        ' The range is 0 to 50000 and the starting value is 1500. TabIndex 2 puts it right after
        ' its row label, LabelHint3, which is 1.
        Me.NumericUpDownBufferSize.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.NumericUpDownBufferSize.Name = "NumericUpDownBufferSize"
        Me.NumericUpDownBufferSize.Size = New System.Drawing.Size(79, 24)
        Me.NumericUpDownBufferSize.TabIndex = 2
        Me.NumericUpDownBufferSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDownBufferSize.Value = New Decimal(New Integer() {1500, 0, 0, 0})
        '
        'GroupBoxLogging
        '
        Me.GroupBoxLogging.Controls.Add(Me.RadioPresetA)
        Me.GroupBoxLogging.Controls.Add(Me.RadioPresetB)
        Me.GroupBoxLogging.Controls.Add(Me.RadioPresetC)
        Me.GroupBoxLogging.Controls.Add(Me.RadioPresetD)
        Me.GroupBoxLogging.Controls.Add(Me.RadioPresetE)
        Me.GroupBoxLogging.Controls.Add(Me.RadioPresetF)
        Me.GroupBoxLogging.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBoxLogging.Location = New System.Drawing.Point(58, 22)
        Me.GroupBoxLogging.Name = "GroupBoxLogging"
        Me.GroupBoxLogging.Size = New System.Drawing.Size(562, 81)
        Me.GroupBoxLogging.TabIndex = 0
        Me.GroupBoxLogging.TabStop = False
        Me.GroupBoxLogging.Text = "Range of context sizes of protocol partition vector"
        '
        'RadioPresetA
        '
        Me.RadioPresetA.AutoSize = True
        Me.RadioPresetA.Location = New System.Drawing.Point(386, 53)
        Me.RadioPresetA.Name = "RadioPresetA"
        Me.RadioPresetA.Size = New System.Drawing.Size(103, 21)
        Me.RadioPresetA.TabIndex = 5
        ' Tag holds an upper-case key that is separate from the lower-case caption. Four of the
        ' six Tags are literals, and RadioPresetC and RadioPresetD take theirs from
        ' App.StringTable.
        Me.RadioPresetA.Tag = "CACHEDNAMERESCONTEXTSIZE"
        Me.RadioPresetA.Text = "cached names"
        Me.RadioPresetA.UseVisualStyleBackColor = True
        '
        'RadioPresetB
        '
        Me.RadioPresetB.AutoSize = True
        Me.RadioPresetB.Location = New System.Drawing.Point(207, 53)
        Me.RadioPresetB.Name = "RadioPresetB"
        Me.RadioPresetB.Size = New System.Drawing.Size(109, 21)
        Me.RadioPresetB.TabIndex = 4
        Me.RadioPresetB.Tag = "QUERYIPMATCHINGCACHECONTEXTSIZE"
        Me.RadioPresetB.Text = "search entries"
        Me.RadioPresetB.UseVisualStyleBackColor = True
        '
        'RadioPresetC
        '
        Me.RadioPresetC.AutoSize = True
        Me.RadioPresetC.Location = New System.Drawing.Point(31, 53)
        Me.RadioPresetC.Name = "RadioPresetC"
        Me.RadioPresetC.Size = New System.Drawing.Size(48, 21)
        Me.RadioPresetC.TabIndex = 3
        ' Tag and Text come from the same App.StringTable key, so for this button, and for
        ' RadioPresetD, the Tag always equals the caption.
        Me.RadioPresetC.Tag = App.StringTable.GetString(73783)
        Me.RadioPresetC.Text = App.StringTable.GetString(73783)
        Me.RadioPresetC.UseVisualStyleBackColor = True
        '
        'RadioPresetD
        '
        Me.RadioPresetD.AutoSize = True
        Me.RadioPresetD.Location = New System.Drawing.Point(386, 24)
        Me.RadioPresetD.Name = "RadioPresetD"
        Me.RadioPresetD.Size = New System.Drawing.Size(55, 21)
        Me.RadioPresetD.TabIndex = 2
        Me.RadioPresetD.Tag = App.StringTable.GetString(73805)
        Me.RadioPresetD.Text = App.StringTable.GetString(73805)
        Me.RadioPresetD.UseVisualStyleBackColor = True
        '
        'RadioPresetE
        '
        Me.RadioPresetE.AutoSize = True
        Me.RadioPresetE.Location = New System.Drawing.Point(31, 24)
        Me.RadioPresetE.Name = "RadioPresetE"
        Me.RadioPresetE.Size = New System.Drawing.Size(104, 21)
        ' The buttons form a 3x2 grid at x=31, 207 and 386 and y=24 and 53. TabIndex runs E 0, F 1
        ' and D 2 across the top row, then C 3, B 4 and A 5 across the bottom row.
        Me.RadioPresetE.TabIndex = 0
        Me.RadioPresetE.Tag = "DNSCACHECONTEXTSIZE"
        Me.RadioPresetE.Text = "hosts entries"
        Me.RadioPresetE.UseVisualStyleBackColor = True
        '
        'RadioPresetF
        '
        Me.RadioPresetF.AutoSize = True
        Me.RadioPresetF.Location = New System.Drawing.Point(207, 24)
        Me.RadioPresetF.Name = "RadioPresetF"
        Me.RadioPresetF.Size = New System.Drawing.Size(94, 21)
        Me.RadioPresetF.TabIndex = 1
        Me.RadioPresetF.Tag = "DNSQUERYCACHECONTEXTSIZE"
        Me.RadioPresetF.Text = "query entries"
        Me.RadioPresetF.UseVisualStyleBackColor = True
        '
        'CheckBoxFlag1
        '
        Me.CheckBoxFlag1.AutoSize = True
        Me.CheckBoxFlag1.ForeColor = System.Drawing.SystemColors.ControlText
        ' Right column of the bottom pair of rows at x=404. CheckBoxFlag3 sits above it at y=199,
        ' while CheckBoxFlag2 and CheckBoxFlag4 take the left column at x=38.
        Me.CheckBoxFlag1.Location = New System.Drawing.Point(404, 227)
        Me.CheckBoxFlag1.Name = "CheckBoxFlag1"
        Me.CheckBoxFlag1.Size = New System.Drawing.Size(124, 21)
        Me.CheckBoxFlag1.TabIndex = 12
        Me.CheckBoxFlag1.Text = "Enable PNRP cloud"
        Me.CheckBoxFlag1.UseVisualStyleBackColor = True
        '
        'CheckBoxFlag2
        '
        Me.CheckBoxFlag2.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxFlag2, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxFlag2, resources.GetString("CheckBoxFlag2.BalloonText"))
        Me.CheckBoxFlag2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxFlag2.Location = New System.Drawing.Point(38, 199)
        Me.CheckBoxFlag2.Name = "CheckBoxFlag2"
        Me.CheckBoxFlag2.Size = New System.Drawing.Size(187, 21)
        Me.CheckBoxFlag2.TabIndex = 10
        Me.CheckBoxFlag2.Text = "Force use of SSL layer protocol"
        Me.CheckBoxFlag2.UseVisualStyleBackColor = True
        '
        'CheckBoxFlag3
        '
        Me.CheckBoxFlag3.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxFlag3, Nothing)
        ' Hint read from App.StringTable. CheckBoxFlag1 and CheckBoxFlag4 get no hint at all, so
        ' nothing shows when the pointer is over them.
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxFlag3, App.StringTable.GetString(74123))
        Me.CheckBoxFlag3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxFlag3.Location = New System.Drawing.Point(404, 199)
        Me.CheckBoxFlag3.Name = "CheckBoxFlag3"
        Me.CheckBoxFlag3.Size = New System.Drawing.Size(177, 21)
        Me.CheckBoxFlag3.TabIndex = 11
        Me.CheckBoxFlag3.Text = "Max number of SSL all requests"
        Me.CheckBoxFlag3.UseVisualStyleBackColor = True
        '
        'CheckBoxFlag4
        '
        Me.CheckBoxFlag4.AutoSize = True
        Me.CheckBoxFlag4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxFlag4.Location = New System.Drawing.Point(38, 227)
        Me.CheckBoxFlag4.Name = "CheckBoxFlag4"
        Me.CheckBoxFlag4.Size = New System.Drawing.Size(224, 21)
        Me.CheckBoxFlag4.TabIndex = 10
        Me.CheckBoxFlag4.Text = "Allow non-local node for routing support"
        Me.CheckBoxFlag4.UseVisualStyleBackColor = True
        '
        'LabelHint1
        '
        Me.LabelHint1.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.LabelHint1, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.LabelHint1, App.StringTable.GetString(74607))
        Me.LabelHint1.ForeColor = System.Drawing.SystemColors.ControlText
        ' Right edge 76+218=294, the same as LabelHint2 (142+152) and LabelHint3 (56+238). All
        ' three row labels end 6px before the spinners at x=300, which right-aligns them.
        Me.LabelHint1.Location = New System.Drawing.Point(76, 166)
        Me.LabelHint1.Name = "LabelHint1"
        Me.LabelHint1.Size = New System.Drawing.Size(218, 17)
        Me.LabelHint1.TabIndex = 7
        Me.LabelHint1.Text = "Enabled Internet (NAT) dynamic forwarding"
        '
        'LabelHint2
        '
        Me.LabelHint2.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.LabelHint2, Nothing)
        ' A hint attached to a label, not a check box. It shows when the pointer is over the label
        ' text.
        Me.BalloonTipHint.SetBalloonText(Me.LabelHint2, resources.GetString("LabelHint2.BalloonText"))
        Me.LabelHint2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHint2.Location = New System.Drawing.Point(142, 138)
        Me.LabelHint2.Name = "LabelHint2"
        Me.LabelHint2.Size = New System.Drawing.Size(152, 17)
        Me.LabelHint2.TabIndex = 4
        Me.LabelHint2.Text = "Detect intranet network"
        '
        'LabelHint3
        '
        Me.LabelHint3.AutoSize = True
        Me.BalloonTipHint.SetBalloonCaption(Me.LabelHint3, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.LabelHint3, resources.GetString("LabelHint3.BalloonText"))
        Me.LabelHint3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHint3.Location = New System.Drawing.Point(56, 110)
        Me.LabelHint3.Name = "LabelHint3"
        Me.LabelHint3.Size = New System.Drawing.Size(238, 17)
        Me.LabelHint3.TabIndex = 1
        Me.LabelHint3.Text = "WINS name resolution for legacy systems"
        '
        'CheckBoxFlag5
        '
        Me.CheckBoxFlag5.AutoSize = True
        Me.CheckBoxFlag5.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxFlag5, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxFlag5, resources.GetString("CheckBoxFlag5.BalloonText"))
        Me.CheckBoxFlag5.ForeColor = System.Drawing.SystemColors.ControlText
        ' On TabPanelMain the three loose check boxes sit at x=20 and y=332, 359 and 386, 27px
        ' apart, under GroupBoxBandwidth, which ends at 266+58=324.
        Me.CheckBoxFlag5.Location = New System.Drawing.Point(20, 386)
        Me.CheckBoxFlag5.Name = "CheckBoxFlag5"
        Me.CheckBoxFlag5.Size = New System.Drawing.Size(199, 21)
        Me.CheckBoxFlag5.TabIndex = 0
        Me.CheckBoxFlag5.Text = "Default automatic configuration"
        Me.CheckBoxFlag5.UseVisualStyleBackColor = False
        '
        'CheckBoxFlag6
        '
        Me.CheckBoxFlag6.AutoSize = True
        Me.CheckBoxFlag6.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxFlag6, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxFlag6, resources.GetString("CheckBoxFlag6.BalloonText"))
        Me.CheckBoxFlag6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxFlag6.Location = New System.Drawing.Point(20, 359)
        Me.CheckBoxFlag6.Name = "CheckBoxFlag6"
        Me.CheckBoxFlag6.Size = New System.Drawing.Size(311, 21)
        Me.CheckBoxFlag6.TabIndex = 5
        Me.CheckBoxFlag6.Text = "Maximum number of common data retransmissions for IPv6"
        Me.CheckBoxFlag6.UseVisualStyleBackColor = False
        '
        'CheckBoxCustomValue
        '
        Me.CheckBoxCustomValue.AutoSize = True
        Me.CheckBoxCustomValue.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTipHint.SetBalloonCaption(Me.CheckBoxCustomValue, Nothing)
        Me.BalloonTipHint.SetBalloonText(Me.CheckBoxCustomValue, App.StringTable.GetString(75501))
        Me.CheckBoxCustomValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxCustomValue.Location = New System.Drawing.Point(20, 332)
        Me.CheckBoxCustomValue.Name = "CheckBoxCustomValue"
        Me.CheckBoxCustomValue.Size = New System.Drawing.Size(343, 21)
        Me.CheckBoxCustomValue.TabIndex = 3
        Me.CheckBoxCustomValue.Text = "Initial round trip timeout for connection and retransmitting (initRTT)"
        Me.CheckBoxCustomValue.UseVisualStyleBackColor = False
        '
        'ButtonAction3
        '
        Me.ButtonAction3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        ' DialogResult Cancel makes a click on this button close a dialog opened with ShowDialog
        ' and return Cancel. Because the form's CancelButton points here, pressing Esc does the
        ' same.
        Me.ButtonAction3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonAction3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ' The three buttons share the row y=466. Each is 86 wide with 7px gaps: 423+86+7=516,
        ' 516+86+7=609, and 609+86=695 leaves 9px to the 704px client edge.
        Me.ButtonAction3.Location = New System.Drawing.Point(609, 466)
        Me.ButtonAction3.Name = "ButtonAction3"
        Me.ButtonAction3.Size = New System.Drawing.Size(86, 29)
        Me.ButtonAction3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonAction3.TabIndex = 104
        Me.ButtonAction3.Text = "Cancel"
        '
        'ButtonAction1
        '
        Me.ButtonAction1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonAction1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        ' No DialogResult is set on OK or Apply. Clicking either leaves a modal dialog open unless
        ' a Click handler closes it.
        Me.ButtonAction1.Location = New System.Drawing.Point(423, 466)
        Me.ButtonAction1.Name = "ButtonAction1"
        Me.ButtonAction1.Size = New System.Drawing.Size(86, 29)
        Me.ButtonAction1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonAction1.TabIndex = 102
        Me.ButtonAction1.Text = "OK"
        '
        'ButtonAction2
        '
        Me.ButtonAction2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonAction2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonAction2.Location = New System.Drawing.Point(516, 466)
        Me.ButtonAction2.Name = "ButtonAction2"
        Me.ButtonAction2.Size = New System.Drawing.Size(86, 29)
        Me.ButtonAction2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonAction2.TabIndex = 103
        Me.ButtonAction2.Text = "Apply"
        '
        'TabControlMain
        '
        '
        '
        '
        '
        '
        '
        Me.TabControlMain.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.TabControlMain.ControlBox.MenuBox.Name = ""
        Me.TabControlMain.ControlBox.Name = ""
        Me.TabControlMain.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TabControlMain.ControlBox.MenuBox, Me.TabControlMain.ControlBox.CloseBox})
        ' The close and menu boxes are added as sub-items of the control box, and the box is then
        ' hidden. The tab strip shows neither of them.
        Me.TabControlMain.ControlBox.Visible = False
        ' All four panels dock Fill in the same area, and the control shows only the panel of the
        ' selected tab. Their Add order here does not affect the order of the tab strip.
        Me.TabControlMain.Controls.Add(Me.NetworkTabPanel)
        Me.TabControlMain.Controls.Add(Me.TabPanelThird)
        Me.TabControlMain.Controls.Add(Me.TabPanelFourth)
        Me.TabControlMain.Controls.Add(Me.TabPanelMain)
        Me.TabControlMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControlMain.Location = New System.Drawing.Point(0, 0)
        Me.TabControlMain.Name = "TabControlMain"
        ' Users can drag tabs into a different order at run time. A tab's position therefore
        ' cannot identify it; compare against the SuperTabItem fields instead.
        Me.TabControlMain.ReorderTabsEnabled = True
        Me.TabControlMain.SelectedTabFont = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Bold)
        ' Index 0 refers to the first entry of the Tabs list set below, TabItemNetwork ("BSD
        ' socket buffer"). Its panel, TabPanelMain, is the one shown when the form opens.
        Me.TabControlMain.SelectedTabIndex = 0
        ' The control is 704x460 and docked Top. Each panel starts at y=29 and is 431 tall, so the
        ' tab strip takes 460-431=29px.
        Me.TabControlMain.Size = New System.Drawing.Size(704, 460)
        Me.TabControlMain.TabFont = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabControlMain.TabIndex = 101
        ' This list sets the left-to-right order of the tab strip: BSD socket buffer, Cookies and
        ' Timeouts, Network and security, General. It is also what SelectedTabIndex counts
        ' through.
        Me.TabControlMain.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TabItemNetwork, Me.TabItemTweakNetwork, Me.TabItemShared, Me.TabItemOneDrive})
        Me.TabControlMain.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        '
        'NetworkTabPanel
        '
        Me.NetworkTabPanel.Controls.Add(Me.LabelPort)
        Me.NetworkTabPanel.Controls.Add(Me.PictureBoxLogo)
        Me.NetworkTabPanel.Controls.Add(Me.AutomaticCheckBox)
        Me.NetworkTabPanel.Controls.Add(Me.GroupBoxDns)
        Me.NetworkTabPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NetworkTabPanel.Location = New System.Drawing.Point(0, 29)
        Me.NetworkTabPanel.Name = "NetworkTabPanel"
        Me.NetworkTabPanel.Size = New System.Drawing.Size(704, 431)
        Me.NetworkTabPanel.TabIndex = 0
        ' A panel's TabItem and its item's AttachedControl must name each other. This panel pairs
        ' with TabItemOneDrive, captioned General, so choosing General shows LabelPort, the logo,
        ' AutomaticCheckBox and GroupBoxDns.
        Me.NetworkTabPanel.TabItem = Me.TabItemOneDrive
        '
        'TabItemOneDrive
        '
        Me.TabItemOneDrive.AttachedControl = Me.NetworkTabPanel
        Me.TabItemOneDrive.GlobalItem = False
        Me.TabItemOneDrive.Name = "TabItemOneDrive"
        Me.TabItemOneDrive.Text = "General"
        '
        'TabPanelThird
        '
        Me.TabPanelThird.Controls.Add(Me.GroupBoxAdvanced)
        Me.TabPanelThird.Controls.Add(Me.GroupBoxPorts)
        Me.TabPanelThird.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelThird.Location = New System.Drawing.Point(0, 29)
        Me.TabPanelThird.Name = "TabPanelThird"
        Me.TabPanelThird.Size = New System.Drawing.Size(704, 431)
        Me.TabPanelThird.TabIndex = 0
        ' Paired with TabItemShared, captioned "Network and security", which shows
        ' GroupBoxAdvanced above GroupBoxPorts.
        Me.TabPanelThird.TabItem = Me.TabItemShared
        '
        'TabItemShared
        '
        Me.TabItemShared.AttachedControl = Me.TabPanelThird
        Me.TabItemShared.GlobalItem = False
        Me.TabItemShared.Name = "TabItemShared"
        Me.TabItemShared.Text = "Network and security"
        '
        'TabPanelFourth
        '
        Me.TabPanelFourth.Controls.Add(Me.CheckBoxMetered)
        Me.TabPanelFourth.Controls.Add(Me.CheckBoxPriority)
        Me.TabPanelFourth.Controls.Add(Me.GroupBoxConnection)
        Me.TabPanelFourth.Controls.Add(Me.CheckBoxCompression)
        Me.TabPanelFourth.Controls.Add(Me.GroupBoxAdapters)
        Me.TabPanelFourth.Controls.Add(Me.CheckBoxWakeOnLan)
        Me.TabPanelFourth.Controls.Add(Me.NumericUpDownTimeout)
        Me.TabPanelFourth.Controls.Add(Me.CheckBoxBroadcast)
        Me.TabPanelFourth.Controls.Add(Me.LabelStatus)
        Me.TabPanelFourth.Controls.Add(Me.CheckBoxFirewall)
        Me.TabPanelFourth.Controls.Add(Me.CheckBoxAutoReconnect)
        Me.TabPanelFourth.Controls.Add(Me.CheckBoxLogging)
        Me.TabPanelFourth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelFourth.Location = New System.Drawing.Point(0, 29)
        Me.TabPanelFourth.Name = "TabPanelFourth"
        Me.TabPanelFourth.Size = New System.Drawing.Size(704, 431)
        Me.TabPanelFourth.TabIndex = 0
        ' Paired with TabItemTweakNetwork, captioned "Cookies and Timeouts", which shows the two
        ' columns of timeout check boxes and the two group boxes beneath them.
        Me.TabPanelFourth.TabItem = Me.TabItemTweakNetwork
        '
        'TabItemTweakNetwork
        '
        Me.TabItemTweakNetwork.AttachedControl = Me.TabPanelFourth
        Me.TabItemTweakNetwork.GlobalItem = False
        Me.TabItemTweakNetwork.Name = "TabItemTweakNetwork"
        Me.TabItemTweakNetwork.Text = "Cookies and Timeouts"
        '
        'TabPanelMain
        '
        Me.TabPanelMain.Controls.Add(Me.GroupBoxBandwidth)
        Me.TabPanelMain.Controls.Add(Me.GroupBoxSecurity)
        Me.TabPanelMain.Controls.Add(Me.NumericUpDownMaxConnections)
        Me.TabPanelMain.Controls.Add(Me.CheckBoxCustomValue)
        Me.TabPanelMain.Controls.Add(Me.CheckBoxFlag6)
        Me.TabPanelMain.Controls.Add(Me.CheckBoxFlag5)
        Me.TabPanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPanelMain.Location = New System.Drawing.Point(0, 29)
        Me.TabPanelMain.Name = "TabPanelMain"
        Me.TabPanelMain.Size = New System.Drawing.Size(704, 431)
        Me.TabPanelMain.TabIndex = 0
        ' Paired with TabItemNetwork, captioned "BSD socket buffer". That tab comes first in the
        ' strip, so this panel is the one visible at start-up.
        Me.TabPanelMain.TabItem = Me.TabItemNetwork
        '
        'TabItemNetwork
        '
        Me.TabItemNetwork.AttachedControl = Me.TabPanelMain
        Me.TabItemNetwork.GlobalItem = False
        Me.TabItemNetwork.Name = "TabItemNetwork"
        Me.TabItemNetwork.Text = "BSD socket buffer"
        '
        'frmNetwork
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        ' Esc triggers ButtonAction3, which has DialogResult Cancel, so Esc and that button end
        ' the dialog the same way.
        Me.CancelButton = Me.ButtonAction3
        Me.ClientSize = New System.Drawing.Size(704, 501)
        ' TabControlMain docks Top across the full 704px width. The three buttons are not docked
        ' and keep their fixed positions in the 41px band below it (501-460).
        Me.Controls.Add(Me.TabControlMain)
        Me.Controls.Add(Me.ButtonAction1)
        Me.Controls.Add(Me.ButtonAction2)
        Me.Controls.Add(Me.ButtonAction3)
        ' Controls that set no Font of their own inherit this 9.5-point Segoe UI. The tab control
        ' sets its own TabFont and a bold SelectedTabFont, so the caption of the selected tab is
        ' drawn bold.
        Me.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        ' FixedDialog with both Maximize and Minimize turned off gives a window the user cannot
        ' resize. Anchors such as LabelPort's only matter when the form is scaled or its size is
        ' changed in code.
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNetwork"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Network tweaker"
        ' Layout resumes for each container in the order it was suspended. ResumeLayout(False)
        ' does not lay out at once; the PerformLayout after it forces one pass so the AutoSize
        ' children just added are measured and placed.
        Me.GroupBoxAdapters.ResumeLayout(False)
        Me.GroupBoxAdapters.PerformLayout()
        Me.GroupBoxConnection.ResumeLayout(False)
        Me.GroupBoxConnection.PerformLayout()
        ' EndInit ends the batch opened by BeginInit and constrains Value into Minimum..Maximum.
        ' NumericUpDownTimeout's 7 already lies within 1..100, so it stays 7.
        CType(Me.NumericUpDownTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAdvanced.ResumeLayout(False)
        Me.GroupBoxPorts.ResumeLayout(False)
        Me.GroupBoxPorts.PerformLayout()
        Me.GroupBoxDns.ResumeLayout(False)
        Me.GroupBoxDns.PerformLayout()
        Me.GroupBoxTimeouts.ResumeLayout(False)
        Me.GroupBoxTimeouts.PerformLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxBandwidth.ResumeLayout(False)
        Me.GroupBoxBandwidth.PerformLayout()
        CType(Me.NumericUpDownLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownMaxConnections, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSecurity.ResumeLayout(False)
        Me.GroupBoxSecurity.PerformLayout()
        CType(Me.NumericUpDownRetries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownBufferSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxLogging.ResumeLayout(False)
        Me.GroupBoxLogging.PerformLayout()
        ' EndInit on the tab control comes before its ResumeLayout, so the selected tab and panel
        ' pairings are settled before the control lays out.
        CType(Me.TabControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlMain.ResumeLayout(False)
        Me.NetworkTabPanel.ResumeLayout(False)
        Me.NetworkTabPanel.PerformLayout()
        Me.TabPanelThird.ResumeLayout(False)
        Me.TabPanelFourth.ResumeLayout(False)
        Me.TabPanelFourth.PerformLayout()
        Me.TabPanelMain.ResumeLayout(False)
        Me.TabPanelMain.PerformLayout()
        ' The form resumes last, after all its descendants. ResumeLayout(False) leaves the final
        ' layout pass to when the form is shown.
        Me.ResumeLayout(False)

    End Sub
End Class
