Imports System.ServiceProcess
Imports System.Security.Cryptography
Imports W8MPCL.NET
Imports System.Management
Imports Microsoft.Win32
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar
Imports W8MPCL
Partial Public Class frmSysSecurity
    Inherits System.Windows.Forms.Form

    Friend WithEvents cbfcfb02ad45fb146ee206b5b68a97a10 As CheckBox
    Friend WithEvents c90936f9d3b8a4d43db4ab786ccd1a088 As NumericUpDown

    Private Sub OptionCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbfcfb02ad45fb146ee206b5b68a97a10.CheckedChanged
        ' The value field is editable only while the checkbox is checked.
        c90936f9d3b8a4d43db4ab786ccd1a088.Enabled = cbfcfb02ad45fb146ee206b5b68a97a10.Checked
    End Sub
    Private Sub ApplyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ccbcb9b07297b5330cbc3c4247424df66.Click
        Me.Cursor = Cursors.WaitCursor
        c06f5115141e46bcb04b8ba4059fbb0db()
        cd630b70a4bdf3e3c1a7afab495216353()
        ceb3c67a283aa2eb1a58414abdc7aaac9()
        c5137a5d33211f8e898b2b4ca41a7403e()
        c8fd3bd5c8861c071d52d466f8d983f61()
        Me.Cursor = Cursors.Default
        c1e7ecd404ae8462f00e409948e18fbad.cf3e14bc3444b9f6a165327dd6392cbc1()
    End Sub
    Private Sub ResetDefaultsButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles c9e7c7ad11eb3974e6b2569dba6c2e587.Click
        Dim result As DialogResult = MessageBox.Show(general.c3676b15d0f8efb099b8fd997892c3e72(r.ResetDefaultSettingsConfirmation), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' A YesNo box returns only Yes or No, so only No cancels.
        If result = Windows.Forms.DialogResult.No Then Exit Sub
        cfe7a8999377aefe4c39705079273d607()
        c51b36001faa23ca67cfb2db538109168()
        cc1265bf51e402e836f54f3c431e276a1()
        c32d7b8b82aa431639b554459c3da8b68()
        c3dccf65bd4a762a835bbab999471cfdd()
        ' Runs after the five reset steps so the restored values go through the same apply
        ' sequence. Passing Nothing works because the apply handler never reads sender or e.
        ApplyButton_Click(Nothing, Nothing)
    End Sub

    Private Sub CheckBoxComboBox_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Sends focus to the combo box that raised the change. Any exception, including a
            ' sender of another type, is swallowed.
            CType(sender, PresentationControls.CheckBoxComboBox).Focus()
        Catch ex As Exception
        End Try
    End Sub
End Class
