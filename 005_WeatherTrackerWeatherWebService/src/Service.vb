Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' SOAP client for the weather service. Every operation comes in three forms: a blocking call,
''' an Async method that returns at once, and a private handler that turns the finished call
''' into a public Completed event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://ejse.com/WeatherService/")>  _
Public Class Service
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Backing store for the SOAP header. Whatever object is here when a call is sent is what
    ''' that call carries.
    ''' </summary>
    Private userCredentialsValueField As UserCredentials
    
    ''' <summary>
    ''' One cached completion callback per operation, filled in on first use by the matching
    ''' Async method.
    ''' </summary>
    Private GetWeatherInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for GetWeatherInfo2Async. Like every field in this group, it is written only
    ''' by the Async overload that takes userState, and it stays Nothing until that overload first
    ''' runs.
    ''' </summary>
    Private GetWeatherInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Each operation keeps its own callback field, so the completion of one operation is never
    ''' routed to another operation's handler or event, even when both are pending at once.
    ''' </summary>
    Private GetExtendedWeatherInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetExtendedWeatherInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetNineDayForecastInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The nine-day pair follows the same pattern. The plain field serves the header form and the 2
    ''' field serves the form that passes userName and password as arguments.
    ''' </summary>
    Private GetNineDayForecastInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetThreeDayForecastInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetThreeDayForecastInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDayForecastInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDayForecastInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The four Iraq fields also follow this pattern. Their handlers raise the events for calls
    ''' that take an IraqCities value where the other operations take a zip code.
    ''' </summary>
    Private GetIraqWeatherInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIraqWeatherInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIraqExtendedWeatherInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' This is the last callback field. Fourteen operations in all each have one field, one
    ''' Completed event, one blocking method, two Async overloads and one private handler.
    ''' </summary>
    Private GetIraqExtendedWeatherInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' True once the caller has set UseDefaultCredentials, or when the endpoint was not local
    ''' at construction. While it is false, the Url setter may turn default credentials off.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    ''' <summary>
    ''' Url is assigned before the local test, because that test reads Me.Url back. The credential
    ''' flag is settled on the final lines so that it overrides whatever the shadowed setters
    ''' recorded while the constructor ran.
    ''' </summary>
    Public Sub New()
        ' The base constructor runs before any field here is set, so
        ' useDefaultCredentialsSetExplicitly is still False when the shadowed Url setter runs on
        ' the next line.
        MyBase.New
        ' The endpoint comes from application settings, and assigning it through Me.Url runs
        ' the shadowed setter above.
        Me.Url = My.MySettings.Default.Weather_Tracker_WeatherWebService_Service
        ' Example: a setting whose host is localhost and whose port is 4321 passes the test, and
        ' default credentials are switched on. A localhost endpoint with no port uses the http
        ' default of 80, which is below 1024, so it falls to the Else branch and credentials are
        ' left as the base class has them.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            ' This must follow the line above, because the shadowed UseDefaultCredentials
            ' setter marks the value as explicit. Clearing the flag here lets a later move to
            ' a non-local Url turn default credentials off again.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' A non-local endpoint counts as explicitly configured, so later Url changes never
            ' turn default credentials off.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Each operation that carries the header names this property by the string
    ''' UserCredentialsValue in its SoapHeaderAttribute. Renaming the property means changing those
    ''' strings as well, or the header can no longer be bound to a member.
    ''' </summary>
    Public Property UserCredentialsValue() As UserCredentials
        Get
            Return Me.userCredentialsValueField
        End Get
        Set
            Me.userCredentialsValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows the base property so that changing the endpoint can undo default credentials
    ''' that were enabled only because the old endpoint was local.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            ' Url uses Shadows, not Overrides. Code that sets Url through a SoapHttpClientProtocol
            ' reference calls the base setter directly and skips the credential check below, which
            ' runs only when the object is used through the Service type.
            Return MyBase.Url
        End Get
        Set
            ' Default credentials are dropped only when they were switched on for a local
            ' endpoint, no caller has set them, and the new Url is not local. A value the
            ' caller set stays as it is. AndAlso short-circuits, so the new value is parsed
            ' only when the old Url is local and the flag is clear.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' MyBase is used here instead of Me. The shadowed setter would also set
                ' useDefaultCredentialsSetExplicitly to True and so record this automatic change
                ' as if the caller had made it. Example: the object is built for a localhost
                ' endpoint on port 5000 with the flag False, and Url is then set to another host.
                ' All three tests pass, and credentials are switched off before the new Url is
                ' stored.
                MyBase.UseDefaultCredentials = false
            End If
            ' The new value is stored only after the test, because the test reads the old endpoint
            ' from MyBase.Url. If these lines were swapped, the new Url would be compared with
            ' itself and credentials would never be switched off. When the old Url is local and
            ' the flag is clear, a malformed value throws during the test, and the old Url stays
            ' in place.
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows the base property only to record that the caller chose a value.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            ' This property also uses Shadows. An assignment through a base-class reference skips
            ' the setter below, so the flag stays unset, and a later Url change made through this
            ' type may still switch credentials off.
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            ' The base value is written first and the flag is set afterwards. Both happen on every
            ' assignment, even when the new value equals the current one.
            MyBase.UseDefaultCredentials = value
            ' Any explicit assignment, true or false, stops the Url setter from changing
            ' credentials afterwards.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    ''' <summary>
    ''' Raised once for each finished GetWeatherInfoAsync call, on the context captured when
    ''' that call started.
    ''' </summary>
    Public Event GetWeatherInfoCompleted As GetWeatherInfoCompletedEventHandler
    
    ''' <summary>
    ''' This event is separate from GetWeatherInfoCompleted. Handlers attached here receive only
    ''' GetWeatherInfo2Async results, whose calls sent credentials as arguments and not in the
    ''' header.
    ''' </summary>
    Public Event GetWeatherInfo2Completed As GetWeatherInfo2CompletedEventHandler
    
    ''' <summary>
    ''' Raised only for GetExtendedWeatherInfoAsync calls. The handler raises it with
    ''' GetExtendedWeatherInfoCompletedEventArgs, built from the same four values that every handler
    ''' in this class passes on.
    ''' </summary>
    Public Event GetExtendedWeatherInfoCompleted As GetExtendedWeatherInfoCompletedEventHandler
    
    Public Event GetExtendedWeatherInfo2Completed As GetExtendedWeatherInfo2CompletedEventHandler
    
    Public Event GetNineDayForecastInfoCompleted As GetNineDayForecastInfoCompletedEventHandler
    
    Public Event GetNineDayForecastInfo2Completed As GetNineDayForecastInfo2CompletedEventHandler
    
    Public Event GetThreeDayForecastInfoCompleted As GetThreeDayForecastInfoCompletedEventHandler
    
    Public Event GetThreeDayForecastInfo2Completed As GetThreeDayForecastInfo2CompletedEventHandler
    
    Public Event GetDayForecastInfoCompleted As GetDayForecastInfoCompletedEventHandler
    
    Public Event GetDayForecastInfo2Completed As GetDayForecastInfo2CompletedEventHandler
    
    ''' <summary>
    ''' The Iraq events report calls keyed by an IraqCities value. The weather and extended events
    ''' above report calls keyed by a zip code.
    ''' </summary>
    Public Event GetIraqWeatherInfoCompleted As GetIraqWeatherInfoCompletedEventHandler
    
    Public Event GetIraqWeatherInfo2Completed As GetIraqWeatherInfo2CompletedEventHandler
    
    Public Event GetIraqExtendedWeatherInfoCompleted As GetIraqExtendedWeatherInfoCompletedEventHandler
    
    Public Event GetIraqExtendedWeatherInfo2Completed As GetIraqExtendedWeatherInfo2CompletedEventHandler
    
    ''' <summary>
    ''' This attribute sends the UserCredentialsValue object as a SOAP header. Every operation
    ''' without the 2 suffix carries it. The 2 variants send no header and pass userName and
    ''' password in the message body instead.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetWeatherInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWeatherInfo(ByVal zipCode As Integer) As WeatherInfo
        ' Invoke looks up this method's SOAP settings by the name passed in, so the string
        ' must match the method name. The array must list the arguments in the same order as
        ' the parameters. results(0) holds the return value.
        Dim results() As Object = Me.Invoke("GetWeatherInfo", New Object() {zipCode})
        ' CType throws InvalidCastException if the response holds another type, while Nothing
        ' passes through as Nothing.
        Return CType(results(0),WeatherInfo)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState, so the completed event reports a UserState of Nothing,
    ''' and overlapping calls made through this overload cannot be told apart by that value.
    ''' </summary>
    Public Overloads Sub GetWeatherInfoAsync(ByVal zipCode As Integer)
        Me.GetWeatherInfoAsync(zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetWeatherInfoAsync(ByVal zipCode As Integer, ByVal userState As Object)
        ' The callback delegate is built on the first call and reused by every later call of
        ' this operation.
        If (Me.GetWeatherInfoOperationCompleted Is Nothing) Then
            Me.GetWeatherInfoOperationCompleted = AddressOf Me.OnGetWeatherInfoOperationCompleted
        End If
        ' InvokeAsync posts the completion to the synchronization context that is current at
        ' this call. A call started on the UI thread therefore raises its event on the UI
        ' thread. A userState other than Nothing must differ from that of every call still
        ' pending, and CancelAsync uses it to find the call.
        Me.InvokeAsync("GetWeatherInfo", New Object() {zipCode}, Me.GetWeatherInfoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' When no handler is attached at the moment the call completes, the result is dropped, and
    ''' attaching a handler afterwards does not replay it.
    ''' </summary>
    Private Sub OnGetWeatherInfoOperationCompleted(ByVal arg As Object)
        ' This reads the hidden backing field of the event, so no event args are built when
        ' nothing is subscribed. Results, Error and Cancelled are passed on unchanged, so a
        ' failed or cancelled call still raises the event.
        If (Not (Me.GetWeatherInfoCompletedEvent) Is Nothing) Then
            ' This is a direct cast. The base class supplies InvokeCompletedEventArgs here, and
            ' any other object would throw InvalidCastException inside the completion callback.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The values go to the event args constructor in the order results, error, cancelled,
            ' userState, which must match its parameter list. Under Option Strict Off, swapping
            ' the Object array and the Object userState could still compile.
            RaiseEvent GetWeatherInfoCompleted(Me, New GetWeatherInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' There is no SoapHeaderAttribute here, so UserCredentialsValue is not sent. The
    ''' credentials travel only as the first two arguments.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetWeatherInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWeatherInfo2(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer) As WeatherInfo
        ' The credentials go first in the request body, in this order, so each call can use
        ' different credentials without changing UserCredentialsValue or affecting the header
        ' calls.
        Dim results() As Object = Me.Invoke("GetWeatherInfo2", New Object() {userName, password, zipCode})
        ' The result type is WeatherInfo, as in GetWeatherInfo, so a caller can move between the
        ' header form and the argument form without changing how it reads the result.
        Return CType(results(0),WeatherInfo)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState. Its completion reaches GetWeatherInfo2Completed, not
    ''' GetWeatherInfoCompleted, even though both operations return WeatherInfo.
    ''' </summary>
    Public Overloads Sub GetWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer)
        Me.GetWeatherInfo2Async(userName, password, zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer, ByVal userState As Object)
        ' One delegate serves every GetWeatherInfo2Async call, whatever its userState. The calls
        ' are told apart only by the UserState carried into the event.
        If (Me.GetWeatherInfo2OperationCompleted Is Nothing) Then
            Me.GetWeatherInfo2OperationCompleted = AddressOf Me.OnGetWeatherInfo2OperationCompleted
        End If
        ' The name string selects the SOAP settings of GetWeatherInfo2, including the absence of a
        ' header, so this request carries credentials only inside the three-element array.
        Me.InvokeAsync("GetWeatherInfo2", New Object() {userName, password, zipCode}, Me.GetWeatherInfo2OperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' A GetWeatherInfoAsync call never reaches this handler, because it was started with a
    ''' different cached delegate.
    ''' </summary>
    Private Sub OnGetWeatherInfo2OperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWeatherInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetWeatherInfo2Completed(Me, New GetWeatherInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the UserCredentialsValue header and one zip-code argument, like GetWeatherInfo, but
    ''' the reply is read as ExtendedWeatherInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetExtendedWeatherInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetExtendedWeatherInfo(ByVal zipCode As Integer) As ExtendedWeatherInfo
        Dim results() As Object = Me.Invoke("GetExtendedWeatherInfo", New Object() {zipCode})
        Return CType(results(0),ExtendedWeatherInfo)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState, in the same way as the other single-argument overloads.
    ''' </summary>
    Public Overloads Sub GetExtendedWeatherInfoAsync(ByVal zipCode As Integer)
        Me.GetExtendedWeatherInfoAsync(zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetExtendedWeatherInfoAsync(ByVal zipCode As Integer, ByVal userState As Object)
        If (Me.GetExtendedWeatherInfoOperationCompleted Is Nothing) Then
            Me.GetExtendedWeatherInfoOperationCompleted = AddressOf Me.OnGetExtendedWeatherInfoOperationCompleted
        End If
        ' The string must be GetExtendedWeatherInfo. Another name would send a different
        ' operation's request while its completion still raised this operation's event.
        Me.InvokeAsync("GetExtendedWeatherInfo", New Object() {zipCode}, Me.GetExtendedWeatherInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetExtendedWeatherInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetExtendedWeatherInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetExtendedWeatherInfoCompleted(Me, New GetExtendedWeatherInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' No header is sent. The credentials come before zipCode in the body, which makes a
    ''' three-element argument array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetExtendedWeatherInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetExtendedWeatherInfo2(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer) As ExtendedWeatherInfo
        Dim results() As Object = Me.Invoke("GetExtendedWeatherInfo2", New Object() {userName, password, zipCode})
        Return CType(results(0),ExtendedWeatherInfo)
    End Function
    
    Public Overloads Sub GetExtendedWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer)
        Me.GetExtendedWeatherInfo2Async(userName, password, zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetExtendedWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer, ByVal userState As Object)
        If (Me.GetExtendedWeatherInfo2OperationCompleted Is Nothing) Then
            Me.GetExtendedWeatherInfo2OperationCompleted = AddressOf Me.OnGetExtendedWeatherInfo2OperationCompleted
        End If
        ' The array order userName, password, zipCode must match the blocking
        ' GetExtendedWeatherInfo2 above, since both send the same operation.
        Me.InvokeAsync("GetExtendedWeatherInfo2", New Object() {userName, password, zipCode}, Me.GetExtendedWeatherInfo2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetExtendedWeatherInfo2OperationCompleted(ByVal arg As Object)
        If (Not (Me.GetExtendedWeatherInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetExtendedWeatherInfo2Completed(Me, New GetExtendedWeatherInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The header form of the nine-day forecast. Only the zip code goes in the body, and the reply
    ''' is read as NineDayForecastInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetNineDayForecastInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetNineDayForecastInfo(ByVal zipCode As Integer) As NineDayForecastInfo
        Dim results() As Object = Me.Invoke("GetNineDayForecastInfo", New Object() {zipCode})
        Return CType(results(0),NineDayForecastInfo)
    End Function
    
    Public Overloads Sub GetNineDayForecastInfoAsync(ByVal zipCode As Integer)
        Me.GetNineDayForecastInfoAsync(zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetNineDayForecastInfoAsync(ByVal zipCode As Integer, ByVal userState As Object)
        If (Me.GetNineDayForecastInfoOperationCompleted Is Nothing) Then
            Me.GetNineDayForecastInfoOperationCompleted = AddressOf Me.OnGetNineDayForecastInfoOperationCompleted
        End If
        ' The zip code is the only element, because the credentials for this operation travel in
        ' the header.
        Me.InvokeAsync("GetNineDayForecastInfo", New Object() {zipCode}, Me.GetNineDayForecastInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetNineDayForecastInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetNineDayForecastInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetNineDayForecastInfoCompleted(Me, New GetNineDayForecastInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The argument form of the nine-day forecast, with userName, password and zipCode in that
    ''' order and no header.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetNineDayForecastInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetNineDayForecastInfo2(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer) As NineDayForecastInfo
        Dim results() As Object = Me.Invoke("GetNineDayForecastInfo2", New Object() {userName, password, zipCode})
        Return CType(results(0),NineDayForecastInfo)
    End Function
    
    Public Overloads Sub GetNineDayForecastInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer)
        Me.GetNineDayForecastInfo2Async(userName, password, zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetNineDayForecastInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer, ByVal userState As Object)
        If (Me.GetNineDayForecastInfo2OperationCompleted Is Nothing) Then
            Me.GetNineDayForecastInfo2OperationCompleted = AddressOf Me.OnGetNineDayForecastInfo2OperationCompleted
        End If
        Me.InvokeAsync("GetNineDayForecastInfo2", New Object() {userName, password, zipCode}, Me.GetNineDayForecastInfo2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetNineDayForecastInfo2OperationCompleted(ByVal arg As Object)
        If (Not (Me.GetNineDayForecastInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetNineDayForecastInfo2Completed(Me, New GetNineDayForecastInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The header form of the three-day forecast. It differs from the nine-day header form only in
    ''' operation name and result type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetThreeDayForecastInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetThreeDayForecastInfo(ByVal zipCode As Integer) As ThreeDayForecastInfo
        Dim results() As Object = Me.Invoke("GetThreeDayForecastInfo", New Object() {zipCode})
        Return CType(results(0),ThreeDayForecastInfo)
    End Function
    
    Public Overloads Sub GetThreeDayForecastInfoAsync(ByVal zipCode As Integer)
        Me.GetThreeDayForecastInfoAsync(zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetThreeDayForecastInfoAsync(ByVal zipCode As Integer, ByVal userState As Object)
        If (Me.GetThreeDayForecastInfoOperationCompleted Is Nothing) Then
            Me.GetThreeDayForecastInfoOperationCompleted = AddressOf Me.OnGetThreeDayForecastInfoOperationCompleted
        End If
        ' The cached delegate routes this call's completion to
        ' OnGetThreeDayForecastInfoOperationCompleted, which raises
        ' GetThreeDayForecastInfoCompleted.
        Me.InvokeAsync("GetThreeDayForecastInfo", New Object() {zipCode}, Me.GetThreeDayForecastInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetThreeDayForecastInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetThreeDayForecastInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetThreeDayForecastInfoCompleted(Me, New GetThreeDayForecastInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The argument form of the three-day forecast, with credentials ahead of zipCode and no
    ''' header.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetThreeDayForecastInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetThreeDayForecastInfo2(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer) As ThreeDayForecastInfo
        Dim results() As Object = Me.Invoke("GetThreeDayForecastInfo2", New Object() {userName, password, zipCode})
        Return CType(results(0),ThreeDayForecastInfo)
    End Function
    
    Public Overloads Sub GetThreeDayForecastInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer)
        Me.GetThreeDayForecastInfo2Async(userName, password, zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetThreeDayForecastInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer, ByVal userState As Object)
        If (Me.GetThreeDayForecastInfo2OperationCompleted Is Nothing) Then
            Me.GetThreeDayForecastInfo2OperationCompleted = AddressOf Me.OnGetThreeDayForecastInfo2OperationCompleted
        End If
        Me.InvokeAsync("GetThreeDayForecastInfo2", New Object() {userName, password, zipCode}, Me.GetThreeDayForecastInfo2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetThreeDayForecastInfo2OperationCompleted(ByVal arg As Object)
        If (Not (Me.GetThreeDayForecastInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetThreeDayForecastInfo2Completed(Me, New GetThreeDayForecastInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The only header-carrying operation with two body arguments, a ForecastDays value and the zip
    ''' code.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetDayForecastInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDayForecastInfo(ByVal day As ForecastDays, ByVal zipCode As Integer) As DayForecastInfo
        ' The day value goes first, matching the parameter order of this method. The enum is
        ' serialized as text, not as its numeric value.
        Dim results() As Object = Me.Invoke("GetDayForecastInfo", New Object() {day, zipCode})
        Return CType(results(0),DayForecastInfo)
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState. The day argument comes before zipCode in every overload
    ''' of this operation.
    ''' </summary>
    Public Overloads Sub GetDayForecastInfoAsync(ByVal day As ForecastDays, ByVal zipCode As Integer)
        Me.GetDayForecastInfoAsync(day, zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetDayForecastInfoAsync(ByVal day As ForecastDays, ByVal zipCode As Integer, ByVal userState As Object)
        If (Me.GetDayForecastInfoOperationCompleted Is Nothing) Then
            Me.GetDayForecastInfoOperationCompleted = AddressOf Me.OnGetDayForecastInfoOperationCompleted
        End If
        ' The array order day, zipCode must match the blocking call above, since both send the
        ' same operation and share its parameter layout.
        Me.InvokeAsync("GetDayForecastInfo", New Object() {day, zipCode}, Me.GetDayForecastInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDayForecastInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDayForecastInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetDayForecastInfoCompleted(Me, New GetDayForecastInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This operation has four body arguments, more than any other: userName, password, day and
    ''' zipCode, with no header.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetDayForecastInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDayForecastInfo2(ByVal userName As String, ByVal password As String, ByVal day As ForecastDays, ByVal zipCode As Integer) As DayForecastInfo
        ' The credentials come first, then the ForecastDays value, then zipCode, the same order
        ' that the Async overload below keeps.
        Dim results() As Object = Me.Invoke("GetDayForecastInfo2", New Object() {userName, password, day, zipCode})
        Return CType(results(0),DayForecastInfo)
    End Function
    
    Public Overloads Sub GetDayForecastInfo2Async(ByVal userName As String, ByVal password As String, ByVal day As ForecastDays, ByVal zipCode As Integer)
        Me.GetDayForecastInfo2Async(userName, password, day, zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetDayForecastInfo2Async(ByVal userName As String, ByVal password As String, ByVal day As ForecastDays, ByVal zipCode As Integer, ByVal userState As Object)
        If (Me.GetDayForecastInfo2OperationCompleted Is Nothing) Then
            Me.GetDayForecastInfo2OperationCompleted = AddressOf Me.OnGetDayForecastInfo2OperationCompleted
        End If
        ' The argument order is userName, password, day, zipCode, and it must track the
        ' parameter list.
        Me.InvokeAsync("GetDayForecastInfo2", New Object() {userName, password, day, zipCode}, Me.GetDayForecastInfo2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDayForecastInfo2OperationCompleted(ByVal arg As Object)
        If (Not (Me.GetDayForecastInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetDayForecastInfo2Completed(Me, New GetDayForecastInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes an IraqCities value in place of a zip code and returns WeatherInfo, the same type that
    ''' GetWeatherInfo returns.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetIraqWeatherInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIraqWeatherInfo(ByVal city As IraqCities) As WeatherInfo
        ' The city enum is serialized as text, not as its numeric value.
        Dim results() As Object = Me.Invoke("GetIraqWeatherInfo", New Object() {city})
        Return CType(results(0),WeatherInfo)
    End Function
    
    Public Overloads Sub GetIraqWeatherInfoAsync(ByVal city As IraqCities)
        Me.GetIraqWeatherInfoAsync(city, Nothing)
    End Sub
    
    Public Overloads Sub GetIraqWeatherInfoAsync(ByVal city As IraqCities, ByVal userState As Object)
        If (Me.GetIraqWeatherInfoOperationCompleted Is Nothing) Then
            Me.GetIraqWeatherInfoOperationCompleted = AddressOf Me.OnGetIraqWeatherInfoOperationCompleted
        End If
        ' City is the only body element. Credentials for this call come from UserCredentialsValue
        ' through the header.
        Me.InvokeAsync("GetIraqWeatherInfo", New Object() {city}, Me.GetIraqWeatherInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIraqWeatherInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetIraqWeatherInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetIraqWeatherInfoCompleted(Me, New GetIraqWeatherInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The argument form of the Iraq weather call, with userName, password and then city in the
    ''' body, and no header.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetIraqWeatherInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIraqWeatherInfo2(ByVal userName As String, ByVal password As String, ByVal city As IraqCities) As WeatherInfo
        Dim results() As Object = Me.Invoke("GetIraqWeatherInfo2", New Object() {userName, password, city})
        Return CType(results(0),WeatherInfo)
    End Function
    
    Public Overloads Sub GetIraqWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal city As IraqCities)
        Me.GetIraqWeatherInfo2Async(userName, password, city, Nothing)
    End Sub
    
    Public Overloads Sub GetIraqWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal city As IraqCities, ByVal userState As Object)
        If (Me.GetIraqWeatherInfo2OperationCompleted Is Nothing) Then
            Me.GetIraqWeatherInfo2OperationCompleted = AddressOf Me.OnGetIraqWeatherInfo2OperationCompleted
        End If
        Me.InvokeAsync("GetIraqWeatherInfo2", New Object() {userName, password, city}, Me.GetIraqWeatherInfo2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIraqWeatherInfo2OperationCompleted(ByVal arg As Object)
        If (Not (Me.GetIraqWeatherInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetIraqWeatherInfo2Completed(Me, New GetIraqWeatherInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The attributes here are listed in the opposite order to the other header operations.
    ''' Attribute order has no effect, and this operation still sends the UserCredentialsValue
    ''' header.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetIraqExtendedWeatherInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue")>  _
    Public Function GetIraqExtendedWeatherInfo(ByVal city As IraqCities) As ExtendedWeatherInfo
        Dim results() As Object = Me.Invoke("GetIraqExtendedWeatherInfo", New Object() {city})
        Return CType(results(0),ExtendedWeatherInfo)
    End Function
    
    Public Overloads Sub GetIraqExtendedWeatherInfoAsync(ByVal city As IraqCities)
        Me.GetIraqExtendedWeatherInfoAsync(city, Nothing)
    End Sub
    
    Public Overloads Sub GetIraqExtendedWeatherInfoAsync(ByVal city As IraqCities, ByVal userState As Object)
        If (Me.GetIraqExtendedWeatherInfoOperationCompleted Is Nothing) Then
            Me.GetIraqExtendedWeatherInfoOperationCompleted = AddressOf Me.OnGetIraqExtendedWeatherInfoOperationCompleted
        End If
        ' The cached delegate sends this completion to
        ' OnGetIraqExtendedWeatherInfoOperationCompleted and its event, separate from
        ' GetIraqWeatherInfoCompleted.
        Me.InvokeAsync("GetIraqExtendedWeatherInfo", New Object() {city}, Me.GetIraqExtendedWeatherInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIraqExtendedWeatherInfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetIraqExtendedWeatherInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetIraqExtendedWeatherInfoCompleted(Me, New GetIraqExtendedWeatherInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The argument form of the Iraq extended call, with userName, password and city in the body,
    ''' and the reply read as ExtendedWeatherInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetIraqExtendedWeatherInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIraqExtendedWeatherInfo2(ByVal userName As String, ByVal password As String, ByVal city As IraqCities) As ExtendedWeatherInfo
        Dim results() As Object = Me.Invoke("GetIraqExtendedWeatherInfo2", New Object() {userName, password, city})
        Return CType(results(0),ExtendedWeatherInfo)
    End Function
    
    Public Overloads Sub GetIraqExtendedWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal city As IraqCities)
        Me.GetIraqExtendedWeatherInfo2Async(userName, password, city, Nothing)
    End Sub
    
    Public Overloads Sub GetIraqExtendedWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal city As IraqCities, ByVal userState As Object)
        If (Me.GetIraqExtendedWeatherInfo2OperationCompleted Is Nothing) Then
            Me.GetIraqExtendedWeatherInfo2OperationCompleted = AddressOf Me.OnGetIraqExtendedWeatherInfo2OperationCompleted
        End If
        Me.InvokeAsync("GetIraqExtendedWeatherInfo2", New Object() {userName, password, city}, Me.GetIraqExtendedWeatherInfo2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIraqExtendedWeatherInfo2OperationCompleted(ByVal arg As Object)
        If (Not (Me.GetIraqExtendedWeatherInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetIraqExtendedWeatherInfo2Completed(Me, New GetIraqExtendedWeatherInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Cancels the pending call that was started with this same userState. The completion event
    ''' for that call then reports Cancelled.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' This method uses Shadows, not Overrides, so a call through a base-class reference goes
        ' to the base method directly. Both routes end in the same base implementation.
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Decides whether the endpoint looks like a local development server. That is the only
    ''' case in which default Windows credentials are switched on without the caller asking.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' A url of Nothing counts as not local and returns before the Uri constructor below is
        ' reached.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' A relative or malformed string makes this constructor throw UriFormatException. That
        ' exception then escapes from whichever setter or constructor asked.
        Dim wsUri As System.Uri = New System.Uri(url)
        ' Both tests must pass. A localhost endpoint on port 8080 is local, and port 1024 is the
        ' lowest port that counts. Port 1023 is not local. Host text is compared while ignoring
        ' case, so LOCALHOST matches, but a numeric loopback address does not match because only
        ' the text is compared.
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            ' True here is what makes the constructor switch default credentials on and lets the
            ' Url setter later switch them off.
            Return true
        End If
        ' Every other parsed endpoint, including a localhost endpoint on a port below 1024, is
        ' treated as not local.
        Return false
    End Function
End Class
