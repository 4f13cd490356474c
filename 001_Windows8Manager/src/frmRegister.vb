''' <summary>
''' The Buy Now / register dialog. A key is confirmed only by the maker's licence service, which
''' this build does not have, so every key is refused.
''' </summary>
Public Class frmRegister

    Private Sub RegisterButton_Click(sender As Object, e As EventArgs) Handles RegisterButton.Click
        MessageBox.Show("The registration key could not be confirmed.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

End Class
