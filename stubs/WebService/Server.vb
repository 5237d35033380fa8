' Stand-in for the community web services (wsVELBERO.asmx, wsSOL.asmx, wsPOST.asmx): a small
' SOAP 1.1 server on this machine that answers the program's generated client from data.xml.
Imports System.Net
Imports System.Xml
Imports System.Xml.Serialization

Public Module Server
    Private ReadOnly soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly tns As XNamespace = "http://tempuri.org/"

    Sub Main(args() As String)
        Start(If(args.Length > 0, CInt(args(0)), 8765), New Service(XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data.xml"))))
        Console.WriteLine("web service stand-in ready")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ' Serves the service on the port, one request at a time, on a thread of its own.
    Public Function Start(port As Integer, svc As Service) As HttpListener
        Dim listener As New HttpListener
        ' Mono matches a prefix by host name, so "*" lets in the proxied requests for any host;
        ' only this machine's own requests are answered.
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Dim t As New Threading.Thread(
            Sub()
                Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
                Do
                    Dim ctx = listener.GetContext()
                    ' Requests from other machines are aborted here, whereas an ASMX service
                    ' hosted on IIS answers remote clients.
                    If IPAddress.IsLoopback(ctx.Request.RemoteEndPoint.Address) Then Answer(ctx, svc) Else ctx.Response.Abort()
                Loop
            End Sub) With {.IsBackground = True}
        t.Start()
        Return listener
    End Function

    Private Sub Answer(ctx As HttpListenerContext, svc As Service)
        Dim site = Text.RegularExpressions.Regex.Match(ctx.Request.Url.AbsolutePath, "^/ws(VELBERO|SOL|POST)\.asmx$", Text.RegularExpressions.RegexOptions.IgnoreCase)
        If Not site.Success Then
            ctx.Response.StatusCode = 404
            ctx.Response.Close()
            Exit Sub
        End If
        svc.site = site.Groups(1).Value.ToUpper
        Dim out As New IO.MemoryStream
        Using w = XmlWriter.Create(out, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
            w.WriteStartElement("soap", "Envelope", soap.NamespaceName)
            w.WriteStartElement("soap", "Body", soap.NamespaceName)
            Try
                Dim request = XDocument.Load(ctx.Request.InputStream).Root.Element(soap + "Body").Elements.First
                Dim name = request.Name.LocalName
                Dim method = GetType(Service).GetMethod(name, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
                If method Is Nothing Then Throw New ArgumentException("No web method " & name)
                Dim args = method.GetParameters.Select(Function(p) Value(request.Element(tns + p.Name)?.Value, p.ParameterType)).ToArray
                Dim result As Object
                Try
                    result = method.Invoke(svc, args)
                Catch ex As Reflection.TargetInvocationException
                    Throw ex.InnerException
                End Try
                w.WriteStartElement(name & "Response", tns.NamespaceName)
                Dim ser As New XmlSerializer(method.ReturnType, New XmlRootAttribute(name & "Result") With {.Namespace = tns.NamespaceName})
                ser.Serialize(w, result)
                w.WriteEndElement()
            Catch ex As Exception
                ctx.Response.StatusCode = 500
                w.WriteStartElement("soap", "Fault", soap.NamespaceName)
                w.WriteElementString("faultcode", "soap:Server")
                w.WriteElementString("faultstring", ex.Message)
                w.WriteEndElement()
            End Try
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = out.Length
        ctx.Response.OutputStream.Write(out.ToArray, 0, CInt(out.Length))
        ctx.Response.Close()
    End Sub

    Private Function Value(text As String, type As Type) As Object
        If type Is GetType(Date) Then Return XmlConvert.ToDateTime(text, XmlDateTimeSerializationMode.Unspecified)
        Return Convert.ChangeType(text, type)
    End Function
End Module
