' Provides the options dialog: the admin password, the DotNetBar style, the balloon tip colors,
' and the minimize-to-tray and startup live update switches. Load fills the style combo and the
' color panels from W8MPCL before it sets EventEnabled, so selecting an item while filling does
' not reapply the style. A style change goes to W8MPCL, the AppSettings style manager and the main
' form through the shared objfrmMain. The checkbox handlers write to AppSettings.PathSettings on
' every change, including when Load sets Checked from the stored value.
Imports DevComponents.DotNetBar
Imports App

Public Class frmOptions
    ''' <summary>
    ''' Shared reference that the style handler calls; it must be assigned before the user picks a
    ''' style, or DeepTitleColor fails on Nothing.
    ''' </summary>
    Public Shared objfrmMain As frmMain
    Private AutoLoginCheck As String
    Private DoNotRunFolderDialogResult As DialogResult
    ''' <summary>
    ''' Stays False until Load has filled the controls, so only user selections in the style combo
    ''' are applied.
    ''' </summary>
    Private EventEnabled As Boolean

    Private Sub frmOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every balloon this component shows passes through the shared W8MPCL handler before it is
        ' displayed.
        AddHandler BalloonTip.BalloonDisplaying, AddressOf W8MPCL.ShowHelpTip.BalloonTip_BalloonDisplaying
        FillColorSchemesType()
        FillBalloonTipColor()

        MinToTrayCheck.Checked = AppSettings.PathSettings.MinimizeToTray
        DisableStartupLiveUpdateCheck.Checked = AppSettings.PathSettings.DisableStartupLiveUpdate
        ' Set last, after the combo's initial selection has already raised SelectedIndexChanged.
        EventEnabled = True
    End Sub

    Private Sub frmOptions_Deactivate(sender As Object, e As EventArgs) Handles MyBase.Deactivate
        BalloonTip.CloseBalloon()
    End Sub

    ''' <summary>
    ''' 管理员密码设置
    ''' </summary>
    Private Sub btnXPWDOk_Click(sender As Object, e As EventArgs) Handles PwdOkButton.Click
        ' AutoCloseTimeOut is set to 6 only for this error balloon and put back to 0 afterwards,
        ' so other tips keep their own timeout.
        If W8MPCL.DeterminePassword.PwdIsRight(OldPwdBox.Text) = False Then
            W8MPCL.ShowHelpTip.AutoCloseTimeOut = 6
            BalloonTip.SetBalloonText(OldPwdBox, "请输入正确的密码！")
            BalloonTip.ShowBalloon(OldPwdBox)
            OldPwdBox.Text = ""
            BalloonTip.Remove(OldPwdBox)
            W8MPCL.ShowHelpTip.AutoCloseTimeOut = 0
            Exit Sub
        End If
        ' The match check runs before the empty check, so two blank boxes count as matching and
        ' reach the removal branch below.
        If NewPwdBox.Text <> NewPwdAgainBox.Text Then
            W8MPCL.ShowHelpTip.AutoCloseTimeOut = 6
            BalloonTip.SetBalloonText(NewPwdBox, "新密码两次输入不相符，请重新输入！")
            BalloonTip.ShowBalloon(NewPwdBox)
            NewPwdBox.Text = ""
            NewPwdAgainBox.Text = ""
            BalloonTip.Remove(NewPwdBox)
            W8MPCL.ShowHelpTip.AutoCloseTimeOut = 0
            Exit Sub
        End If

        ' Both boxes blank with a correct old password removes the password. For example, old
        ' "abc" and both new boxes empty calls RemoveRegPwd instead of WriteRegPwd.
        If NewPwdBox.Text = "" AndAlso NewPwdAgainBox.Text = "" Then
            Try
                W8MPCL.DeterminePassword.RemoveRegPwd()
                MessageBox.Show("已成功取消管理密码！", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("取消管理密码时发生错误！请重试。", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            Try
                W8MPCL.DeterminePassword.WriteRegPwd(NewPwdBox.Text)
                MessageBox.Show("成功设置管理密码！", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("设置管理密码失败！请重试。", ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        ' All three boxes are cleared whether the write succeeded or failed. The early exits above
        ' clear only the boxes that were wrong.
        OldPwdBox.Text = ""
        NewPwdBox.Text = ""
        NewPwdAgainBox.Text = ""
    End Sub

    ''' <summary>
    ''' 填充color scheme type
    ''' </summary>
    Private Sub FillColorSchemesType()
        Dim item As String
        ' Setting Text to the name that matches the stored style selects that item. During Load,
        ' EventEnabled is still False, so the selection is shown but not reapplied.
        Dim _DotNetBarColorSchemeType As String = W8MPCL.DotNetBarColorSchemeType.ColorSchemeType.ToString
        For Each item In [Enum].GetNames(GetType(eStyle))
            ColorSchemesTypeCombo.Items.Add(item)
            If _DotNetBarColorSchemeType <> "" Then
                If item = _DotNetBarColorSchemeType Then
                    ColorSchemesTypeCombo.Text = item
                End If
            End If
        Next
    End Sub

    Private Sub cboColorSchemesType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ColorSchemesTypeCombo.SelectedIndexChanged
        If EventEnabled Then
            ' A negative index means nothing is selected, and there is no name to parse.
            If ColorSchemesTypeCombo.SelectedIndex >= 0 Then
                Dim value As String = ColorSchemesTypeCombo.SelectedItem.ToString
                Dim _Type As DevComponents.DotNetBar.eStyle = [Enum].Parse(GetType(DevComponents.DotNetBar.eStyle), value)
                W8MPCL.DotNetBarColorSchemeType.ColorSchemeType = _Type
                AppSettings.StyleManager.ManagerStyle = _Type
                ' The main form refreshes its title colors for the new style.
                objfrmMain.DeepTitleColor()
            End If
        End If
    End Sub

    Private Sub btnXRestoreColorSchemeType_Click(sender As Object, e As EventArgs) Handles RestoreColorSchemeButton.Click
        W8MPCL.DotNetBarColorSchemeType.ColorSchemeType = W8MPCL.DotNetBarColorSchemeType.DefaultColorSchemeType
        ' Setting Text selects the default item. Once Load has finished, the selection handler
        ' then applies the default to the style manager and the main form.
        ColorSchemesTypeCombo.Text = W8MPCL.DotNetBarColorSchemeType.DefaultColorSchemeType.ToString

    End Sub

    ''' <summary>
    ''' 气泡提示窗口颜色设置
    ''' </summary>
    Private Sub FillBalloonTipColor()
        BalloonBackColor1Panel.BackColor = W8MPCL.ShowHelpTip.BalloonTipBackColor1
        BalloonBackColor2Panel.BackColor = W8MPCL.ShowHelpTip.BalloonTipBackColor2
        BalloonForeColorPanel.BackColor = W8MPCL.ShowHelpTip.BalloonTipForeColor
        BalloonBorderColorPanel.BackColor = W8MPCL.ShowHelpTip.BalloonTipBorderColor
        ' The balloon on the restore button acts as a live preview of the current colors.
        BalloonTip.ShowBalloon(RestoreBalloonColorButton)
    End Sub

    Private Sub panBalloonTipBackColor_Click(sender As Object, e As EventArgs) Handles BalloonBackColor1Panel.Click, _
                                                                                      BalloonBackColor2Panel.Click, _
                                                                                      BalloonBorderColorPanel.Click, _
                                                                                      BalloonForeColorPanel.Click
        ' The four panels share this handler, and the sender tells it which color setting to
        ' change.
        Dim Pan = DirectCast(sender, Panel)
        ColorPicker.FullOpen = True
        ColorPicker.Color = Pan.BackColor
        ' Cancelling the dialog leaves both the panel and the stored color unchanged.
        If ColorPicker.ShowDialog() = DialogResult.OK Then
            Pan.BackColor = ColorPicker.Color
            If Pan Is BalloonBackColor1Panel Then
                W8MPCL.ShowHelpTip.BalloonTipBackColor1 = Pan.BackColor
            ElseIf Pan Is BalloonBackColor2Panel Then
                W8MPCL.ShowHelpTip.BalloonTipBackColor2 = Pan.BackColor
            ElseIf Pan Is BalloonBorderColorPanel Then
                W8MPCL.ShowHelpTip.BalloonTipBorderColor = Pan.BackColor
            ElseIf Pan Is BalloonForeColorPanel Then
                W8MPCL.ShowHelpTip.BalloonTipForeColor = Pan.BackColor
            End If
            ' The preview is shown again so the new color is visible at once.
            BalloonTip.ShowBalloon(RestoreBalloonColorButton)
        End If
    End Sub

    Private Sub btnXRestoreBalloonTipColor_Click(sender As Object, e As EventArgs) Handles RestoreBalloonColorButton.Click
        Dim _Result = MessageBox.Show("确定要重置自定义的气泡提示颜色回到默认的系统颜色设置", ApplicationHost.ApplicationInfo.Info.Title, _
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If _Result = Windows.Forms.DialogResult.Yes Then
            W8MPCL.ShowHelpTip.RestoreBalloonTipColor()
            ' The panels and the preview are reloaded from the restored values.
            FillBalloonTipColor()
        End If
    End Sub


    Private Sub chkMinToTray_CheckedChanged(sender As Object, e As EventArgs) Handles MinToTrayCheck.CheckedChanged
        AppSettings.PathSettings.MinimizeToTray = MinToTrayCheck.Checked
    End Sub

    Private Sub chkDisableStartupLiveUpdate_CheckedChanged(sender As Object, e As EventArgs) Handles DisableStartupLiveUpdateCheck.CheckedChanged
        AppSettings.PathSettings.DisableStartupLiveUpdate = DisableStartupLiveUpdateCheck.Checked
    End Sub

    Private Sub btnXCancel_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

End Class
