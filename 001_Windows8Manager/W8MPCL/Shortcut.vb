Imports System.Diagnostics

''' <summary>
''' Shell links (.lnk files) in the Shell Link Binary File Format (MS-SHLLINK): a 76-byte header,
''' the target in a LinkInfo structure, then the description, working folder, arguments and icon
''' location as counted Unicode strings, and an empty extra-data list.
''' </summary>
Public NotInheritable Class Shortcut

    Private Const HeaderSize As Integer = &H4C
    Private Const LinkFlagsOffset As Integer = &H14
    Private Shared ReadOnly LinkClsid As New Guid("00021401-0000-0000-C000-000000000046")

    ' LinkFlags
    Private Const HasLinkInfo As Integer = &H2
    Private Const HasName As Integer = &H4
    Private Const HasWorkingDir As Integer = &H10
    Private Const HasArguments As Integer = &H20
    Private Const HasIconLocation As Integer = &H40
    Private Const IsUnicode As Integer = &H80
    Private Const RunAsUser As Integer = &H2000

    Private Sub New()
    End Sub

    ''' <summary>Writes the shortcut file; it is replaced if it is there.</summary>
    Public Shared Function CreateShortcut(ByVal shortcutPath As String, ByVal targetPath As String, ByVal arguments As String,
                                          ByVal iconPath As String, ByVal iconIndex As Integer, ByVal workingDirectory As String,
                                          ByVal description As String, ByVal hotKey As Keys, ByVal windowStyle As ProcessWindowStyle) As Boolean
        Dim flags As Integer = HasLinkInfo Or IsUnicode
        If description <> "" Then flags = flags Or HasName
        If workingDirectory <> "" Then flags = flags Or HasWorkingDir
        If arguments <> "" Then flags = flags Or HasArguments
        If iconPath <> "" Then flags = flags Or HasIconLocation
        Dim target As New IO.FileInfo(targetPath)
        Using ms As New IO.MemoryStream, w As New IO.BinaryWriter(ms)
            ' ShellLinkHeader
            w.Write(HeaderSize)
            w.Write(LinkClsid.ToByteArray())
            w.Write(flags)
            w.Write(If(target.Exists, CInt(target.Attributes), &H80))
            For Each time As Date In {If(target.Exists, target.CreationTimeUtc, Date.UtcNow), If(target.Exists, target.LastAccessTimeUtc, Date.UtcNow), If(target.Exists, target.LastWriteTimeUtc, Date.UtcNow)}
                w.Write(time.ToFileTimeUtc())
            Next
            w.Write(If(target.Exists, CInt(Math.Min(target.Length, UInteger.MaxValue)), 0))
            w.Write(iconIndex)
            w.Write(ShowCommand(windowStyle))
            w.Write(HotKeyValue(hotKey))
            w.Write(New Byte(9) {})
            ' LinkInfo: a local path on a fixed volume (VolumeID with an empty label), no common suffix.
            Dim basePath As Byte() = Text.Encoding.Default.GetBytes(targetPath & ChrW(0))
            Dim volumeId As Integer = 16 + 1
            Dim linkInfoSize As Integer = &H1C + volumeId + basePath.Length + 1
            w.Write(linkInfoSize)
            w.Write(&H1C)
            w.Write(1)                                 ' VolumeIDAndLocalBasePath
            w.Write(&H1C)                              ' VolumeIDOffset
            w.Write(&H1C + volumeId)                   ' LocalBasePathOffset
            w.Write(0)                                 ' CommonNetworkRelativeLinkOffset
            w.Write(&H1C + volumeId + basePath.Length) ' CommonPathSuffixOffset
            w.Write(volumeId)
            w.Write(3)                                 ' DRIVE_FIXED
            w.Write(0)                                 ' DriveSerialNumber
            w.Write(16)                                ' VolumeLabelOffset
            w.Write(CByte(0))
            w.Write(basePath)
            w.Write(CByte(0))
            ' StringData, in the order the format fixes.
            For Each s As String In {description, workingDirectory, arguments, iconPath}
                If s <> "" Then
                    w.Write(CUShort(s.Length))
                    w.Write(Text.Encoding.Unicode.GetBytes(s))
                End If
            Next
            w.Write(0) ' TerminalBlock
            IO.File.WriteAllBytes(shortcutPath, ms.ToArray())
        End Using
        Return True
    End Function

    ''' <summary>Whether the shortcut runs its target as administrator (the RunAsUser link flag).</summary>
    Public Shared Property ShortcutRunAsAdmin(ByVal shortcutPath As String) As Boolean
        Get
            Return (LinkFlags(IO.File.ReadAllBytes(shortcutPath)) And RunAsUser) <> 0
        End Get
        Set(value As Boolean)
            Dim data As Byte() = IO.File.ReadAllBytes(shortcutPath)
            Dim flags As Integer = LinkFlags(data)
            flags = If(value, flags Or RunAsUser, flags And Not RunAsUser)
            BitConverter.GetBytes(flags).CopyTo(data, LinkFlagsOffset)
            IO.File.WriteAllBytes(shortcutPath, data)
        End Set
    End Property

    Private Shared Function LinkFlags(ByVal data As Byte()) As Integer
        If data.Length < HeaderSize OrElse BitConverter.ToInt32(data, 0) <> HeaderSize Then
            Throw New IO.InvalidDataException("Not a shell link file.")
        End If
        Return BitConverter.ToInt32(data, LinkFlagsOffset)
    End Function

    ''' <summary>SW_SHOWNORMAL 1, SW_SHOWMAXIMIZED 3, SW_SHOWMINNOACTIVE 7.</summary>
    Private Shared Function ShowCommand(ByVal windowStyle As ProcessWindowStyle) As Integer
        Select Case windowStyle
            Case ProcessWindowStyle.Maximized : Return 3
            Case ProcessWindowStyle.Minimized : Return 7
            Case Else : Return 1
        End Select
    End Function

    ''' <summary>Low byte the key, high byte HOTKEYF_SHIFT 1, HOTKEYF_CONTROL 2, HOTKEYF_ALT 4.</summary>
    Private Shared Function HotKeyValue(ByVal hotKey As Keys) As UShort
        Dim modifiers As Integer = If((hotKey And Keys.Shift) <> 0, 1, 0) Or If((hotKey And Keys.Control) <> 0, 2, 0) Or If((hotKey And Keys.Alt) <> 0, 4, 0)
        Return CUShort(((modifiers << 8) Or (hotKey And Keys.KeyCode)) And &HFFFF)
    End Function

End Class
