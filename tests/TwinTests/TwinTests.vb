Imports CarTracker
Imports Weather_Tracker.WeatherWebService

Public Class TwinTests

    <Fact>
    Public Sub TheSecondCarTrackerDataSetIsATypedDataSet()
        Dim data As New CarTrackerDataSet
        Dim color As CarTrackerDataSet.ColorRow = data.Color.AddColorRow("Green", True)
        Dim make As CarTrackerDataSet.MakeRow = data.Make.AddMakeRow("Saab", "Sweden")
        Dim carType As CarTrackerDataSet.CarTypeRow = data.CarType.AddCarTypeRow("Hatchback", 3)
        ' AddListingRow takes the parent rows themselves and copies their keys into the listing's
        ' foreign-key columns, which the next assertion checks for the color.
        Dim listing As CarTrackerDataSet.ListingRow = data.Listing.AddListingRow(color, make, carType, New Date(2007, 8, 9), "2003", 8200D, 4, 185, "http://localhost/saab", 21, 29, "turbo")
        Assert.Equal(color.ColorID, listing.ColorID)
        ' A new listing's ID stays below zero until the database gives it one, so it never takes a stored listing's ID.
        Assert.True(listing.ListingID < 0)
        Assert.Same(make, listing.MakeRow)
        Assert.Same(carType, listing.CarTypeRow)
        ' GetListingRows follows the relation from the color back to its child listings.
        Assert.Equal({listing}, color.GetListingRows())
        Assert.Equal(3, data.Relations.Count)
        ' Copy keeps the rows, their negative IDs and the relations, so the copy finds the listing
        ' by the same key and still resolves its make through the copied relation.
        Dim copy As CarTrackerDataSet = CType(data.Copy(), CarTrackerDataSet)
        Assert.Equal("turbo", copy.Listing.FindByListingID(listing.ListingID).Notes)
        Assert.Equal("Saab", copy.Listing.FindByListingID(listing.ListingID).MakeRow.MakeName)
    End Sub

    <Fact>
    Public Sub TheSecondWeatherClientCallsTheService()
        ' This server listens on its own port, so it cannot collide with the 18085 server that
        ' StandIns starts.
        Const url As String = "http://localhost:18086/WeatherService/Service.asmx"
        Dim server As New WeatherServiceStandIn.WeatherServer(18086, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "weather.txt"), "weather", "forecast")
        server.Start()
        Try
            ' The endpoint setting must be written before the Service is constructed, since the
            ' constructor reads its Url from it.
            PointServiceAt(GetType(Service), url)
            Dim service As New Service With {.UserCredentialsValue = New UserCredentials With {.UserName = "weather", .Password = "forecast"}}
            Assert.Equal(url, service.Url)
            Assert.True(service.UseDefaultCredentials)
            Assert.Equal("Al Basrah, Iraq", service.GetIraqWeatherInfo(IraqCities.AlBasrah).Location)
            Assert.Equal("Dec 17", service.GetThreeDayForecastInfo2("weather", "forecast", 98052).Day3.Date)
            Assert.Throws(Of Web.Services.Protocols.SoapException)(Function() service.GetDayForecastInfo2("weather", "wrong", ForecastDays.Day1, 98052))
        Finally
            ' Stopping the server in Finally frees the port even when an assertion fails.
            server.Stop()
        End Try
    End Sub
End Class
