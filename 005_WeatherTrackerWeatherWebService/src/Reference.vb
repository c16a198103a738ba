' Defines the data types and callback plumbing for a SOAP weather service client: XML-serializable
' classes for credentials, current conditions and multi-day forecasts, two enums used as request
' values, and pairs of event arguments and delegates for asynchronous completion. Response XML is
' mapped into WeatherInfo and DayForecastInfo instances, which ThreeDayForecastInfo,
' NineDayForecastInfo and ExtendedWeatherInfo group into fixed day slots. Each asynchronous
' outcome reaches its handler through a CompletedEventArgs subclass whose Result first checks for
' error or cancellation and then casts the first slot of an object array to the expected type.
' Option Strict Off permits implicit narrowing conversions and late binding throughout, while
' Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Carries a user name and password as a SOAP header element in the service namespace; IsNullable
''' false on the root means the header is never written as an xsi:nil element. Neither value is
''' checked here, so an unset property stays Nothing and its element is left out of the header.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ejse.com/WeatherService/"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://ejse.com/WeatherService/", IsNullable:=false),  _
 System.Serializable()>  _
Public Class UserCredentials
    Inherits System.Web.Services.Protocols.SoapHeader
    
    ''' <summary>
    ''' Backing store for UserName; the XML element name comes from the public property, not from
    ''' this field, because the serializer reads only public members.
    ''' </summary>
    Private userNameField As String
    
    Private passwordField As String
    
    Public Property UserName() As String
        Get
            Return Me.userNameField
        End Get
        Set
            Me.userNameField = value
        End Set
    End Property
    
    Public Property Password() As String
        Get
            Return Me.passwordField
        End Get
        Set
            Me.passwordField = value
        End Set
    End Property
End Class

''' <summary>
''' Groups three day forecasts into the fixed slots Day1 to Day3 rather than an array, so each slot
''' maps to its own element of the same name. A slot whose element is missing from the response
''' stays Nothing, and reading a member through it throws NullReferenceException.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ejse.com/WeatherService/"),  _
 System.Serializable()>  _
Public Class ThreeDayForecastInfo
    
    Private day1Field As DayForecastInfo
    
    Private day2Field As DayForecastInfo
    
    Private day3Field As DayForecastInfo
    
    Public Property Day1() As DayForecastInfo
        Get
            Return Me.day1Field
        End Get
        Set
            Me.day1Field = value
        End Set
    End Property
    
    Public Property Day2() As DayForecastInfo
        Get
            Return Me.day2Field
        End Get
        Set
            Me.day2Field = value
        End Set
    End Property
    
    Public Property Day3() As DayForecastInfo
        Get
            Return Me.day3Field
        End Get
        Set
            Me.day3Field = value
        End Set
    End Property
End Class

''' <summary>
''' Holds one day's forecast as received; apart from IconIndex every value is a String, so the date,
''' temperatures and precipitation chance stay text and are never parsed here. With Option Strict
''' Off, an implicit numeric conversion of non-numeric text compiles but throws InvalidCastException
''' at run time.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ejse.com/WeatherService/"),  _
 System.Serializable()>  _
Public Class DayForecastInfo
    
    Private dayField As String
    
    Private dateField As String
    
    ''' <summary>
    ''' The only numeric field here; when the response has no IconIndex element the field keeps its
    ''' default of 0, which cannot be told apart from a real index of 0.
    ''' </summary>
    Private iconIndexField As Integer
    
    Private forecastField As String
    
    Private highField As String
    
    Private lowField As String
    
    Private precipChanceField As String
    
    Public Property Day() As String
        Get
            Return Me.dayField
        End Get
        Set
            Me.dayField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Brackets escape the Date keyword so the property can carry that name, which is also its XML
    ''' element name; the value is a String, so no date format is imposed or checked.
    ''' </summary>
    Public Property [Date]() As String
        Get
            Return Me.dateField
        End Get
        Set
            Me.dateField = value
        End Set
    End Property
    
    Public Property IconIndex() As Integer
        Get
            Return Me.iconIndexField
        End Get
        Set
            Me.iconIndexField = value
        End Set
    End Property
    
    Public Property Forecast() As String
        Get
            Return Me.forecastField
        End Get
        Set
            Me.forecastField = value
        End Set
    End Property
    
    ''' <summary>
    ''' High and Low are text, so a response value of 75 is stored as "75"; comparing two such
    ''' values orders them character by character, so "100" sorts before "75" unless both are
    ''' converted to numbers first.
    ''' </summary>
    Public Property High() As String
        Get
            Return Me.highField
        End Get
        Set
            Me.highField = value
        End Set
    End Property
    
    Public Property Low() As String
        Get
            Return Me.lowField
        End Get
        Set
            Me.lowField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as text like the temperatures, so any percent sign or other suffix in the response is
    ''' preserved unchanged.
    ''' </summary>
    Public Property PrecipChance() As String
        Get
            Return Me.precipChanceField
        End Get
        Set
            Me.precipChanceField = value
        End Set
    End Property
