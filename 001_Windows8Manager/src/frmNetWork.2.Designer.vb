Partial Class frmNetWork
    Inherits System.Windows.Forms.Form

End Class
