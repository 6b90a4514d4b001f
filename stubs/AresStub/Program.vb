' Stand-in for the four services that ARES.exe calls (ARES StandardService and BasicService,
' rozhraniCRPDPH, VIES checkVatService), used for runs and tests because the real services can't be
' reached. This file: the HTTP listener, the data file and the SOAP envelope; Services.vb computes
' the answers.
Imports <xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/">

Module Program
    ''' <summary>Every firma of data.xml, and every foreign VAT number (vat).</summary>
    Friend Firms As List(Of XElement)
    Friend Vats As List(Of XElement)

    Sub Main()
        Dim port = Integer.Parse(Configuration.ConfigurationManager.AppSettings("Port"), CultureInfo.InvariantCulture)
        Dim data = XElement.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data.xml"))
        Firms = data.Descendants("firma").ToList()
        Vats = data.Elements("vat").ToList()

        Dim prefix = "http://127.0.0.1:" & port & "/"
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("AresStub listening on " & prefix)
        Do
            Dim ctx = listener.GetContext()
            Try
                Serve(ctx)
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString())
            Finally
                ctx.Response.Close()
            End Try
        Loop
    End Sub

    Private Sub Serve(ctx As HttpListenerContext)
        Dim path = ctx.Request.Url.AbsolutePath
        Dim service As Func(Of XElement, XElement)
        Select Case path
            Case "/rozhraniCRPDPH" : service = AddressOf Services.PayerStatus
            Case "/checkVatService" : service = AddressOf Services.CheckVat
            Case "/StandardService" : service = AddressOf Services.StandardSearch
            Case "/BasicService" : service = AddressOf Services.BasicDetail
            Case Else
                ctx.Response.StatusCode = 404
                Return
        End Select
        If ctx.Request.HttpMethod <> "POST" Then
            ctx.Response.StatusCode = 405
            ctx.Response.AddHeader("Allow", "POST")
            Return
        End If

        Dim answer As XElement
        Try
            Dim envelope = XElement.Load(ctx.Request.InputStream)
            Dim body = envelope.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "Body")
            Dim request = body?.Elements().FirstOrDefault()
            If request Is Nothing Then Throw New StubFault("soap:Client", "no element in the SOAP Body")
            answer = service(request)
        Catch ex As Exception
            ' Everything that goes wrong is told to the caller as a SOAP 1.1 fault.
            Dim fault = TryCast(ex, StubFault)
            Dim code = If(fault Is Nothing, If(TypeOf ex Is Xml.XmlException, "soap:Client", "soap:Server"), fault.Code)
            If fault Is Nothing Then Console.Error.WriteLine(path & ": " & ex.ToString())
            ctx.Response.StatusCode = 500
            answer = <soap:Fault>
                         <faultcode><%= code %></faultcode>
                         <faultstring><%= ex.Message %></faultstring>
                     </soap:Fault>
        End Try

        Dim reply = <soap:Envelope><soap:Body><%= answer %></soap:Body></soap:Envelope>
        Dim buffer As New MemoryStream()
        Using writer = Xml.XmlWriter.Create(buffer, New Xml.XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            reply.Save(writer)
        End Using
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = buffer.Length
        buffer.WriteTo(ctx.Response.OutputStream)
    End Sub

    ''' <summary>A fault that the caller is told about: code is the faultcode, the message the faultstring.</summary>
    Friend Class StubFault
        Inherits Exception
        Public ReadOnly Code As String
        Public Sub New(code As String, message As String)
            MyBase.New(message)
            Me.Code = code
        End Sub
    End Class
End Module
