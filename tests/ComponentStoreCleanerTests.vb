Imports Windows8Manager

''' <summary>
''' The Component Store Cleaner screen: each button runs DISM and shows its answer. The DISM
''' stand-in (stubs/dism) is found on PATH, as under the start command; a small wrapper in front
''' of it records the arguments that the screen passed.
''' </summary>
Public Class ComponentStoreCleanerTests
    Implements IDisposable

    Private ReadOnly _dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "dism-test-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _oldPath As String = Environment.GetEnvironmentVariable("PATH")

    Public Sub New()
        Dim stub As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.Directory.Exists(IO.Path.Combine(stub, "stubs", "dism"))
            stub = IO.Path.GetDirectoryName(stub.TrimEnd("/"c))
        Loop
        stub = IO.Path.Combine(stub, "stubs", "dism")
        IO.Directory.CreateDirectory(_dir)
        Dim wrapper As String = IO.Path.Combine(_dir, "Dism.exe")
        IO.File.WriteAllText(wrapper, "#!/usr/bin/env bash" & vbLf & "echo ""$*"" >> """ & _dir & "/args""" & vbLf & "exec """ & stub & "/Dism.exe"" ""$@""" & vbLf)
        Process.Start("chmod", "+x """ & wrapper & """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", _dir & ":" & _oldPath)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("PATH", _oldPath)
        IO.Directory.Delete(_dir, True)
    End Sub

    <Theory>
    <InlineData("AnalyzeButton", "/Online /Cleanup-Image /AnalyzeComponentStore", "Component Store Cleanup Recommended")>
    <InlineData("CleanupComponentsButton", "/Online /Cleanup-Image /StartComponentCleanup", "The operation completed successfully.")>
    <InlineData("ResetBaseButton", "/Online /Cleanup-Image /StartComponentCleanup /ResetBase", "The operation completed successfully.")>
    <InlineData("RemoveBackupButton", "/Online /Cleanup-Image /SPSuperseded", "Service Pack Cleanup cannot proceed")>
    Public Sub EachButtonRunsDismAndShowsItsAnswer(buttonName As String, arguments As String, answer As String)
        Dim cleaner As New frmComponentStoreCleaner
        cleaner.Show()
        Application.DoEvents()
        Try
            Dim button = New Dictionary(Of String, DevComponents.DotNetBar.ButtonX) From {
                {"AnalyzeButton", cleaner.AnalyzeButton}, {"CleanupComponentsButton", cleaner.CleanupComponentsButton},
                {"ResetBaseButton", cleaner.ResetBaseButton}, {"RemoveBackupButton", cleaner.RemoveBackupButton}}(buttonName)
            Dim shown = AnswerMessageBoxes(Sub() button.PerformClick(), DialogResult.OK)
            Assert.Equal(arguments, IO.File.ReadAllText(IO.Path.Combine(_dir, "args")).Trim())
            Assert.Equal(1, shown.Count)
            Assert.Contains("Deployment Image Servicing and Management tool", shown(0))
            Assert.Contains(answer, shown(0))
            Assert.DoesNotContain("Error", shown(0))
        Finally
            cleaner.Dispose()
        End Try
    End Sub

End Class
