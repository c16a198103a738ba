Friend Module WeatherSetting

    ' A test host reads no config file of its own, so the weather library's endpoint setting is
    ' set on its My.MySettings.Default, as a program's config file would set it.
    Friend Sub PointServiceAt(ByVal service As Type, ByVal url As String)
        Dim settings As Configuration.ApplicationSettingsBase = CType(service.Assembly.GetType("Weather_Tracker.WeatherWebService.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        settings("Weather_Tracker_WeatherWebService_Service") = url
    End Sub
End Module
