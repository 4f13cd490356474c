''' <summary>
''' The start-up splash: it creates the main window, shows it and goes away.
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Application.DoEvents()
        Dim mainForm As New frmMain
        frmMain.ObjfrmSplash = Me
        mainForm.Show()
        Me.Close()
    End Sub

End Class
