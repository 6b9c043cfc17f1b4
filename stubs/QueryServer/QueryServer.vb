' A stand-in for the query web service (version 2), which can't be had here. It answers the
' same SOAP 1.1 operations over HTTP on this machine, computed from one XML data file whose
' records are kept in the elements' own wire form.
Public Class QueryServer

    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Private ReadOnly data As New XmlDocument()

    Private ReadOnly listener As New HttpListener()

    Public Sub New(ByVal dataFile As String, ByVal address As String)
        data.Load(dataFile)
        listener.Prefixes.Add(address)
    End Sub

    Public Sub Start()
        listener.Start()
        Dim worker As New Thread(AddressOf Serve)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch When Not listener.IsListening
                Return
            End Try
            Try
                Answer(context)
            Catch ex As IOException
                ' The client hung up before its answer was written; serve the next one.
            End Try
        End While
    End Sub

    ' The operation is the first element in the Body, its arguments are that element's children.
    ' The answer is <operation>Response in the request operation's namespace, holding the return
    ' elements unqualified; any failure becomes a SOAP fault with HTTP status 500, its
    ' detail element marking it as the body's fault, not a header's.
    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim response As New XmlDocument()
        Dim body As XmlElement = response.AppendChild(response.CreateElement("soap", "Envelope", SoapNamespace)).AppendChild(response.CreateElement("soap", "Body", SoapNamespace))
        Try
            Dim request As New XmlDocument()
            request.Load(context.Request.InputStream)
            Dim operation As XmlElement = request.DocumentElement.Item("Body", SoapNamespace).SelectSingleNode("*")
            Dim wrapper As XmlElement = body.AppendChild(response.CreateElement("q", operation.LocalName & "Response", operation.NamespaceURI))
            For Each result As XmlElement In Results(operation)
                wrapper.AppendChild(response.ImportNode(result, True))
            Next
        Catch ex As Exception
            context.Response.StatusCode = 500
            body.RemoveAll()
            Dim fault As XmlElement = body.AppendChild(response.CreateElement("soap", "Fault", SoapNamespace))
            fault.AppendChild(response.CreateElement("faultcode")).InnerText = "soap:Client"
            fault.AppendChild(response.CreateElement("faultstring")).InnerText = ex.Message
            fault.AppendChild(response.CreateElement("detail"))
        End Try
        context.Response.ContentType = "text/xml; charset=utf-8"
        Using writer As XmlWriter = XmlWriter.Create(context.Response.OutputStream, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            response.Save(writer)
        End Using
        context.Response.Close()
    End Sub

    Private Function Results(ByVal operation As XmlElement) As List(Of XmlElement)
        Dim identity As String = operation.SelectSingleNode("*")?.InnerText
        Select Case operation.LocalName
            Case "getPersons" : Return Records("person", Nothing, Nothing)
            Case "getKeys" : Return Records("key", Nothing, Nothing)
            Case "getCylinders" : Return Records("cylinder", Nothing, Nothing)
            Case "getRemotePDs" : Return Records("remotePD", Nothing, Nothing)
            Case "getAccessProfiles" : Return Records("accessProfile", Nothing, Nothing)
            Case "getKeysForPerson" : Return Records("key", "keyHolderIdentity", identity)
            Case "getAccessProfilesForPerson" : Return Records("accessProfile", "personIdentity", identity)
            Case "getPersonDetails" : Return Details("person", identity, "personDetails")
            Case "getKeyDetails" : Return Details("key", identity, "keyDetails")
            Case "getCylinderDetails" : Return Details("cylinder", identity, "cylinderDetails")
            Case "getRemotePdDetails" : Return Details("remotePD", identity, "remotePdDetails")
            Case "getKeyAuditTrail", "getCylinderPlugAuditTrail" : Return AuditTrail(identity, operation.Item("dateInterval"))
        End Select
        Throw New ArgumentException("Unknown operation " & operation.LocalName)
    End Function

    ' The records of one kind, or only those with a child element member whose text is value.
    Private Function Records(ByVal kind As String, ByVal member As String, ByVal value As String) As List(Of XmlElement)
        Dim found As New List(Of XmlElement)
        For Each record As XmlElement In data.DocumentElement.SelectNodes(kind)
            If member Is Nothing OrElse record.SelectNodes(member).Cast(Of XmlElement)().Any(Function(child) child.InnerText = value) Then
                found.Add(record)
            End If
        Next
        Return found
    End Function

    Private Function Details(ByVal kind As String, ByVal identity As String, ByVal name As String) As List(Of XmlElement)
        Dim record As XmlElement = Records(kind, "identity", identity).FirstOrDefault()
        If record Is Nothing Then Throw New ArgumentException("No " & kind & " with identity " & identity)
        Dim result As XmlElement = data.CreateElement(name)
        For Each child As XmlNode In record.ChildNodes
            result.AppendChild(child.Clone())
        Next
        Return New List(Of XmlElement) From {result}
    End Function

    ' The entries of one identity's trail whose creationDate lies within the interval, inclusive,
    ' compared as ISO 8601 text; a to without a time of day takes in that whole day.
    Private Function AuditTrail(ByVal identity As String, ByVal interval As XmlElement) As List(Of XmlElement)
        Dim trail As XmlElement = data.DocumentElement.SelectNodes("auditTrail").Cast(Of XmlElement)().FirstOrDefault(Function(t) t.GetAttribute("identity") = identity)
        If trail Is Nothing Then Throw New ArgumentException("No audit trail for identity " & identity)
        Dim from As String = interval.Item("from").InnerText
        Dim [to] As String = interval.Item("to").InnerText
        Dim result As XmlElement = data.CreateElement("auditTrail")
        For Each entry As XmlElement In trail.SelectNodes("*")
            Dim created As String = entry.Item("creationDate").InnerText
            If String.CompareOrdinal(created, from) >= 0 AndAlso String.CompareOrdinal(created, 0, [to], 0, [to].Length) <= 0 Then
                result.AppendChild(entry.Clone())
            End If
        Next
        Return New List(Of XmlElement) From {result}
    End Function
End Class
