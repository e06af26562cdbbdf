' Stand-in for the vendor's WsAppP web service (SOAP 1.1, document/literal, namespace
' http://telmetec.com//), which can't be had here. It listens on a free localhost port, prints
' its address (http://localhost:PORT/WsAppP.asmx) as its first line, and answers the three
' operations that P.Lotomania calls:
'   LeggeNuovaSenhaSerialLotomania  the licence server: it always refuses ("senhaerrada").
'   LeggeVersionePlotomania         the version given with --versao N, else "vazio".
'   TagCarringoLotomaniaComUser2019 the tag set in TagCarrinhoLotomania2019.txt beside it; a
'                                   relative Navigate is the stand-in lottery page beside it.
' A plain GET gets the file of that name from the msi folder beside it (the update's installer;
' SetupPlotomania1010.msi there is a blank placeholder), else 404.
Imports System.Net

Module Program
    ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    ReadOnly Service As XNamespace = "http://telmetec.com//"
    Dim Versao As String = "vazio"

    Sub Main(args As String())
        Dim i = Array.IndexOf(args, "--versao")
        If i >= 0 AndAlso i < args.Length - 1 Then Versao = args(i + 1)

        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://localhost:" & port & "/")
        listener.Start()
        Console.WriteLine("http://localhost:" & port & "/WsAppP.asmx")
        Console.Out.Flush()
        While True
            Dim context = listener.GetContext()
            Try
                If context.Request.HttpMethod = "GET" Then SendFile(context) Else Answer(context)
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message)
            End Try
        End While
    End Sub

    Sub Answer(context As HttpListenerContext)
        Dim request As XDocument
        Using reader As New IO.StreamReader(context.Request.InputStream)
            request = XDocument.Parse(reader.ReadToEnd())
        End Using
        Dim operation = request.Root.Element(Soap + "Body").Elements().First()
        Dim result As Object
        Dim status = 200
        Select Case operation.Name.LocalName
            Case "LeggeNuovaSenhaSerialLotomania"
                result = "anonimo|senhaerrada"
            Case "LeggeVersionePlotomania"
                result = Versao
            Case "TagCarringoLotomaniaComUser2019"
                result = TagSet()
            Case Else
                status = 500
                result = Nothing
        End Select
        Dim body As XElement
        If status = 200 Then
            body = New XElement(Service + (operation.Name.LocalName & "Response"),
                                New XElement(Service + (operation.Name.LocalName & "Result"), result))
        Else
            body = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Client"),
                                New XElement("faultstring", "Operação desconhecida: " & operation.Name.LocalName))
        End If
        Dim envelope As New XDocument(New XDeclaration("1.0", "utf-8", Nothing),
            New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", body)))
        Reply(context, status, "text/xml; charset=utf-8",
              Text.Encoding.UTF8.GetBytes(envelope.Declaration.ToString() & envelope.ToString(SaveOptions.DisableFormatting)))
    End Sub

    Sub SendFile(context As HttpListenerContext)
        Dim file = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "msi", IO.Path.GetFileName(context.Request.Url.LocalPath))
        If IO.File.Exists(file) Then
            Reply(context, 200, "application/octet-stream", IO.File.ReadAllBytes(file))
        Else
            Reply(context, 404, "text/plain", {})
        End If
    End Sub

    Sub Reply(context As HttpListenerContext, status As Integer, contentType As String, bytes As Byte())
        context.Response.StatusCode = status
        context.Response.ContentType = contentType
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    Function TagSet() As IEnumerable(Of XElement)
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Return From line In IO.File.ReadAllLines(IO.Path.Combine(folder, "TagCarrinhoLotomania2019.txt"))
               Let eq = line.IndexOf("="c) Where eq > 0
               Let name = line.Substring(0, eq), value = line.Substring(eq + 1)
               Select New XElement(Service + name,
                    If(name = "Navigate" AndAlso Not Uri.IsWellFormedUriString(value, UriKind.Absolute),
                       New Uri(IO.Path.Combine(folder, value)).AbsoluteUri, value))
    End Function
End Module
