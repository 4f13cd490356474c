' Offers one button per Dism.exe component-store command. Each button handler starts Dism against
' the running system with its own arguments and waits for it to finish. It then shows Dism's
' captured standard output in a message box titled with the application title. The handlers share
' no state, and the load handler only sets up the help balloon on the help picture.
Imports W8MPCL

Public Class frmComponentStoreCleaner

    Private Sub frmComponentStoreCleaner_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Dim Help As String = "This operation will remove all superseded versions of every component in the component store."
        Me.HelpBalloon.SetBalloonCaption(Me.HelpPicture, "Help")
        Me.HelpBalloon.SetBalloonText(Me.HelpPicture, Help)
        ' The shared BalloonDisplaying handler from ShowHelpTip is attached once per form
        ' instance, after the caption and text it displays are set.
        AddHandler Me.HelpBalloon.BalloonDisplaying, AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying
    End Sub

    Private Sub AnalyzeButton_Click(sender As System.Object, e As System.EventArgs) Handles AnalyzeButton.Click
        Dim proc As New Process
        ' Full path under the system directory, so the Dism.exe that ships with Windows is started
        ' rather than one found elsewhere. Where the system directory is empty (Mono), the bare
        ' name is looked up on PATH.
        proc.StartInfo.FileName = IO.Path.Combine(Environment.SystemDirectory, "Dism.exe")
        proc.StartInfo.Arguments = " /Online /Cleanup-Image /AnalyzeComponentStore"
        ' Shell execution must be off for standard output to be redirected; with it on, Start
        ' throws.
        proc.StartInfo.UseShellExecute = False
        proc.StartInfo.RedirectStandardOutput = True
        proc.Start()
        ' ReadToEnd runs before WaitForExit, because waiting first could stall once Dism fills the
        ' output pipe with nothing draining it. Both calls block the UI thread until Dism exits.
        Dim output As String = proc.StandardOutput.ReadToEnd()
        proc.WaitForExit()
        proc.Close()
        ' Standard error is not redirected, so anything Dism writes there does not appear in this
        ' message box.
        MessageBox.Show(output, App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub CleanupComponentsButton_Click(sender As System.Object, e As System.EventArgs) Handles CleanupComponentsButton.Click
        Dim proc As New Process
        proc.StartInfo.FileName = IO.Path.Combine(Environment.SystemDirectory, "Dism.exe")
        ' This uses the same start, read, wait and show sequence as the analyze handler; only the
        ' arguments differ.
        proc.StartInfo.Arguments = " /Online /Cleanup-Image /StartComponentCleanup"
        proc.StartInfo.UseShellExecute = False
        proc.StartInfo.RedirectStandardOutput = True
        proc.Start()
        Dim output As String = proc.StandardOutput.ReadToEnd()
        proc.WaitForExit()
        proc.Close()
        MessageBox.Show(output, App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ResetBaseButton_Click(sender As System.Object, e As System.EventArgs) Handles ResetBaseButton.Click
        Dim proc As New Process
        proc.StartInfo.FileName = IO.Path.Combine(Environment.SystemDirectory, "Dism.exe")
        ' The only difference from the cleanup handler is the added /ResetBase switch.
        proc.StartInfo.Arguments = " /Online /Cleanup-Image /StartComponentCleanup /ResetBase"
        proc.StartInfo.UseShellExecute = False
        proc.StartInfo.RedirectStandardOutput = True
        proc.Start()
        Dim output As String = proc.StandardOutput.ReadToEnd()
        proc.WaitForExit()
        proc.Close()
        MessageBox.Show(output, App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub RemoveBackupButton_Click(sender As System.Object, e As System.EventArgs) Handles RemoveBackupButton.Click
        Dim Proc As New Process
        Proc.StartInfo.FileName = IO.Path.Combine(Environment.SystemDirectory, "Dism.exe")
        ' This runs the /SPSuperseded cleanup, and its output is handled like the other buttons.
        Proc.StartInfo.Arguments = " /Online /Cleanup-Image /SPSuperseded"
        Proc.StartInfo.UseShellExecute = False
        Proc.StartInfo.RedirectStandardOutput = True
        Proc.Start()
        Dim output As String = Proc.StandardOutput.ReadToEnd()
        Proc.WaitForExit()
        Proc.Close()
        MessageBox.Show(output, App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub CloseButton_Click(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

End Class
