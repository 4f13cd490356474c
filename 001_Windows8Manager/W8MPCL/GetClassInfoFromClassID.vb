Imports Microsoft.Win32

''' <summary>
''' What the registry tells about a shell class (HKEY_CLASSES_ROOT\CLSID\{id}): its name, its tip and
''' its icon.
''' </summary>
Public NotInheritable Class GetClassInfoFromClassID

    Private Sub New()
    End Sub

    ''' <summary>The class's display name: LocalizedString (resolved), else the key's default value.</summary>
    Public Shared Function GetClassName(ByVal classId As String) As String
        Dim name As String = ClassValue(classId, "", "LocalizedString")
        If name = "" Then name = ClassValue(classId, "", "")
        Return name
    End Function

    ''' <summary>The class's InfoTip (resolved), or "".</summary>
    Public Shared Function GetClassInfoTip(ByVal classId As String) As String
        Return ClassValue(classId, "", "InfoTip")
    End Function

    ''' <summary>The file part of the class's DefaultIcon ("file,index"), or "".</summary>
    Public Shared Function GetClassIconPath(ByVal classId As String) As String
        Dim location As String = ClassValue(classId, "DefaultIcon", "")
        Dim comma As Integer = location.LastIndexOf(","c)
        Return If(comma < 0, location, location.Substring(0, comma)).Trim(""""c)
    End Function

    ''' <summary>The index part of the class's DefaultIcon ("file,index"); "0" when it names none.</summary>
    Public Shared Function GetClassIconIndex(ByVal classId As String) As String
        Dim location As String = ClassValue(classId, "DefaultIcon", "")
        Dim comma As Integer = location.LastIndexOf(","c)
        Return If(comma < 0, "0", location.Substring(comma + 1).Trim())
    End Function

    ''' <summary>A value under the class's key (or a subkey), with variables expanded and indirect strings resolved.</summary>
    Private Shared Function ClassValue(ByVal classId As String, ByVal subKey As String, ByVal valueName As String) As String
        Dim keyPath As String = "CLSID\" & classId & If(subKey = "", "", "\" & subKey)
        Using key As RegistryKey = Registry.ClassesRoot.OpenSubKey(keyPath)
            If key Is Nothing Then Return ""
            Dim value As Object = key.GetValue(valueName)
            If value Is Nothing Then Return ""
            Return GetResourceStringFromFile.GetResourceFromIndirectString(Environment.ExpandEnvironmentVariables(value.ToString))
        End Using
    End Function

End Class
