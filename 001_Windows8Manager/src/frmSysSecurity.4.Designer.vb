Partial Class frmSysSecurity
    Inherits System.Windows.Forms.Form

    Private WithEvents chbDriverLoadPolicy As System.Windows.Forms.CheckBox
End Class
