' Stands in for the VMR web service (SOAP 1.1): listens on HTTP and answers the three
' operations RegisterNewApplication, getinfo and UpdateStatus (namespace http://tempuri.org/,
' document/literal wrapped).

''' <summary>Thrown when a request cannot be answered; it becomes a soap:Client fault.</summary>
Public Class BadRequestException
    Inherits Exception

    Public Sub New(message As String)
        MyBase.New(message)
    End Sub
End Class

Module Program

    Private Const DefaultPrefix As String = "http://localhost:9127/vmr-v2/"
    Private Const ServiceNamespace As String = "http://tempuri.org/"
    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const SchemaInstanceNamespace As String = "http://www.w3.org/2001/XMLSchema-instance"
    Private Const SchemaNamespace As String = "http://www.w3.org/2001/XMLSchema"

    Private ReadOnly store As New ApplicationStore()

    Sub Main(arguments As String())
        Dim prefix As String = DefaultPrefix
        If arguments.Length > 0 Then
            prefix = arguments(0)
        End If
        If Not prefix.EndsWith("/") Then
            prefix = prefix & "/"
        End If

        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("listening on " & prefix)
        Console.Out.Flush()

        ' Requests are answered one after another.
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                HandleRequest(context)
            Catch exception As Exception
                Console.Error.WriteLine("request failed: " & exception.Message)
            Finally
                context.Response.Close()
            End Try
        Loop
    End Sub

    Private Sub HandleRequest(context As HttpListenerContext)
        Try
            Dim operationElement As XmlElement = ReadOperationElement(context.Request)
            Dim operationName As String = OperationNameFromAction(context.Request.Headers("SOAPAction"))
            If operationName = "" Then
                operationName = operationElement.LocalName
            End If

            Select Case operationName
                Case "RegisterNewApplication"
                    Dim applicationID As Integer = store.Register(
                        ReadInteger(operationElement, "ClientID"),
                        ReadString(operationElement, "AppNo"),
                        ReadInteger(operationElement, "PageCount"),
                        ReadDate(operationElement, "DateReceived"),
                        ReadString(operationElement, "VMRBarcode"))
                    WriteEnvelope(context.Response, 200,
                        Sub(writer)
                            writer.WriteStartElement("RegisterNewApplicationResponse", ServiceNamespace)
                            writer.WriteElementString("RegisterNewApplicationResult", ServiceNamespace, XmlConvert.ToString(applicationID))
                            writer.WriteEndElement()
                        End Sub)

                Case "getinfo"
                    Dim result As DataSet = store.FindByBarcode(ReadString(operationElement, "refNo"))
                    WriteEnvelope(context.Response, 200,
                        Sub(writer)
                            writer.WriteStartElement("getinfoResponse", ServiceNamespace)
                            writer.WriteStartElement("getinfoResult", ServiceNamespace)
                            result.WriteXmlSchema(writer)
                            result.WriteXml(writer, XmlWriteMode.DiffGram)
                            writer.WriteEndElement()
                            writer.WriteEndElement()
                        End Sub)

                Case "UpdateStatus"
                    Dim applicationID As Integer = ReadInteger(operationElement, "applicationID")
                    ' The user is required in the request but is not stored.
                    ReadInteger(operationElement, "userID")
                    Dim changedCount As Integer = store.UpdateStatus(applicationID, ReadInteger(operationElement, "status"))
                    WriteEnvelope(context.Response, 200,
                        Sub(writer)
                            writer.WriteStartElement("UpdateStatusResponse", ServiceNamespace)
                            writer.WriteStartElement("UpdateStatusResult", ServiceNamespace)
                            writer.WriteAttributeString("type", SchemaInstanceNamespace, "xsd:int")
                            writer.WriteString(XmlConvert.ToString(changedCount))
                            writer.WriteEndElement()
                            writer.WriteEndElement()
                        End Sub)

                Case Else
                    Throw New BadRequestException("Unknown operation '" & operationName & "'.")
            End Select
        Catch exception As BadRequestException
            WriteFault(context.Response, "soap:Client", exception.Message)
        Catch exception As Exception
            WriteFault(context.Response, "soap:Server", exception.Message)
        End Try
    End Sub

    ''' <summary>Loads the POSTed envelope and returns the first element inside soap:Body.</summary>
    Private Function ReadOperationElement(request As HttpListenerRequest) As XmlElement
        If request.HttpMethod <> "POST" Then
            Throw New BadRequestException("Only POST is supported.")
        End If
        Dim document As New XmlDocument()
        Try
            document.Load(request.InputStream)
        Catch exception As XmlException
            Throw New BadRequestException("The request is not well-formed XML: " & exception.Message)
        End Try
        Dim envelope As XmlElement = document.DocumentElement
        If envelope.LocalName <> "Envelope" OrElse envelope.NamespaceURI <> SoapNamespace Then
            Throw New BadRequestException("The request is not a SOAP 1.1 envelope.")
        End If
        Dim body As XmlElement = envelope("Body", SoapNamespace)
        If body Is Nothing Then
            Throw New BadRequestException("The envelope has no Body.")
        End If
        For Each node As XmlNode In body.ChildNodes
            If TypeOf node Is XmlElement Then
                Return CType(node, XmlElement)
            End If
        Next
        Throw New BadRequestException("The Body is empty.")
    End Function

    ''' <summary>Takes the operation name from a SOAPAction such as "http://tempuri.org/getinfo".</summary>
    Private Function OperationNameFromAction(action As String) As String
        If action Is Nothing Then
            Return ""
        End If
        action = action.Trim().Trim(""""c)
        Return action.Substring(action.LastIndexOf("/"c) + 1)
    End Function

    ''' <summary>Returns the text of a parameter element, or Nothing when it is absent.</summary>
    Private Function ReadString(operationElement As XmlElement, name As String) As String
        Dim parameter As XmlElement = operationElement(name, ServiceNamespace)
        If parameter Is Nothing Then
            Return Nothing
        End If
        Return parameter.InnerText
    End Function

    Private Function ReadInteger(operationElement As XmlElement, name As String) As Integer
        Dim text As String = ReadRequiredString(operationElement, name)
        Try
            Return XmlConvert.ToInt32(text)
        Catch exception As Exception
            Throw New BadRequestException("Parameter '" & name & "' is not an int.")
        End Try
    End Function

    Private Function ReadDate(operationElement As XmlElement, name As String) As Date
        Dim text As String = ReadRequiredString(operationElement, name)
        Try
            Return XmlConvert.ToDateTime(text, XmlDateTimeSerializationMode.RoundtripKind)
        Catch exception As Exception
            Throw New BadRequestException("Parameter '" & name & "' is not a dateTime.")
        End Try
    End Function

    Private Function ReadRequiredString(operationElement As XmlElement, name As String) As String
        Dim text As String = ReadString(operationElement, name)
        If text Is Nothing Then
            Throw New BadRequestException("Parameter '" & name & "' is missing.")
        End If
        Return text
    End Function

    Private Sub WriteFault(response As HttpListenerResponse, faultCode As String, faultString As String)
        WriteEnvelope(response, 500,
            Sub(writer)
                writer.WriteStartElement("soap", "Fault", SoapNamespace)
                writer.WriteElementString("faultcode", faultCode)
                writer.WriteElementString("faultstring", faultString)
                writer.WriteEndElement()
            End Sub)
    End Sub

    ''' <summary>Writes a SOAP 1.1 envelope around the body content as the whole response.</summary>
    Private Sub WriteEnvelope(response As HttpListenerResponse, statusCode As Integer, writeBodyContent As Action(Of XmlWriter))
        Dim settings As New XmlWriterSettings()
        settings.Encoding = New UTF8Encoding(False)
        Dim buffer As New MemoryStream()
        Using writer As XmlWriter = XmlWriter.Create(buffer, settings)
            writer.WriteStartDocument()
            writer.WriteStartElement("soap", "Envelope", SoapNamespace)
            writer.WriteAttributeString("xmlns", "xsi", Nothing, SchemaInstanceNamespace)
            writer.WriteAttributeString("xmlns", "xsd", Nothing, SchemaNamespace)
            writer.WriteStartElement("soap", "Body", SoapNamespace)
            writeBodyContent(writer)
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteEndDocument()
        End Using
        Dim bytes As Byte() = buffer.ToArray()
        response.StatusCode = statusCode
        response.ContentType = "text/xml; charset=utf-8"
        response.ContentLength64 = bytes.Length
        response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub

End Module
