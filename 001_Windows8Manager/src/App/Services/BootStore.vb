Namespace Global.App.Services
    ''' <summary>
    ''' The Windows boot store (BCD), read and changed through the host's bcdedit.exe. Entries are named
    ''' by their identifiers as "bcdedit /enum /v" prints them.
    ''' </summary>
    Public NotInheritable Class BootStore

        Private Sub New()
        End Sub

        ''' <summary>
        ''' bcdedit.exe in the system folder. Where the host has no system folder (Mono), the first
        ''' bcdedit.exe on PATH; "" when there is none.
        ''' </summary>
        Public Shared ReadOnly Property BcdEditPath As String
            Get
                If Environment.SystemDirectory <> "" Then Return Environment.SystemDirectory & "\bcdedit.exe"
                For Each folder As String In Environment.GetEnvironmentVariable("PATH").Split(IO.Path.PathSeparator)
                    If IO.File.Exists(IO.Path.Combine(folder, "bcdedit.exe")) Then Return IO.Path.Combine(folder, "bcdedit.exe")
                Next
                Return ""
            End Get
        End Property

        ''' <summary>Runs bcdedit and returns what it prints. A failure throws with bcdedit's own message.</summary>
        Private Shared Function RunBcdEdit(ByVal arguments As String) As String
            Dim info As New ProcessStartInfo(BcdEditPath, arguments)
            info.UseShellExecute = False
            info.CreateNoWindow = True
            info.RedirectStandardOutput = True
            info.RedirectStandardError = True
            Using bcdEdit As Process = Process.Start(info)
                Dim output As String = bcdEdit.StandardOutput.ReadToEnd()
                Dim errors As String = bcdEdit.StandardError.ReadToEnd()
                bcdEdit.WaitForExit()
                If bcdEdit.ExitCode <> 0 Then Throw New InvalidOperationException((errors & output).Trim())
                Return output
            End Using
        End Function

        ''' <summary>
        ''' The entries that bcdedit lists, each as its element names and values. The lines of a list
        ''' value (displayorder) are joined with commas.
        ''' </summary>
        Private Shared Function ReadEntries(ByVal arguments As String) As List(Of Dictionary(Of String, String))
            Dim entries As New List(Of Dictionary(Of String, String))
            Dim entry As Dictionary(Of String, String) = Nothing
            Dim name As String = ""
            For Each line As String In RunBcdEdit(arguments).Replace(vbCr, "").Split(CChar(vbLf))
                If line.Trim = "" Then
                    entry = Nothing
                ElseIf entry Is Nothing Then
                    ' The first line of an entry is its type, such as "Windows Boot Loader".
                    entry = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    entries.Add(entry)
                ElseIf line.StartsWith(" ") Then
                    entry(name) &= "," & line.Trim
                ElseIf Not line.StartsWith("-") Then
                    name = line.Split(" "c)(0)
                    entry(name) = line.Substring(name.Length).Trim
                End If
            Next
            Return entries
        End Function

        Private Shared Function Element(ByVal entry As Dictionary(Of String, String), ByVal name As String) As String
            If entry.ContainsKey(name) Then Return entry(name) Else Return ""
        End Function

        ''' <summary>
        ''' Fills the list with the boot menu's entries in display order: description, drive and path,
        ''' "GuiBoot" for the default entry and "ReBoot" for the others (the same in Tag, as frmBCD's
        ''' ItemCheck sets them), the identifier, and "GUIBoot" where the entry starts the graphical boot
        ''' menu (bootmenupolicy Standard). The default entry is checked.
        ''' </summary>
        Public Shared Sub GetBootEntryInfo(ByVal list As ListView)
            Dim entries As List(Of Dictionary(Of String, String)) = ReadEntries("/enum /v")
            ' The boot manager comes first; its default names the default entry.
            Dim defaultId As String = Element(entries(0), "default")
            For Each entry As Dictionary(Of String, String) In entries.Skip(1)
                Dim isDefault As Boolean = (Element(entry, "identifier") = defaultId)
                Dim item As New ListViewItem(Element(entry, "description"))
                item.SubItems.Add(Element(entry, "device").Replace("partition=", "") & Element(entry, "path"))
                item.SubItems.Add(If(isDefault, "GuiBoot", "ReBoot"))
                item.SubItems.Add(Element(entry, "identifier"))
                item.SubItems.Add(If(Element(entry, "bootmenupolicy").Equals("Standard", StringComparison.OrdinalIgnoreCase), "GUIBoot", ""))
                item.Tag = If(isDefault, "Guiboot", "ReBoot")
                item.Checked = isDefault
                list.Items.Add(item)
            Next
        End Sub

        ''' <summary>The boot manager's timeout in seconds.</summary>
        Public Shared ReadOnly Property BootTimeOut As Integer
            Get
                Return CInt(Val(Element(ReadEntries("/enum {bootmgr} /v")(0), "timeout")))
            End Get
        End Property

        ''' <summary>Writes the entry's description (the name shown in the boot menu).</summary>
        Public Shared Sub LoadBCDStore(ByVal id As String, ByVal description As String)
            RunBcdEdit("/set " & id & " description """ & description & """")
        End Sub

        ''' <summary>Gives the entry the graphical boot menu (True) or the text one (False).</summary>
        Public Shared Sub ConvertToGUID(ByVal id As String, ByVal guiBoot As Boolean)
            RunBcdEdit("/set " & id & " bootmenupolicy " & If(guiBoot, "Standard", "Legacy"))
        End Sub

        ''' <summary>Sets the boot menu's order from identifiers joined with commas.</summary>
        Public Shared Sub UpdateBootSequence(ByVal ids As String)
            RunBcdEdit("/displayorder " & ids.Replace(",", " "))
        End Sub

        Public Shared Sub DeleteBCDItem(ByVal id As String)
            RunBcdEdit("/delete " & id & " /f")
        End Sub

        ''' <summary>Boots the entry from the partition, such as "C:".</summary>
        Public Shared Sub StoreCurrentSystemIdenftier(ByVal id As String, ByVal partition As String)
            RunBcdEdit("/set " & id & " device partition=" & partition)
            RunBcdEdit("/set " & id & " osdevice partition=" & partition)
        End Sub

        Public Shared Sub SetBootTimeOut(ByVal seconds As Integer)
            RunBcdEdit("/timeout " & seconds)
        End Sub

        Public Shared Sub SetDefaultEntry(ByVal id As String)
            RunBcdEdit("/default " & id)
        End Sub

        ''' <summary>Exports the whole store to the file; False when bcdedit fails.</summary>
        Public Shared Function Backup(ByVal file As String) As Boolean
            Try
                RunBcdEdit("/export """ & file & """")
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Replaces the store with one exported to the file; False when bcdedit fails.</summary>
        Public Shared Function Restore(ByVal file As String) As Boolean
            Try
                RunBcdEdit("/import """ & file & """")
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Adds a copy of the running Windows' entry that boots from the partition, last in the menu.</summary>
        Public Shared Sub AddWindowBoot(ByVal caption As String, ByVal partition As String)
            ' bcdedit answers "The entry was successfully copied to {identifier}."
            Dim id As String = System.Text.RegularExpressions.Regex.Match(RunBcdEdit("/copy {current} /d """ & caption & """"), "\{[^}]+\}").Value
            StoreCurrentSystemIdenftier(id, partition)
            RunBcdEdit("/displayorder " & id & " /addlast")
        End Sub

        ''' <summary>Adds the legacy loader (ntldr) entry that boots from the partition, last in the menu.</summary>
        Public Shared Sub AddLegacy(ByVal caption As String, ByVal partition As String)
            RunBcdEdit("/create {ntldr} /d """ & caption & """")
            RunBcdEdit("/set {ntldr} device partition=" & partition)
            RunBcdEdit("/set {ntldr} path ""\ntldr""")
            RunBcdEdit("/displayorder {ntldr} /addlast")
        End Sub

        Public Shared Function GetVolumeLabel(ByVal partition As String) As String
            Return New IO.DriveInfo(partition).VolumeLabel
        End Function

        ''' <summary>The volume label of the partition that a new entry would boot from.</summary>
        Public Shared Function GetBcdObjectPartition(ByVal partition As String) As String
            Return GetVolumeLabel(partition)
        End Function

    End Class
End Namespace
