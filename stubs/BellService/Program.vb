' BellService: a STAND-IN for the vendor's SOAP web service (WS.asmx), which Smart Alarms 2020
' reaches through its SmartBellWs1 client. The vendor's licence server and mail relay can't be had,
' so this small program answers in their place, on 127.0.0.1 only:
'   - Get_Clients_Details_By_MacAddress: it holds no client records, so the answer is always an
'     empty string (the licence server's stand-in always refuses);
'   - SendLicenseRequestMailWithErrMsg, SendLicenseRequestMail, SendContactUsMail, SendInfoMail:
'     the mail the request carries (every field, as "name: value" lines) is written as one text
'     file in the outbox folder, and the answer is True ("OK" for SendInfoMail);
'   - GetCurrentTimeUtc: the real UTC time; checkWS: "OK";
'   - any other operation: a SOAP fault.
' It speaks SOAP 1.1 as basicHttpBinding does: the operation is the body's first element (which
' the SOAPAction header, when sent, must name too), in the service namespace of the contracts.
'
' Usage: mono BellService.exe [port] [outbox folder]
' (defaults: 8731, as in the program's app.config, and "outbox" beside BellService.exe).
' Ctrl+C or SIGTERM stops it once the request in hand is answered.
Option Strict On
Option Explicit On

Imports Mono.Unix
Imports Mono.Unix.Native

