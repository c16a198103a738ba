' Stand-in for the weather SOAP service, not the real service. It answers the fourteen
' operations of the client's Service class (SOAP 1.1, document/literal, wrapped) on localhost,
' from the current conditions and nine-day forecasts of a data file, and writes its answers
' with the client's own data classes (Reference.vb). Wrong credentials and unknown places get
' a SOAP fault.
Public Class WeatherServer

    Private Const ServiceNamespace As String = "http://ejse.com/WeatherService/"
    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Private ReadOnly _listener As New HttpListener
    ' Zip code or IraqCities name -> current conditions and nine days.
    Private ReadOnly _places As New Dictionary(Of String, ExtendedWeatherInfo)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly _userName As String
    Private ReadOnly _password As String

    ' Data file lines: place, part (Info or Day1 .. Day9), then Property=Value pairs, tab-separated.
    Public Sub New(ByVal port As Integer, ByVal dataFile As String, ByVal userName As String, ByVal password As String)
        _userName = userName
        _password = password
        For Each line As String In File.ReadAllLines(dataFile)
            If line.Trim().Length = 0 OrElse line.StartsWith("#") Then Continue For
            Dim fields() As String = line.Split(ControlChars.Tab)
            If Not _places.ContainsKey(fields(0)) Then
                Dim weather As New ExtendedWeatherInfo With {.Info = New WeatherInfo}
                For day As Integer = 1 To 9
                    CallByName(weather, "Day" & day, CallType.Let, New DayForecastInfo)
                Next
                _places.Add(fields(0), weather)
            End If
            Dim part As Object = CallByName(_places(fields(0)), fields(1), CallType.Get)
            For Each pair As String In fields.Skip(2)
                Dim separator As Integer = pair.IndexOf("="c)
                CallByName(part, pair.Substring(0, separator), CallType.Let, pair.Substring(separator + 1))
            Next
        Next
        _listener.Prefixes.Add("http://localhost:" & port & "/")
    End Sub

    Public Sub Start()
        _listener.Start()
        Dim acceptor As New Threading.Thread(AddressOf AcceptLoop)
        acceptor.IsBackground = True
        acceptor.Start()
    End Sub

    Public Sub [Stop]()
        _listener.Stop()
    End Sub

    Private Sub AcceptLoop()
        While _listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = _listener.GetContext()
            Catch ex As Exception
                Exit While
            End Try
            Threading.ThreadPool.QueueUserWorkItem(Sub() Serve(context))
        End While
    End Sub

    Private Sub Serve(ByVal context As HttpListenerContext)
        Dim reply As New MemoryStream
        Using writer As XmlWriter = XmlWriter.Create(reply, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
            writer.WriteStartElement("soap", "Envelope", SoapNamespace)
            writer.WriteStartElement("soap", "Body", SoapNamespace)
            Dim operation As String = ""
            Try
                Dim request As New XmlDocument
                request.Load(context.Request.InputStream)
                operation = context.Request.Headers("SOAPAction").Trim(""""c).Substring(ServiceNamespace.Length)
                Dim result As Object = Answer(operation, request)
                writer.WriteStartElement(operation & "Response", ServiceNamespace)
                Dim serializer As New XmlSerializer(result.GetType(), New XmlRootAttribute(operation & "Result") With {.Namespace = ServiceNamespace})
                serializer.Serialize(writer, result)
                writer.WriteEndElement()
                context.Response.StatusCode = 200
            Catch ex As Exception
                writer.WriteStartElement("soap", "Fault", SoapNamespace)
                writer.WriteElementString("faultcode", "soap:Client")
                writer.WriteElementString("faultstring", ex.Message)
                ' SOAP 1.1: a fault about the body carries a detail element, one about the header none.
                If Not (TypeOf ex Is UnauthorizedAccessException AndAlso Not operation.EndsWith("2")) Then
                    writer.WriteElementString("detail", "")
                End If
                writer.WriteEndElement()
                context.Response.StatusCode = 500
            End Try
            writer.WriteEndElement()
            writer.WriteEndElement()
        End Using
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = reply.Length
        context.Response.OutputStream.Write(reply.ToArray(), 0, CInt(reply.Length))
        context.Response.Close()
    End Sub

    ' The answer to one request; the "2" forms carry the credentials as arguments, the others
    ' in the UserCredentials header.
    Private Function Answer(ByVal operation As String, ByVal request As XmlDocument) As Object
        Dim names As New XmlNamespaceManager(request.NameTable)
        names.AddNamespace("soap", SoapNamespace)
        names.AddNamespace("w", ServiceNamespace)
        Dim arguments As XmlNode = request.SelectSingleNode("/soap:Envelope/soap:Body/w:" & operation, names)
        If arguments Is Nothing Then Throw New ArgumentException("Unknown operation " & operation & ".")
        Dim userName, password As String
        If operation.EndsWith("2") Then
            userName = Text(arguments, "userName", names)
            password = Text(arguments, "password", names)
        Else
            Dim header As XmlNode = request.SelectSingleNode("/soap:Envelope/soap:Header/w:UserCredentials", names)
            userName = If(header Is Nothing, Nothing, Text(header, "UserName", names))
            password = If(header Is Nothing, Nothing, Text(header, "Password", names))
        End If
        If userName <> _userName OrElse password <> _password Then
            Throw New UnauthorizedAccessException("Invalid user name or password.")
        End If
        Dim place As String = If(operation.StartsWith("GetIraq"), Text(arguments, "city", names), Text(arguments, "zipCode", names))
        If place Is Nothing OrElse Not _places.ContainsKey(place) Then Throw New ArgumentException("No weather for " & place & ".")
        Dim weather As ExtendedWeatherInfo = _places(place)
        Select Case operation.TrimEnd("2"c)
            Case "GetWeatherInfo", "GetIraqWeatherInfo"
                Return weather.Info
            Case "GetExtendedWeatherInfo", "GetIraqExtendedWeatherInfo"
                Return weather
            Case "GetNineDayForecastInfo"
                Return CopyDays(weather, New NineDayForecastInfo, 9)
            Case "GetThreeDayForecastInfo"
                Return CopyDays(weather, New ThreeDayForecastInfo, 3)
            Case "GetDayForecastInfo"
                Return CallByName(weather, Text(arguments, "day", names), CallType.Get)
        End Select
        Throw New ArgumentException("Unknown operation " & operation & ".")
    End Function

    Private Shared Function CopyDays(ByVal weather As ExtendedWeatherInfo, ByVal forecast As Object, ByVal days As Integer) As Object
        For day As Integer = 1 To days
            CallByName(forecast, "Day" & day, CallType.Let, CallByName(weather, "Day" & day, CallType.Get))
        Next
        Return forecast
    End Function

    Private Shared Function Text(ByVal parent As XmlNode, ByVal name As String, ByVal names As XmlNamespaceManager) As String
        Dim node As XmlNode = parent.SelectSingleNode("w:" & name, names)
        Return If(node Is Nothing, Nothing, node.InnerText)
    End Function
End Class
