' Stand-in for the weather SOAP service, not the real service: see WeatherServer.vb.
' Usage: WeatherServiceStandIn.exe PORT [DATA-FILE]
Module Program

    Sub Main(ByVal args() As String)
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: WeatherServiceStandIn.exe PORT [DATA-FILE]")
            Environment.Exit(2)
        End If
        Dim dataFile As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "weather.txt"))
        Dim settings As Specialized.NameValueCollection = Configuration.ConfigurationManager.AppSettings
        Dim server As New WeatherServer(Integer.Parse(args(0)), dataFile, settings("UserName"), settings("Password"))
        server.Start()
        Console.WriteLine("Weather service stand-in listening on http://localhost:" & args(0) & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