End Class

''' <summary>
''' Applies the slot pattern of ThreeDayForecastInfo to nine days; the slot names match the
''' ForecastDays member names, though nothing in this class maps one to the other. Each slot is an
''' independent reference, so assigning one DayForecastInfo to two slots makes them share a single
''' object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ejse.com/WeatherService/"),  _
 System.Serializable()>  _
Public Class NineDayForecastInfo
    
    Private day1Field As DayForecastInfo
    
    Private day2Field As DayForecastInfo
    
    Private day3Field As DayForecastInfo
    
    Private day4Field As DayForecastInfo
    
    Private day5Field As DayForecastInfo
    
    Private day6Field As DayForecastInfo
    
    Private day7Field As DayForecastInfo
    
    Private day8Field As DayForecastInfo
    
    Private day9Field As DayForecastInfo
    
    ''' <summary>
    ''' First of nine slots; the Day1 to Day3 slots here have the same element names as in
    ''' ThreeDayForecastInfo, but the two classes share no base type, so data cannot pass between
    ''' them without copying each slot.
    ''' </summary>
    Public Property Day1() As DayForecastInfo
        Get
            Return Me.day1Field
        End Get
        Set
            Me.day1Field = value
        End Set
    End Property
    
    Public Property Day2() As DayForecastInfo
        Get
            Return Me.day2Field
        End Get
        Set
            Me.day2Field = value
        End Set
    End Property
    
    Public Property Day3() As DayForecastInfo
        Get
            Return Me.day3Field
        End Get
        Set
            Me.day3Field = value
        End Set
    End Property
    
    Public Property Day4() As DayForecastInfo
        Get
            Return Me.day4Field
        End Get
        Set
            Me.day4Field = value
        End Set
    End Property
    
    Public Property Day5() As DayForecastInfo
        Get
            Return Me.day5Field
        End Get
        Set
            Me.day5Field = value
        End Set
    End Property
    
    Public Property Day6() As DayForecastInfo
        Get
            Return Me.day6Field
        End Get
        Set
            Me.day6Field = value
        End Set
    End Property
    
    Public Property Day7() As DayForecastInfo
        Get
            Return Me.day7Field
        End Get
        Set
            Me.day7Field = value
        End Set
    End Property
    
    Public Property Day8() As DayForecastInfo
        Get
            Return Me.day8Field
        End Get
        Set
            Me.day8Field = value
        End Set
    End Property
    
    Public Property Day9() As DayForecastInfo
        Get
            Return Me.day9Field
        End Get
        Set
            Me.day9Field = value
        End Set
    End Property
End Class

''' <summary>
''' Combines current conditions in Info with the same nine day slots as NineDayForecastInfo, yet
''' neither inherits from nor contains that class. Code written for one shape cannot accept the
''' other without copying all nine slots across.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ejse.com/WeatherService/"),  _
 System.Serializable()>  _
