' Stands in for the SMS gateway's SOAP service and the update server: the SOAP 1.1
' document/literal envelope both of them speak. The request is read with XmlDocument; the answer
' is the operation's <OpResponse> in the service namespace, or a soap:Fault (HTTP 500).
Public Class SoapFault
    Inherits Exception

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class

Module Soap
    Public Const EnvelopeNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    ' handler(operation, request element, writer) writes the operation's <OpResult> and returns
    ' the text for the log line; it throws SoapFault for an operation it does not know.
    Public Function Answer(ByVal context As HttpListenerContext, ByVal ns As String, ByVal handler As Func(Of String, XmlElement, XmlWriter, String)) As String
        Dim buffer As New MemoryStream
        Dim status As Integer = 200
        Dim name As String = "?"
        Dim line As String
        Try
            Dim doc As New XmlDocument
            doc.Load(context.Request.InputStream)
            Dim body As XmlElement = doc.DocumentElement("Body", EnvelopeNs)
            If body Is Nothing OrElse Not TypeOf body.FirstChild Is XmlElement Then Throw New SoapFault("no soap:Body element")
            Dim op As XmlElement = CType(body.FirstChild, XmlElement)
            name = op.LocalName
            If op.NamespaceURI <> ns Then Throw New SoapFault("unknown operation {" & op.NamespaceURI & "}" & op.LocalName)
            Using w As XmlWriter = Start(buffer)
                w.WriteStartElement(op.LocalName & "Response", ns)
                line = op.LocalName & " " & handler(op.LocalName, op, w)
                w.WriteEndElement()
                Finish(w)
            End Using
        Catch ex As Exception
            status = 500
            buffer = New MemoryStream
            Using w As XmlWriter = Start(buffer)
                w.WriteStartElement("soap", "Fault", EnvelopeNs)
                w.WriteElementString("faultcode", If(TypeOf ex Is SoapFault, "soap:Client", "soap:Server"))
                w.WriteElementString("faultstring", ex.Message)
                w.WriteEndElement()
                Finish(w)
            End Using
            line = name & " -> soap:Fault " & ex.Message
        End Try
        Dim bytes() As Byte = buffer.ToArray()
        context.Response.StatusCode = status
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        Return line
    End Function

    ' The text of the request's child element name (Nothing when it is absent, "" when empty).
    Public Function Arg(ByVal op As XmlElement, ByVal name As String) As String
        Dim e As XmlElement = op(name, op.NamespaceURI)
        If e Is Nothing Then Return Nothing
        Return e.InnerText
    End Function

    Private Function Start(ByVal buffer As Stream) As XmlWriter
        Dim w As XmlWriter = XmlWriter.Create(buffer, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
        w.WriteStartDocument()
        w.WriteStartElement("soap", "Envelope", EnvelopeNs)
        w.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
        w.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
        w.WriteStartElement("soap", "Body", EnvelopeNs)
        Return w
    End Function

    Private Sub Finish(ByVal w As XmlWriter)
        w.WriteEndElement()
        w.WriteEndElement()
        w.WriteEndDocument()
        w.Flush()
    End Sub
End Module
