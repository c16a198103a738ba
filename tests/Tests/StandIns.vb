' The forms and the stand-ins' shared database are not safe to use from parallel tests.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the SQL Server and weather-service stand-ins once for the whole run: the first on the
''' port that CarTracker's connection string names, the second on the endpoint that the weather
''' library's setting is pointed at here.
''' </summary>
Friend NotInheritable Class StandIns

    Friend Const WeatherUserName As String = "weather"
    Friend Const WeatherPassword As String = "forecast"
    Friend Const WeatherUrl As String = "http://localhost:18085/WeatherService/Service.asmx"

    Private Shared ReadOnly Started As New Lazy(Of Boolean)(
        Function()
            Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
            Dim database As String = IO.Path.Combine(IO.Path.GetTempPath(), "CarTrackerTests-" & Guid.NewGuid().ToString("N") & ".db")
            Call New SqlServerStandIn.TdsServer(14330, database, IO.Path.Combine(folder, "CarTracker.sql")).Start()
            Call New WeatherServiceStandIn.WeatherServer(18085, IO.Path.Combine(folder, "weather.txt"), WeatherUserName, WeatherPassword).Start()
            PointServiceAt(GetType(Weather_Tracker.WeatherWebService.Service), WeatherUrl)
            Return True
        End Function)

    Friend Shared Sub Start()
        Dim unused As Boolean = Started.Value
    End Sub
End Class