Public Class ExtendedWeatherInfo
    
    ''' <summary>
    ''' Current conditions belonging to the same response; it is serialized as its own Info child
    ''' element, and it stays Nothing if the response omits it even when the day slots are filled.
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
    
    Public Property Info() As WeatherInfo
        Get
            Return Me.infoField
        End Get
        Set
            Me.infoField = value
        End Set
    End Property
    
    Public Property Day1() As DayForecastInfo
        Get
            Return Me.day1Field
        End Get
        Set
            Me.day1Field = value
        End Set
    End Property
    
    Public Property Day2() As DayForecastInfo
        Get
            Return Me.day2Field
        End Get
        Set
            Me.day2Field = value
        End Set
    End Property
    
    Public Property Day3() As DayForecastInfo
        Get
            Return Me.day3Field
        End Get
        Set
            Me.day3Field = value
        End Set
    End Property
    
    Public Property Day4() As DayForecastInfo
        Get
            Return Me.day4Field
        End Get
        Set
            Me.day4Field = value
        End Set
    End Property
    
    Public Property Day5() As DayForecastInfo
        Get
            Return Me.day5Field
        End Get
        Set
            Me.day5Field = value
        End Set
    End Property
    
    Public Property Day6() As DayForecastInfo
        Get
            Return Me.day6Field
        End Get
        Set
            Me.day6Field = value
        End Set
    End Property
    
    Public Property Day7() As DayForecastInfo
        Get
            Return Me.day7Field
        End Get
        Set
            Me.day7Field = value
        End Set
    End Property
    
    Public Property Day8() As DayForecastInfo
        Get
            Return Me.day8Field
        End Get
        Set
            Me.day8Field = value
        End Set
    End Property
    
    Public Property Day9() As DayForecastInfo
        Get
            Return Me.day9Field
        End Get
        Set
            Me.day9Field = value
        End Set
    End Property
End Class

''' <summary>
''' Current conditions for one location, with every reading other than IconIndex kept as display
''' text. Units and formatting are whatever the response contains, since no value is parsed or
''' normalized here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ejse.com/WeatherService/"),  _
 System.Serializable()>  _
Public Class WeatherInfo
    
    Private locationField As String
    
    ''' <summary>
    ''' Integer like DayForecastInfo.IconIndex, so a missing element again leaves 0 rather than
    ''' Nothing.
    ''' </summary>
    Private iconIndexField As Integer
    
    ''' <summary>
    ''' The property name Temprature is also the XML element name; renaming it would stop the
    ''' serializer from matching that element, leaving the value Nothing on every response.
    ''' </summary>
    Private tempratureField As String
    
    Private feelsLikeField As String
    
    Private forecastField As String
    
    Private visibilityField As String
    
    Private pressureField As String
    
    Private dewPointField As String
    
    Private uVIndexField As String
    
    Private humidityField As String
    
    Private windField As String
    
    ''' <summary>
    ''' ReportedAt and LastUpdated are Strings, so ordering reports by time needs an explicit parse;
    ''' compared as text they order by characters, not by moment.
    ''' </summary>
    Private reportedAtField As String
    
    Private lastUpdatedField As String
    
    Public Property Location() As String
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    Public Property IconIndex() As Integer
        Get
            Return Me.iconIndexField
        End Get
        Set
            Me.iconIndexField = value
        End Set
    End Property
    
    Public Property Temprature() As String
        Get
            Return Me.tempratureField
        End Get
        Set
            Me.tempratureField = value
        End Set
    End Property
    
    Public Property FeelsLike() As String
        Get
            Return Me.feelsLikeField
        End Get
        Set
            Me.feelsLikeField = value
        End Set
    End Property
    
    Public Property Forecast() As String
        Get
            Return Me.forecastField
        End Get
        Set
            Me.forecastField = value
        End Set
    End Property
    
    Public Property Visibility() As String
        Get
            Return Me.visibilityField
        End Get
        Set
            Me.visibilityField = value
        End Set
    End Property
    
    Public Property Pressure() As String
        Get
            Return Me.pressureField
        End Get
        Set
            Me.pressureField = value
        End Set
    End Property
    
    Public Property DewPoint() As String
        Get
            Return Me.dewPointField
        End Get
        Set
            Me.dewPointField = value
        End Set
    End Property
    
    Public Property UVIndex() As String
        Get
            Return Me.uVIndexField
        End Get
        Set
            Me.uVIndexField = value
        End Set
    End Property
    
    Public Property Humidity() As String
        Get
            Return Me.humidityField
        End Get
        Set
            Me.humidityField = value
        End Set
    End Property
    
    Public Property Wind() As String
        Get
            Return Me.windField
        End Get
        Set
            Me.windField = value
        End Set
    End Property
    
    Public Property ReportedAt() As String
        Get
            Return Me.reportedAtField
        End Get
        Set
            Me.reportedAtField = value
        End Set
    End Property
    
    Public Property LastUpdated() As String
        Get
            Return Me.lastUpdatedField
        End Get
        Set
            Me.lastUpdatedField = value
        End Set
    End Property
End Class

''' <summary>
''' Carries the outcome of one asynchronous call that yields a WeatherInfo. The base class keeps the
''' error, the cancelled flag and the caller's user state, and this class adds the returned object
''' array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWeatherInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Raw return values of the call; only index 0 is ever read, and it is expected to hold the
    ''' single response object.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code inside this assembly can create these arguments; results may be Nothing
    ''' when an exception is passed or cancelled is True, which is harmless because Result checks
    ''' those first.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As WeatherInfo
        Get
            ' Throws before results is touched: a TargetInvocationException wrapping the stored
            ' error if the call failed, or an InvalidOperationException if it was cancelled.
            ' Reading results first would index an array that may be empty or Nothing in those
            ' cases.
            Me.RaiseExceptionIfNecessary
            ' The cast still throws InvalidCastException if index 0 holds some other type, while a
            ' Nothing element casts to Nothing, so a successful call can still yield no
            ' WeatherInfo.
            Return CType(Me.results(0),WeatherInfo)
        End Get
    End Property
