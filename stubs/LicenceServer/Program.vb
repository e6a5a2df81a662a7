' Stand-in for the licence server behind ControlActivation's SOAP client: answers SOAP 1.1/1.2
' POSTs to /ECOSYSTEM/ControlActivation.asmx on 127.0.0.1 (port from the command line, default
' 18081, the port the filechck stand-in's host name names). It knows no licence, customer or
' account, so it always refuses:
'   CheckRegistration  -> "UNREGISTERED" (not registered; activation goes on to the library, which refuses)
'   CheckUserName      -> "YES" (the user name counts as taken)
'   RegisterExisting   -> "INVALID" (no such account)
'   GetRegDefinition, GetComboData, RegActivate -> SOAP fault (no registration for this licence)
' Text answers are encrypted the way the client decrypts them (Encryption.Symmetric, Rijndael,
' with the key clsProductActivation uses). The response element and its namespace follow the request.
Module Program

    Private Const ClientKey As String = "ENCRYPTION-KEY-PLACEHOLDER"
    Private Const Soap11 As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const Soap12 As String = "http://www.w3.org/2003/05/soap-envelope"

    Sub Main(ByVal args As String())
        Dim port As Integer = 18081
        If args.Length > 0 Then port = CInt(args(0))

        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("Licence server stand-in listening on http://127.0.0.1:" & port & "/ECOSYSTEM/ControlActivation.asmx")

        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                Console.WriteLine("error: " & ex.Message)
            Finally
                context.Response.Close()
            End Try
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim request As HttpListenerRequest = context.Request
        If request.HttpMethod <> "POST" OrElse Not String.Equals(request.Url.AbsolutePath, "/ECOSYSTEM/ControlActivation.asmx", StringComparison.OrdinalIgnoreCase) Then
            context.Response.StatusCode = 404
            Return
        End If

        Dim envelopeNs As String = Soap11
        Dim method As XmlElement = Nothing
        Try
            Dim doc As New XmlDocument()
            doc.Load(request.InputStream)
            envelopeNs = doc.DocumentElement.NamespaceURI
            Dim body As XmlNode = doc.DocumentElement.Item("Body", envelopeNs)
            If body IsNot Nothing Then
                For Each node As XmlNode In body.ChildNodes
                    If TypeOf node Is XmlElement Then method = CType(node, XmlElement) : Exit For
                Next
            End If
        Catch ex As XmlException
        End Try
        If envelopeNs <> Soap12 Then envelopeNs = Soap11

        Dim name As String = If(method Is Nothing, "", method.LocalName)
        Console.WriteLine(name & ": refused")
        Select Case name
            Case "CheckRegistration"
                Send(context, envelopeNs, method, Encrypt("UNREGISTERED"))
            Case "CheckUserName"
                Send(context, envelopeNs, method, Encrypt("YES"))
            Case "RegisterExisting"
                Send(context, envelopeNs, method, Encrypt("INVALID"))
            Case "GetRegDefinition", "GetComboData", "RegActivate"
                Fault(context, envelopeNs, False, "Refused: no registration is known for this licence.")
            Case Else
                Fault(context, envelopeNs, True, "Unknown request: " & name)
        End Select
    End Sub

    Private Function Encrypt(ByVal text As String) As String
        Dim cipher As New Encryption.Symmetric(Encryption.Symmetric.Provider.Rijndael, True)
        Return cipher.Encrypt(New Encryption.Data(text), New Encryption.Data(ClientKey)).ToBase64
    End Function

    Private Sub Send(ByVal context As HttpListenerContext, ByVal envelopeNs As String, ByVal method As XmlElement, ByVal result As String)
        Write(context, envelopeNs, 200,
              Sub(w)
                  w.WriteStartElement(method.LocalName & "Response", method.NamespaceURI)
                  w.WriteElementString(method.LocalName & "Result", method.NamespaceURI, result)
                  w.WriteEndElement()
              End Sub)
    End Sub

    Private Sub Fault(ByVal context As HttpListenerContext, ByVal envelopeNs As String, ByVal senderFault As Boolean, ByVal reason As String)
        Write(context, envelopeNs, 500,
              Sub(w)
                  w.WriteStartElement("soap", "Fault", envelopeNs)
                  If envelopeNs = Soap12 Then
                      w.WriteStartElement("soap", "Code", envelopeNs)
                      w.WriteElementString("soap", "Value", envelopeNs, "soap:" & If(senderFault, "Sender", "Receiver"))
                      w.WriteEndElement()
                      w.WriteStartElement("soap", "Reason", envelopeNs)
                      w.WriteStartElement("soap", "Text", envelopeNs)
                      w.WriteAttributeString("xml", "lang", Nothing, "en")
                      w.WriteString(reason)
                      w.WriteEndElement()
                      w.WriteEndElement()
                  Else
                      w.WriteElementString("faultcode", "soap:" & If(senderFault, "Client", "Server"))
                      w.WriteElementString("faultstring", reason)
                      w.WriteElementString("detail", "")
                  End If
                  w.WriteEndElement()
              End Sub)
    End Sub

    Private Sub Write(ByVal context As HttpListenerContext, ByVal envelopeNs As String, ByVal status As Integer, ByVal writeBody As Action(Of XmlWriter))
        Dim buffer As New MemoryStream()
        Using w As XmlWriter = XmlWriter.Create(buffer, New XmlWriterSettings With {.Encoding = New System.Text.UTF8Encoding(False)})
            w.WriteStartDocument()
            w.WriteStartElement("soap", "Envelope", envelopeNs)
            w.WriteStartElement("soap", "Body", envelopeNs)
            writeBody(w)
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        context.Response.StatusCode = status
        context.Response.ContentType = If(envelopeNs = Soap12, "application/soap+xml", "text/xml") & "; charset=utf-8"
        context.Response.ContentLength64 = buffer.Length
        context.Response.OutputStream.Write(buffer.ToArray(), 0, CInt(buffer.Length))
    End Sub

End Module
