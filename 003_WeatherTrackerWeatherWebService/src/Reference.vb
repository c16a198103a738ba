' Defines the objects that carry a weather web service's SOAP messages, in the shape XmlSerializer
' needs: public read/write properties over private fields, with each property becoming an XML
' element of the same name in the service's namespace. UserCredentials travels in the SOAP header.
' WeatherInfo, DayForecastInfo and the three-day, nine-day and extended containers form the
' response bodies; the containers hold one DayForecastInfo per day, and ExtendedWeatherInfo adds a
' WeatherInfo for current conditions. The ForecastDays and IraqCities enums are written as member
' names, so ForecastDays.Day3 goes out as Day3 and not as its value 2. For asynchronous
' completion, every shown handler delegate is paired with an args class that keeps the raw results
' array and, when Result is read, rethrows any failure or cancellation before casting element 0 to
' that operation's return type.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ejse.com/WeatherService/"),  _
 System.Xml.Serialization.XmlRootAttribute(Namespace:="http://ejse.com/WeatherService/", IsNullable:=false)>  _
Public Class UserCredentials
    Inherits System.Web.Services.Protocols.SoapHeader
    
    ''' <summary>
    ''' Holds the user name for the header, and the setter stores whatever it is given, including
    ''' Nothing, with no trimming or checks. The class is marked DebuggerStepThrough, so the
    ''' debugger steps over these accessors; put breakpoints in the calling code instead.
    ''' </summary>
    Private userNameField As String
    
    ''' <summary>
    ''' Stored exactly as assigned and serialized as the text of the Password element, so the header
    ''' carries the value unchanged.
    ''' </summary>
    Private passwordField As String
    
    '''<remarks/>
    Public Property UserName() As String
        Get
            ' As a SoapHeader subclass, an instance attached to a call is written into the SOAP
            ' header. If the user name is Nothing, XmlSerializer leaves out the UserName element
            ' instead of sending it empty.
            Return Me.userNameField
        End Get
        Set
            Me.userNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Password() As String
        Get
            Return Me.passwordField
        End Get
        Set
            Me.passwordField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ejse.com/WeatherService/")>  _
Public Class ThreeDayForecastInfo
    
    ''' <summary>
    ''' The day slots are independent and any of them may be Nothing. XmlSerializer then omits that
    ''' Day element, and a missing element in a response leaves the slot Nothing, so test each day
    ''' before using it.
    ''' </summary>
    Private day1Field As DayForecastInfo
    
    Private day2Field As DayForecastInfo
    
    Private day3Field As DayForecastInfo
    
    '''<remarks/>
    Public Property Day1() As DayForecastInfo
        Get
            ' Returns the stored DayForecastInfo reference itself, so changes made through it also
            ' show in this forecast.
            Return Me.day1Field
        End Get
        Set
            Me.day1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day2() As DayForecastInfo
        Get
            Return Me.day2Field
        End Get
        Set
            Me.day2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day3() As DayForecastInfo
        Get
            Return Me.day3Field
        End Get
        Set
            Me.day3Field = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ejse.com/WeatherService/")>  _
