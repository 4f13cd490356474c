' Partial form code for the socket-buffer tab: it copies values between `_config` and the tab's
' controls and applies preset or default values. On `Load`, the form sizes its tab icons for the
' screen scale and then fills each tab, this one through `LoadSocketBufferTab`. Nothing is written
' back until `SaveSocketBufferTab` runs. That method mirrors the load mapping field for field, so
' the checkbox pairing and the -1 interval rule must stay the same on both sides. The preset
' radios and `ResetSocketBufferTab` change only the controls.
Partial Public Class frmNetwork
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioPresetA As System.Windows.Forms.RadioButton
    Friend WithEvents RadioPresetB As System.Windows.Forms.RadioButton
    Friend WithEvents RadioPresetC As System.Windows.Forms.RadioButton
    Friend WithEvents RadioPresetD As System.Windows.Forms.RadioButton
    Friend WithEvents RadioPresetE As System.Windows.Forms.RadioButton
    Friend WithEvents RadioPresetF As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxFlag1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFlag2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFlag3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFlag4 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelHint1 As System.Windows.Forms.Label
    Friend WithEvents LabelHint2 As System.Windows.Forms.Label
    Friend WithEvents LabelHint3 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxFlag5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFlag6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCustomValue As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonAction1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonAction2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonAction3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControlMain As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents TabPanelMain As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItemNetwork As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents NetworkTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItemOneDrive As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TabPanelThird As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItemShared As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TabPanelFourth As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents TabItemTweakNetwork As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents LevelSlider As DevComponents.DotNetBar.Controls.Slider

    Private Sub InitializeForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Icons are set before the tabs are filled, and the balloon handler is attached before any
        ' hint can be shown.
        ApplyTabIcons()
        AddHandler BalloonTipHint.BalloonDisplaying, AddressOf W8MPCL.ShowHelpTip.BalloonTip_BalloonDisplaying

        '------------------------------------------------------------------------
        'Load Setting
        LoadSocketBufferTab()
        LoadTimeoutsTab()
        LoadNetworkSecurityTab()
        LoadGeneralSettings()

    End Sub

    Private Sub ApplyTabIcons()
        Dim ratio As Single = W8MPCL.DPI.GetDPIScale()
        Dim baseSize As Integer = 24
        ' The icon edge follows the screen scale: at a ratio of 1.25, 24 becomes 30 pixels. `CInt`
        ' rounds, so fractional results snap to whole pixels.
        Dim scaled As Integer = CInt(baseSize * ratio)
        TabItemNetwork.Image = W8MPCL.MyClsIcon.ResizeImage(App.IconResources.NetWork32, scaled, scaled)
        TabItemTweakNetwork.Image = W8MPCL.MyClsIcon.ResizeImage(App.IconResources.TweakNetwork32, scaled, scaled)
        TabItemShared.Image = W8MPCL.MyClsIcon.ResizeImage(App.IconResources.Shared32, scaled, scaled)
        TabItemOneDrive.Image = W8MPCL.MyClsIcon.ResizeImage(App.IconResources.OneDrive32, scaled, scaled)

        W8MPCL.DPI.SetItemPanelImageFixedSize(Me.ItemPanelMenu)
        ' The list size is scaled before the two images are added, so they are stored at the
        ' scaled size. Each call multiplies the current size again and appends both images again.
        ImageListIcons.ImageSize = New System.Drawing.Size(CInt(ImageListIcons.ImageSize.Width * ratio), CInt(ImageListIcons.ImageSize.Height * ratio))
        ImageListIcons.Images.Add(App.IconResources.SysShare24)
        ImageListIcons.Images.Add(App.IconResources.UserShare24)

    End Sub

    ''' <summary>
    ''' Picks the preset radio whose `Tag` equals the stored profile name, ignoring case, then
    ''' copies each `_config` value into its control.
    ''' </summary>
    Private Sub LoadSocketBufferTab()
        Dim tag As String = App.AppSettings.PathSettings.A_Network_Profile
        For Each ctrl As Control In Me.GroupBoxLogging.Controls
            If TypeOf ctrl Is RadioButton Then
                Dim rad As RadioButton = DirectCast(ctrl, RadioButton)
                ' The first match wins. If no tag matches, every radio keeps its designer state.
                If rad.Tag.ToString.ToLower = tag.ToLower Then
                    rad.Checked = True
                    Exit For
                End If
            End If
        Next

        ' `NumericUpDown.Value` throws when a value falls outside the control's Minimum..Maximum.
        ' Each numeric load is therefore wrapped on its own, so one bad stored value leaves only
        ' that control at its previous value.
        With _config
            Try
                Me.NumericUpDownBufferSize.Value = .MTU_INF
            Catch
            End Try
            Try
                Me.NumericUpDownPort.Value = .MachineDwordSetting
            Catch
            End Try
            Try
                Me.NumericUpDownRetries.Value = .MachineCounterSetting
            Catch
            End Try
            ' The checkbox numbers don't follow the stored setting order; SaveSocketBufferTab uses the
            ' same pairing, so keep both in step.
            Me.CheckBoxFlag2.Checked = .MachineFlagSetting
            Me.CheckBoxFlag3.Checked = .MachineFlagSecond
            Me.CheckBoxFlag4.Checked = .ValueThreeEnabled
            Me.CheckBoxFlag1.Checked = .MachineFlagThird

            ' -1 marks the static choice, so the numeric limit is only loaded for the other
            ' choice. SaveSocketBufferTab writes -1 back under the same rule, so both sides must change
            ' together.
            If .MachineIntervalSetting = -1 Then
                Me.RadioButtonStatic.Checked = True
            Else
                Me.RadioButtonDhcp.Checked = True
                Try
                    Me.NumericUpDownLimit.Value = .MachineIntervalSetting
                Catch ex As Exception
                End Try
            End If
            Try
                ' `CheckBoxCustomValue` is not loaded here. Whether this value is saved back
                ' depends on that checkbox's state at save time.
                Me.NumericUpDownMaxConnections.Value = .MachineLimitSetting
            Catch ex As Exception
            End Try
            Me.CheckBoxFlag6.Checked = .MachineFlagFourth
            Me.CheckBoxFlag5.Checked = .NetworkProfileActive
        End With
    End Sub



