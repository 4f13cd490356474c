' Lists file types from HKEY_CLASSES_ROOT whose ProgID key has an EditFlags value, with a combo
' box per row choosing among three actions for files dropped onto the Tile Menu. Load prepares the
' tree and help balloon, then the first timer tick scans the registry, adding an xmlfile root row
' and a child row for each qualifying extension. FinishInit keeps the combo handler from marking
' rows while they are being filled, so OK writes EditFlags only for rows the user changed or
' added. Add and Delete edit the row list, and Delete removes the EditFlags value straight away.
Imports Microsoft.Win32
Imports DevComponents.AdvTree
Imports W8MPCL

Public Class frmDragFileAction

#Region "Form Load"
    ''' <summary>
    ''' Stays False until the registry scan ends, so combo selections made while rows are built are
    ''' not taken as user changes.
    ''' </summary>
    Dim FinishInit As Boolean

    Private Sub frmDragFileAction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FileTree.AllowDrop = False
        FileTree.Columns(3).Visible = False  ' Hides FILE TYPE VALUE column.

        W8MPCL.DPI.SetAdvTreeColumnWidth(FileTree)

        Dim str As String = "Changes you make here are applied instantly. It is used to quickly change what happens to a selected file type when dropped onto the Tile Menu, without having to open a whole new program to do so. "

        HelpBalloonTip.SetBalloonCaption(HelpPictureBox, "Help")
        HelpBalloonTip.SetBalloonText(HelpPictureBox, str)
        AddHandler HelpBalloonTip.BalloonDisplaying, AddressOf W8MPCL.ShowHelpTip.BalloonTip_BalloonDisplaying

        'last call 
        HelpTimer.Enabled = True
    End Sub


    ''' <summary>
    ''' The registry scan runs on the timer's first tick rather than in Load, once Load has
    ''' finished.
    ''' </summary>
    Private Sub DelayTimer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpTimer.Tick
        ' Disposing the timer stops further ticks, so the scan runs only once.
        HelpTimer.Dispose()
        Try

            ' An absent EditFlags value reads as 1. A missing xmlfile key throws here, and the
            ' outer Catch then skips the whole scan, leaving the tree empty while FinishInit is
            ' still set.
            Dim xmlEditor As Integer = CType(Registry.ClassesRoot.OpenSubKey("xmlfile").GetValue("EditFlags", 1), Integer)

            ' Each row holds the description in Cells(1), the combo host in Cells(2) and the
            ' ProgID in Cells(3), the hidden column that the OK and Delete handlers use as the key
            ' name.
            Dim ParentNode As Node = New Node("xmlfile")
            ParentNode.Image = FileIconEx("xmlfile")
            ParentNode.Cells.Add(New Cell("XML File"))
            ParentNode.Cells.Add(New Cell(""))
            ParentNode.Cells.Add(New Cell("xmlfile"))


            FileTree.Nodes.Add(ParentNode)

            Dim cmbo As ComboBox = CreateDragItemAction(xmlEditor)

            ParentNode.Cells(2).HostedControl = cmbo


            ' For each extension key, its default value gives the ProgID. A row is added only when
            ' that ProgID key has an EditFlags value; any error, such as a missing ProgID key,
            ' skips just that extension.
            For Each subkey As String In Registry.ClassesRoot.GetSubKeyNames
                Try
                    If subkey.StartsWith(".") Then
                        Dim DefaultInstalled As String
                        Using extKey As RegistryKey = Registry.ClassesRoot.OpenSubKey(subkey)
                            DefaultInstalled = extKey.GetValue("", "").ToString
                        End Using
                        If DefaultInstalled <> "" Then
                            Dim TypeValue As Integer
                            Using progKey As RegistryKey = Registry.ClassesRoot.OpenSubKey(DefaultInstalled)
                                ' -1 marks an absent value. A value that cannot convert to Integer
                                ' throws, so that extension is skipped.
                                TypeValue = CType(progKey.GetValue("EditFlags", -1), Integer)
                            End Using
                            If TypeValue <> -1 Then
                                Dim tmpNode As Node = New Node(subkey)

                                tmpNode.Image = FileIconEx(DefaultInstalled)
                                tmpNode.Cells.Add(New Cell(GetFileTypeDescription(DefaultInstalled)))
                                tmpNode.Cells.Add(New Cell(""))
                                tmpNode.Cells.Add(New Cell(DefaultInstalled))

                                ParentNode.Nodes.Add(tmpNode)


                                cmbo = CreateDragItemAction(TypeValue)

                                tmpNode.Cells(2).HostedControl = cmbo
                            End If
                        End If
                    End If

                Catch ex As Exception

                End Try
            Next

        Catch ex As Exception

        End Try

        'Last Call
        FileTree.ExpandAll()
        FinishInit = True

    End Sub

    ''' <summary>
    ''' Maps an EditFlags number to a combo index: 1 to 0, 2 to 1, 4 to 2. Any other number, such as
    ''' 0 or 3, falls back to index 0.
    ''' </summary>
    Private Function CreateDragItemAction(Optional ByVal PrimaryEditor As Integer = 1) As ComboBox
        Dim cmbo As New ComboBox
        cmbo.DropDownStyle = ComboBoxStyle.DropDownList
        cmbo.Items.Add("Show all menu items")
        cmbo.Items.Add("Launch default action")
        cmbo.Items.Add("Show menu with non-default items")


        ' The handler is attached before SelectedIndex is set, so the initial selection can raise
        ' it too; FinishInit decides whether that counts as a user change.
        AddHandler cmbo.SelectedValueChanged, AddressOf cmbo_SelectedValueChanged

        Select Case PrimaryEditor
            Case 1
                cmbo.SelectedIndex = 0
            Case 2
                cmbo.SelectedIndex = 1
            Case 4
                cmbo.SelectedIndex = 2
            Case Else
                cmbo.SelectedIndex = 0
        End Select

        Return cmbo
    End Function


    ''' <summary>
    ''' Callers pass a ProgID. A default value starting with "@" is resolved as an indirect resource
    ''' string, and the raw default value is used when that gives "". The result can be "". If the
    ''' key cannot be read, the ProgID itself is returned.
    ''' </summary>
    Private Function GetFileTypeDescription(ByVal dotNameFileType As String) As String
        Try
            Dim oRegKey As RegistryKey = Registry.ClassesRoot.OpenSubKey(dotNameFileType)
            Dim fTypeDesc As String = oRegKey.GetValue("", "").ToString

            Dim ft As String = ""
            If fTypeDesc <> "" Then
                'Gets full XX;"rsFilterTextDesc" to XX;"GDI+ Image"
                If fTypeDesc.StartsWith("@") Then ft = GetResourceStringFromFile.GetResourceFromIndirectString(fTypeDesc)
            End If

            If ft = "" Then
                ft = oRegKey.GetValue("", "").ToString
            End If

            Return ft

        Catch ex As Exception
        End Try
        Return dotNameFileType
    End Function


    ''' <summary>
    ''' Reads the ProgID's DefaultIcon default value, expands environment variables, and splits it
    ''' into a file path and an icon index for extraction.
    ''' </summary>
    Private Function FileIconEx(ByVal DefaultInstalled As String) As Bitmap
        Dim tmp As Icon = Nothing
        Dim Ticon As String = ""
        Try
            Try
                Ticon = System.Environment.ExpandEnvironmentVariables(Registry.ClassesRoot.OpenSubKey(DefaultInstalled & "\DefaultIcon").GetValue("", "").ToString)
            Catch ex As Exception
            End Try

            If Ticon <> "" Then
                ' An exception here reaches the outer Catch, so the row gets no image rather than
                ' the fallback icon.
                tmp = MyClsIcon.ExtractIcons(MyClsIcon.SplitPathIndex(Ticon)(0), CInt(MyClsIcon.SplitPathIndex(Ticon)(1)), True)
            End If


            ' Used when DefaultIcon is empty or absent, or extraction returned Nothing: icon index
            ' 2 of imageres.dll in the system directory.
            If tmp Is Nothing Then
                tmp = MyClsIcon.ExtractIcons(System.Environment.SystemDirectory & "\imageres.dll", 2, True)
            End If

            ' The icon is converted to a Bitmap and then disposed; only the Bitmap is kept.
            Dim bmp As Bitmap = tmp.ToBitmap
            tmp.Dispose()
            Return bmp
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' The Tag marks the combo for SetRegValues. Tags are never cleared, so a later OK writes these
    ''' rows again.
    ''' </summary>
    Private Sub cmbo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If FinishInit = True Then
            sender.Tag = "UserChanged"
            OkButton.Enabled = True
        End If
    End Sub

#End Region

#Region "Button Clicks"

    ''' <summary>
    ''' Row 0 is the xmlfile root and every extension row is its child, so visiting the root and
    ''' then its children covers the whole list.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        'Apply registry changes
        Dim parentNode As Node = FileTree.Nodes.Item(0)

        ' And, not AndAlso, so every row is written even after one has failed.
        Dim applied As Boolean = SetRegValues(parentNode)
        For Each childNode As Node In parentNode.Nodes
            applied = SetRegValues(childNode) And applied
        Next

        ' After a failure, only the error box is shown and the re-login notice is skipped.
        If Not applied Then
            MessageBox.Show("Some changes could not be written to the registry." & vbNewLine _
                            & "Administrator rights may be required.", App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        MessageBox.Show("Some files will only take effect after re-login." & vbNewLine _
                        & "You may try that, or Restart Explorer in Task Manager", App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Writes the row's chosen action; False when the registry write does not succeed.
    ''' </summary>
    Private Function SetRegValues(ByVal node1 As Node) As Boolean
        ' Rows without the UserChanged tag are left alone and count as success. A missing ProgID
        ' key or a denied write throws, and the row reports False.
        Try

            If CType(node1.Cells(2).HostedControl, ComboBox).Tag = "UserChanged" Then
                Dim regKeyVal As Integer
                ' This reverses CreateDragItemAction: index 2 writes 4, for example. With no
                ' selection, 0 would be written.
                Select Case CType(node1.Cells(2).HostedControl, ComboBox).SelectedIndex
                    Case 0
                        regKeyVal = 1
                    Case 1
                        regKeyVal = 2
                    Case 2
                        regKeyVal = 4
                End Select

                ' Opened writable. SetValue creates EditFlags when it is absent, which happens for
                ' rows added through the Add button.
                Using regKey As RegistryKey = Registry.ClassesRoot.OpenSubKey(node1.Cells(3).Text, True)
                    regKey.SetValue("EditFlags", regKeyVal)
                End Using
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Private Sub AddFileType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        ' The new row starts as "." with three empty cells, so its Cells(2) and Cells(3) line up
        ' with the scanned rows. Editing then begins so the user can type an extension, and
        ' AfterCellEditComplete resolves it.
        Dim tnode As New Node(".")

        tnode.Cells.Add(New Cell(""))
        tnode.Cells.Add(New Cell(""))
        tnode.Cells.Add(New Cell(""))

        FileTree.Nodes.Item(0).Nodes.Add(tnode)


        Dim cmbo As ComboBox = CreateDragItemAction()

        tnode.Cells(2).HostedControl = cmbo
        FileTree.SelectedNode = tnode
        tnode.EnsureVisible()
        tnode.BeginEdit()
    End Sub

    Private Sub btnXDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        If MessageBox.Show("Are you sure your intention is to """ & vbTab & "Remove Access Edit Option" & """ " & vbTab & " from the selected item?" & vbNewLine & vbNewLine _
                           & "This will remove the ""EditFlags"" registry key from the selected key." & vbNewLine & vbNewLine & "Warning: Please proceed with caution, as screwing around with registry is dangerous.", App.ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            Try
                ' If the key cannot be opened, the exception is swallowed and the row stays. A
                ' missing EditFlags value is not an error, because throwOnMissingValue is False.
                Dim regKey As RegistryKey = Registry.ClassesRoot.OpenSubKey(Me.FileTree.SelectedNode.Cells(3).Text, True)
                regKey.DeleteValue("EditFlags", False)
                Me.FileTree.SelectedNode.Remove()
            Catch ex As Exception
            End Try

        End If
    End Sub

    Private Sub btnXCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub AdvTree1_AfterCellEditComplete(ByVal sender As Object, ByVal e As DevComponents.AdvTree.CellEditEventArgs) Handles FileTree.AfterCellEditComplete
        Dim pNode As Node = Nothing
        Try
            pNode = e.Cell.Parent
            ' The typed extension is looked up under HKEY_CLASSES_ROOT, and its default value
            ' gives the ProgID. An empty value, or a missing key that throws, removes the row. On
            ' success the row is tagged so that OK will write it.
            Dim getProgid As String = Registry.ClassesRoot.OpenSubKey(pNode.Text).GetValue("", "").ToString
            If getProgid = "" Then
                pNode.Remove()
                Return
            End If
            pNode.Image = FileIconEx(getProgid)
            pNode.Cells(1).Text = GetFileTypeDescription(getProgid)
            CType(pNode.Cells(2).HostedControl, ComboBox).Tag = "UserChanged"
            pNode.Cells(3).Text = getProgid
            OkButton.Enabled = True
        Catch ex As Exception
            pNode.Remove()
        End Try
    End Sub


    Private Sub AdvTree1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileTree.SelectedIndexChanged
        ' Selected index 0 leaves Delete disabled, as it does when nothing is selected.
        If FileTree.SelectedNode IsNot Nothing AndAlso FileTree.SelectedIndex > 0 Then
            DeleteButton.Enabled = True
        Else
            DeleteButton.Enabled = False
        End If
    End Sub

#End Region

End Class
