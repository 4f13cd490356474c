Namespace Global.clsShortcut
    ''' <summary>
    ''' A shell link (.lnk) file: reads the target, arguments and window style of an existing link,
    ''' and writes them back through W8MPCL.Shortcut.
    ''' </summary>
    Public Class ShellShortcut

        Private ReadOnly _linkPath As String

        Public Property Path As String = ""
        Public Property Arguments As String = ""
        Public Property WindowStyle As ProcessWindowStyle = ProcessWindowStyle.Normal

        Public Sub New(ByVal linkPath As String)
            _linkPath = linkPath
            If IO.File.Exists(linkPath) Then Read(IO.File.ReadAllBytes(linkPath))
        End Sub

        Public Sub Save()
            W8MPCL.Shortcut.CreateShortcut(_linkPath, Path, Arguments, "", 0, "", "", Keys.None, WindowStyle)
        End Sub

        ''' <summary>Reads the header's show command, the LinkInfo base path and the StringData (MS-SHLLINK).</summary>
        Private Sub Read(ByVal data As Byte())
            Dim flags As Integer = BitConverter.ToInt32(data, &H14)
            Select Case BitConverter.ToInt32(data, &H3C)
                Case 3 : WindowStyle = ProcessWindowStyle.Maximized
                Case 7 : WindowStyle = ProcessWindowStyle.Minimized
                Case Else : WindowStyle = ProcessWindowStyle.Normal
            End Select
            Dim pos As Integer = &H4C
            If (flags And &H1) <> 0 Then pos += 2 + BitConverter.ToUInt16(data, pos)
            If (flags And &H2) <> 0 Then
                Dim baseOffset As Integer = BitConverter.ToInt32(data, pos + 16)
                Dim e As Integer = pos + baseOffset
                Do While data(e) <> 0 : e += 1 : Loop
                Path = Text.Encoding.Default.GetString(data, pos + baseOffset, e - pos - baseOffset)
                pos += BitConverter.ToInt32(data, pos)
            End If
            Dim unicode As Boolean = (flags And &H80) <> 0
            ' Name, relative path, working folder, arguments and icon location, each when its flag is set.
            For Each flag As Integer In {&H4, &H8, &H10, &H20, &H40}
                If (flags And flag) = 0 Then Continue For
                Dim count As Integer = BitConverter.ToUInt16(data, pos)
                Dim bytes As Integer = If(unicode, count * 2, count)
                Dim s As String = If(unicode, Text.Encoding.Unicode.GetString(data, pos + 2, bytes), Text.Encoding.Default.GetString(data, pos + 2, bytes))
                If flag = &H20 Then Arguments = s
                pos += 2 + bytes
            Next
        End Sub

    End Class
End Namespace
