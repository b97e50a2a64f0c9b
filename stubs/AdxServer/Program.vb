' Stand-in for the adxchg (/ADXchg.asmx) and HFileServ (/HFileServ.asmx) SOAP services, which
' can't be had here. It hosts itself with HttpListener on 127.0.0.1 and answers the SOAP 1.1
' document/literal/wrapped requests that the generated clients send: the operation is named by
' SOAPAction, its parameters and result go through XmlSerializer, and a failure is a SOAP fault.
Imports System.Configuration
Imports System.Net
Imports System.Reflection
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization

Module Program
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly serializers As New Dictionary(Of String, XmlSerializer)

    Sub Main()
        Dim baseDir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim port As String = ConfigurationManager.AppSettings("Port")
        Dim store As New StubStore(Path.Combine(baseDir, ConfigurationManager.AppSettings("DataFile")),
                                   Path.Combine(baseDir, ConfigurationManager.AppSettings("DataFolder")))
        Dim services As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
            {"/ADXchg.asmx", New Adxchg(store)}, {"/HFileServ.asmx", New HFileServ(store)}}
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("AdxServer listening on http://127.0.0.1:" & port & "/")
        ' Each request is answered in full on this one thread before the next is taken, so calls
        ' never overlap and a long call holds up the rest; ASP.NET, which hosts ASMX services,
        ' serves requests concurrently.
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Try
                Answer(ctx, services)
            Catch ex As Exception
                Console.WriteLine("AdxServer: " & ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Answer(ctx As HttpListenerContext, services As Dictionary(Of String, Object))
        ' Only a SOAP 1.1 request names its operation here, through the SOAPAction header; a SOAP
        ' 1.2 request, which ASMX services accept by default with the action in its Content-Type,
        ' finds no operation and gets a fault.
        Dim action As String = If(ctx.Request.Headers("SOAPAction"), "").Trim(""""c)
        Dim opName As String = action.Substring(action.LastIndexOf("/"c) + 1)
        Dim status As Integer = 200
        Dim body As String
        Try
            Dim service As Object = Nothing
            If Not services.TryGetValue(ctx.Request.Url.AbsolutePath, service) Then
                Throw New InvalidOperationException("No service at " & ctx.Request.Url.AbsolutePath)
            End If
            Dim op As MethodInfo = service.GetType().GetMethod(opName, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            If op Is Nothing Then Throw New InvalidOperationException("Unknown operation: " & action)
            Dim doc As New XmlDocument()
            doc.Load(ctx.Request.InputStream)
            Dim request As XmlElement = doc.GetElementsByTagName("Body", SoapNs)(0).ChildNodes.OfType(Of XmlElement)().First()
            Dim ns As String = request.NamespaceURI
            Dim args As New List(Of Object)
            For Each p As ParameterInfo In op.GetParameters()
                Dim el As XmlElement = request.ChildNodes.OfType(Of XmlElement)().FirstOrDefault(Function(x) x.LocalName = p.Name)
                If el Is Nothing Then
                    args.Add(If(p.ParameterType.IsValueType, Activator.CreateInstance(p.ParameterType), Nothing))
                Else
                    args.Add(SerializerFor(p.ParameterType, p.Name, ns).Deserialize(New XmlNodeReader(el)))
                End If
            Next
            Dim result As Object
            Try
                result = op.Invoke(service, args.ToArray())
            Catch ex As TargetInvocationException
                Throw ex.InnerException
            End Try
            body = Envelope(Sub(w)
                                w.WriteStartElement(opName & "Response", ns)
                                SerializerFor(op.ReturnType, opName & "Result", ns).Serialize(w, result)
                                w.WriteEndElement()
                            End Sub)
        Catch ex As Exception
            status = 500
            body = Envelope(Sub(w)
                                w.WriteStartElement("soap", "Fault", SoapNs)
                                w.WriteElementString("faultcode", "soap:Server")
                                w.WriteElementString("faultstring", ex.Message)
                                w.WriteEndElement()
                            End Sub)
        End Try
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub

    Private Function Envelope(content As Action(Of XmlWriter)) As String
        Dim sb As New StringBuilder()
        Using w As XmlWriter = XmlWriter.Create(sb, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            w.WriteStartElement("soap", "Envelope", SoapNs)
            w.WriteStartElement("Body", SoapNs)
            content(w)
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return "<?xml version=""1.0"" encoding=""utf-8""?>" & sb.ToString()
    End Function

    Private Function SerializerFor(type As Type, name As String, ns As String) As XmlSerializer
        Dim key As String = type.FullName & "|" & name & "|" & ns
        If Not serializers.ContainsKey(key) Then
            serializers(key) = New XmlSerializer(type, New XmlRootAttribute(name) With {.Namespace = ns})
        End If
        Return serializers(key)
    End Function
End Module
