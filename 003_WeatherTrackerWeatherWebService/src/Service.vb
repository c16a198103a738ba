' Wraps a remote SOAP weather service as a client proxy. Each public operation serializes its
' arguments into a SOAP request posted to Url, then casts the first element of the returned object
' array to the result type. Every operation has a synchronous form, a pair of XxxAsync overloads
' and a private completion handler that turns the base class's InvokeCompletedEventArgs into a
' typed XxxCompleted event. Operations without a 2 suffix carry UserCredentialsValue as a SOAP
' header, while the 2 variants pass user name and password in the request body instead. The
' constructor, the shadowed Url setter and the shadowed UseDefaultCredentials setter share one
' flag. Through it, default credentials are switched on for a local endpoint and dropped when Url
' moves elsewhere, unless the caller made an explicit choice.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Binds the proxy to the SOAP binding named ServiceSoap, and each operation below repeats the same
''' namespace for its request and response wrapper elements. DebuggerStepThrough makes the debugger
''' step over these members, so stopping inside them needs an explicit breakpoint.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://ejse.com/WeatherService/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class Service
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Backing field for the SOAP header sent by the single-argument operations. It is read at each
    ''' call, so a change takes effect on the next request and applies to every operation that
    ''' carries the header.
    ''' </summary>
    Private userCredentialsValueField As UserCredentials
    
    ''' <summary>
    ''' One lazily created completion delegate per operation, this field and the thirteen below.
    ''' Each is built on the first async call of its operation and then reused for all later calls
    ''' of that operation, including overlapping ones, which are told apart only by their userState.
    ''' </summary>
    Private GetWeatherInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWeatherInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetExtendedWeatherInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetExtendedWeatherInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetNineDayForecastInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetNineDayForecastInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetThreeDayForecastInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetThreeDayForecastInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDayForecastInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDayForecastInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIraqWeatherInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIraqWeatherInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIraqExtendedWeatherInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIraqExtendedWeatherInfo2OperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' True once the caller has set UseDefaultCredentials, or when the constructor found a
    ''' non-local Url. While it is False, moving Url from a local endpoint to a non-local one turns
    ''' default credentials off automatically.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    ''' <summary>
    ''' Reads the endpoint address from application settings and assigns it through the shadowed Url
    ''' setter. For a local endpoint it enables default credentials but then clears the explicit
    ''' flag, so the choice stays automatic and is undone if Url later points elsewhere.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Going through Me.Url rather than MyBase.Url runs the shadowed setter, and the flag is
        ' still False at this point, so the setter's check applies against whatever the base
        ' address held before.
        Me.Url = My.MySettings.Default.Weather_Tracker_WeatherWebService_Service
        ' IsLocalFileSystemWebService builds a Uri from the settings value here, so a malformed or
        ' relative address in settings makes construction throw.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            ' Must follow the line above: the shadowed UseDefaultCredentials setter has just set
            ' the flag to True. Without this reset the Url setter would never switch default
            ' credentials off when the address moves away from localhost.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' A non-local endpoint counts as an explicit choice, so later Url changes leave
            ' UseDefaultCredentials as it is, which is the base default unless the caller sets it.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Header value attached to the single-argument operations through their SoapHeader attribute,
    ''' which names this property by string. Renaming the property requires changing every one of
    ''' those attribute strings as well.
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
    ''' Shadows the base Url so that leaving a local endpoint can revoke automatically granted
    ''' default credentials. Code that holds this object as a SoapHttpClientProtocol reaches the
    ''' base property and bypasses this check.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' Example: the base address is host localhost on port 8080, so it counts as local; the
            ' flag is False after the constructor; the new value names another host, so it is not
            ' local. All three tests hold, and default credentials are turned off before the
            ' address changes. If the caller had set UseDefaultCredentials, the flag would be True
            ' and nothing would change. AndAlso stops at the first False, so the new value is
            ' parsed only when the first two tests pass.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Writes MyBase directly so the explicit flag stays False. Going through the
                ' shadowed property here would wrongly mark the choice as the caller's.
                MyBase.UseDefaultCredentials = false
            End If
            ' The address is stored after the credential decision, so the next request uses both
            ' the new address and the adjusted credential setting.
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows the base property only to record that the caller made a choice. That record stops
    ''' the Url setter from overriding the choice later.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            MyBase.UseDefaultCredentials = value
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    ''' <summary>
    ''' Raised when the matching XxxAsync call finishes, with Results, Error, Cancelled and
    ''' UserState taken from the base completion arguments. This event and the thirteen below follow
    ''' one pattern, each tied to a single operation.
    ''' </summary>
    Public Event GetWeatherInfoCompleted As GetWeatherInfoCompletedEventHandler
    
    Public Event GetWeatherInfo2Completed As GetWeatherInfo2CompletedEventHandler
    
    Public Event GetExtendedWeatherInfoCompleted As GetExtendedWeatherInfoCompletedEventHandler
    
    Public Event GetExtendedWeatherInfo2Completed As GetExtendedWeatherInfo2CompletedEventHandler
    
    Public Event GetNineDayForecastInfoCompleted As GetNineDayForecastInfoCompletedEventHandler
    
    Public Event GetNineDayForecastInfo2Completed As GetNineDayForecastInfo2CompletedEventHandler
    
    Public Event GetThreeDayForecastInfoCompleted As GetThreeDayForecastInfoCompletedEventHandler
    
    Public Event GetThreeDayForecastInfo2Completed As GetThreeDayForecastInfo2CompletedEventHandler
    
    Public Event GetDayForecastInfoCompleted As GetDayForecastInfoCompletedEventHandler
    
    Public Event GetDayForecastInfo2Completed As GetDayForecastInfo2CompletedEventHandler
    
    Public Event GetIraqWeatherInfoCompleted As GetIraqWeatherInfoCompletedEventHandler
    
    Public Event GetIraqWeatherInfo2Completed As GetIraqWeatherInfo2CompletedEventHandler
    
    Public Event GetIraqExtendedWeatherInfoCompleted As GetIraqExtendedWeatherInfoCompletedEventHandler
    
    Public Event GetIraqExtendedWeatherInfo2Completed As GetIraqExtendedWeatherInfo2CompletedEventHandler
    
    ''' <summary>
    ''' Sends the zip code in the request body and UserCredentialsValue as a header. Invoke finds
    ''' this method's SOAP attributes by the name string, so that string must equal the method name
    ''' and the array order must match the parameter order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetWeatherInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue")>  _
    Public Function GetWeatherInfo(ByVal zipCode As Integer) As WeatherInfo
        ' Invoke blocks the calling thread until the response arrives and throws a SoapException
        ' when the service returns a fault. On success, results holds the return value at index 0.
        Dim results() As Object = Me.Invoke("GetWeatherInfo", New Object() {zipCode})
        ' If results(0) is Nothing, the cast yields Nothing rather than throwing, so callers see a
        ' null WeatherInfo instead of an error.
        Return CType(results(0),WeatherInfo)
    End Function
    
    ''' <summary>
    ''' Starts the call with Nothing as userState, so a completion handler cannot tell overlapping
    ''' calls of this overload apart by their state.
    ''' </summary>
    Public Overloads Sub GetWeatherInfoAsync(ByVal zipCode As Integer)
        Me.GetWeatherInfoAsync(zipCode, Nothing)
    End Sub
    
    ''' <summary>
    ''' Returns at once; the result arrives through GetWeatherInfoCompleted. The userState given
    ''' here comes back in the event arguments and is the value CancelAsync matches.
    ''' </summary>
    Public Overloads Sub GetWeatherInfoAsync(ByVal zipCode As Integer, ByVal userState As Object)
        ' The null check is not locked, so two first calls on different threads may each create a
        ' delegate. Both point at the same handler, so either one serves.
        If (Me.GetWeatherInfoOperationCompleted Is Nothing) Then
            Me.GetWeatherInfoOperationCompleted = AddressOf Me.OnGetWeatherInfoOperationCompleted
        End If
        ' The zip code travels as an XML integer, so a leading zero in the caller's text form is
        ' lost: 02134 is sent as 2134.
        Me.InvokeAsync("GetWeatherInfo", New Object() {zipCode}, Me.GetWeatherInfoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when InvokeAsync finishes, on the synchronization context captured when the call
    ''' started, which in a forms application is the UI thread. Handlers may therefore update
    ''' controls directly.
    ''' </summary>
    Private Sub OnGetWeatherInfoOperationCompleted(ByVal arg As Object)
        ' GetWeatherInfoCompletedEvent is the hidden backing field VB creates for the event.
        ' Testing it skips building event arguments when nobody has subscribed, and in that case
        ' the outcome of the call, including any error, is simply discarded.
        If (Not (Me.GetWeatherInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error and Cancelled are passed through as received, so a handler must check them
            ' before reading the result from the typed arguments.
            RaiseEvent GetWeatherInfoCompleted(Me, New GetWeatherInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same result type as GetWeatherInfo, but the credentials go in the body as the first two
    ''' parameters and no header is attached, even when UserCredentialsValue is set.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetWeatherInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWeatherInfo2(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer) As WeatherInfo
        ' The array order userName, password, zipCode must match the declared parameters, because
        ' Invoke maps each position to the wrapped request element of the same position.
        Dim results() As Object = Me.Invoke("GetWeatherInfo2", New Object() {userName, password, zipCode})
        Return CType(results(0),WeatherInfo)
    End Function
    
    Public Overloads Sub GetWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer)
        Me.GetWeatherInfo2Async(userName, password, zipCode, Nothing)
    End Sub
    
    ''' <summary>
    ''' The user name and password live only in the argument array until the request is serialized.
    ''' The GetWeatherInfo2Completed event carries userState back, but not these values.
    ''' </summary>
    Public Overloads Sub GetWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer, ByVal userState As Object)
        If (Me.GetWeatherInfo2OperationCompleted Is Nothing) Then
            Me.GetWeatherInfo2OperationCompleted = AddressOf Me.OnGetWeatherInfo2OperationCompleted
        End If
        Me.InvokeAsync("GetWeatherInfo2", New Object() {userName, password, zipCode}, Me.GetWeatherInfo2OperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Same relay as the GetWeatherInfo handler, but it raises GetWeatherInfo2Completed, so
    ''' subscribers to one event never see completions of the other operation.
    ''' </summary>
    Private Sub OnGetWeatherInfo2OperationCompleted(ByVal arg As Object)
        If (Not (Me.GetWeatherInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetWeatherInfo2Completed(Me, New GetWeatherInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same zip code input and header as GetWeatherInfo but asks for ExtendedWeatherInfo.
    ''' Only the operation name and the result cast differ.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetExtendedWeatherInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue")>  _
    Public Function GetExtendedWeatherInfo(ByVal zipCode As Integer) As ExtendedWeatherInfo
        Dim results() As Object = Me.Invoke("GetExtendedWeatherInfo", New Object() {zipCode})
        ' The cast names the type the response deserializes into; a mismatch here raises
        ' InvalidCastException after the full network round trip.
        Return CType(results(0),ExtendedWeatherInfo)
    End Function
    
    Public Overloads Sub GetExtendedWeatherInfoAsync(ByVal zipCode As Integer)
        Me.GetExtendedWeatherInfoAsync(zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetExtendedWeatherInfoAsync(ByVal zipCode As Integer, ByVal userState As Object)
        ' This delegate is separate from the one GetWeatherInfoAsync uses, so completions of this
        ' operation reach only GetExtendedWeatherInfoCompleted.
        If (Me.GetExtendedWeatherInfoOperationCompleted Is Nothing) Then
            Me.GetExtendedWeatherInfoOperationCompleted = AddressOf Me.OnGetExtendedWeatherInfoOperationCompleted
        End If
        Me.InvokeAsync("GetExtendedWeatherInfo", New Object() {zipCode}, Me.GetExtendedWeatherInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetExtendedWeatherInfoOperationCompleted(ByVal arg As Object)
        ' Without subscribers to GetExtendedWeatherInfoCompleted, the async call still goes over
        ' the network, but its result is thrown away here.
        If (Not (Me.GetExtendedWeatherInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetExtendedWeatherInfoCompleted(Me, New GetExtendedWeatherInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Body-credential variant of GetExtendedWeatherInfo; it sends no SOAP header whatever
    ''' UserCredentialsValue holds.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetExtendedWeatherInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetExtendedWeatherInfo2(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer) As ExtendedWeatherInfo
        ' userName and password take the first two array slots, ahead of zipCode, matching the
        ' parameter list above.
        Dim results() As Object = Me.Invoke("GetExtendedWeatherInfo2", New Object() {userName, password, zipCode})
        Return CType(results(0),ExtendedWeatherInfo)
    End Function
    
    Public Overloads Sub GetExtendedWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer)
        Me.GetExtendedWeatherInfo2Async(userName, password, zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetExtendedWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer, ByVal userState As Object)
        ' Created on first use like the other delegates; callers need no setup step before the
        ' first async call.
        If (Me.GetExtendedWeatherInfo2OperationCompleted Is Nothing) Then
            Me.GetExtendedWeatherInfo2OperationCompleted = AddressOf Me.OnGetExtendedWeatherInfo2OperationCompleted
        End If
        Me.InvokeAsync("GetExtendedWeatherInfo2", New Object() {userName, password, zipCode}, Me.GetExtendedWeatherInfo2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetExtendedWeatherInfo2OperationCompleted(ByVal arg As Object)
        ' Builds GetExtendedWeatherInfo2CompletedEventArgs only when a handler is attached,
        ' mirroring the other completion handlers.
        If (Not (Me.GetExtendedWeatherInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetExtendedWeatherInfo2Completed(Me, New GetExtendedWeatherInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Requests a NineDayForecastInfo for one zip code, with the credentials header taken from
    ''' UserCredentialsValue at the moment of the call.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetNineDayForecastInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue")>  _
    Public Function GetNineDayForecastInfo(ByVal zipCode As Integer) As NineDayForecastInfo
        Dim results() As Object = Me.Invoke("GetNineDayForecastInfo", New Object() {zipCode})
        ' A fault from the service surfaces as an exception from Invoke above, so this cast runs
        ' only on a successful response.
        Return CType(results(0),NineDayForecastInfo)
    End Function
    
    Public Overloads Sub GetNineDayForecastInfoAsync(ByVal zipCode As Integer)
        Me.GetNineDayForecastInfoAsync(zipCode, Nothing)
    End Sub
    
    ''' <summary>
    ''' Several nine-day requests may run at once through this one delegate; passing a distinct
    ''' userState for each lets the handler match results to requests.
    ''' </summary>
    Public Overloads Sub GetNineDayForecastInfoAsync(ByVal zipCode As Integer, ByVal userState As Object)
        If (Me.GetNineDayForecastInfoOperationCompleted Is Nothing) Then
            Me.GetNineDayForecastInfoOperationCompleted = AddressOf Me.OnGetNineDayForecastInfoOperationCompleted
        End If
        Me.InvokeAsync("GetNineDayForecastInfo", New Object() {zipCode}, Me.GetNineDayForecastInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetNineDayForecastInfoOperationCompleted(ByVal arg As Object)
        ' Checked anew at each completion, so a handler attached after the call started but before
        ' it finished still receives the event.
        If (Not (Me.GetNineDayForecastInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetNineDayForecastInfoCompleted(Me, New GetNineDayForecastInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Body-credential variant of GetNineDayForecastInfo; three parameters, in the order the
    ''' request element expects.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetNineDayForecastInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetNineDayForecastInfo2(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer) As NineDayForecastInfo
        Dim results() As Object = Me.Invoke("GetNineDayForecastInfo2", New Object() {userName, password, zipCode})
        ' Returns the same NineDayForecastInfo type as the header-based form, so callers can
        ' switch between the two without changing result handling.
        Return CType(results(0),NineDayForecastInfo)
    End Function
    
    Public Overloads Sub GetNineDayForecastInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer)
        Me.GetNineDayForecastInfo2Async(userName, password, zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetNineDayForecastInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer, ByVal userState As Object)
        ' Independent of the header-based nine-day delegate, so each operation keeps its own
        ' completion path.
        If (Me.GetNineDayForecastInfo2OperationCompleted Is Nothing) Then
            Me.GetNineDayForecastInfo2OperationCompleted = AddressOf Me.OnGetNineDayForecastInfo2OperationCompleted
        End If
        Me.InvokeAsync("GetNineDayForecastInfo2", New Object() {userName, password, zipCode}, Me.GetNineDayForecastInfo2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetNineDayForecastInfo2OperationCompleted(ByVal arg As Object)
        ' Raises GetNineDayForecastInfo2Completed with the four base fields, including the
        ' caller's userState.
        If (Not (Me.GetNineDayForecastInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetNineDayForecastInfo2Completed(Me, New GetNineDayForecastInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Requests a ThreeDayForecastInfo for one zip code, with UserCredentialsValue sent as a
    ''' header.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetThreeDayForecastInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue")>  _
    Public Function GetThreeDayForecastInfo(ByVal zipCode As Integer) As ThreeDayForecastInfo
        Dim results() As Object = Me.Invoke("GetThreeDayForecastInfo", New Object() {zipCode})
        ' A Nothing result element yields Nothing here, as with the other casts, rather than
        ' raising an error.
        Return CType(results(0),ThreeDayForecastInfo)
    End Function
    
    Public Overloads Sub GetThreeDayForecastInfoAsync(ByVal zipCode As Integer)
        Me.GetThreeDayForecastInfoAsync(zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetThreeDayForecastInfoAsync(ByVal zipCode As Integer, ByVal userState As Object)
        ' The delegate survives for the life of the proxy object, so later three-day calls skip
        ' this creation step.
        If (Me.GetThreeDayForecastInfoOperationCompleted Is Nothing) Then
            Me.GetThreeDayForecastInfoOperationCompleted = AddressOf Me.OnGetThreeDayForecastInfoOperationCompleted
        End If
        Me.InvokeAsync("GetThreeDayForecastInfo", New Object() {zipCode}, Me.GetThreeDayForecastInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetThreeDayForecastInfoOperationCompleted(ByVal arg As Object)
        ' A failed three-day call with no subscriber is silently dropped here, because the event
        ' arguments holding the error are never built.
        If (Not (Me.GetThreeDayForecastInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetThreeDayForecastInfoCompleted(Me, New GetThreeDayForecastInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Body-credential variant of GetThreeDayForecastInfo, returning the same ThreeDayForecastInfo
    ''' type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetThreeDayForecastInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetThreeDayForecastInfo2(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer) As ThreeDayForecastInfo
        ' Argument positions follow the signature exactly; adding a parameter means changing both
        ' the signature and this array in the same order.
        Dim results() As Object = Me.Invoke("GetThreeDayForecastInfo2", New Object() {userName, password, zipCode})
        Return CType(results(0),ThreeDayForecastInfo)
    End Function
    
    Public Overloads Sub GetThreeDayForecastInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer)
        Me.GetThreeDayForecastInfo2Async(userName, password, zipCode, Nothing)
    End Sub
    
    Public Overloads Sub GetThreeDayForecastInfo2Async(ByVal userName As String, ByVal password As String, ByVal zipCode As Integer, ByVal userState As Object)
        ' Separate from the header-based three-day delegate, so completions go only to
        ' GetThreeDayForecastInfo2Completed.
        If (Me.GetThreeDayForecastInfo2OperationCompleted Is Nothing) Then
            Me.GetThreeDayForecastInfo2OperationCompleted = AddressOf Me.OnGetThreeDayForecastInfo2OperationCompleted
        End If
        Me.InvokeAsync("GetThreeDayForecastInfo2", New Object() {userName, password, zipCode}, Me.GetThreeDayForecastInfo2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetThreeDayForecastInfo2OperationCompleted(ByVal arg As Object)
        ' Relays the base completion arguments unchanged into typed arguments for
        ' GetThreeDayForecastInfo2Completed.
        If (Not (Me.GetThreeDayForecastInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetThreeDayForecastInfo2Completed(Me, New GetThreeDayForecastInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes a day and a zip code and returns a DayForecastInfo, with UserCredentialsValue sent as
    ''' a header; day precedes zipCode in both the signature and the argument array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetDayForecastInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue")>  _
    Public Function GetDayForecastInfo(ByVal day As ForecastDays, ByVal zipCode As Integer) As DayForecastInfo
        ' Swapping day and zipCode in this array but not in the signature would pair each value
        ' with the wrong request element.
        Dim results() As Object = Me.Invoke("GetDayForecastInfo", New Object() {day, zipCode})
        Return CType(results(0),DayForecastInfo)
    End Function
    
    Public Overloads Sub GetDayForecastInfoAsync(ByVal day As ForecastDays, ByVal zipCode As Integer)
        Me.GetDayForecastInfoAsync(day, zipCode, Nothing)
    End Sub
    
    ''' <summary>
    ''' The async form keeps the same day-then-zipCode order as the synchronous call, with userState
    ''' always last.
    ''' </summary>
    Public Overloads Sub GetDayForecastInfoAsync(ByVal day As ForecastDays, ByVal zipCode As Integer, ByVal userState As Object)
        If (Me.GetDayForecastInfoOperationCompleted Is Nothing) Then
            Me.GetDayForecastInfoOperationCompleted = AddressOf Me.OnGetDayForecastInfoOperationCompleted
        End If
        Me.InvokeAsync("GetDayForecastInfo", New Object() {day, zipCode}, Me.GetDayForecastInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDayForecastInfoOperationCompleted(ByVal arg As Object)
        ' Raises GetDayForecastInfoCompleted only when subscribed; the day requested is not
        ' carried back, so callers who need it must put it in userState.
        If (Not (Me.GetDayForecastInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetDayForecastInfoCompleted(Me, New GetDayForecastInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Body-credential variant with four parameters: userName, password, day and zipCode, in that
    ''' order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetDayForecastInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDayForecastInfo2(ByVal userName As String, ByVal password As String, ByVal day As ForecastDays, ByVal zipCode As Integer) As DayForecastInfo
        ' This array is the longest among the operations, and its order must track the four
        ' declared parameters one for one.
        Dim results() As Object = Me.Invoke("GetDayForecastInfo2", New Object() {userName, password, day, zipCode})
        Return CType(results(0),DayForecastInfo)
    End Function
    
    Public Overloads Sub GetDayForecastInfo2Async(ByVal userName As String, ByVal password As String, ByVal day As ForecastDays, ByVal zipCode As Integer)
        Me.GetDayForecastInfo2Async(userName, password, day, zipCode, Nothing)
    End Sub
    
    ''' <summary>
    ''' Five parameters with userState last; the three-parameter overload above forwards Nothing for
    ''' it.
    ''' </summary>
    Public Overloads Sub GetDayForecastInfo2Async(ByVal userName As String, ByVal password As String, ByVal day As ForecastDays, ByVal zipCode As Integer, ByVal userState As Object)
        If (Me.GetDayForecastInfo2OperationCompleted Is Nothing) Then
            Me.GetDayForecastInfo2OperationCompleted = AddressOf Me.OnGetDayForecastInfo2OperationCompleted
        End If
        Me.InvokeAsync("GetDayForecastInfo2", New Object() {userName, password, day, zipCode}, Me.GetDayForecastInfo2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetDayForecastInfo2OperationCompleted(ByVal arg As Object)
        ' Relays completion to GetDayForecastInfo2Completed in the same way as the other handlers.
        If (Not (Me.GetDayForecastInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetDayForecastInfo2Completed(Me, New GetDayForecastInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes a city value of type IraqCities instead of a zip code, yet returns the same
    ''' WeatherInfo type as GetWeatherInfo, so results from both can share handling code.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetIraqWeatherInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue")>  _
    Public Function GetIraqWeatherInfo(ByVal city As IraqCities) As WeatherInfo
        ' The city is the only array element here; the credentials travel in the header, not in
        ' this array.
        Dim results() As Object = Me.Invoke("GetIraqWeatherInfo", New Object() {city})
        Return CType(results(0),WeatherInfo)
    End Function
    
    Public Overloads Sub GetIraqWeatherInfoAsync(ByVal city As IraqCities)
        Me.GetIraqWeatherInfoAsync(city, Nothing)
    End Sub
    
    ''' <summary>
    ''' Shares the lazy-delegate pattern; the city value is placed in the array the same way as in
    ''' the synchronous call.
    ''' </summary>
    Public Overloads Sub GetIraqWeatherInfoAsync(ByVal city As IraqCities, ByVal userState As Object)
        If (Me.GetIraqWeatherInfoOperationCompleted Is Nothing) Then
            Me.GetIraqWeatherInfoOperationCompleted = AddressOf Me.OnGetIraqWeatherInfoOperationCompleted
        End If
        Me.InvokeAsync("GetIraqWeatherInfo", New Object() {city}, Me.GetIraqWeatherInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIraqWeatherInfoOperationCompleted(ByVal arg As Object)
        ' Completion goes to GetIraqWeatherInfoCompleted, not to GetWeatherInfoCompleted, even
        ' though both carry a WeatherInfo result.
        If (Not (Me.GetIraqWeatherInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetIraqWeatherInfoCompleted(Me, New GetIraqWeatherInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Body-credential variant of GetIraqWeatherInfo with userName and password ahead of city.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetIraqWeatherInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIraqWeatherInfo2(ByVal userName As String, ByVal password As String, ByVal city As IraqCities) As WeatherInfo
        ' The three array elements follow the signature: userName, password, city.
        Dim results() As Object = Me.Invoke("GetIraqWeatherInfo2", New Object() {userName, password, city})
        Return CType(results(0),WeatherInfo)
    End Function
    
    Public Overloads Sub GetIraqWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal city As IraqCities)
        Me.GetIraqWeatherInfo2Async(userName, password, city, Nothing)
    End Sub
    
    Public Overloads Sub GetIraqWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal city As IraqCities, ByVal userState As Object)
        ' Delegate distinct from the header-based city operation.
        If (Me.GetIraqWeatherInfo2OperationCompleted Is Nothing) Then
            Me.GetIraqWeatherInfo2OperationCompleted = AddressOf Me.OnGetIraqWeatherInfo2OperationCompleted
        End If
        Me.InvokeAsync("GetIraqWeatherInfo2", New Object() {userName, password, city}, Me.GetIraqWeatherInfo2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIraqWeatherInfo2OperationCompleted(ByVal arg As Object)
        ' Raises GetIraqWeatherInfo2Completed with the base completion fields.
        If (Not (Me.GetIraqWeatherInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetIraqWeatherInfo2Completed(Me, New GetIraqWeatherInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' City-based request for ExtendedWeatherInfo, the same result type as GetExtendedWeatherInfo,
    ''' with the credentials header attached.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetIraqExtendedWeatherInfo", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("UserCredentialsValue")>  _
    Public Function GetIraqExtendedWeatherInfo(ByVal city As IraqCities) As ExtendedWeatherInfo
        ' Invoke throws on a fault, so the cast below sees only successful responses.
        Dim results() As Object = Me.Invoke("GetIraqExtendedWeatherInfo", New Object() {city})
        Return CType(results(0),ExtendedWeatherInfo)
    End Function
    
    Public Overloads Sub GetIraqExtendedWeatherInfoAsync(ByVal city As IraqCities)
        Me.GetIraqExtendedWeatherInfoAsync(city, Nothing)
    End Sub
    
    Public Overloads Sub GetIraqExtendedWeatherInfoAsync(ByVal city As IraqCities, ByVal userState As Object)
        ' Created once per proxy object, like every other completion delegate.
        If (Me.GetIraqExtendedWeatherInfoOperationCompleted Is Nothing) Then
            Me.GetIraqExtendedWeatherInfoOperationCompleted = AddressOf Me.OnGetIraqExtendedWeatherInfoOperationCompleted
        End If
        Me.InvokeAsync("GetIraqExtendedWeatherInfo", New Object() {city}, Me.GetIraqExtendedWeatherInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIraqExtendedWeatherInfoOperationCompleted(ByVal arg As Object)
        ' Skips event construction when GetIraqExtendedWeatherInfoCompleted has no handler.
        If (Not (Me.GetIraqExtendedWeatherInfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetIraqExtendedWeatherInfoCompleted(Me, New GetIraqExtendedWeatherInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Body-credential variant of GetIraqExtendedWeatherInfo; no header is sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ejse.com/WeatherService/GetIraqExtendedWeatherInfo2", RequestNamespace:="http://ejse.com/WeatherService/", ResponseNamespace:="http://ejse.com/WeatherService/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIraqExtendedWeatherInfo2(ByVal userName As String, ByVal password As String, ByVal city As IraqCities) As ExtendedWeatherInfo
        ' Order userName, password, city matches the declared parameters.
        Dim results() As Object = Me.Invoke("GetIraqExtendedWeatherInfo2", New Object() {userName, password, city})
        Return CType(results(0),ExtendedWeatherInfo)
    End Function
    
    Public Overloads Sub GetIraqExtendedWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal city As IraqCities)
        Me.GetIraqExtendedWeatherInfo2Async(userName, password, city, Nothing)
    End Sub
    
    Public Overloads Sub GetIraqExtendedWeatherInfo2Async(ByVal userName As String, ByVal password As String, ByVal city As IraqCities, ByVal userState As Object)
        ' Last of the fourteen lazily created delegates; each operation has exactly one.
        If (Me.GetIraqExtendedWeatherInfo2OperationCompleted Is Nothing) Then
            Me.GetIraqExtendedWeatherInfo2OperationCompleted = AddressOf Me.OnGetIraqExtendedWeatherInfo2OperationCompleted
        End If
        Me.InvokeAsync("GetIraqExtendedWeatherInfo2", New Object() {userName, password, city}, Me.GetIraqExtendedWeatherInfo2OperationCompleted, userState)
    End Sub
    
    Private Sub OnGetIraqExtendedWeatherInfo2OperationCompleted(ByVal arg As Object)
        ' Raises GetIraqExtendedWeatherInfo2Completed with the caller's userState so results can
        ' be matched to requests.
        If (Not (Me.GetIraqExtendedWeatherInfo2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetIraqExtendedWeatherInfo2Completed(Me, New GetIraqExtendedWeatherInfo2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The base CancelAsync is protected, and this Shadows method makes it public. Passing the
    ''' userState given to an XxxAsync call cancels that pending call, whose completion event then
    ''' reports Cancelled.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Treats an address as a local development server when its host is localhost in any letter
    ''' case and its port is 1024 or above; Nothing and an empty string are not local. Example:
    ''' localhost on port 8080 gives True, localhost on the default port 80 gives False because 80
    ''' is below 1024, and any other host gives False whatever the port.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' New Uri throws UriFormatException for a relative or malformed address. A bad settings
        ' value therefore fails in the constructor, while a bad assignment fails in the Url setter
        ' only when the earlier tests there pass.
        Dim wsUri As System.Uri = New System.Uri(url)
        ' Port reports the scheme's default when none is written, so an address without a port
        ' counts as 80 for http and 443 for https, and neither is local.
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class
