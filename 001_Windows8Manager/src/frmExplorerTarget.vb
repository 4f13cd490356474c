' Lets the user choose which folder the pinned taskbar Explorer shortcut opens, and its window
' style, then rewrites that shortcut. On load, the shortcut's current arguments and window style
' are read into the radio buttons, combo boxes and text box. OK writes Path, Arguments and
' WindowStyle back to the same ShellShortcut object and saves it. The two CheckedChanged handlers
' keep the inputs enabled to match the selected radio button.
Imports clsShortcut
Imports W8MPCL

Public Class frmExplorerTarget

    ''' <summary>
    ''' The user-pinned taskbar shortcut under the roaming AppData folder. The shortcut object below
    ''' is built from it when the form is created, so load and OK work on the same instance.
    ''' </summary>
    Dim _ItShortcutPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData).ToString & "\Microsoft\Internet Explorer\Quick Launch\User Pinned\TaskBar\Windows Explorer.lnk"
    Dim TargetShortcut As New ShellShortcut(_ItShortcutPath)

    Private Sub frmExplorerTarget_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
#Region "Add Item To System Path ComboBox"
        Try
            Dim arrList1 = New ArrayList

            arrList1.Add("")
            arrList1.Add("%SystemDrive% (" & Environment.ExpandEnvironmentVariables("%SystemDrive%").ToString)
            arrList1.Add(GetClassInfoFromClassID.GetClassName("20d04fe0-3aea-1069-a2d8-08002b30309d") & " (::{20d04fe0-3aea-1069-a2d8-08002b30309d})") '此电脑
            arrList1.Add(GetClassInfoFromClassID.GetClassName("26ee0668-a00a-44d7-9371-beb064c98683") & " (::{26ee0668-a00a-44d7-9371-beb064c98683})") '控制面板
            arrList1.Add(GetClassInfoFromClassID.GetClassName("450d8fba-ad25-11d0-98a8-0800361b1103") & " (::{450d8fba-ad25-11d0-98a8-0800361b1103})") '我的文档

            ComboBoxSetting.AddDataToComboBox(cboSelectSystemPath, arrList1)

            ' The system option is chosen if the arguments contain "%userprofile%" (a
            ' case-sensitive check), are empty, or equal the expanded system drive ignoring case,
            ' such as "c:" when SystemDrive is C:. Any other arguments are treated as a custom
            ' folder.
            If TargetShortcut.Arguments.Contains("%userprofile%") OrElse _
               TargetShortcut.Arguments = "" OrElse _
               TargetShortcut.Arguments.ToLower = Environment.ExpandEnvironmentVariables("%SystemDrive%").ToLower Then

                radExplorerTargetSystem.Checked = True
                Dim _str As String = TargetShortcut.Arguments.ToString

                ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(cboSelectSystemPath, True, False, _str, "")

            Else
                radExplorerTargetCustom.Checked = True
                ' Splits on the first comma only, so "/e,D:\Work" gives "D:\Work". With no comma,
                ' index 1 throws, the Catch swallows it, and the text box stays empty.
                txtCustomFolder.Text = TargetShortcut.Arguments.Split(New Char() {","c}, 2)(1).Trim
            End If
        Catch ex As Exception

        End Try
#End Region

#Region "Add Item To WindowStyle ComboBox"
        Try
            Dim arrList2 = New ArrayList
            arrList2.Add("1 - Normal 常规")
            arrList2.Add("2 - Maximized 最大化")
            arrList2.Add("3 - Minimized 最小化")

            ComboBoxSetting.AddDataToComboBox(cboWindowStyle, arrList2)

            ' The enum name, such as "Maximized", is what gets matched against the entries, with
            ' the maximized entry passed as the last argument.
            Dim _Str1 As String = CType(TargetShortcut.WindowStyle, ProcessWindowStyle).ToString
            ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(cboWindowStyle, True, False, _Str1, "2 - Maximized 最大化")
        Catch ex As Exception

        End Try
#End Region
        '
        radExplorerTargetSystem_CheckedChanged(Nothing, Nothing)
        ' Called directly so the Enabled states match the radios even when setting Checked above
        ' raised no change event.
        radExplorerTargetCustom_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub picFolder_Click(sender As Object, e As EventArgs) Handles picFolder.Click
        Try
            If txtCustomFolder.Text <> "" Then
                FolderBrowserDialog1.SelectedPath = txtCustomFolder.Text
            End If
        Catch ex As Exception

        End Try

        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            txtCustomFolder.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub radExplorerTargetSystem_CheckedChanged(sender As Object, e As EventArgs) Handles radExplorerTargetSystem.CheckedChanged
        cboSelectSystemPath.Enabled = radExplorerTargetSystem.Checked
    End Sub

    Private Sub radExplorerTargetCustom_CheckedChanged(sender As Object, e As EventArgs) Handles radExplorerTargetCustom.CheckedChanged
        txtCustomFolder.Enabled = radExplorerTargetCustom.Checked
        picFolder.Enabled = radExplorerTargetCustom.Checked
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' If no Case below matches, this keeps its default of 0, which is
        ' ProcessWindowStyle.Normal.
        Dim _WindowStyle As ProcessWindowStyle
        Try
            TargetShortcut.Path = "Explorer.exe"
            '
            If radExplorerTargetSystem.Checked Then
                ' The selected value is written unchanged as the arguments.
                TargetShortcut.Arguments = cboSelectSystemPath.SelectedValue
            Else
                ' An empty custom path leaves before Save, so nothing reaches disk and the form
                ' stays open.
                If txtCustomFolder.Text = "" Then
                    MessageBox.Show("Please choose path.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' The "/e," prefix is the part that load strips off at the first comma.
                TargetShortcut.Arguments = "/e," & txtCustomFolder.Text
            End If
            '
            Select Case cboWindowStyle.SelectedValue.ToString
                ' These strings must match the entries added on load exactly, or the default style
                ' is used.
                Case "2 - Maximized 最大化"
                    _WindowStyle = ProcessWindowStyle.Maximized
                Case "3 - Minimized 最小化"
                    _WindowStyle = ProcessWindowStyle.Minimized
                Case "1 - Normal 常规"
                    _WindowStyle = ProcessWindowStyle.Normal
            End Select
            TargetShortcut.WindowStyle = _WindowStyle
            '
            TargetShortcut.Save()
            '
            MessageBox.Show("Done.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Any failure, including during Save, is only shown, and the form still closes below.
            MessageBox.Show(ex.Message)
        End Try

        Me.Close()
    End Sub

    Private Sub btnReturn_Click(sender As Object, e As EventArgs) Handles btnReturn.Click
        ' Closes without saving any changes.
        Me.Close()
    End Sub
End Class
