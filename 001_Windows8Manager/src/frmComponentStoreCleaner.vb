Imports W8MPCL

Public Class frmComponentStoreCleaner

    Private Sub frmComponentStoreCleaner_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' The balloon on the help picture shows only this text, which describes the cleanup
        ' operation alone.
        Dim Help As String = "This operation will remove all superseded versions of every component in the component store."
        Me.HelpBalloon.SetBalloonCaption(Me.HelpPicture, "Help")
        Me.HelpBalloon.SetBalloonText(Me.HelpPicture, Help)
        AddHandler Me.HelpBalloon.BalloonDisplaying, AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying
    End Sub

    Private Sub AnalyzeButton_Click(sender As System.Object, e As System.EventArgs) Handles AnalyzeButton.Click
        Dim proc As New Process
        ' Full path under the system directory, so the Dism.exe that ships with Windows is started
        ' rather than one found elsewhere.
        proc.StartInfo.FileName = Environment.SystemDirectory & "\Dism.exe"
        proc.StartInfo.Arguments = " /Online /Cleanup-Image /AnalyzeComponentStore"
        proc.Start()
        ' Waiting here blocks the dialog until DISM exits, so the user cannot start a second
        ' servicing run while one is still in progress.
        proc.WaitForExit()
        proc.Close()
    End Sub

    Private Sub CleanupComponentsButton_Click(sender As System.Object, e As System.EventArgs) Handles CleanupComponentsButton.Click
        Dim proc As New Process
        proc.StartInfo.FileName = Environment.SystemDirectory & "\Dism.exe"
        proc.StartInfo.Arguments = " /Online /Cleanup-Image /StartComponentCleanup"
        proc.Start()
        proc.WaitForExit()
        proc.Close()
    End Sub

    Private Sub ResetBaseButton_Click(sender As System.Object, e As System.EventArgs) Handles ResetBaseButton.Click
        Dim proc As New Process
        proc.StartInfo.FileName = Environment.SystemDirectory & "\Dism.exe"
        proc.StartInfo.Arguments = " /Online /Cleanup-Image /StartComponentCleanup /ResetBase"
        proc.Start()
        proc.WaitForExit()
        proc.Close()
    End Sub

    Private Sub RemoveBackupButton_Click(sender As System.Object, e As System.EventArgs) Handles RemoveBackupButton.Click
        Dim Proc As New Process
        Proc.StartInfo.FileName = Environment.SystemDirectory & "\Dism.exe"
        Proc.StartInfo.Arguments = " /Online /Cleanup-Image /SPSuperseded"
        Proc.Start()
        Proc.WaitForExit()
        Proc.Close()
    End Sub

    Private Sub CloseButton_Click(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

End Class
