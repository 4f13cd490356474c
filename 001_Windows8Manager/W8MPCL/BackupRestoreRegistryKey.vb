Imports Microsoft.Win32
Imports System.Text

''' <summary>
''' Saves a registry key with everything under it to a .reg file (the Registry Editor 5.00 text
''' format) and writes such a file back into the registry.
''' </summary>
Public NotInheritable Class BackupRestoreRegistryKey

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Writes the key (a full path such as "HKEY_CURRENT_USER\Software\...") and its subkeys to the
    ''' file. view64 reads the 64-bit registry view. False when the key is missing or the file
    ''' cannot be written.
    ''' </summary>
    Public Shared Function ExportRegKey(ByVal file As String, ByVal keyPath As String, ByVal view64 As Boolean) As Boolean
        Try
            Dim slash As Integer = keyPath.IndexOf("\"c)
            Dim root As RegistryKey = RootOf(keyPath.Substring(0, slash))
            If view64 Then root = MyClsBlnREG_DWORD.OpenView(root, True)
            Using key As RegistryKey = root.OpenSubKey(keyPath.Substring(slash + 1))
                If key Is Nothing Then Return False
                Dim text As New StringBuilder("Windows Registry Editor Version 5.00" & vbCrLf)
                WriteKey(text, key, keyPath)
                IO.File.WriteAllText(file, text.ToString, Encoding.Unicode)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes every key and value of the .reg file into the registry. A value given as "-" is
    ''' deleted, and so is a key written as [-path]. False when the file cannot be read, has no
    ''' Registry Editor header, or a line cannot be applied.
    ''' </summary>
    Public Shared Function ImportRegKey(ByVal file As String) As Boolean
        Dim key As RegistryKey = Nothing
        Try
            Dim lines As String() = IO.File.ReadAllLines(file)
            If lines.Length = 0 OrElse Not (lines(0).StartsWith("Windows Registry Editor") OrElse lines(0) = "REGEDIT4") Then Return False
            Dim i As Integer = 1
            While i < lines.Length
                Dim line As String = lines(i).Trim()
                ' Long hex data goes on over several lines, each but the last ending with "\".
                While line.EndsWith("\") AndAlso i + 1 < lines.Length
                    i += 1
                    line = line.Substring(0, line.Length - 1) & lines(i).Trim()
                End While
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    If key IsNot Nothing Then key.Close()
                    key = Nothing
                    Dim path As String = line.Substring(1, line.Length - 2)
                    Dim remove As Boolean = path.StartsWith("-")
                    If remove Then path = path.Substring(1)
                    Dim slash As Integer = path.IndexOf("\"c)
                    If remove Then
                        RootOf(path.Substring(0, slash)).DeleteSubKeyTree(path.Substring(slash + 1), False)
                    Else
                        key = RootOf(path.Substring(0, slash)).CreateSubKey(path.Substring(slash + 1))
                    End If
                ElseIf key IsNot Nothing AndAlso line.StartsWith("@=") Then
                    SetValue(key, "", line.Substring(2))
                ElseIf key IsNot Nothing AndAlso line.StartsWith("""") Then
                    Dim nameEnd As Integer = 0
                    Dim name As String = ReadQuoted(line, nameEnd)
                    SetValue(key, name, line.Substring(line.IndexOf("="c, nameEnd) + 1).Trim())
                End If
                i += 1
            End While
            Return True
        Catch ex As Exception
            Return False
        Finally
            If key IsNot Nothing Then key.Close()
        End Try
    End Function

    Private Shared Function RootOf(ByVal name As String) As RegistryKey
        Select Case name.ToUpperInvariant()
            Case "HKEY_CURRENT_USER", "HKCU" : Return Registry.CurrentUser
            Case "HKEY_LOCAL_MACHINE", "HKLM" : Return Registry.LocalMachine
            Case "HKEY_CLASSES_ROOT", "HKCR" : Return Registry.ClassesRoot
            Case "HKEY_USERS", "HKU" : Return Registry.Users
            Case "HKEY_CURRENT_CONFIG", "HKCC" : Return Registry.CurrentConfig
        End Select
        Throw New ArgumentException("Unknown registry root: " & name)
    End Function

    Private Shared Sub WriteKey(ByVal text As StringBuilder, ByVal key As RegistryKey, ByVal path As String)
        text.Append(vbCrLf & "[" & path & "]" & vbCrLf)
        For Each name As String In key.GetValueNames()
            text.Append(If(name = "", "@", Quote(name)) & "=" & FormatValue(key, name) & vbCrLf)
        Next
        For Each subName As String In key.GetSubKeyNames()
            Using subKey As RegistryKey = key.OpenSubKey(subName)
                WriteKey(text, subKey, path & "\" & subName)
            End Using
        Next
    End Sub

    Private Shared Function FormatValue(ByVal key As RegistryKey, ByVal name As String) As String
        Dim value As Object = key.GetValue(name, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames)
        Select Case key.GetValueKind(name)
            Case RegistryValueKind.String
                Return Quote(CStr(value))
            Case RegistryValueKind.DWord
                Return "dword:" & CInt(value).ToString("x8")
            Case RegistryValueKind.QWord
                Return "hex(b):" & Hex(BitConverter.GetBytes(CLng(value)))
            Case RegistryValueKind.ExpandString
                Return "hex(2):" & Hex(Encoding.Unicode.GetBytes(CStr(value) & vbNullChar))
            Case RegistryValueKind.MultiString
                Return "hex(7):" & Hex(Encoding.Unicode.GetBytes(String.Join(vbNullChar, CType(value, String())) & vbNullChar & vbNullChar))
            Case Else
                Return "hex:" & Hex(If(TryCast(value, Byte()), New Byte() {}))
        End Select
    End Function

    Private Shared Sub SetValue(ByVal key As RegistryKey, ByVal name As String, ByVal data As String)
        If data = "-" Then
            key.DeleteValue(name, False)
        ElseIf data.StartsWith("""") Then
            key.SetValue(name, ReadQuoted(data, 0), RegistryValueKind.String)
        ElseIf data.StartsWith("dword:") Then
            key.SetValue(name, BitConverter.ToInt32(BitConverter.GetBytes(Convert.ToUInt32(data.Substring(6), 16)), 0), RegistryValueKind.DWord)
        ElseIf data.StartsWith("hex(b):") Then
            key.SetValue(name, BitConverter.ToInt64(Bytes(data.Substring(7)), 0), RegistryValueKind.QWord)
        ElseIf data.StartsWith("hex(2):") Then
            key.SetValue(name, Encoding.Unicode.GetString(Bytes(data.Substring(7))).TrimEnd(ChrW(0)), RegistryValueKind.ExpandString)
        ElseIf data.StartsWith("hex(7):") Then
            key.SetValue(name, Encoding.Unicode.GetString(Bytes(data.Substring(7))).TrimEnd(ChrW(0)).Split(ChrW(0)), RegistryValueKind.MultiString)
        ElseIf data.StartsWith("hex") Then
            key.SetValue(name, Bytes(data.Substring(data.IndexOf(":"c) + 1)), RegistryValueKind.Binary)
        End If
    End Sub

    Private Shared Function Quote(ByVal text As String) As String
        Return """" & text.Replace("\", "\\").Replace("""", "\""") & """"
    End Function

    ''' <summary>Reads the quoted text that starts at the given position; quoteEnd is set past its closing quote.</summary>
    Private Shared Function ReadQuoted(ByVal line As String, ByRef quoteEnd As Integer) As String
        Dim text As New StringBuilder
        Dim i As Integer = line.IndexOf(""""c, quoteEnd) + 1
        While i < line.Length AndAlso line(i) <> """"c
            If line(i) = "\"c AndAlso i + 1 < line.Length Then i += 1
            text.Append(line(i))
            i += 1
        End While
        quoteEnd = i + 1
        Return text.ToString
    End Function

    Private Shared Function Hex(ByVal data As Byte()) As String
        Return String.Join(",", Array.ConvertAll(data, Function(b) b.ToString("x2")))
    End Function

    Private Shared Function Bytes(ByVal hexText As String) As Byte()
        If hexText.Trim() = "" Then Return New Byte() {}
        Return Array.ConvertAll(hexText.Split(","c), Function(h) Convert.ToByte(h.Trim(), 16))
    End Function

End Class