End Class

''' <summary>
''' Same pattern as GetWeatherInfoCompletedEventArgs with the same WeatherInfo result; the two exist
''' as separate types so each completion event has its own handler signature.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetWeatherInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As WeatherInfo
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),WeatherInfo)
        End Get
    End Property
End Class

''' <summary>
''' Unwraps an ExtendedWeatherInfo in the same order: error and cancellation checks first, then the
''' cast of index 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetExtendedWeatherInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ExtendedWeatherInfo
        Get
            Me.RaiseExceptionIfNecessary
            ' A successful cast guarantees only the outer object; its Info and each of its nine
            ' day slots may still be Nothing individually.
            Return CType(Me.results(0),ExtendedWeatherInfo)
        End Get
    End Property
End Class

''' <summary>
''' Same unwrapping as GetExtendedWeatherInfoCompletedEventArgs, kept as a distinct type so the two
''' events cannot share a handler by accident.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetExtendedWeatherInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ExtendedWeatherInfo
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ExtendedWeatherInfo)
        End Get
    End Property
End Class

''' <summary>
''' Unwraps a NineDayForecastInfo; handlers should test e.Error and e.Cancelled before reading
''' Result, since Result rethrows in either case.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetNineDayForecastInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As NineDayForecastInfo
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),NineDayForecastInfo)
        End Get
    End Property
End Class

''' <summary>
''' Identical in behavior to GetNineDayForecastInfoCompletedEventArgs apart from its type identity.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetNineDayForecastInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As NineDayForecastInfo
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),NineDayForecastInfo)
        End Get
    End Property
End Class

''' <summary>
''' Unwraps a ThreeDayForecastInfo; the cast fails with InvalidCastException if index 0 holds a
''' NineDayForecastInfo, because the two classes are unrelated types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetThreeDayForecastInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ThreeDayForecastInfo
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ThreeDayForecastInfo)
        End Get
    End Property
End Class

''' <summary>
''' Same as GetThreeDayForecastInfoCompletedEventArgs except for its type identity.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetThreeDayForecastInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ThreeDayForecastInfo
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ThreeDayForecastInfo)
        End Get
    End Property
End Class

''' <summary>
''' Unwraps a single DayForecastInfo rather than a grouped forecast.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDayForecastInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As DayForecastInfo
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),DayForecastInfo)
        End Get
    End Property
End Class

''' <summary>
''' Same single-day unwrapping as GetDayForecastInfoCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetDayForecastInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As DayForecastInfo
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),DayForecastInfo)
        End Get
    End Property
End Class

''' <summary>
''' Unwraps a WeatherInfo exactly as GetWeatherInfoCompletedEventArgs does; nothing in the type ties
''' the result to the IraqCities values.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetIraqWeatherInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As WeatherInfo
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),WeatherInfo)
        End Get
    End Property
End Class

''' <summary>
''' Same as GetIraqWeatherInfoCompletedEventArgs except for its type identity.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetIraqWeatherInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As WeatherInfo
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),WeatherInfo)
        End Get
    End Property
End Class