#Region "Profile Controll"


    ''' <summary>
    ''' One handler serves the `Click` event of all six presets. It checks them in the order A, B,
    ''' C, D, F, E and acts on the first checked one. For example, clicking D sets the buffer size
    ''' to 576 and the port to 64.
    ''' </summary>
    Private Sub OnPresetChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioPresetB.Click, RadioPresetC.Click, RadioPresetD.Click, RadioPresetF.Click, RadioPresetE.Click, RadioPresetA.Click
        If RadioPresetA.Checked = True Then
            ' A, B and C share 1500/64, while D, E and F share 576/64. Only the buffer size
            ' differs between the two groups.
            Me.NumericUpDownBufferSize.Value = New Decimal(1500L)
            Me.NumericUpDownPort.Value = New Decimal(64L)

        ElseIf RadioPresetB.Checked = True Then
            Me.NumericUpDownBufferSize.Value = New Decimal(1500L)
            Me.NumericUpDownPort.Value = New Decimal(64L)

        ElseIf RadioPresetC.Checked = True Then
            Me.NumericUpDownBufferSize.Value = New Decimal(1500L)
            Me.NumericUpDownPort.Value = New Decimal(64L)
        ElseIf RadioPresetD.Checked = True Then
            Me.NumericUpDownBufferSize.Value = New Decimal(576L)
            Me.NumericUpDownPort.Value = New Decimal(64L)
        ElseIf RadioPresetF.Checked = True Then
            Me.NumericUpDownBufferSize.Value = New Decimal(576L)
            Me.NumericUpDownPort.Value = New Decimal(64L)
        ElseIf RadioPresetE.Checked = True Then
            Me.NumericUpDownBufferSize.Value = New Decimal(576L)
            Me.NumericUpDownPort.Value = New Decimal(64L)
        End If

        ' Every preset also turns on flags 2, 4 and 1, whichever radio was clicked. Flags 3, 5 and
        ' 6 are left as they are.
        Me.CheckBoxFlag2.Checked = True
        Me.CheckBoxFlag4.Checked = True
        Me.CheckBoxFlag1.Checked = True


    End Sub

    ''' <summary>
    ''' Returns the `Tag` of the first checked radio in the group. `SaveSocketBufferTab` stores it
    ''' as the profile name, which `LoadSocketBufferTab` later matches.
    ''' </summary>
    Private Function GetSelectedTag() As String
        For Each ctrl As Control In Me.GroupBoxLogging.Controls
            If TypeOf ctrl Is RadioButton Then
                Dim rad As RadioButton = DirectCast(ctrl, RadioButton)
                If rad.Checked Then
                    ' `Tag` is an `Object` and is returned through an implicit conversion to
                    ' `String`.
                    Return rad.Tag
                End If
            End If
        Next
        ' With no radio checked, an empty name is returned and then saved.
        Return ""
    End Function
    ''' <summary>
    ''' `CheckedChanged` fires both when the DHCP radio is checked and when it is unchecked. The
    ''' limit box therefore stays enabled only while DHCP is chosen.
    ''' </summary>
    Private Sub OnCustomValueToggled(sender As System.Object, e As System.EventArgs) Handles RadioButtonDhcp.CheckedChanged
        Me.NumericUpDownLimit.Enabled = RadioButtonDhcp.Checked
    End Sub

#End Region


#Region "Save Setting"

    ''' <summary>
    ''' Writes every control back into `_config`, then records the selected preset.
    ''' </summary>
    Private Sub SaveSocketBufferTab()
        With _config
            ' The `NumericUpDown` values are `Decimal` and are converted implicitly to the
            ' property types.
            .MTU_INF = Me.NumericUpDownBufferSize.Value
            .MachineDwordSetting = Me.NumericUpDownPort.Value
            .MachineCounterSetting = Me.NumericUpDownRetries.Value
            .MachineFlagSetting = Me.CheckBoxFlag2.Checked
            .MachineFlagSecond = Me.CheckBoxFlag3.Checked
            .ValueThreeEnabled = Me.CheckBoxFlag4.Checked
            .MachineFlagThird = Me.CheckBoxFlag1.Checked
            If Me.RadioButtonStatic.Checked Then
                .MachineIntervalSetting = -1
            Else
                .MachineIntervalSetting = Me.NumericUpDownLimit.Value
            End If


            ' With `CheckBoxCustomValue` cleared, the stored connection limit is left unchanged
            ' rather than overwritten.
            If Me.CheckBoxCustomValue.Checked Then
                .MachineLimitSetting = Me.NumericUpDownMaxConnections.Value
            End If
            .MachineFlagFourth = Me.CheckBoxFlag6.Checked
            .NetworkProfileActive = Me.CheckBoxFlag5.Checked

        End With
        ' This runs after the `_config` block, so the profile name is stored even when no preset
        ' radio is checked.
        App.AppSettings.PathSettings.A_Network_Profile = GetSelectedTag()
    End Sub
#End Region


#Region "Load Profile"

    ''' <summary>
    ''' Restores default values in the controls only. Nothing reaches `_config` until
    ''' `SaveSocketBufferTab` runs, and the preset radios are not touched.
    ''' </summary>
    Private Sub ResetSocketBufferTab()
        W8MPCL.SetCheckbox.UncheckAllCheckbox(TabPanelMain, False)
        Me.NumericUpDownBufferSize.Value = New Decimal(1500L)
        ' The default port here is 32, while every preset uses 64.
        Me.NumericUpDownPort.Value = New Decimal(32L)
        Me.NumericUpDownRetries.Value = New Decimal(0L)

        ' Checking DHCP triggers `OnCustomValueToggled`, which enables the limit box before it
        ' receives its default of 10.
        Me.RadioButtonDhcp.Checked = True
        Me.NumericUpDownLimit.Value = 10
        ' Checking the custom-value box makes a later save write the default of 20 connections.
        Me.CheckBoxCustomValue.Checked = True
        Me.NumericUpDownMaxConnections.Value = New Decimal(20L)

    End Sub


#End Region


End Class
