Imports Weather_Tracker.WeatherWebService

''' <summary>
''' The weather client's Service against the weather-service stand-in, at the endpoint that
''' StandIns sets. weather.txt holds 98052 (Redmond) and every Iraqi city.
''' </summary>
Public Class WeatherTests

    Private Const Zip As Integer = 98052

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test calls Start. Its Lazy starts the
    ''' servers and sets the endpoint only once, before any Service here is constructed.
    ''' </summary>
    Public Sub New()
        StandIns.Start()
    End Sub

    ''' <summary>
    ''' Credentials set through UserCredentialsValue go out in the header used by the methods
    ''' without the 2 suffix. Passing a wrong password gives a client for the fault tests.
    ''' </summary>
    Private Shared Function NewService(Optional ByVal password As String = StandIns.WeatherPassword) As Service
        Return New Service With {.UserCredentialsValue = New UserCredentials With {.UserName = StandIns.WeatherUserName, .Password = password}}
    End Function

    <Fact>
    Public Sub CurrentWeatherForAZipCode()
        Assert.Equal("Redmond, WA", NewService().GetWeatherInfo(Zip).Location)
        ' Methods ending in 2 take the user name and password as arguments, so a bare New
        ' Service() with no header is enough for them.
        Assert.Equal("Redmond, WA", New Service().GetWeatherInfo2(StandIns.WeatherUserName, StandIns.WeatherPassword, Zip).Location)
    End Sub

    <Fact>
    Public Sub ExtendedWeatherIsTheCurrentWeatherAndNineDays()
        Dim extended As ExtendedWeatherInfo = NewService().GetExtendedWeatherInfo(Zip)
        Assert.Equal("Redmond, WA", extended.Info.Location)
        ' Day1 through Day9 are nine consecutive dates, Dec 15 to Dec 23, taken from weather.txt.
        Assert.Equal("Dec 15", extended.Day1.Date)
        Assert.Equal("Dec 23", extended.Day9.Date)
        Assert.Equal(extended.Day9.High, New Service().GetExtendedWeatherInfo2(StandIns.WeatherUserName, StandIns.WeatherPassword, Zip).Day9.High)
    End Sub

    <Fact>
    Public Sub NineDayForecast()
        Dim nine As NineDayForecastInfo = NewService().GetNineDayForecastInfo(Zip)
        Assert.Equal("Dec 15", nine.Day1.Date)
        Assert.Equal("Dec 23", nine.Day9.Date)
        Assert.Equal(nine.Day5.Forecast, New Service().GetNineDayForecastInfo2(StandIns.WeatherUserName, StandIns.WeatherPassword, Zip).Day5.Forecast)
    End Sub

    <Fact>
    Public Sub ThreeDayForecastIsTheFirstThreeOfTheNine()
        Dim nine As NineDayForecastInfo = NewService().GetNineDayForecastInfo(Zip)
        Dim three As ThreeDayForecastInfo = NewService().GetThreeDayForecastInfo(Zip)
        ' Comparing the dates as arrays checks both their values and their order in one assertion.
        Assert.Equal({nine.Day1.Date, nine.Day2.Date, nine.Day3.Date}, {three.Day1.Date, three.Day2.Date, three.Day3.Date})
        Assert.Equal(nine.Day3.Low, New Service().GetThreeDayForecastInfo2(StandIns.WeatherUserName, StandIns.WeatherPassword, Zip).Day3.Low)
    End Sub

    <Fact>
    Public Sub OneDaysForecastIsTheDayAskedFor()
        ' With Day1 on Dec 15, ForecastDays.Day4 lands on Dec 18, and Day8 on Dec 22.
        Assert.Equal("Dec 18", NewService().GetDayForecastInfo(ForecastDays.Day4, Zip).Date)
        Assert.Equal("Dec 22", New Service().GetDayForecastInfo2(StandIns.WeatherUserName, StandIns.WeatherPassword, ForecastDays.Day8, Zip).Date)
    End Sub

    <Fact>
    Public Sub WeatherForAnIraqiCity()
        Assert.Equal("Baghdad, Iraq", NewService().GetIraqWeatherInfo(IraqCities.Baghdad).Location)
        Assert.Equal("Tall Kayf, Iraq", New Service().GetIraqWeatherInfo2(StandIns.WeatherUserName, StandIns.WeatherPassword, IraqCities.TallKayf).Location)
    End Sub

    <Fact>
    Public Sub ExtendedWeatherForAnIraqiCity()
        Dim extended As ExtendedWeatherInfo = NewService().GetIraqExtendedWeatherInfo(IraqCities.Najaf)
        Assert.Equal("Najaf, Iraq", extended.Info.Location)
        Assert.Equal("Dec 23", extended.Day9.Date)
        Assert.Equal("Mosul, Iraq", New Service().GetIraqExtendedWeatherInfo2(StandIns.WeatherUserName, StandIns.WeatherPassword, IraqCities.Mosul).Info.Location)
    End Sub

    <Fact>
    Public Sub AsyncCallsRaiseCompletedWithTheResultOrTheError()
        Dim results As New Concurrent.BlockingCollection(Of GetWeatherInfoCompletedEventArgs)
        Dim good As Service = NewService()
        ' The Completed handler can run on another thread. The BlockingCollection lets TryTake
        ' wait up to 10000 ms for it, so the test does not finish before the event arrives.
        AddHandler good.GetWeatherInfoCompleted, Sub(sender, e) results.Add(e)
        good.GetWeatherInfoAsync(Zip, "good")
        Dim answer As GetWeatherInfoCompletedEventArgs = Nothing
        Assert.True(results.TryTake(answer, 10000))
        ' The state passed to the Async call comes back as UserState, which tells the caller which
        ' request finished.
        Assert.Equal("good", answer.UserState)
        Assert.Equal("Redmond, WA", answer.Result.Location)
        ' With a wrong password the Async call does not throw to the caller. The fault arrives on
        ' the event as Error instead, and Result would throw if it were read.
        Dim bad As Service = NewService("wrong")
        AddHandler bad.GetWeatherInfoCompleted, Sub(sender, e) results.Add(e)
        bad.GetWeatherInfoAsync(Zip)
        Assert.True(results.TryTake(answer, 10000))
        Assert.IsAssignableFrom(Of Web.Services.Protocols.SoapException)(answer.Error)
    End Sub

    <Fact>
    Public Sub CancelAsyncEndsTheCallAsCancelled()
        ' A listener that never answers keeps the call open until it is cancelled.
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        silent.Start()
        Try
            Dim results As New Concurrent.BlockingCollection(Of GetNineDayForecastInfoCompletedEventArgs)
            Dim service As Service = NewService()
            ' Port 0 makes the OS choose a free port, so the URL is built from the port the
            ' listener actually bound.
            service.Url = "http://localhost:" & CType(silent.LocalEndpoint, Net.IPEndPoint).Port & "/Service.asmx"
            AddHandler service.GetNineDayForecastInfoCompleted, Sub(sender, e) results.Add(e)
            ' CancelAsync finds the call by its user state, so the same object instance must go to
            ' both calls.
            Dim state As New Object
            service.GetNineDayForecastInfoAsync(Zip, state)
            service.CancelAsync(state)
            Dim answer As GetNineDayForecastInfoCompletedEventArgs = Nothing
            Assert.True(results.TryTake(answer, 10000))
            ' Since the listener never replies, only the cancel can end the call, and it reports
            ' Cancelled rather than an error.
            Assert.True(answer.Cancelled)
        Finally
            silent.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub ALocalEndpointGetsDefaultCredentialsUntilTheUrlMovesAway()
        Dim service As New Service
        ' The default Url is the setting that PointServiceAt wrote, read when the Service is
        ' constructed.
        Assert.Equal(StandIns.WeatherUrl, service.Url)
        Assert.True(service.UseDefaultCredentials)
        ' Another localhost address keeps default credentials on. A non-local host turns them off,
        ' unless UseDefaultCredentials was set explicitly first, as the chosen client shows.
        service.Url = "http://localhost:8080/Service.asmx"
        Assert.True(service.UseDefaultCredentials)
        service.Url = "http://weather.example/Service.asmx"
        Assert.False(service.UseDefaultCredentials)
        Dim chosen As New Service With {.UseDefaultCredentials = True}
        chosen.Url = "http://weather.example/Service.asmx"
        Assert.True(chosen.UseDefaultCredentials)
    End Sub

    <Fact>
    Public Sub WrongCredentialsOrAnUnknownPlaceAreSoapFaults()
        ' Assert.Throws matches the exact type, so a missing or wrong header must fail as
        ' SoapHeaderException, while a wrong password passed as an argument fails as a plain
        ' SoapException.
        Assert.Throws(Of Web.Services.Protocols.SoapHeaderException)(Function() NewService("wrong").GetWeatherInfo(Zip))
        Assert.Throws(Of Web.Services.Protocols.SoapHeaderException)(Function() New Service().GetWeatherInfo(Zip))
        Assert.Throws(Of Web.Services.Protocols.SoapException)(Function() New Service().GetWeatherInfo2(StandIns.WeatherUserName, "wrong", Zip))
        ' The fault for an unknown zip code names that code in its message.
        Dim unknown = Assert.Throws(Of Web.Services.Protocols.SoapException)(Function() NewService().GetWeatherInfo(12345))
        Assert.Contains("12345", unknown.Message)
    End Sub
End Class
