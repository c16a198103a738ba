' Prints the current weather and the three-day forecast for the zip code on the command line.
Module Program

    Sub Main(ByVal args() As String)
        ' With no argument the zip code is 98052, and an argument that is not a whole number makes
        ' Integer.Parse throw FormatException.
        Dim zipCode As Integer = If(args.Length > 0, Integer.Parse(args(0)), 98052)
        Dim service As New Service
        ' AppSettings gives Nothing for a key missing from the config file, so a missing setting
        ' leaves that credential Nothing.
        service.UserCredentialsValue = New UserCredentials With {
            .UserName = Configuration.ConfigurationManager.AppSettings("UserName"),
            .Password = Configuration.ConfigurationManager.AppSettings("Password")}
        Console.WriteLine("Endpoint: " & service.Url)
        Dim now As WeatherInfo = service.GetWeatherInfo(zipCode)
        Console.WriteLine("{0}: {1}, {2} (feels like {3}), humidity {4}, wind {5}", now.Location, now.Forecast, now.Temprature, now.FeelsLike, now.Humidity, now.Wind)
        Dim forecast As ThreeDayForecastInfo = service.GetThreeDayForecastInfo(zipCode)
        ' The array literal fixes the printed order to Day1, Day2, Day3, and a day that is Nothing
        ' would throw in the WriteLine below.
        For Each day As DayForecastInfo In {forecast.Day1, forecast.Day2, forecast.Day3}
            Console.WriteLine("{0} {1}: {2}, high {3}, low {4}, precipitation {5}", day.Day, day.Date, day.Forecast, day.High, day.Low, day.PrecipChance)
        Next
    End Sub
End Module
