<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.KeyLabel = New System.Windows.Forms.Label()
        Me.KeyTextBox = New System.Windows.Forms.TextBox()
        Me.RegisterButton = New DevComponents.DotNetBar.ButtonX()
        Me.CloseButton = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'KeyLabel
        '
        Me.KeyLabel.AutoSize = True
        Me.KeyLabel.Location = New System.Drawing.Point(12, 15)
        Me.KeyLabel.Name = "KeyLabel"
        Me.KeyLabel.Text = "Registration key:"
        '
        'KeyTextBox
        '
        Me.KeyTextBox.Location = New System.Drawing.Point(12, 36)
        Me.KeyTextBox.Name = "KeyTextBox"
        Me.KeyTextBox.Size = New System.Drawing.Size(336, 23)
        '
        'RegisterButton
        '
        Me.RegisterButton.Location = New System.Drawing.Point(192, 72)
        Me.RegisterButton.Name = "RegisterButton"
        Me.RegisterButton.Size = New System.Drawing.Size(75, 26)
        Me.RegisterButton.Text = "Register"
        '
        'CloseButton
        '
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Location = New System.Drawing.Point(273, 72)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 26)
        Me.CloseButton.Text = "Close"
        '
        'frmRegister
        '
        Me.AcceptButton = Me.RegisterButton
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(360, 110)
        Me.Controls.Add(Me.KeyLabel)
        Me.Controls.Add(Me.KeyTextBox)
        Me.Controls.Add(Me.RegisterButton)
        Me.Controls.Add(Me.CloseButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegister"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Buy Now"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents KeyLabel As System.Windows.Forms.Label
    Friend WithEvents KeyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RegisterButton As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CloseButton As DevComponents.DotNetBar.ButtonX
End Class
