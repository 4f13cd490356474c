''' <summary>
''' Adds a program to the image-file (IFEO) list of frmSecurityFile: Windows then starts the True
''' Exe File (the Debugger value) whenever the named exe file is started.
''' </summary>
Public Class frmAddImageFile

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        If ProgramDialog.ShowDialog() = DialogResult.OK Then
            DebuggerTextBox.Text = ProgramDialog.FileName
        End If
    End Sub

    Private Sub InputText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageFileTextBox.TextChanged, DebuggerTextBox.TextChanged
        OkActionButton.Enabled = ImageFileTextBox.Text <> "" AndAlso DebuggerTextBox.Text <> ""
    End Sub

    Private Sub OkActionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkActionButton.Click
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Image File Execution Options\" + ImageFileTextBox.Text).SetValue("Debugger", DebuggerTextBox.Text)
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
