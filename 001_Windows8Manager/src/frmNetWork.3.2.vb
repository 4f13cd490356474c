Imports System.IO
Imports System.Management
Imports W8MPCL
Imports A

Partial Public Class frmNetWork
    Inherits System.Windows.Forms.Form

    Private c95cf38369535f39b27f251d9b798373f As ca34ea99d1c4d748323bd2dcd7577393f.c390d5accf9583afad742800f8a0855a2

    Friend WithEvents cf65d5e897dbd998e4735baf4fe6cb668 As System.Windows.Forms.ListView
    Friend WithEvents c67e72eb15a61695e9e41cbb27e99522a As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbbe1821811aa1153d61b9d391b8c6bb2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents c2ee7a46f30a26cab87e137f91bc5827c As System.Windows.Forms.Panel
    Friend WithEvents cf4c119b442a94a3103436d8fd12615d0 As System.Windows.Forms.CheckBox
    Friend WithEvents c2c52f3fc6a8397186fb3b536dd0cfd95 As System.Windows.Forms.GroupBox
    Friend WithEvents cb7568418a31b6e9cb8837c04e3e28fc0 As System.Windows.Forms.TrackBar
    Friend WithEvents c199861db8dfa0c1696d6edc8d079e126 As System.Windows.Forms.CheckBox
    Friend WithEvents c5032b13fa5e046b0ade49584d75452d0 As System.Windows.Forms.GroupBox
    Friend WithEvents c75869d53227200d152e5436c7cd2ff45 As System.Windows.Forms.CheckBox
    Friend WithEvents c0cfa751383b829179e9635fe68105bac As System.Windows.Forms.ComboBox

    Private Sub cc35b2553f7b8d006eb315defbffd4a15()
        Dim itemadd As ListViewItem
        Dim items(3) As String
        Dim searcher As New ManagementObjectSearcher(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48045))
        For Each cService As Object In searcher.Get
            items(0) = cService(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(45847)).ToString
            items(1) = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48128)
            items(2) = cService(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(3694)).ToString
            items(3) = cService(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(1507)).ToString
            itemadd = New ListViewItem(items)
            itemadd.ImageIndex = 0
            ' The Tag holds the same string as column 1. The selection handler reads the Tag to
            ' tell the two row kinds apart.
            itemadd.Tag = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48128)
            cf65d5e897dbd998e4735baf4fe6cb668.Items.Add(itemadd)
        Next
        searcher = New System.Management.ManagementObjectSearcher(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48141))
        For Each cDriver As Object In searcher.Get
            items(0) = cDriver(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(45847)).ToString
            items(1) = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48218)
            items(2) = cDriver(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(3694)).ToString
            items(3) = cDriver(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(1507)).ToString
            itemadd = New ListViewItem(items)
            itemadd.ImageIndex = 1
            itemadd.Tag = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48218)
            cf65d5e897dbd998e4735baf4fe6cb668.Items.Add(itemadd)
        Next
        ' Runs the selection handler after a reload so both buttons match the now-empty selection.
        c2d3d1581866a0f213b8212a86d099cbb(Nothing, Nothing)
    End Sub
    Private Sub c1c5cd0abee0a2262460dda412a5b4c23(ByVal sender As Object, ByVal e As System.EventArgs) Handles ccef1c19d7fb3aa9471b3173c4de5a2c4.Click
        ' The loader only appends rows, so the list is cleared first to avoid duplicates.
        cf65d5e897dbd998e4735baf4fe6cb668.Items.Clear()
        cc35b2553f7b8d006eb315defbffd4a15()
    End Sub

    Private Sub c1655ada6976917aa114e1b434f88aff6(ByVal sender As Object, ByVal e As System.EventArgs) Handles c67e72eb15a61695e9e41cbb27e99522a.Click
        Try
            ' SelectedItems(0) throws when nothing is selected. The empty Catch below swallows
            ' that, and any Process.Start failure, without a message.
            Dim path As String = cf65d5e897dbd998e4735baf4fe6cb668.SelectedItems(0).SubItems(2).Text
            ' A three-character path such as "C:\" is a drive root. Directory.GetParent returns
            ' Nothing for a root, so calling ToString on it would throw; roots take the other
            ' branch instead.
            If Not path.Length = 3 Then
                Process.Start(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(4600), Directory.GetParent(path).ToString)
            Else
                Process.Start(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(4600), c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48227))
            End If

        Catch

        End Try
    End Sub
    Private Sub c3cf8bcfbf4755da9901581100246310d(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbe1821811aa1153d61b9d391b8c6bb2.Click
        Dim searcher As New ManagementClass(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48326))
        Dim M_ManagementBaseObject As ManagementBaseObject
        Dim serviceEx As Object
        Dim resultText As String
        Try
            For Each serviceEx In searcher.GetInstances()
                ' Matches the instance path to column 2 without regard to case. Instances with
                ' that path are invoked in turn until one succeeds.
                If serviceEx(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(3694)).ToString().ToUpper = cf65d5e897dbd998e4735baf4fe6cb668.SelectedItems(0).SubItems(2).Text.ToUpper Then
                    ' serviceEx is typed Object, so the method is invoked through late binding by
                    ' name.
                    M_ManagementBaseObject = CType(CallByName(serviceEx, c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48349), CallType.Method, c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(4030), Nothing, Nothing), ManagementBaseObject)
                    resultText = c5f4fcc2863abe538137b00c80bfaa02e(Convert.ToInt16(M_ManagementBaseObject.Properties(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48374)).Value))
                    ' Code 0 maps to the same string compared here. Success removes the row; any
                    ' other text goes to a message box.
                    If resultText = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48397) Then
                        ListViewMoveToNext.DeleteMoveToNext(cf65d5e897dbd998e4735baf4fe6cb668)
                        Exit For
                    Else
                        MessageBox.Show(resultText)
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Maps a return code to its message text. Codes not listed return an empty string, so the
    ''' caller shows an empty message box for them.
    ''' </summary>
    Private Function c5f4fcc2863abe538137b00c80bfaa02e(ByVal returnCode As Integer) As String
        Select Case returnCode
            Case 0
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48397)
            Case 2
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48412)
            Case 8
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48439)
            Case 9
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48470)
            Case 10
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48495)
            Case 21
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48522)
            Case 22
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48557)
            Case 23
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48588)
            Case 24
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48619)
            Case 25
                Return c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48674)
            Case Else
                Return ""
        End Select

    End Function
    Private Sub c2d3d1581866a0f213b8212a86d099cbb(ByVal sender As Object, ByVal e As System.EventArgs) Handles cf65d5e897dbd998e4735baf4fe6cb668.SelectedIndexChanged
        If cf65d5e897dbd998e4735baf4fe6cb668.SelectedItems.Count > 0 AndAlso cf65d5e897dbd998e4735baf4fe6cb668.SelectedItems(0).Tag = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48218) Then
            cbbe1821811aa1153d61b9d391b8c6bb2.Enabled = True
            c67e72eb15a61695e9e41cbb27e99522a.Enabled = True
        Else
            cbbe1821811aa1153d61b9d391b8c6bb2.Enabled = False
            c67e72eb15a61695e9e41cbb27e99522a.Enabled = False
        End If

    End Sub

    Private Sub caf6ad1daf2249985e8e4d427f25c1143(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles cf65d5e897dbd998e4735baf4fe6cb668.ColumnClick
        clsListViewItemSorter.sortListView(cf65d5e897dbd998e4735baf4fe6cb668, e)
    End Sub
    Private Sub c00f6df2e572f712c6a97615fe1044f13()
        With c95cf38369535f39b27f251d9b798373f
            c199861db8dfa0c1696d6edc8d079e126.Checked = .c8f47639da6a320dfab83b93d0d35b49c
            Try
                Dim tax As New ArrayList
                tax.Add(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48711))
                tax.Add(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48766))
                tax.Add(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48819))
                ComboBoxSetting.AddDataToComboBox(c0cfa751383b829179e9635fe68105bac, tax)
                Dim value As Integer = .c6b9fd413ad95c3c1cf2410ffff0ef6b7
                ComboBoxSetting.MatchComboBoxValueMemberOrDisplayMember(c0cfa751383b829179e9635fe68105bac, True, False, value.ToString, c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48908))
            Catch ex As Exception
            End Try
            ' TrackBar.Value throws when the stored value lies outside Minimum..Maximum. This line
            ' sits outside the Try, so such a value ends the load here.
            cb7568418a31b6e9cb8837c04e3e28fc0.Value = .cffad1aa3f02cd190d3ac083fed0aeff4
            ' Applies the current checkbox state to the slider group's Enabled flag.
            cac46034071a36618bb8eab13564fcd25(Nothing, Nothing)
        End With
    End Sub
    ''' <summary>
    ''' Writes nothing unless the panel is enabled. The combo and slider values are written only
    ''' while their group is enabled and their own checkbox is checked.
    ''' </summary>
    Private Sub c8d32e0bb485036a369aec4a2ad63fc5c()
        If c2ee7a46f30a26cab87e137f91bc5827c.Enabled Then
            With c95cf38369535f39b27f251d9b798373f
                .c8f47639da6a320dfab83b93d0d35b49c = c199861db8dfa0c1696d6edc8d079e126.Checked
                If c5032b13fa5e046b0ade49584d75452d0.Enabled Then
                    If c75869d53227200d152e5436c7cd2ff45.Checked Then
                        .c6b9fd413ad95c3c1cf2410ffff0ef6b7 = c0cfa751383b829179e9635fe68105bac.SelectedValue.ToString
                    End If
                    If cf4c119b442a94a3103436d8fd12615d0.Checked Then
                        ' CByte throws unless the slider value lies within 0 to 255.
                        .cffad1aa3f02cd190d3ac083fed0aeff4 = CByte(cb7568418a31b6e9cb8837c04e3e28fc0.Value)
                    End If
                End If
            End With
        End If
    End Sub
    Private Sub c023e01b70e81dd3c540fa6e37fe013a8()
        SetCheckbox.UncheckAllCheckbox(c2ee7a46f30a26cab87e137f91bc5827c, False)
        c75869d53227200d152e5436c7cd2ff45.Checked = True
        c0cfa751383b829179e9635fe68105bac.SelectedValue = c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48908)
        cf4c119b442a94a3103436d8fd12615d0.Checked = True
        cb7568418a31b6e9cb8837c04e3e28fc0.Value = 1
        c8d32e0bb485036a369aec4a2ad63fc5c()

    End Sub
    Private Sub c1dc5c0fb14cbdc9a320caa462ca56dbc(ByVal sender As Object, ByVal e As System.EventArgs) Handles c199861db8dfa0c1696d6edc8d079e126.CheckedChanged
        ' While this switch is checked, the combo and slider group is disabled and the save skips
        ' both values.
        c5032b13fa5e046b0ade49584d75452d0.Enabled = Not c199861db8dfa0c1696d6edc8d079e126.Checked
    End Sub
    Private Sub c2afeb8627b3401c958590e52e324ab8d(ByVal sender As Object, ByVal e As System.EventArgs) Handles c75869d53227200d152e5436c7cd2ff45.CheckedChanged
        c0cfa751383b829179e9635fe68105bac.Enabled = c75869d53227200d152e5436c7cd2ff45.Checked
    End Sub
    Private Sub cac46034071a36618bb8eab13564fcd25(ByVal sender As Object, ByVal e As System.EventArgs) Handles cf4c119b442a94a3103436d8fd12615d0.CheckedChanged
        c2c52f3fc6a8397186fb3b536dd0cfd95.Enabled = cf4c119b442a94a3103436d8fd12615d0.Checked
    End Sub
    Private Sub cfeb928859aa5d99f342c3a59ede3884d(ByVal sender As Object, ByVal e As System.EventArgs) Handles c61b466b7aa5103293ac9245ad7870e5d.Click
        ' The wait cursor covers the three calls and the save.
        Me.Cursor = Cursors.WaitCursor
        c265623fc4300d4d32c43656e1fcb9559()
        ce24059ededbbd879441704a0c974a2cb()
        c0d55b1506b22ab65a62fcda0ad038edb()
        c8d32e0bb485036a369aec4a2ad63fc5c()
        Me.Cursor = Cursors.Default
        c1e7ecd404ae8462f00e409948e18fbad.cf3e14bc3444b9f6a165327dd6392cbc1()
    End Sub
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Reliability", "CA2000:Dispose objects before losing scope")> _
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining Or System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)> _
    Private Sub cea911371871e82218d661e86dbd015e5(ByVal sender As Object, ByVal e As System.EventArgs) Handles c9c16dd8ac71c10b8075b42582d6cbeb5.Click
        Dim result As DialogResult

        result = MessageBox.Show(c3ab3efaaf1d5d235f3831fe5d2113b07.cc1d5ae0f3e4d049d233d1709fb4d0189(48913), c8ee92399133d82066c1f078c088e9018.cd9c23381d2701cda66512d878078c733.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Answering No leaves every setting untouched.
        If result = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        cfccce6cababc44809a3fed7890c520c5()
        c66423c20bee76529801ff8b7d453540b()
        c2bc4b77f60ff8910418d97101d6c828d()

        ' Restores the defaults and saves them, then runs the same path as the apply button.
        c023e01b70e81dd3c540fa6e37fe013a8()
        cfeb928859aa5d99f342c3a59ede3884d(Nothing, Nothing)
    End Sub

End Class
