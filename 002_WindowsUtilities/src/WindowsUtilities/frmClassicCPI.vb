' Fills a list view with Control Panel items described by two fixed .cpl files in a culture-named
' folder under the Windows directory. On load it scales the icon list for DPI and attaches the
' shell context menu. It then parses each file found as XML, reads its Name and RPath elements in
' the Windows_cpi namespace, and passes them to ShellHelper.AddFileItem. Double-clicking opens the
' selected item, and selection changes refresh menu state through ShellHelper.
Imports W8MPCL
Imports W8MPCL.GetResourceStringFromFile
Imports W8MPCL.DPI
Imports App.Resources
Namespace WindowsUtilities
Public Class frmClassicCPI

#Region "New Form"

    Private Sub frmClassicCPI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before any icon is added, because changing an ImageList's ImageSize discards the
        ' images it already holds.
        ScaleImageList()

        ShellHelper.ShowContextMenu([CpiListView])

        ' Paired with EndUpdate after both loops so the list repaints once rather than per item.
        CpiListView.BeginUpdate()

        'Get all .cpl 
        Dim ctlFolder As String = IO.Path.Combine(Environment.ExpandEnvironmentVariables("%windir%"), ShellHelper.CurrentCultureName)

        Dim strFiles As String
        Dim foundfiles2 As String()
        Dim file2 As String
        Dim displayname As String
        Dim cplIconTip As String
        Dim cplResource As String
        Dim cplRPath As String

        Dim number10Plus As New ArrayList(New String() {"flyp02.cpl", "flyp03.cpl"})

        For Each strFiles In number10Plus
            ' A missing culture folder yields an empty array, so no items are added. Otherwise,
            ' with culture "en-US" the search finds at most %windir%\en-US\flyp02.cpl.
            foundfiles2 = If(IO.Directory.Exists(ctlFolder), IO.Directory.GetFiles(ctlFolder, strFiles), New String() {})

            For Each file2 In foundfiles2
                ' If a file fails to parse or add, it is skipped and the loop moves on to the next
                ' file.
                Try
                    displayname = ""
                    cplIconTip = ""
                    cplResource = GetResourceStringFromFile.GetResourceFromIndirectString(GetCPLDescription(file2))
                    cplRPath = GetCPLRPath(file2)
                    If Not cplRPath = "" Then
                        ' RPath is read as "name,tip". Without a comma, the tip stays empty and
                        ' the generic fallback below is used.
                        displayname = (cplRPath.Split(","c))(0)
                        If cplRPath.Contains(",") Then cplIconTip = (cplRPath.Split(","c))(1)
                    End If

                    ' Files without a Name value are not listed.
                    If Not cplResource = "" Then
                        If Not displayname = "" AndAlso Not cplIconTip = "" Then
                            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "\cpilv.zip\cpi\cpi.xml", cplResource, [CpiListView], [IconImages], file2, "", False, displayname, cplIconTip)
                        Else
                            ' Used when RPath is missing or has no tip part, substituting resource
                            ' strings for both.
                            ShellHelper.AddFileItem(ShellHelper.WindowsFolder & "\cpilv.zip\cpi\cpi.xml", cplResource, [CpiListView], [IconImages], file2, "", False, ShellHelper.SystemFolder & My.Resources.strIUnknownCPL, My.Resources.strNoIconInfo)
                        End If
                    End If

                Catch ex As Exception
                End Try
            Next
        Next

        CpiListView.EndUpdate()

    End Sub

    Private Function GetCPLDescription(ByVal cpifile As String) As String
        Dim ns As XNamespace = XNamespace.[Get]("Windows_cpi")
        Dim nameNode As XName = ns.GetName("Name")
        If Not String.IsNullOrWhiteSpace(cpifile) Then
            If My.Computer.FileSystem.FileExists(cpifile) Then
                Dim root As XElement = XElement.Load(cpifile)
                ' Value gives the first matching element's text, or Nothing when no element
                ' matches.
                Return root.Descendants(nameNode).Value
            End If
        End If
        Return ""
    End Function

    Private Function GetCPLRPath(ByVal cpifile As String) As String
        Dim ns As XNamespace = XNamespace.[Get]("Windows_cpi")
        Dim rPathNode As XName = ns.GetName("RPath")
        If Not String.IsNullOrWhiteSpace(cpifile) Then
            If My.Computer.FileSystem.FileExists(cpifile) Then
                Dim root As XElement = XElement.Load(cpifile)
                Return root.Descendants(rPathNode).Value
            End If
        End If
        Return ""
    End Function

    Private Sub ScaleImageList()
        Dim curDPISize As Single = GetDPIScale()
        ' Multiplies each dimension by the scale, e.g. 16x16 at 1.5 becomes 24x24.
        IconImages.ImageSize = New Size(CInt(IconImages.ImageSize.Width * curDPISize), CInt(IconImages.ImageSize.Height * curDPISize))
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CpiListView.DoubleClick
        ' The wait cursor covers the open call and is reset afterwards.
        Me.Cursor = Cursors.WaitCursor
        ShellHelper.OpenSelectedItem(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub livClassicCPI_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CpiListView.SelectedIndexChanged
        ShellHelper.UpdateMenuState(CpiListView)
    End Sub

#End Region

End Class
End Namespace