Module Program

    Const ServiceNamespace As String = "http://bellservice.example/"
    Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Const DefaultPort As Integer = 8731

    ' The fields of each mail operation, in the order of its request body.
    Private ReadOnly MailFields As New Dictionary(Of String, String()) From {
        {"SendLicenseRequestMailWithErrMsg", {"client_code", "city", "mosad_name", "contact_name", "phone", "email", "comments", "ErrMsg"}},
        {"SendLicenseRequestMail", {"client_code", "city", "mosad_name", "contact_name", "phone", "email", "comments"}},
        {"SendContactUsMail", {"from", "to", "subject", "body"}},
        {"SendInfoMail", {"Installer", "from", "subject", "body"}}}

    Private Outbox As String
    Private MailCount As Integer
    ' Held while a request is handled, so that a stop waits for the answer to go out.
    Private ReadOnly Gate As New Object()

    Function Main(args As String()) As Integer
        Dim port As Integer = DefaultPort
        Outbox = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "outbox")
        For Each arg As String In args
            Dim n As Integer
            If Integer.TryParse(arg, n) Then
                If n < 1 OrElse n > 65535 Then
                    Console.Error.WriteLine("BellService: bad port " & arg)
                    Return 2
                End If
                port = n
            Else
                Outbox = Path.GetFullPath(arg)
            End If
        Next
        Directory.CreateDirectory(Outbox)

        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        Try
            listener.Start()
        Catch ex As Exception
            Console.Error.WriteLine("BellService: cannot listen on 127.0.0.1:" & port & ": " & ex.Message)
            Return 1
        End Try
        StopOnSignal(listener)
        Console.WriteLine("BellService stand-in listening on http://127.0.0.1:" & port & "/WS.asmx, outbox " & Outbox)

        Do
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception
                If Not listener.IsListening Then Exit Do
                Continue Do
            End Try
            SyncLock Gate
                Answer(context)
            End SyncLock
        Loop
        listener.Close()
        Console.WriteLine("BellService stand-in stopped")
        Return 0
    End Function

    Private Sub StopOnSignal(listener As HttpListener)
        Dim signals As UnixSignal() = {New UnixSignal(Signum.SIGINT), New UnixSignal(Signum.SIGTERM)}
        Dim watcher As New Threading.Thread(
            Sub()
                UnixSignal.WaitAny(signals, -1)
                SyncLock Gate
                    listener.Stop()
                End SyncLock
            End Sub)
        watcher.IsBackground = True
        watcher.Start()
    End Sub

    Private Sub Answer(context As HttpListenerContext)
        Dim response As HttpListenerResponse = context.Response
        Try
            If context.Request.HttpMethod <> "POST" Then
                Send(response, 200, "text/plain; charset=utf-8", "BellService stand-in: SOAP 1.1 requests are POSTed here." & vbLf)
                Return
            End If
            Dim request As XmlElement = ReadOperation(context.Request)
            Dim operation As String = request.LocalName
            Dim action As String = If(context.Request.Headers("SOAPAction"), "").Trim(""""c, " "c)
            If action <> "" AndAlso action <> ServiceNamespace & operation Then
                Fault(response, "Client", "SOAPAction '" & action & "' does not name the body's operation " & operation & ".")
                Return
            End If

            Select Case operation
                Case "Get_Clients_Details_By_MacAddress"
                    Reply(response, operation, ("Get_Clients_Details_By_MacAddressResult", ""))
                Case "SendLicenseRequestMailWithErrMsg"
                    WriteMail(operation, request)
                    Reply(response, operation, ("SendLicenseRequestMailWithErrMsgResult", "true"), ("ErrMsg", ""))
                Case "SendLicenseRequestMail", "SendContactUsMail"
                    WriteMail(operation, request)
                    Reply(response, operation, (operation & "Result", "true"))
                Case "SendInfoMail"
                    WriteMail(operation, request)
                    Reply(response, operation, ("SendInfoMailResult", "OK"))
                Case "GetCurrentTimeUtc"
                    Dim now As String = XmlConvert.ToString(DateTime.UtcNow, XmlDateTimeSerializationMode.Utc)
                    Reply(response, operation, ("GetCurrentTimeUtcResult", now), ("Utc", now))
                Case "checkWS"
                    Reply(response, operation, ("checkWSResult", "OK"))
                Case Else
                    Fault(response, "Client", "The stand-in does not offer the operation " & operation & ".")
            End Select
        Catch ex As FormatException
            Fault(response, "Client", ex.Message)
        Catch ex As Exception
            Try
                Fault(response, "Server", ex.Message)
            Catch
                ' The client has gone; nothing to answer.
            End Try
        End Try
    End Sub

    ' The operation element of a SOAP 1.1 request: the first element of soap:Body, in the service
    ' namespace.
    Private Function ReadOperation(request As HttpListenerRequest) As XmlElement
        Dim doc As New XmlDocument() With {.XmlResolver = Nothing}
        Dim settings As New XmlReaderSettings() With {.DtdProcessing = DtdProcessing.Prohibit}
        Try
            Using reader As XmlReader = XmlReader.Create(request.InputStream, settings)
                doc.Load(reader)
            End Using
        Catch ex As XmlException
            Throw New FormatException("The request is not XML: " & ex.Message)
        End Try
        Dim body As XmlElement = Nothing
        If doc.DocumentElement IsNot Nothing AndAlso doc.DocumentElement.LocalName = "Envelope" AndAlso doc.DocumentElement.NamespaceURI = SoapNamespace Then
            body = FirstElement(doc.DocumentElement, "Body", SoapNamespace)
        End If
        If body Is Nothing Then Throw New FormatException("The request is not a SOAP 1.1 envelope with a Body.")
        Dim operation As XmlElement = FirstElement(body, Nothing, Nothing)
        If operation Is Nothing Then Throw New FormatException("The SOAP Body is empty.")
        If operation.NamespaceURI <> ServiceNamespace Then
            Throw New FormatException("The operation element " & operation.LocalName & " is not in the namespace " & ServiceNamespace & ".")
        End If
        Return operation
    End Function

    Private Function FirstElement(parent As XmlElement, localName As String, namespaceUri As String) As XmlElement
        For Each node As XmlNode In parent.ChildNodes
            Dim element As XmlElement = TryCast(node, XmlElement)
            If element IsNot Nothing AndAlso (localName Is Nothing OrElse (element.LocalName = localName AndAlso element.NamespaceURI = namespaceUri)) Then
                Return element
            End If
        Next
        Return Nothing
    End Function

    ' Writes the mail as one text file: the operation, the time it came, then every field of the
    ' request as "name: value" (a field the request leaves out is written empty). Only elements in
    ' the service namespace are fields, as for the real service.
    Private Sub WriteMail(operation As String, request As XmlElement)
        Dim received As DateTime = DateTime.UtcNow
        Dim text As New StringBuilder()
        text.AppendLine("operation: " & operation)
        text.AppendLine("received: " & received.ToString("yyyy-MM-dd HH:mm:ss") & " UTC")
        Dim known As String() = MailFields(operation)
        For Each name As String In known
            Dim field As XmlElement = FirstElement(request, name, ServiceNamespace)
            text.AppendLine(name & ": " & If(field Is Nothing, "", field.InnerText))
        Next
        For Each node As XmlNode In request.ChildNodes
            Dim field As XmlElement = TryCast(node, XmlElement)
            If field IsNot Nothing AndAlso field.NamespaceURI = ServiceNamespace AndAlso Array.IndexOf(known, field.LocalName) < 0 Then
                text.AppendLine(field.LocalName & ": " & field.InnerText)
            End If
        Next

        MailCount += 1
        Dim fileName As String = received.ToString("yyyyMMdd-HHmmss-fff") & "-" & MailCount.ToString("0000") & "-" & operation
        Dim temporary As String = Path.Combine(Outbox, fileName & ".tmp")
        File.WriteAllText(temporary, text.ToString(), New UTF8Encoding(False))
        File.Move(temporary, Path.Combine(Outbox, fileName & ".txt"))
    End Sub

    ' <OpResponse xmlns="service"><OpResult>...</OpResult>...</OpResponse>, in the order given.
    Private Sub Reply(response As HttpListenerResponse, operation As String, ParamArray members As (Name As String, Value As String)())
        Send(response, 200, "text/xml; charset=utf-8", Envelope(
            Sub(w)
                w.WriteStartElement(operation & "Response", ServiceNamespace)
                For Each member In members
                    w.WriteElementString(member.Name, ServiceNamespace, member.Value)
                Next
                w.WriteEndElement()
            End Sub))
    End Sub

    Private Sub Fault(response As HttpListenerResponse, code As String, message As String)
        Send(response, 500, "text/xml; charset=utf-8", Envelope(
            Sub(w)
                w.WriteStartElement("soap", "Fault", SoapNamespace)
                w.WriteElementString("faultcode", "soap:" & code)
                w.WriteElementString("faultstring", message)
                w.WriteEndElement()
            End Sub))
    End Sub

    Private Function Envelope(writeBody As Action(Of XmlWriter)) As String
        Dim text As New StringBuilder()
        Using w As XmlWriter = XmlWriter.Create(text, New XmlWriterSettings() With {.OmitXmlDeclaration = True})
            w.WriteStartElement("soap", "Envelope", SoapNamespace)
            w.WriteStartElement("soap", "Body", SoapNamespace)
            writeBody(w)
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return "<?xml version=""1.0"" encoding=""utf-8""?>" & text.ToString()
    End Function

    Private Sub Send(response As HttpListenerResponse, status As Integer, contentType As String, content As String)
        Dim bytes As Byte() = New UTF8Encoding(False).GetBytes(content)
        response.StatusCode = status
        response.ContentType = contentType
        response.ContentLength64 = bytes.Length
        response.OutputStream.Write(bytes, 0, bytes.Length)
        response.OutputStream.Close()
    End Sub

End Module
