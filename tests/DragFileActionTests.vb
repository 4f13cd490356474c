Imports Microsoft.Win32
Imports DevComponents.AdvTree
Imports Windows8Manager

''' <summary>
''' The drag-file dialog, opened as frmCustomSystem's link opens it (New, then Show), on a file type
''' made for the test: HKCR\.testext whose ProgID testextfile has EditFlags 2.
''' </summary>
Public Class DragFileActionTests
    Implements IDisposable

    Private ReadOnly _madeXmlFile As Boolean

    Public Sub New()
        Using xml = Registry.ClassesRoot.OpenSubKey("xmlfile")
            _madeXmlFile = xml Is Nothing
        End Using
        Registry.ClassesRoot.CreateSubKey("xmlfile").Close()
        Using ext = Registry.ClassesRoot.CreateSubKey(".testext")
            ext.SetValue("", "testextfile")
        End Using
        Using progId = Registry.ClassesRoot.CreateSubKey("testextfile")
            progId.SetValue("", "Test file type")
            progId.SetValue("EditFlags", 2, RegistryValueKind.DWord)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Registry.ClassesRoot.DeleteSubKeyTree(".testext", False)
        Registry.ClassesRoot.DeleteSubKeyTree("testextfile", False)
        If _madeXmlFile Then Registry.ClassesRoot.DeleteSubKeyTree("xmlfile", False)
    End Sub

    Private Shared Function OpenDialog() As frmDragFileAction
        Dim dialog As New frmDragFileAction
        dialog.Show()
        Assert.True(PumpUntil(Function() dialog.FileTree.Nodes.Count > 0))
        Return dialog
    End Function

    Private Shared Function Row(dialog As frmDragFileAction, extension As String) As Node
        Return dialog.FileTree.Nodes(0).Nodes.Cast(Of Node)().FirstOrDefault(Function(n) n.Text = extension)
    End Function

    Private Shared Function EditFlags() As Object
        Using progId = Registry.ClassesRoot.OpenSubKey("testextfile")
            Return progId.GetValue("EditFlags")
        End Using
    End Function

    <Fact>
    Public Sub ListShowsTheFileTypeAndOkWritesTheChosenAction()
        Dim dialog = OpenDialog()
        Dim seen As New List(Of String)
        Dim timer = AnswerDialogs("OK", seen)
        Try
            Dim node = Row(dialog, ".testext")
            Assert.NotNull(node)
            Assert.Equal("Test file type", node.Cells(1).Text)
            Dim action = DirectCast(node.Cells(2).HostedControl, ComboBox)
            Assert.Equal(1, action.SelectedIndex)
            Assert.False(dialog.OkButton.Enabled)
            action.SelectedIndex = 2
            Assert.True(dialog.OkButton.Enabled)
            dialog.OkButton.PerformClick()
            Assert.Equal(4, EditFlags())
            Assert.Equal(1, seen.Count)
        Finally
            timer.Dispose()
            dialog.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DeleteAsksThenRemovesEditFlagsAndTheRow()
        Dim dialog = OpenDialog()
        Dim seen As New List(Of String)
        Dim timer = AnswerDialogs("Yes", seen)
        Try
            dialog.FileTree.SelectedNode = Row(dialog, ".testext")
            Assert.True(dialog.DeleteButton.Enabled)
            dialog.DeleteButton.PerformClick()
            Assert.Null(EditFlags())
            Assert.Null(Row(dialog, ".testext"))
            Assert.Equal(1, seen.Count)
        Finally
            timer.Dispose()
            dialog.Dispose()
        End Try
    End Sub

    Private Shared Sub TypeNewExtension(dialog As frmDragFileAction, extension As String)
        dialog.AddButton.PerformClick()
        Dim tree As Type = GetType(AdvTree)
        Dim editor = DirectCast(tree.GetProperty("Editor", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog.FileTree), TextBox)
        editor.Text = extension
        tree.GetMethod("CommitEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dialog.FileTree, Nothing)
    End Sub

    <Fact>
    Public Sub AddedExtensionIsResolvedToItsProgId()
        Dim dialog = OpenDialog()
        Try
            dialog.FileTree.Nodes(0).Nodes.Remove(Row(dialog, ".testext"))
            TypeNewExtension(dialog, ".testext")
            Dim node = Row(dialog, ".testext")
            Assert.Equal("testextfile", node.Cells(3).Text)
            Assert.Equal("UserChanged", DirectCast(node.Cells(2).HostedControl, ComboBox).Tag)
            Assert.True(dialog.OkButton.Enabled)
        Finally
            dialog.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AddedUnknownExtensionIsDropped()
        Dim dialog = OpenDialog()
        Try
            Dim rows As Integer = dialog.FileTree.Nodes(0).Nodes.Count
            TypeNewExtension(dialog, ".testext-none")
            Assert.Equal(rows, dialog.FileTree.Nodes(0).Nodes.Count)
            ' A key with no ProgID in its default value is dropped too, so OK never writes to the root.
            Registry.ClassesRoot.CreateSubKey(".testext-empty").Close()
            TypeNewExtension(dialog, ".testext-empty")
            Assert.Equal(rows, dialog.FileTree.Nodes(0).Nodes.Count)
        Finally
            dialog.Dispose()
            Registry.ClassesRoot.DeleteSubKeyTree(".testext-empty", False)
        End Try
    End Sub

End Class
