' On load, reads a local description XML file and shows each Parameter element as a "name = value"
' line in the list box LB1; a button closes the form. Helper functions turn a byte count into a
' scaled size string, read one INI value through INIDatei, and download the description from the
' router host in the URL to pull out a DSL showtime start value. LB1 is the only state the
' handlers share, and the load handler clears it before filling it.
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Windows.Forms
Imports System.Security.Permissions
Imports System.Net.Mail
Imports MetroSuite
Imports System.Web.Script.Serialization
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Linq

Public Class TR64dESC


    Declare Function GetUserName Lib "advapi32.dll" Alias "GetUserNameA" (ByVal lpBuffer As String,
                                            ByRef nSize As Integer) As Integer

    Declare Sub SetData Lib "..\LIB\UnmgdLib.dll" (ByVal x As Short, ByVal o As Object)

    Private Declare Function GetDriveType _
       Lib "Kernel32" Alias "GetDriveTypeA" _
       (ByVal nDrive As String) As Long

    Private Declare Function GetLogicalDriveStrings _
       Lib "Kernel32" Alias "GetLogicalDriveStringsA" _
       (ByVal nBufferLength As Long, _
        ByVal lpBuffer As String) As Long

    Private WithEvents downloader As WebClient = New WebClient()
    Private virtualBoxPath As String = "C:\Program Files\Oracle\VirtualBox\VirtualBox.exe"
    Private productId As String = "1234"
    Private webClient As New WebClient()
    Private apiUrl As String = "http://fritz.box:49000/tr64desc.xml"


    ''' <summary>
    ''' Divides by 1024 until the value drops below 1024, and the number of divisions that ran picks
    ''' the unit text.
    ''' </summary>
    Public Function ToFuzzyByteString(bytes As Long) As String
        Dim dblSByte As Double = bytes
        Dim i As Integer = 0
        Dim fmt = {"{0} bytes", "{0} KB", _
                   "{0} MB", "{0} GB", _
                   "{0} TB", "{0} PB", _
                   "{0} EB"}

        Do While i < fmt.Length AndAlso dblSByte >= 1024
            ' Each step rounds to two decimals by applying CLng to the hundredfold value: 1536
            ' gives CLng(150)/100 = 1.5, so the result is "1.5 KB", while 1048576 is divided twice
            ' and gives "1 MB".
            dblSByte = CLng(100 * dblSByte / 1024) / 100
            i += 1
        Loop
        Return String.Format(fmt(i), dblSByte)
    End Function

    Public Function INI_ReadValueFromFile(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String, ByVal strFile As String) As String
        'Rückgabewerte defektsicher initialisieren.
        Dim strTemp As String = Space(1024)
        Dim lngLen As Integer = 0
        ' Hier wird der Wert aus der Datei gelesen.
        lngLen = INIDatei.GetPrivateProfileString(strSection, strKey, strDefault, strTemp, strTemp.Length, strFile)
        ' The returned length cuts the space-filled 1024-character buffer down to just the value
        ' read, so nothing longer than that buffer comes back.
        Return strTemp.Substring(0, lngLen)
    End Function

    ''' <summary>
    ''' Downloads the description again on every call and matches elements by local-name(), so the
    ''' document's namespaces do not matter. When no showtimeStart element matches, the element is
    ''' Nothing and reading Value throws to the caller.
    ''' </summary>
    Private Function GetDslInfo() As String
        ' Geänderter URL für die XML-Datei
        Dim tr64descUrl As String = "http://fritz.box:49000/tr64desc.xml"

        ' Laden der XML-Daten von der URL
        Dim xmlContent As String = New WebClient().DownloadString(tr64descUrl)

        ' XDocument erstellen und den XML-Inhalt zuweisen
        Dim xDoc As XDocument = XDocument.Parse(xmlContent)

        ' XPath-Ausdruck definieren, der den Namespace und local-name() verwendet
        Dim xpathExpression As String = "//*[local-name()='status']/*[local-name()='dsl']/*[local-name()='info']/*[local-name()='GetInfo']/*[local-name()='NewStatusInfo']/*[local-name()='showtimeStart']"

        ' Mit XPath auf das entsprechende Element zugreifen
        Dim showtimeStartElement As XElement = xDoc.XPathSelectElement(xpathExpression, New XmlNamespaceManager(New NameTable()))

        ' Den Wert (Zeitwert) des Elements auslesen
        Dim showtimeStartValue As String = showtimeStartElement.Value

        ' The time text is returned as found, without parsing.
        Return showtimeStartValue

    End Function

    Private Sub TR64dESC_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Errors during form setup are swallowed so that loading goes on.
        Try
            LB1.Items.Clear()
            MinimizeBox = True
            MaximizeBox = False

        Catch ex As Exception

        End Try

        ' The relative path is resolved against the current working directory, not against the
        ' executable's folder.
        Try
            ' Pfad zur Datei TR64dESC.XML'
            Dim filePath As String = ".\sys-bin\tr064\tr64desc.xml"

            ' Überprüfen, ob die Datei existiert
            If Not File.Exists(filePath) Then
                MessageBox.Show("Die tr064.xml-Datei wurde nicht gefunden.", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' When the file is missing, the list stays empty and no "Error" line is added.
                Exit Sub
            End If

            ' XML-Dokument laden
            Dim xmlDoc As New Xml.XmlDocument()
            xmlDoc.Load(filePath)

            ' Alle 'Parameter'-Elemente unabhängig von der Tiefe abrufen
            Dim parameters As Xml.XmlNodeList = xmlDoc.SelectNodes("//Parameter")

            ' Inhalt in die ListBox ausgeben
            LB1.Items.Clear()

            ' Each Parameter needs Name and Value children. A missing child throws, and the catch
            ' below then appends "Error" after the lines already added.
            For Each parameter As Xml.XmlNode In parameters
                Dim name As String = parameter.SelectSingleNode("Name").InnerText
                Dim value As String = parameter.SelectSingleNode("Value").InnerText

                LB1.Items.Add(name & " = " & value)
            Next

        Catch ex As Exception
            LB1.Items.Add("Error")
        End Try

    End Sub

    ''' <summary>
    ''' Clears the list and closes the form, ignoring any exception.
    ''' </summary>
    Private Sub MetroButton1_Click(sender As Object, e As EventArgs) Handles MetroButton1.Click

        Try
            LB1.Items.Clear()
            MyBase.Close()
            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

End Class
