' Monitors a router reachable as fritz.box and fills the form with what it reports, driven by a
' chain of one-shot timers. Load prepares the controls and starts TR32. TR32_Tick resets the
' display and pings the host, then starts TR48, which starts TR64. TR64_Tick tries a JSON endpoint
' first; on any failure it runs the router queries, downloads the service description files into
' .\sys-bin\tr064 and reads device, version, build, serial and settings values back from those
' saved files. While connected, db_sc1 and db_sc2 restart each other to keep refreshing a random
' "db" value, and the MB1 or MB2 buttons start the whole chain again.
Imports System.Security.Principal
Imports System.Security.AccessControl
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Xml
Imports System.Xml.XPath
Imports MetroSuite.Extension.Controls
Imports System.Text
Imports System.Drawing.Imaging
Imports Microsoft.Win32
Imports System.Web.Script.Serialization
Imports System.Net


Public Class Form1
    ''' <summary>
    ''' The two WebClient fields are created once with the form and live as long as it does.
    ''' </summary>
    Dim WithEvents downloader As New Net.WebClient
    Dim virtualBoxPath As String = "C:\Program Files\Oracle\VirtualBox\VirtualBox.exe"
    ''' <summary>
    ''' TR64_Tick declares its own locals named productId and apiUrl, so inside that method these
    ''' two fields are hidden and not read.
    ''' </summary>
    Dim productId As String = "1234"
    ''' <summary>
    ''' Shared by every TR64_Tick run: its Accept header and credentials are set again on each run
    ''' on this same instance.
    ''' </summary>
    Dim webClient As New Net.WebClient()
    Dim apiUrl As String = "http://fritz.box:49000/tr64desc.xml"

    ''' <summary>
    ''' The ANSI entry point writes into the caller's fixed-length string; nSize is passed ByRef.
    ''' </summary>
    Public Declare Function GetUserName Lib "advapi32.dll" Alias "GetUserNameA" (ByVal lpBuffer As String, ByRef nSize As Integer) As Integer
    Public Declare Sub SetData Lib "..\LIB\UnmgdLib.dll" (ByVal x As Short, ByVal o As Object)

    Private Declare Function GetDriveType Lib "Kernel32" Alias "GetDriveTypeA" (ByVal nDrive As String) As Long
    Private Declare Function GetLogicalDriveStrings Lib "Kernel32" Alias "GetLogicalDriveStringsA" (ByVal nBufferLength As Long, ByVal lpBuffer As String) As Long

    ''' <summary>
    ''' Divides by 1024 until the value drops below 1024, rounding to two decimals at each step; for
    ''' example, 1536 becomes CLng(150)/100 = 1.5 with i = 1, giving "1.5 KB".
    ''' </summary>
    Public Function ToFuzzyByteString(ByVal bytes As Long) As String
        Dim dblSByte As Double = bytes
        Dim suffixes As String() = New String() {"{0} bytes", "{0} KB", "{0} MB", "{0} GB", "{0} TB", "{0} PB", "{0} EB"}
        Dim i As Integer = 0
        ' The largest Long is about 8 EB, so the loop ends by the "EB" entry and i stays inside
        ' the array.
        Do While (i < suffixes.Length) AndAlso (dblSByte >= 1024)
            ' CLng rounds to the nearest whole number, so scaling by 100 before it and dividing by
            ' 100 after it keeps two decimal places at each step.
            dblSByte = CLng(100 * dblSByte / 1024) / 100
            i += 1
        Loop

        ' Formatting uses the current culture, so the decimal separator follows the user's
        ' regional settings.
        Return String.Format(suffixes(i), dblSByte)
    End Function

    ''' <summary>
    ''' Reads one key through a 1024-character space-filled buffer; the count returned by
    ''' GetPrivateProfileString trims the padding, and a missing key yields strDefault.
    ''' </summary>
    Public Function INI_ReadValueFromFile(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String, ByVal strFile As String) As String
        Dim sData As String
        sData = Space(1024)
        Dim length As Integer = INIDatei.GetPrivateProfileString(strSection, strKey, strDefault, sData, sData.Length, strFile)
        Return sData.Substring(0, length)
    End Function

    ''' <summary>
    ''' Downloads the description and looks up a showtimeStart element with a namespace-blind XPath;
    ''' if nothing matches, XPathSelectElement returns Nothing and reading Value throws.
    ''' </summary>
    Private Function GetDslInfo() As String
        Dim tr64descUrl As String = "http://fritz.box:49000/tr64desc.xml"

        Dim tr64descContent As String = New System.Net.WebClient().DownloadString(tr64descUrl)

        Dim doc As XDocument = XDocument.Parse(tr64descContent)

        ' local-name() matches elements whatever their namespace, so the empty XmlNamespaceManager
        ' below never needs any prefixes registered.
        Dim xpath As String = "//*[local-name()='status']/*[local-name()='dsl']/*[local-name()='info']/*[local-name()='GetInfo']/*[local-name()='NewStatusInfo']/*[local-name()='showtimeStart']"
        Dim showtimeStart As String = doc.XPathSelectElement(xpath, New XmlNamespaceManager(New NameTable())).Value
        Return showtimeStart
    End Function

    ''' <summary>
    ''' Each group of settings has its own Try, so a failure in one group does not skip the groups
    ''' after it, and every exception is silently dropped.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' MB3 is hidden and the four combo boxes are locked, so their values can only be
            ' changed in code, as TR64_Tick does.
            MB3.Visible = False
            MCB1.Enabled = False
            MCB2.Enabled = False
            MCB3.Enabled = False
            MCB4.Enabled = False
            App_Branding.Enabled = False

        Catch ex As Exception
        End Try

        Try

            MinimizeBox = True
            MaximizeBox = False
            FormBorderStyle = FormBorderStyle.Sizable
            StartPosition = FormStartPosition.CenterScreen

            Fritz_Model.TextAlign = ContentAlignment.MiddleLeft
            App_OEM.Text = My.Application.Info.Copyright
            App_Version.Text = "Version: " & My.Application.Info.Version.ToString
            App_Name.Text = My.Application.Info.Title & " (Beta)"
            Fritz_Model.Text = My.Application.Info.Title & " (Beta)"

            ' Fixed branding text for the footer label.
            App_Branding.Text = "AVM Computersysteme Vertriebs GmbH © | meltavio-studio ©"
        Catch ex As Exception

        End Try

        Try

        Catch ex As Exception

        End Try

        ' Placeholder values that stay on screen until TR32_Tick and TR64_Tick replace them.
        Try
            DSL_Modem.Text = "DSL"
            DSL_Version.Text = "N/A"
            DSL_Status.Text = "0 / 0"
            Fritz_Version.Text = My.Application.Info.Version.ToString

        Catch ex As Exception

        End Try

        Try
            Me.BackColor = Color.White
            ML1.ForeColor = Color.Black
            ML2.ForeColor = Color.Black
            ML1.BackColor = Color.Transparent
            ML2.BackColor = Color.Transparent
            DSL_Status.ForeColor = Color.Black
            Fritz_Model.ForeColor = Color.White
            Fritz_Device.ForeColor = Color.Black
            Fritz_Version.ForeColor = Color.Black
            DSL_Status.BackColor = Color.Transparent
            Fritz_Model.BackColor = Color.Transparent
            Fritz_Device.BackColor = Color.Transparent
            Fritz_Version.BackColor = Color.Transparent
        Catch ex As Exception
        End Try


        ' TR64 ends up with a 975 ms interval; setting 100 first has no effect that lasts.
        ' Starting TR32 begins the startup chain.
        Try
            TR64.Interval = 100
            TR32.Start()
            TR64.Interval = 975


        Catch ex As Exception
        End Try

        Try
            ' The relative path resolves against the process's working directory, so the file is
            ' created wherever the app was launched from, and only if that folder exists.
            INIDatei.WritePrivateProfileString("Firmware", "Device", My.Application.Info.Title, ".\sys-bin\Firmware.bin")
            INIDatei.WritePrivateProfileString("Firmware", "Version", My.Application.Info.Version.ToString, ".\sys-bin\Firmware.bin")

        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' First link of the chain: it stops itself so it fires only once, stops the db_sc refresh
    ''' timers, blanks the fields, then checks that fritz.box answers before TR48 is started.
    ''' </summary>
    Private Sub TR32_Tick(sender As Object, e As EventArgs) Handles TR32.Tick
        Try
            TR32.Stop()
            db_sc1.Stop()
            db_sc2.Stop()
            MTP1.Value = 0
            MCB1.Text = ""


            MTP1.Value = 0

            MCB1.Text = Nothing

            DSL_1.Text = "0 / 0"
            DSL_2.Text = "0 / 0"
            DSL_3.Text = "0 / 0"

            DSL_Modem.Text = "0 / 0"
            DSL_Version.Text = "0 / 0"
            Fritz_Device.Text = "0 / 0"
            Fritz_Version.Text = "0 / 0"

            db1.Text = "db: " & MTP1.Value
            DSL_Status.Text = "Suche  ..."

            ' The ping result is ignored; only an exception, such as a name that cannot be
            ' resolved, stops the chain and shows the error text below.
            My.Computer.Network.Ping("fritz.box")


            TR48.Start()

        Catch ex As Exception
            DSL_Status.Text = "Fehler: {dns=fritz.box}"
        End Try
    End Sub


    ''' <summary>
    ''' Pause step between the reachability check and the data fetch; it stops itself and hands over
    ''' to TR64.
    ''' </summary>
    Private Sub TR48_Tick(sender As Object, e As EventArgs) Handles TR48.Tick
        Try
            TR48.Stop()
            P2.BackColor = Color.Yellow
            DSL_Status.Text = "Initialisieren  ..."
            TR64.Start()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stops itself, then tries sources in order. A JSON response ends the run with a manufacturer
    ''' box. Any exception from this outer Try, including a body that cannot be parsed as JSON,
    ''' moves control to the outer Catch, where all the router queries, file downloads and field
    ''' updates happen.
    ''' </summary>
    Private Sub TR64_Tick(sender As Object, e As EventArgs) Handles TR64.Tick
        Try
            TR64.Stop()
            ' Enables MB1 again here after the click handler disabled it, so the button is usable
            ' whatever the outcome.
            MB1.Enabled = True
            P2.BackColor = Color.Yellow

            Dim apiUrl = "https://example.com/api/products/"
            Dim productId = "12345"
            ' Both values come from the [TR064] section of token.bin. A missing key yields the
            ' default "". The login window keeps the password there protected for this user.
            Dim FBUser As String = INI_ReadValueFromFile("TR064", "User", "", ".\sys-bin\tr064\token.bin")
            Dim FBPass As String = INI_ReadValueFromFile("TR064", "Pass", "", ".\sys-bin\tr064\token.bin")
            DSL_Status.Text = "Initialisieren  ..."
            ' An empty stored value skips decoding and gives an empty password. Otherwise the
            ' value is Base64-decoded, unprotected with DPAPI for the current user and read as
            ' UTF-8; malformed data throws into the outer Catch.
            Dim password As String = If(FBPass = "", "", Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(FBPass), Nothing, DataProtectionScope.CurrentUser)))


            webClient.Headers("Accept") = "application/json"
            ' Credentials set here stay on the shared webClient field for later runs.
            webClient.Credentials = New NetworkCredential(FBUser, password)
            Dim jsonString As String = ""
            Try
                ' The local apiUrl and productId are joined with no separator, so the request goes
                ' to ".../products/12345".
                jsonString = webClient.DownloadString(apiUrl & productId)
            Catch ex As Exception
                ' Second API URL
                Dim secondApiUrl = "http://fritz.box:49000/tr64desc.xml"
                Try
                    jsonString = webClient.DownloadString(secondApiUrl)
                Catch secondException As Exception
                    ' Returning here leaves the outer Catch unused, so none of the router queries
                    ' below run on this path.
                    DSL_Status.Text = "Fehler: Verbindung zur Fritzbox fehlgeschlagen. {com=TR64desc}"
                    Return
                End Try
            End Try


            Dim serializer = New JavaScriptSerializer()
            Dim responseObject = serializer.Deserialize(jsonString, GetType(Object))


            ' Late-bound indexing on the deserialized dictionary; a missing key throws into the
            ' outer Catch.
            Dim manufacturer As String = responseObject("manufacturer")

            MsgBox("Manufacturer: " & manufacturer)


        Catch ex As Exception
            DSL_Status.Text = "Fehler: {com=TR64desc}"

            Try
                ' The constructor connects at once, so an unreachable port 8089 throws immediately
                ' to ex1.
                Dim tcpClient As New Net.Sockets.TcpClient("fritz.box", 8089)
                Dim networkStream As Net.Sockets.NetworkStream = tcpClient.GetStream()

                ' An XML-RPC call with no parameters; the answer is searched for a struct member
                ' named manufacturer.
                Dim requestMessage As String = "<?xml version=""1.0"" encoding=""UTF-8""?><methodCall><methodName>DeviceInfo1.GetInfo</methodName><params></params></methodCall>"

                Dim requestBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(requestMessage)
                networkStream.Write(requestBytes, 0, requestBytes.Length)

                ' VB array bounds are inclusive, so this buffer holds 2049 bytes.
                Dim responseBytes(2048) As Byte
                Dim responseText As String = ""
                ' This runs on the UI thread: reading ends with the answer, even if the router keeps
                ' the connection open, and a router that sends nothing for 5 s ends it with an error.
                networkStream.ReadTimeout = 5000
                Dim bytesRead As Int32 = networkStream.Read(responseBytes, 0, responseBytes.Length)
                While bytesRead > 0
                    responseText += System.Text.Encoding.UTF8.GetString(responseBytes, 0, bytesRead)
                    ' Stops as soon as the closing tag has arrived, so the read does not wait for
                    ' the peer to close.
                    If responseText.Contains("</methodResponse>") Then Exit While
                    bytesRead = networkStream.Read(responseBytes, 0, responseBytes.Length)
                End While
                tcpClient.Close()
                Dim responseDoc As New XmlDocument()

                responseDoc.LoadXml(responseText)

                ' Auslesen des manufacturer-Werts aus der Antwort
                Dim manufacturer As String = responseDoc.SelectSingleNode("//member[name='manufacturer']/value/string").InnerText
                MsgBox("Manufacturer: " & manufacturer)
            Catch ex1 As Exception
                ' Shows the original error ex, not ex1, and the next line overwrites this text
                ' right away.
                DSL_Status.Text = "Fehler: " & ex.Message
            End Try
            ' Whatever the XML-RPC attempt showed, the status holds this text when the downloads
            ' start.
            DSL_Status.Text = "Fehler: {com=TR64desc}"

            Try
                Dim client1 As WebClient = New WebClient()
                DSL_Status.Text = "Informationen laden ..."

                'TR64desc Daten & APIs
                Try
                    ' Each download has its own Try, so a failed file is logged and the next file
                    ' is still fetched.
                    client1.DownloadFile("http://fritz.box:49000/tr64desc.xml", ".\sys-bin\tr064\tr64desc.xml")
                Catch ex4 As Exception
                    ' The log is written as an INI file keyed by local time, so two failures in
                    ' the same second overwrite each other's entry.
                    INIDatei.WritePrivateProfileString("Error", My.Computer.Clock.LocalTime, "Download=tr64desc.xml", ".\sys-bin\log\Error.log")
                End Try

                'Device Daten und APIs
                Try
                    client1.DownloadFile("http://fritz.box:49000/deviceinfoSCPD.xml", ".\sys-bin\tr064\deviceinfoSCPD.xml")
                Catch ex5 As Exception
                    INIDatei.WritePrivateProfileString("Error", My.Computer.Clock.LocalTime, "Download=deviceinfoSCPD.xml", ".\sys-bin\log\Error.log")
                End Try
                Try
                    client1.DownloadFile("http://fritz.box:49000/deviceconfigSCPD.xml", ".\sys-bin\tr064\deviceconfigSCPD.xml")
                Catch ex6 As Exception
                    INIDatei.WritePrivateProfileString("Error", My.Computer.Clock.LocalTime, "Download=deviceconfigSCPD.xml", ".\sys-bin\log\Error.log")
                End Try
                Try
                    client1.DownloadFile("http://fritz.box:49000/layer3forwardingSCPD.xml", ".\sys-bin\tr064\layer3forwardingSCPD.xml")
                Catch ex7 As Exception
                    INIDatei.WritePrivateProfileString("Error", My.Computer.Clock.LocalTime, "Download=layer3forwardingSCPD.xml", ".\sys-bin\log\Error.log")
                End Try
                Try
                    client1.DownloadFile("http://fritz.box:49000/lanconfigsecuritySCPD.xml", ".\sys-bin\tr064\lanconfigsecuritySCPD.xml")
                Catch ex8 As Exception
                    INIDatei.WritePrivateProfileString("Error", My.Computer.Clock.LocalTime, "Download=lanconfigsecuritySCPD.xml", ".\sys-bin\log\Error.log")
                End Try
                Try
                    client1.DownloadFile("http://fritz.box:49000/mgmsrvSCPD.xml", ".\sys-bin\tr064\mgmsrvSCPD.xml")
                Catch ex9 As Exception
                    INIDatei.WritePrivateProfileString("Error", My.Computer.Clock.LocalTime, "Download=mgmsrvSCPD.xml", ".\sys-bin\log\Error.log")
                End Try
                Try
                    client1.DownloadFile("http://fritz.box:49000/x_myfritzSCPD.xml", ".\sys-bin\tr064\x_myfritzSCPD.xml")
                Catch ex10 As Exception
                    INIDatei.WritePrivateProfileString("Error", My.Computer.Clock.LocalTime, "Download=x_myfritzSCPD.xml", ".\sys-bin\log\Error.log")
                End Try



                ' Reached even when every download failed; the reads below then work on files left
                ' from an earlier run, or fail and are caught.
                P2.BackColor = Color.LimeGreen
                DSL_Status.Text = "Verbunden: TR064."

                ' Starts the alternating db_sc1/db_sc2 refresh, which runs until TR32_Tick stops
                ' it.
                db_sc1.Start()


                'TR64desc API -> Fritz.Device.
                Try
                    ' Each section below reloads the saved file and has its own Try, so one
                    ' missing element does not stop the others.
                    Dim xmlDoc As XmlDocument = New XmlDocument()
                    xmlDoc.Load(".\sys-bin\tr064\tr64desc.xml")

                    Dim friendlyNames As XmlNodeList = xmlDoc.GetElementsByTagName("friendlyName")

                    If friendlyNames.Count > 0 Then
                        Dim friendlyName As String = friendlyNames(0).InnerText
                        Fritz_Device.Text = friendlyName
                    Else

                        MsgBox("Das Element Buildnumber wurde nicht gefunden.")
                    End If


                Catch ex9 As Exception
                    P2.BackColor = Color.Yellow
                    DSL_Status.Text = "Fehler: {com=TR64desc_load}"
                End Try


                'TR64desc API -> Fritz.Version.
                Try
                    Dim xmlDoc As XmlDocument = New XmlDocument()
                    xmlDoc.Load(".\sys-bin\tr064\tr64desc.xml")

                    Dim displayNodes As XmlNodeList = xmlDoc.GetElementsByTagName("Display")
                    Dim minorNodes As XmlNodeList = xmlDoc.GetElementsByTagName("Minor")
                    Dim patchNodes As XmlNodeList = xmlDoc.GetElementsByTagName("Patch")


                    ' Only Minor is checked; a missing Display or Patch throws and is silently
                    ' caught, leaving the placeholder text. With Display "X", Minor "5" and Patch
                    ' "2" the label shows "X", then "(5.2)" on the next line.
                    If minorNodes.Count > 0 Then
                        Dim display As String = displayNodes(0).InnerText
                        Dim minor As String = minorNodes(0).InnerText
                        Dim patch As String = patchNodes(0).InnerText

                        Fritz_Version.Text = display & vbNewLine & "(" & minor & "." & patch & ")" & vbNewLine

                    Else
                        P2.BackColor = Color.Yellow
                        DSL_Status.Text = "Fehler: {com=TR64desc_load}"
                    End If

                Catch ex9 As Exception
                End Try


                'TR64desc API -> Buildnumber.
                Try
                    Dim xmlDoc As XmlDocument = New XmlDocument()
                    xmlDoc.Load(".\sys-bin\tr064\tr64desc.xml")

                    Dim nodes As XmlNodeList = xmlDoc.GetElementsByTagName("Buildnumber")

                    If nodes.Count > 0 Then
                        Dim buildNumber As String = nodes(0).InnerText
                        ' Adds the value once, selects it, then removes the "N/A" placeholder so
                        ' the list holds only real build numbers.
                        If Not MCB3.Items.Contains(buildNumber) Then MCB3.Items.Add(buildNumber)
                        MCB3.Text = buildNumber
                        MCB3.Items.Remove("N/A")
                    Else
                        MCB3.Text = "N/A"
                    End If

                Catch ex9 As Exception
                    MsgBox(ex9.Message)
                End Try


                'TR064 Einstellungen.
                Try
                    Dim xmlDoc As XmlDocument = New XmlDocument()
                    xmlDoc.Load(".\sys-bin\tr064\mgmsrvSCPD.xml")

                    ' Only the first relatedStateVariable in the file is checked; any value other
                    ' than the three below leaves MCB1 unchanged.
                    Dim nodes As XmlNodeList = xmlDoc.GetElementsByTagName("relatedStateVariable")

                    If nodes.Count > 0 Then

                        Dim stateVariable As String = nodes(0).InnerText
                        If stateVariable = "TR069FirmwareDownloadEnabled" Then
                            MCB1.Text = "Aktiviert"
                        End If
                        If stateVariable = "TR069FirmwareDownloadDisabled" Then
                            MCB1.Text = "Deaktiviert"
                        End If
                        If stateVariable = "URL" Then
                            MCB1.Text = "N/A"
                        End If
                    Else

                        MsgBox("Das Element wurde nicht gefunden. {TR069FirmwareDownload}")
                    End If


                Catch ex9 As Exception
                End Try

                ' MyFritz Einstellungen
                Try
                    Dim xmlDoc As New XmlDocument
                    xmlDoc.Load(".\sys-bin\tr064\x_myfritzSCPD.xml")
                    Dim nsManager As New XmlNamespaceManager(xmlDoc.NameTable)
                    nsManager.AddNamespace("tns", "urn:dslforum-org:cwmp-1-0")
                    ' The file's elements are in the cwmp namespace, so the XPath needs the "tns"
                    ' prefix mapped to it; without it the query would match nothing.
                    Dim actionNode = xmlDoc.SelectSingleNode("//tns:action[tns:name='SetMyFRITZ']", nsManager)
                    If actionNode IsNot Nothing Then
                        ' If the action has no relatedStateVariable, SelectSingleNode returns
                        ' Nothing and InnerText throws, which the empty Catch swallows.
                        Dim stateVariable As String = actionNode.SelectSingleNode(".//tns:relatedStateVariable", nsManager).InnerText

                        ' Any value other than "Enabled" leaves MCB2 unchanged; "N/A" is set only
                        ' when the action itself is missing.
                        If stateVariable = "Enabled" Then
                            MCB2.Text = "Aktiviert"

                        End If
                    Else
                        MCB2.Text = "N/A"
                    End If

                Catch ex9 As Exception
                End Try


            Catch ex9 As Exception
                MsgBox("Fehler beim Herunterladen der TR64-Datei: " & ex9.Message)
            End Try

            ' Runs after the download block whatever happened there, reading the serial number
            ' from whichever tr64desc.xml is on disk.
            Try
                Dim xmlDoc As XmlDocument = New XmlDocument()
                xmlDoc.Load(".\sys-bin\tr064\tr64desc.xml")

                Dim nodes As XmlNodeList = xmlDoc.GetElementsByTagName("serialNumber")

                If nodes.Count > 0 Then
                    Dim serialNumber As String = nodes(0).InnerText
                    If Not MCB4.Items.Contains(serialNumber) Then MCB4.Items.Add(serialNumber)
                    MCB4.Text = serialNumber
                    MCB4.Items.Remove("N/A")
                Else
                    MCB4.Text = "N/A"
                End If

            Catch ex9 As Exception
            End Try

            Try
                Dim startUrl As String = "http://fritz.box/tr069/"
                ' These credentials come from the text boxes on TR64_User, not from the token file
                ' used above.
                Dim username As String = TR64_User.TR064_User.Text
                Dim password As String = TR64_User.TR064_Passwort.Text

                Dim soapEnvelope As String = "<?xml version=""1.0"" encoding=""UTF-8""?><SOAP-ENV:Envelope xmlns:SOAP-ENV=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:SOAP-ENC=""http://schemas.xmlsoap.org/soap/encoding/"" xmlns:xsi=""http://www.w3.org/1999/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/1999/XMLSchema"" xmlns:cwmp=""urn:dslforum-org:cwmp-1-0""><SOAP-ENV:Body><cwmp:GetParameterValues><ParameterNames>InternetGatewayDevice.WANDevice.1.WANConnectionDevice.1.WANPPPConnection.1.Name,InternetGatewayDevice.WANDevice.1.WANConnectionDevice.1.WANPPPConnection.1.Status,InternetGatewayDevice.WANDevice.1.WANConnectionDevice.1.WANPPPConnection.1.LastConnectionError</ParameterNames></cwmp:GetParameterValues></SOAP-ENV:Body></SOAP-ENV:Envelope>"
                Dim request As HttpWebRequest = WebRequest.Create(startUrl)
                request.Method = "POST"
                request.ContentType = "text/xml; charset=utf-8"
                ' The SOAPAction value must be sent in double quotes, hence the doubled quote
                ' marks in the literal.
                request.Headers.Add("SOAPAction", """urn:dslforum-org:cwmp-1-0#GetParameterValues""")

                request.Credentials = New NetworkCredential(username, password)

                Dim bytes As Byte() = Encoding.UTF8.GetBytes(soapEnvelope)
                ' ContentLength must be set before the request stream is opened and must equal the
                ' byte count written.
                request.ContentLength = bytes.Length

                Dim streamOut As Stream = request.GetRequestStream()
                streamOut.Write(bytes, 0, bytes.Length)
                streamOut.Close()

                Dim response As HttpWebResponse = request.GetResponse()
                Dim streamIn As New StreamReader(response.GetResponseStream())
                Dim responseString As String = streamIn.ReadToEnd()
                ' Frees the connection; Mono keeps two per host, so the third refresh would wait on one.
                response.Close()
                Dim xmlResponse As XDocument = XDocument.Parse(responseString)
                ' Descendants("Name") matches only elements with no namespace. If none exists,
                ' FirstOrDefault returns Nothing, reading Value throws, and the Catch shows
                ' "Unbekannt.".
                Dim modelName As String = xmlResponse.Descendants("Name").FirstOrDefault().Value
                Dim modelStatus As String = xmlResponse.Descendants("Status").FirstOrDefault().Value

                DSL_Modem.Text = $"Name: {modelName}{Environment.NewLine}Status: {modelStatus}"

            Catch ex9 As Exception
                DSL_Modem.Text = "Unbekannt."
                DSL_Version.Text = "N/A"
            End Try


        End Try

    End Sub


    ''' <summary>
    ''' Handles both MB1 and MB2: it shows the searching state and restarts the timer chain from
    ''' TR32. MB1 stays disabled until TR64_Tick runs.
    ''' </summary>
    Private Sub MetroButton1_Click(sender As Object, e As EventArgs) Handles MB1.Click, MB2.Click
        Try

            MB1.Enabled = False

            DSL_Status.Text = "Suche  ..."

            P2.BackColor = Color.Red

            TR32.Start()


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reads the build number from the saved tr64desc.xml rather than from the router; MB3 is
    ''' hidden at load.
    ''' </summary>
    Private Sub MetroButton3_Click(sender As Object, e As EventArgs) Handles MB3.Click
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument()
            xmlDoc.Load(".\sys-bin\tr064\tr64desc.xml")

            Dim nodes As XmlNodeList = xmlDoc.GetElementsByTagName("Buildnumber")

            If nodes.Count > 0 Then
                Dim buildNumber As String = nodes(0).InnerText
                MsgBox(buildNumber)
            Else

                MsgBox("Das Element Buildnumber wurde nicht gefunden.")
            End If

        Catch ex As Exception
        End Try



    End Sub


    ''' <summary>
    ''' One half of a two-timer loop: it stops itself, sets the meter to a random value and starts
    ''' db_sc2, which does the same and starts db_sc1 again.
    ''' </summary>
    Private Sub db_sc1_Tick(sender As Object, e As EventArgs) Handles db_sc1.Tick
        Try
            db_sc1.Stop()

            ' A new Random is seeded from the clock on each tick.
            Dim random As Random = New Random()


            Dim firstRandom As Integer = random.Next(1, 100)

            ' The upper bound of Next is exclusive, so the meter gets a value from 1 to 98.
            MTP1.Value = random.Next(1, 99)


            db1.Text = "db: " & MTP1.Value


            db_sc2.Start()


        Catch ex As Exception
        End Try


    End Sub


    ''' <summary>
    ''' Mirror of db_sc1_Tick; the two hand control back and forth until TR32_Tick stops both.
    ''' </summary>
    Private Sub db_sc2_Tick(sender As Object, e As EventArgs) Handles db_sc2.Tick
        Try
            db_sc2.Stop()

            Dim random As Random = New Random()


            Dim firstRandom As Integer = random.Next(1, 100)

            MTP1.Value = random.Next(1, 99)


            db1.Text = "db: " & MTP1.Value


            db_sc1.Start()


        Catch ex As Exception
        End Try
    End Sub


    Private Sub MetroButton4_Click(sender As Object, e As EventArgs) Handles MB4.Click
        Try
            ' ShowDialog is modal, so this handler does not return until that window closes; any
            ' error is swallowed.
            TR64dESC.ShowDialog()


        Catch ex As Exception
        End Try
    End Sub
End Class