Public Class DayForecastInfo
    
    ''' <summary>
    ''' The day name is plain text, passed through from the XML with no mapping to a DayOfWeek
    ''' value.
    ''' </summary>
    Private dayField As String
    
    ''' <summary>
    ''' Kept as a string rather than a DateTime, so deserialization does no date parsing or culture
    ''' conversion. Whatever format the service sends is kept verbatim, and callers must parse it
    ''' themselves.
    ''' </summary>
    Private dateField As String
    
    ''' <summary>
    ''' Unlike the other members this is an Integer, so it is never Nothing. If the element is
    ''' absent it stays at its default of 0, which can't be told apart from an explicit index of 0.
    ''' A non-numeric value in the XML makes deserialization fail rather than being stored.
    ''' </summary>
    Private iconIndexField As Integer
    
    Private forecastField As String
    
    ''' <summary>
    ''' High and Low are strings, so comparing them compares text: "9" sorts after "10". Parse them
    ''' before any numeric comparison or sorting.
    ''' </summary>
    Private highField As String
    
    Private lowField As String
    
    ''' <summary>
    ''' Held as text like the temperatures; nothing here limits it to a percentage range or a
    ''' number.
    ''' </summary>
    Private precipChanceField As String
    
    '''<remarks/>
    Public Property Day() As String
        Get
            Return Me.dayField
        End Get
        Set
            Me.dayField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [Date]() As String
        Get
            ' The brackets only escape the Date keyword in Visual Basic; the serialized element is
            ' still named Date.
            Return Me.dateField
        End Get
        Set
            Me.dateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IconIndex() As Integer
        Get
            Return Me.iconIndexField
        End Get
        Set
            Me.iconIndexField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Forecast() As String
        Get
            Return Me.forecastField
        End Get
        Set
            Me.forecastField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property High() As String
        Get
            Return Me.highField
        End Get
        Set
            Me.highField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Low() As String
        Get
            Return Me.lowField
        End Get
        Set
            Me.lowField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PrecipChance() As String
        Get
            Return Me.precipChanceField
        End Get
        Set
            Me.precipChanceField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ejse.com/WeatherService/")>  _
Public Class NineDayForecastInfo
    
    ''' <summary>
    ''' Nine named slots are used instead of an array, so each day is its own element, Day1 to Day9.
    ''' Renaming or reordering these properties changes the element names or order that the
    ''' serializer writes and expects. A tenth day would need a new property, not a longer list.
    ''' </summary>
    Private day1Field As DayForecastInfo
    
    Private day2Field As DayForecastInfo
    
    Private day3Field As DayForecastInfo
    
    Private day4Field As DayForecastInfo
    
    Private day5Field As DayForecastInfo
    
    Private day6Field As DayForecastInfo
    
    Private day7Field As DayForecastInfo
    
    Private day8Field As DayForecastInfo
    
    Private day9Field As DayForecastInfo
    
    '''<remarks/>
    Public Property Day1() As DayForecastInfo
        Get
            Return Me.day1Field
        End Get
        Set
            Me.day1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day2() As DayForecastInfo
        Get
            Return Me.day2Field
        End Get
        Set
            Me.day2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day3() As DayForecastInfo
        Get
            Return Me.day3Field
        End Get
        Set
            Me.day3Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day4() As DayForecastInfo
        Get
            Return Me.day4Field
        End Get
        Set
            Me.day4Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day5() As DayForecastInfo
        Get
            Return Me.day5Field
        End Get
        Set
            Me.day5Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day6() As DayForecastInfo
        Get
            Return Me.day6Field
        End Get
        Set
            Me.day6Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day7() As DayForecastInfo
        Get
            Return Me.day7Field
        End Get
        Set
            Me.day7Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day8() As DayForecastInfo
        Get
            Return Me.day8Field
        End Get
        Set
            Me.day8Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day9() As DayForecastInfo
        Get
            ' Day9 is the last slot, and nothing here makes sure that all nine slots are filled.
            Return Me.day9Field
        End Get
        Set
            Me.day9Field = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ejse.com/WeatherService/")>  _
Public Class ExtendedWeatherInfo
    
    ''' <summary>
    ''' Current conditions sit in Info, and the days follow in separate Day1 to Day9 slots. The day
    ''' layout matches NineDayForecastInfo, but the two types share no base type, so code written
    ''' for one container can't take the other.
    ''' </summary>
    Private infoField As WeatherInfo
    
    Private day1Field As DayForecastInfo
    
    Private day2Field As DayForecastInfo
    
    Private day3Field As DayForecastInfo
    
    Private day4Field As DayForecastInfo
    
    Private day5Field As DayForecastInfo
    
    Private day6Field As DayForecastInfo
    
    Private day7Field As DayForecastInfo
    
    Private day8Field As DayForecastInfo
    
    Private day9Field As DayForecastInfo
    
    '''<remarks/>
    Public Property Info() As WeatherInfo
        Get
            ' A response without an Info element leaves this Nothing even when the day slots are
            ' filled.
            Return Me.infoField
        End Get
        Set
            Me.infoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day1() As DayForecastInfo
        Get
            Return Me.day1Field
        End Get
        Set
            Me.day1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day2() As DayForecastInfo
        Get
            Return Me.day2Field
        End Get
        Set
            Me.day2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day3() As DayForecastInfo
        Get
            Return Me.day3Field
        End Get
        Set
            Me.day3Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day4() As DayForecastInfo
        Get
            Return Me.day4Field
        End Get
        Set
            Me.day4Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day5() As DayForecastInfo
        Get
            Return Me.day5Field
        End Get
        Set
            Me.day5Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day6() As DayForecastInfo
        Get
            Return Me.day6Field
        End Get
        Set
            Me.day6Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day7() As DayForecastInfo
        Get
            Return Me.day7Field
        End Get
        Set
            Me.day7Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day8() As DayForecastInfo
        Get
            Return Me.day8Field
        End Get
        Set
            Me.day8Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Day9() As DayForecastInfo
        Get
            Return Me.day9Field
        End Get
        Set
            Me.day9Field = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ejse.com/WeatherService/")>  _
Public Class WeatherInfo
    
    ''' <summary>
    ''' The location text is kept as returned. Any string member below that is missing from the
    ''' response stays Nothing.
    ''' </summary>
    Private locationField As String
    
    ''' <summary>
    ''' As with DayForecastInfo.IconIndex, this defaults to 0 when the element is missing.
    ''' </summary>
    Private iconIndexField As Integer
    
    ''' <summary>
    ''' The property name is also the XML element name. Changing its spelling would stop it matching
    ''' the element in responses, and the value would then stay Nothing with no error raised.
    ''' </summary>
    Private tempratureField As String
    
    Private feelsLikeField As String
    
    Private forecastField As String
    
    ''' <summary>
    ''' Visibility, pressure, dew point, UV index, humidity and wind are all raw strings, so their
    ''' units and formatting are whatever the response contains.
    ''' </summary>
    Private visibilityField As String
    
    Private pressureField As String
    
    Private dewPointField As String
    
    Private uVIndexField As String
    
    Private humidityField As String
    
    Private windField As String
    
    ''' <summary>
    ''' ReportedAt and LastUpdated are both unparsed strings; convert them before comparing or
    ''' ordering them as times.
    ''' </summary>
    Private reportedAtField As String
    
    Private lastUpdatedField As String
    
    '''<remarks/>
    Public Property Location() As String
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IconIndex() As Integer
        Get
            Return Me.iconIndexField
        End Get
        Set
            Me.iconIndexField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Temprature() As String
        Get
            Return Me.tempratureField
        End Get
        Set
            Me.tempratureField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FeelsLike() As String
        Get
            Return Me.feelsLikeField
        End Get
        Set
            Me.feelsLikeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Forecast() As String
        Get
            Return Me.forecastField
        End Get
        Set
            Me.forecastField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Visibility() As String
        Get
            Return Me.visibilityField
        End Get
        Set
            Me.visibilityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Pressure() As String
        Get
            Return Me.pressureField
        End Get
        Set
            Me.pressureField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DewPoint() As String
        Get
            Return Me.dewPointField
        End Get
        Set
            Me.dewPointField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property UVIndex() As String
        Get
            Return Me.uVIndexField
        End Get
        Set
            Me.uVIndexField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Humidity() As String
        Get
            Return Me.humidityField
        End Get
        Set
            Me.humidityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Wind() As String
        Get
            Return Me.windField
        End Get
        Set
            Me.windField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ReportedAt() As String
        Get
            Return Me.reportedAtField
        End Get
        Set
            Me.reportedAtField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LastUpdated() As String
        Get
            Return Me.lastUpdatedField
        End Get
        Set
            Me.lastUpdatedField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ejse.com/WeatherService/")>  _
Public Enum ForecastDays
    
    '''<remarks/>
    Day1
    
    '''<remarks/>
    Day2
    
    '''<remarks/>
    Day3
    
    '''<remarks/>
    Day4
    
    '''<remarks/>
    Day5
    
    '''<remarks/>
    Day6
    
    '''<remarks/>
    Day7
    
    '''<remarks/>
    Day8
    
    '''<remarks/>
    Day9
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://ejse.com/WeatherService/")>  _
Public Enum IraqCities
    
    '''<remarks/>
    AlAzamiyah
    
    '''<remarks/>
    AlBasrah
    
    '''<remarks/>
    AlHillah
    
    '''<remarks/>
    AlKarkh
    
    '''<remarks/>
    AlKazimiyah
    
    '''<remarks/>
    AlKut
    
    '''<remarks/>
    AnNasiriyah
    
    '''<remarks/>
    Baghdad
    
    '''<remarks/>
    Baqubah
    
    '''<remarks/>
    Mosul
    
    '''<remarks/>
    Nineveh
    
    '''<remarks/>
    TallKayf
    
    '''<remarks/>
    Najaf
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetWeatherInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetWeatherInfoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWeatherInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The results array handed over at completion. Result reads only element 0, the operation's
    ''' return value.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend limits construction to this assembly, so handlers receive an instance instead of
    ''' creating one.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Passes the error, the cancellation flag and the caller's state to
        ' AsyncCompletedEventArgs, which exposes them as Error, Cancelled and UserState.
        MyBase.New(exception, cancelled, userState)
        ' Keeps a reference to the caller's array, not a copy, so later changes to that array
        ' would show through Result.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As WeatherInfo
        Get
            ' Throws a TargetInvocationException wrapping Error if the call failed, or an
            ' InvalidOperationException if it was cancelled. A handler that wants to avoid the
            ' throw must check Error and Cancelled before reading Result.
            Me.RaiseExceptionIfNecessary
            ' Once that check passes, element 0 is cast: an element that is Nothing gives Nothing,
            ' and an element of another type raises InvalidCastException. If results holds one
            ' WeatherInfo, Result returns that same object.
            Return CType(Me.results(0),WeatherInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetWeatherInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetWeatherInfo2CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWeatherInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same layout as the GetWeatherInfo args. Because it is a separate type, a handler written for
    ''' one operation's delegate can't be attached to the other's completed event.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As WeatherInfo
        Get
            ' Reading Result is the checkpoint: for a failed or cancelled call it throws instead
            ' of returning. A handler that only logs failures should read e.Error rather than
            ' Result.
            Me.RaiseExceptionIfNecessary
            ' Element 0 must be a WeatherInfo or Nothing; anything else throws
            ' InvalidCastException.
            Return CType(Me.results(0),WeatherInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetExtendedWeatherInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetExtendedWeatherInfoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetExtendedWeatherInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to hold an ExtendedWeatherInfo, which carries current conditions and
    ''' nine days in one object.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stored by reference, as in the other args classes.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ExtendedWeatherInfo
        Get
            ' Runs before any access to results, so a failed call surfaces its own error and not
            ' an index or cast error.
            Me.RaiseExceptionIfNecessary
            ' Returns the combined object. Callers then read Result.Info for current conditions
            ' and Result.Day1 to Result.Day9 for the days, any of which may be Nothing.
            Return CType(Me.results(0),ExtendedWeatherInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetExtendedWeatherInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetExtendedWeatherInfo2CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetExtendedWeatherInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same shape as GetExtendedWeatherInfoCompletedEventArgs, with the same ExtendedWeatherInfo
    ''' result type, kept as its own type for its own delegate.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ExtendedWeatherInfo
        Get
            ' Throws on failure or cancellation, so read e.Error and e.Cancelled first if an
            ' exception is unwanted.
            Me.RaiseExceptionIfNecessary
            ' Returns element 0 as ExtendedWeatherInfo, or Nothing if that element is Nothing.
            Return CType(Me.results(0),ExtendedWeatherInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetNineDayForecastInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetNineDayForecastInfoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetNineDayForecastInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' If the results array is empty, results(0) raises IndexOutOfRangeException once the error
    ''' check has passed.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As NineDayForecastInfo
        Get
            ' A cancelled call throws here even if results holds a value.
            Me.RaiseExceptionIfNecessary
            ' Cast to NineDayForecastInfo, whose Day1 to Day9 slots each need a Nothing check.
            Return CType(Me.results(0),NineDayForecastInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetNineDayForecastInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetNineDayForecastInfo2CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetNineDayForecastInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Mirrors the GetNineDayForecastInfo args, with the same result type.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As NineDayForecastInfo
        Get
            ' The error check must come first so that a failed call is reported through its Error
            ' and not hidden behind a cast.
            Me.RaiseExceptionIfNecessary
            ' An element of any other type raises InvalidCastException; Nothing passes through as
            ' Nothing.
            Return CType(Me.results(0),NineDayForecastInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetThreeDayForecastInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetThreeDayForecastInfoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetThreeDayForecastInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the completion results; element 0 is expected to be a ThreeDayForecastInfo.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ThreeDayForecastInfo
        Get
            ' Rethrows the stored failure or cancellation before the result is touched.
            Me.RaiseExceptionIfNecessary
            ' Cast to ThreeDayForecastInfo, which has only Day1 to Day3, unlike the nine-day
            ' types.
            Return CType(Me.results(0),ThreeDayForecastInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetThreeDayForecastInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetThreeDayForecastInfo2CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetThreeDayForecastInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same shape and result type as the GetThreeDayForecastInfo args, under a separate delegate.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ThreeDayForecastInfo
        Get
            ' Throws instead of returning when Error is set or Cancelled is true.
            Me.RaiseExceptionIfNecessary
            ' Returns element 0 as ThreeDayForecastInfo; a mismatched type raises
            ' InvalidCastException.
            Return CType(Me.results(0),ThreeDayForecastInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetDayForecastInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetDayForecastInfoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDayForecastInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be a single DayForecastInfo rather than a container.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As DayForecastInfo
        Get
            ' Rethrows any failure before the cast, as in the other args classes.
            Me.RaiseExceptionIfNecessary
            ' Returns one day directly, so no Day slots need checking. Its IconIndex is 0 if the
            ' element was absent.
            Return CType(Me.results(0),DayForecastInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetDayForecastInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetDayForecastInfo2CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDayForecastInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same layout and DayForecastInfo result as the GetDayForecastInfo args.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As DayForecastInfo
        Get
            ' Reading Result on a cancelled call throws InvalidOperationException.
            Me.RaiseExceptionIfNecessary
            ' Element 0 must be a DayForecastInfo or Nothing.
            Return CType(Me.results(0),DayForecastInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetIraqWeatherInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetIraqWeatherInfoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetIraqWeatherInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be a WeatherInfo, the same type that the GetWeatherInfo args
    ''' return.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As WeatherInfo
        Get
            ' Rethrows the stored failure or cancellation first.
            Me.RaiseExceptionIfNecessary
            ' Because this is the same WeatherInfo type as the GetWeatherInfo result, the same
            ' display code can handle either.
            Return CType(Me.results(0),WeatherInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetIraqWeatherInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetIraqWeatherInfo2CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetIraqWeatherInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same layout as the GetIraqWeatherInfo args, tied to its own delegate type.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As WeatherInfo
        Get
            ' Throws on failure or cancellation instead of returning Nothing.
            Me.RaiseExceptionIfNecessary
            ' Returns element 0 as WeatherInfo; a string member missing from the response is
            ' Nothing.
            Return CType(Me.results(0),WeatherInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetIraqExtendedWeatherInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetIraqExtendedWeatherInfoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetIraqExtendedWeatherInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be an ExtendedWeatherInfo with current conditions and nine day
    ''' slots.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ExtendedWeatherInfo
        Get
            ' The check runs before results is indexed, so a failed call reports its own error.
            Me.RaiseExceptionIfNecessary
            ' Same ExtendedWeatherInfo type as the GetExtendedWeatherInfo result, so handling code
            ' can be shared.
            Return CType(Me.results(0),ExtendedWeatherInfo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetIraqExtendedWeatherInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetIraqExtendedWeatherInfo2CompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetIraqExtendedWeatherInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same layout and result type as the GetIraqExtendedWeatherInfo args, under a separate
    ''' delegate.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As ExtendedWeatherInfo
        Get
            ' Throws a TargetInvocationException wrapping Error when the call failed.
            Me.RaiseExceptionIfNecessary
            ' Returns element 0 as ExtendedWeatherInfo; Info and each Day slot may still be
            ' Nothing.
            Return CType(Me.results(0),ExtendedWeatherInfo)
        End Get
    End Property
End Class