''' <summary>
''' Unwraps an ExtendedWeatherInfo with the same check-then-cast order as the other argument
''' classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetIraqExtendedWeatherInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ExtendedWeatherInfo
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ExtendedWeatherInfo)
        End Get
    End Property
End Class

''' <summary>
''' Last of the argument classes; same behavior as GetIraqExtendedWeatherInfoCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetIraqExtendedWeatherInfo2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As ExtendedWeatherInfo
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),ExtendedWeatherInfo)
        End Get
    End Property
End Class

''' <summary>
''' Selects a forecast day; with no explicit values the members number from 0, so Day1 is 0 and Day9
''' is 8. The XML serializer writes the member name, not the number, so the value 4 travels as the
''' text Day5.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ejse.com/WeatherService/"),  _
 System.Serializable()>  _
Public Enum ForecastDays
    
    ''' <summary>
    ''' Underlying value 0; a number such as 9 cast to ForecastDays is accepted by the language, but
    ''' the serializer has no name to write for it and throws.
    ''' </summary>
    Day1
    
    Day2
    
    Day3
    
    Day4
    
    Day5
    
    Day6
    
    Day7
    
    Day8
    
    ''' <summary>
    ''' Underlying value 8; appending members after it keeps existing values, while inserting one
    ''' earlier shifts every later value.
    ''' </summary>
    Day9
End Enum

''' <summary>
''' Thirteen city choices numbered 0 to 12 in declaration order, for example Baghdad is 7. Like
''' ForecastDays it is written as the member name, so each member's spelling is what appears in the
''' request.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ejse.com/WeatherService/"),  _
 System.Serializable()>  _
Public Enum IraqCities
    
    ''' <summary>
    ''' Value 0, which is also the default of any unassigned IraqCities variable, so a city left
    ''' unset silently selects this one.
    ''' </summary>
    AlAzamiyah
    
    AlBasrah
    
    AlHillah
    
    AlKarkh
    
    AlKazimiyah
    
    AlKut
    
    AnNasiriyah
    
    Baghdad
    
    Baqubah
    
    Mosul
    
    Nineveh
    
    TallKayf
    
    ''' <summary>
    ''' Value 12, the highest defined; any larger number cast to IraqCities cannot be serialized.
    ''' </summary>
    Najaf
End Enum

''' <summary>
''' Handler signature for the completion event that delivers GetWeatherInfoCompletedEventArgs;
''' sender is typed Object, so the handler must cast it to reach the raising object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetWeatherInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetWeatherInfoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetWeatherInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetWeatherInfo2CompletedEventArgs)

''' <summary>
''' Handler for the ExtendedWeatherInfo completion; its argument type differs from the one taken by
''' GetExtendedWeatherInfo2CompletedEventHandler, so one method cannot serve both delegates without
''' a wrapper.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetExtendedWeatherInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetExtendedWeatherInfoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetExtendedWeatherInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetExtendedWeatherInfo2CompletedEventArgs)

''' <summary>
''' Handler signature for the nine-day completion; reading e.Result inside it rethrows any stored
''' error.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetNineDayForecastInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetNineDayForecastInfoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetNineDayForecastInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetNineDayForecastInfo2CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetThreeDayForecastInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetThreeDayForecastInfoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetThreeDayForecastInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetThreeDayForecastInfo2CompletedEventArgs)

''' <summary>
''' Handler signature for the single-day completion carrying GetDayForecastInfoCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetDayForecastInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetDayForecastInfoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetDayForecastInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetDayForecastInfo2CompletedEventArgs)

''' <summary>
''' Handler signature for the completion carrying GetIraqWeatherInfoCompletedEventArgs, whose Result
''' is a plain WeatherInfo.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetIraqWeatherInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetIraqWeatherInfoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetIraqWeatherInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetIraqWeatherInfo2CompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetIraqExtendedWeatherInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetIraqExtendedWeatherInfoCompletedEventArgs)

''' <summary>
''' Last handler signature; like every delegate here it returns nothing, so results reach the caller
''' only through the event arguments.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
Public Delegate Sub GetIraqExtendedWeatherInfo2CompletedEventHandler(ByVal sender As Object, ByVal e As GetIraqExtendedWeatherInfo2CompletedEventArgs)
