Imports Windows8Manager

''' <summary>The main window's tool buttons: each opens its screen or shows its help text.</summary>
Public Class MainWindowTests

    Friend Shared Sub Click(button As Control)
        ' The buttons sit on tabs that are not showing; raise their Click as a mouse click would.
        button.GetType().GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(button, {EventArgs.Empty})
    End Sub

    <Theory>
    <InlineData("btnTaskManager", "frmSystemSpeed")>
    <InlineData("btnHTPC", "frmBCD")>
    <InlineData("btnJunkRemover", "frmComponentStoreCleaner")>
    <InlineData("btnExplorerTweaker", "frmCustomSystem")>
    <InlineData("btnUserAccountControl", "frmSecuritySystem")>
    <InlineData("btnActionCenter", "frmSecurityOther")>
    <InlineData("btniBlock", "frmSecurityDriveProgram")>
    <InlineData("btnSmartScreenFilter", "frmSecurityFile")>
    <InlineData("btnNetworkPortScanner", "frmNetwork")>
    Public Sub ToolButtonOpensItsScreen(buttonName As String, screen As String)
        Dim main As New frmMain
        main.Show()
        Dim opened As String = Nothing
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If Not f.Modal Then Continue For
                                        If f.GetType().Name = screen Then opened = screen
                                        f.DialogResult = DialogResult.Cancel
                                    Next
                                End Sub
        closer.Start()
        Try
            Click(CType(main.GetType().GetProperty(buttonName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(main), Control))
        Finally
            closer.Dispose()
            main.Dispose()
        End Try
        Assert.Equal(screen, opened)
    End Sub

    <Fact>
    Public Sub HelpButtonShowsItsHelpText()
        Dim main As New frmMain
        main.Show()
        Try
            Dim texts = AnswerMessageBoxes(Sub() Click(main.btnTaskScheduler), DialogResult.OK)
            Assert.Equal({"63303"}, texts)
        Finally
            main.Dispose()
        End Try
    End Sub

End Class
