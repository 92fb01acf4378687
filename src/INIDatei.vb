''' <summary>
''' Reads and writes one key of an INI file, as the Windows profile functions do: a missing file,
''' section or key gives the default; a write creates the file and the section, replaces the key
''' and keeps all other keys and sections. Files are read and written as UTF-8 without a byte order mark.
''' </summary>
Module INIDatei

    Private ReadOnly FileEncoding As New Text.UTF8Encoding(False)

    Public Function GetPrivateProfileString(ByVal section As String, ByVal key As String, ByVal defaultValue As String, ByRef returnedString As String, ByVal size As Integer, ByVal fileName As String) As Integer
        Dim value As String = Nothing
        If IO.File.Exists(fileName) Then
            Dim keys As IniParser.Model.KeyDataCollection = New IniParser.FileIniDataParser().ReadFile(fileName, FileEncoding)(section)
            If keys IsNot Nothing Then value = keys(key)
        End If
        If value Is Nothing Then value = defaultValue
        ' Like the buffer of the Windows function, size leaves room for the terminating zero.
        If value.Length >= size Then value = value.Substring(0, size - 1)
        returnedString = value
        Return value.Length
    End Function

    Public Sub WritePrivateProfileString(ByVal section As String, ByVal key As String, ByVal value As String, ByVal fileName As String)
        Dim parser As New IniParser.FileIniDataParser()
        Dim data As IniParser.Model.IniData = If(IO.File.Exists(fileName), parser.ReadFile(fileName, FileEncoding), New IniParser.Model.IniData())
        data.Sections.AddSection(section)
        data(section)(key) = value
        ' Writes "key=value" as the Windows functions do.
        data.Configuration.AssigmentSpacer = ""
        parser.WriteFile(fileName, data, FileEncoding)
    End Sub

End Module
