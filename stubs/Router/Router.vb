' Stand-in for the DSL router at fritz.box: answers what the program asks, from the device data
' in its data folder (the first argument, or data/ beside the program).
'   HTTP  49000        GET /<file> of a file in the data folder (tr64desc.xml and the SCPD files)
'   HTTP  80 /tr069/   TR-069 SOAP GetParameterValues, answered from the Parameters of tr64desc.xml
'   TCP   8089         XML-RPC DeviceInfo1.GetInfo, answered with the manufacturer of tr64desc.xml
Imports <xmlns:SOAP-ENV="http://schemas.xmlsoap.org/soap/envelope/">
Imports <xmlns:cwmp="urn:dslforum-org:cwmp-1-0">

Module Router

    Private dataFolder As String

    Sub Main(args As String())
        dataFolder = If(args.Length > 0, args(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
        Dim rpc As New TcpListener(IPAddress.Loopback, 8089)
        rpc.Start()
        Dim rpcThread As New Threading.Thread(Sub()
                                                  Do
                                                      Using client As TcpClient = rpc.AcceptTcpClient()
                                                          Try
                                                              AnswerXmlRpc(client.GetStream())
                                                          Catch ex As Exception
                                                              Console.WriteLine(ex.Message)
                                                          End Try
                                                      End Using
                                                  Loop
                                              End Sub)
        rpcThread.IsBackground = True
        rpcThread.Start()

        Dim http As New HttpListener()
        http.Prefixes.Add("http://fritz.box:49000/")
        http.Prefixes.Add("http://fritz.box:80/tr069/")
        http.Start()
        Console.WriteLine("Router stand-in: serving " & dataFolder)
        Do
            Dim context As HttpListenerContext = http.GetContext()
            ' No connection is kept open, so a client never reuses one that a restart of the stand-in closed.
            context.Response.KeepAlive = False
            Try
                If context.Request.Url.Port = 80 Then
                    AnswerTr069(context)
                Else
                    AnswerFile(context)
                End If
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                context.Response.StatusCode = 500
            End Try
            context.Response.Close()
        Loop
    End Sub

    Private Function DeviceDescription() As XmlDocument
        Dim doc As New XmlDocument()
        doc.Load(Path.Combine(dataFolder, "tr64desc.xml"))
        Return doc
    End Function

    Private Sub Answer(context As HttpListenerContext, status As Integer, body As String)
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)
        context.Response.StatusCode = status
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub

    Private Sub AnswerFile(context As HttpListenerContext)
        Dim name As String = context.Request.Url.AbsolutePath.TrimStart("/"c)
        Dim file As String = Path.Combine(dataFolder, name)
        If context.Request.HttpMethod = "GET" AndAlso name <> "" AndAlso name = Path.GetFileName(name) AndAlso IO.File.Exists(file) Then
            Answer(context, 200, IO.File.ReadAllText(file))
        Else
            context.Response.StatusCode = 404
        End If
    End Sub

    ' The request names its parameters in one comma-separated ParameterNames string; each
    ' answer element is named after the last segment of the parameter's name.
    Private Sub AnswerTr069(context As HttpListenerContext)
        Dim body As String
        Using reader As New StreamReader(context.Request.InputStream)
            body = reader.ReadToEnd()
        End Using
        ' A request that is not well-formed XML throws here and is answered with status 500.
        Dim names As String = XDocument.Parse(body)...<cwmp:GetParameterValues>.<ParameterNames>.Value
        Dim values As New Dictionary(Of String, String)
        For Each parameter As XmlNode In DeviceDescription().SelectNodes("//Parameter")
            values(parameter.SelectSingleNode("Name").InnerText) = parameter.SelectSingleNode("Value").InnerText
        Next
        Dim answers As New List(Of XElement)
        For Each name As String In names.Split(","c).Select(Function(n) n.Trim())
            If Not values.ContainsKey(name) Then
                Answer(context, 500, Envelope(<SOAP-ENV:Fault>
                                                  <faultcode>Client</faultcode>
                                                  <faultstring>CWMP fault</faultstring>
                                                  <detail><cwmp:Fault><FaultCode>9005</FaultCode><FaultString>Invalid parameter name: <%= name %></FaultString></cwmp:Fault></detail>
                                              </SOAP-ENV:Fault>))
                Return
            End If
            answers.Add(New XElement(name.Substring(name.LastIndexOf("."c) + 1), values(name)))
        Next
        Answer(context, 200, Envelope(<cwmp:GetParameterValuesResponse><%= answers %></cwmp:GetParameterValuesResponse>))
    End Sub

    Private Function Envelope(content As XElement) As String
        Dim soap = <SOAP-ENV:Envelope>
                       <SOAP-ENV:Body><%= content %></SOAP-ENV:Body>
                   </SOAP-ENV:Envelope>
        Return soap.ToString()
    End Function

    ' The client sends no length: a call ends with </methodCall>. Like a server that keeps its
    ' connections, it answers each call and waits for the next one until the client closes.
    Private Sub AnswerXmlRpc(stream As NetworkStream)
        Dim buffer(4095) As Byte
        Do
            Dim request As String = ""
            Do
                Dim count As Integer = stream.Read(buffer, 0, buffer.Length)
                If count = 0 Then Return
                request &= Encoding.UTF8.GetString(buffer, 0, count)
            Loop Until request.Contains("</methodCall>")
            AnswerXmlRpcCall(stream, request)
        Loop
    End Sub

    Private Sub AnswerXmlRpcCall(stream As NetworkStream, request As String)
        Dim method As String = RegularExpressions.Regex.Match(request, "<methodName>(.*?)</methodName>").Groups(1).Value
        Dim response As XElement
        If method = "DeviceInfo1.GetInfo" Then
            Dim manufacturer As String = DeviceDescription().GetElementsByTagName("manufacturer")(0).InnerText
            response = <methodResponse><params><param><value><struct>
                           <member><name>manufacturer</name><value><string><%= manufacturer %></string></value></member>
                       </struct></value></param></params></methodResponse>
        Else
            response = <methodResponse><fault><value><struct>
                           <member><name>faultCode</name><value><int>-32601</int></value></member>
                           <member><name>faultString</name><value><string>Unknown method: <%= method %></string></value></member>
                       </struct></value></fault></methodResponse>
        End If
        Dim bytes As Byte() = Encoding.UTF8.GetBytes("<?xml version=""1.0""?>" & response.ToString())
        stream.Write(bytes, 0, bytes.Length)
    End Sub

End Module
