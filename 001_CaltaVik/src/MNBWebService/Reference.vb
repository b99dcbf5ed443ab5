' Client proxy that calls three SOAP operations over HTTP and returns each reply as a raw string.
' MNBArfolyamService takes its SOAP plumbing from SoapHttpClientProtocol and offers each operation
' in three ways: a blocking call through Invoke, a Begin/End pair, and an event-based Async call
' whose completion goes through a cached callback to a Completed event. The three
' CompletedEventArgs classes carry the result array from that callback to event handlers. The
' endpoint comes from application settings. Url and UseDefaultCredentials share one flag that
' decides whether default credentials are dropped when the URL moves off a local port.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MNBWebService
    
    ''' <summary>
    ''' Binding name and namespace apply to every operation below, and each SOAP action string
    ''' starts with this namespace. The document/literal wrapped attributes on the methods mean the
    ''' request body is one element named after the operation, with the arguments as child elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="MNBArfolyamServiceSoap", [Namespace]:="http://www.mnb.hu/webservices/")>  _
    Public Class MNBArfolyamService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callbacks for InvokeAsync, one per operation. Each is Nothing until the first
        ''' Async call for that operation, which creates it and stores it for later calls.
        ''' </summary>
        Private GetInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCurrentExchangeRatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetExchangeRatesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' While False, moving Url from a local URL to a remote one switches default credentials
        ''' off. It becomes True when credentials are set through the shadowed property or when the
        ''' starting endpoint is remote.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter below, so the credential check
            ' already takes part in building the object.
            Me.Url = Global.CaltaVik.My.MySettings.Default.CaltaVik_MNBWebService_MNBArfolyamService
            ' Example: a setting with host localhost and port 8080 counts as local, so default
            ' credentials are switched on; the same host on port 80 does not count.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The reset has to come after the assignment above, because the shadowed
                ' UseDefaultCredentials setter has just set the flag to True. Without it a later
                ' Url change could never turn these automatic credentials off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote starting endpoint is marked explicit, so no later Url change alters
                ' credentials on its own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property only where the reference is typed as this class; setting
        ''' Url through a SoapHttpClientProtocol reference skips the credential logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold: the current URL is local, credentials were never set
                ' explicitly, and the new URL is not local. Example: localhost:8080 to a remote
                ' host clears default credentials; localhost:8080 to localhost:9090 leaves them
                ' on. The test reads MyBase.Url before it is overwritten, so it still sees the old
                ' URL.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' The base property is written directly so the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment here, even of the current value, marks credentials as chosen by the
        ''' caller, and after that the Url setter never changes them.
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
        
        '''<remarks/>
        Public Event GetInfoCompleted As GetInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCurrentExchangeRatesCompleted As GetCurrentExchangeRatesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetExchangeRatesCompleted As GetExchangeRatesCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.mnb.hu/webservices/GetInfo", RequestNamespace:="http://www.mnb.hu/webservices/", ResponseNamespace:="http://www.mnb.hu/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInfo() As String
            ' New Object(-1) {} is an empty array, so the request has no arguments. Invoke returns
            ' the reply's values with the return value first, which makes element 0 the reply
            ' string.
            Dim results() As Object = Me.Invoke("GetInfo", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginGetInfo(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once; the callback runs when the reply arrives, and EndGetInfo must then
            ' be called with the returned IAsyncResult to get the string.
            Return Me.BeginInvoke("GetInfo", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetInfo(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke rethrows any error from the call, so the cast below is reached only on
            ' success.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetInfoAsync()
            ' Passes Nothing as user state, so handlers cannot tell this call apart from others
            ' through UserState, and CancelAsync has no distinct object to target it by.
            Me.GetInfoAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetInfoAsync(ByVal userState As Object)
            ' The delegate is built on first use and kept, so repeated calls reuse the same one.
            If (Me.GetInfoOperationCompleted Is Nothing) Then
                Me.GetInfoOperationCompleted = AddressOf Me.OnGetInfoOperationCompleted
            End If
            ' InvokeAsync returns without waiting. On completion the base class calls the cached
            ' delegate through the SynchronizationContext that was current when the call started.
            Me.InvokeAsync("GetInfo", New Object(-1) {}, Me.GetInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInfoOperationCompleted(ByVal arg As Object)
            ' GetInfoCompletedEvent is the backing field that VB declares for the event. With no
            ' handler attached, the result is dropped and nothing is raised.
            If (Not (Me.GetInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed unchanged into the typed
                ' args, where Result decides whether to throw.
                RaiseEvent GetInfoCompleted(Me, New GetInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.mnb.hu/webservices/GetCurrentExchangeRates", RequestNamespace:="http://www.mnb.hu/webservices/", ResponseNamespace:="http://www.mnb.hu/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCurrentExchangeRates() As String
            ' Same shape as GetInfo: no arguments, and element 0 holds the reply string.
            Dim results() As Object = Me.Invoke("GetCurrentExchangeRates", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginGetCurrentExchangeRates(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Finish with EndGetCurrentExchangeRates on the returned IAsyncResult.
            Return Me.BeginInvoke("GetCurrentExchangeRates", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetCurrentExchangeRates(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCurrentExchangeRatesAsync()
            Me.GetCurrentExchangeRatesAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCurrentExchangeRatesAsync(ByVal userState As Object)
            ' Lazy creation of the shared completion delegate, as for GetInfo.
            If (Me.GetCurrentExchangeRatesOperationCompleted Is Nothing) Then
                Me.GetCurrentExchangeRatesOperationCompleted = AddressOf Me.OnGetCurrentExchangeRatesOperationCompleted
            End If
            Me.InvokeAsync("GetCurrentExchangeRates", New Object(-1) {}, Me.GetCurrentExchangeRatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCurrentExchangeRatesOperationCompleted(ByVal arg As Object)
            ' No handler attached means the completion is silently ignored.
            If (Not (Me.GetCurrentExchangeRatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCurrentExchangeRatesCompleted(Me, New GetCurrentExchangeRatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.mnb.hu/webservices/GetExchangeRates", RequestNamespace:="http://www.mnb.hu/webservices/", ResponseNamespace:="http://www.mnb.hu/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExchangeRates(ByVal startDate As String, ByVal endDate As String, ByVal currencyNames As String) As String
            ' Invoke matches array elements to the method's parameters by position, so startDate,
            ' endDate and currencyNames must stay in this order. Swapping two entries would send
            ' each value under the wrong element. The strings go out as given; nothing here checks
            ' their format.
            Dim results() As Object = Me.Invoke("GetExchangeRates", New Object() {startDate, endDate, currencyNames})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginGetExchangeRates(ByVal startDate As String, ByVal endDate As String, ByVal currencyNames As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same three-element array, in the same order, as the blocking call.
            Return Me.BeginInvoke("GetExchangeRates", New Object() {startDate, endDate, currencyNames}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetExchangeRates(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetExchangeRatesAsync(ByVal startDate As String, ByVal endDate As String, ByVal currencyNames As String)
            ' Nothing as user state, as in the other short overloads.
            Me.GetExchangeRatesAsync(startDate, endDate, currencyNames, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetExchangeRatesAsync(ByVal startDate As String, ByVal endDate As String, ByVal currencyNames As String, ByVal userState As Object)
            If (Me.GetExchangeRatesOperationCompleted Is Nothing) Then
                Me.GetExchangeRatesOperationCompleted = AddressOf Me.OnGetExchangeRatesOperationCompleted
            End If
            ' The argument array is built anew on each call, while the completion delegate is
            ' shared.
            Me.InvokeAsync("GetExchangeRates", New Object() {startDate, endDate, currencyNames}, Me.GetExchangeRatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExchangeRatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetExchangeRatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the reply string through
                ' GetExchangeRatesCompletedEventArgs.Result.
                RaiseEvent GetExchangeRatesCompleted(Me, New GetExchangeRatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending Async call that was started with this same userState object. Its
            ' Completed event then reports Cancelled, and reading Result throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' True only for host localhost, in any letter case, on a port of 1024 or above. Nothing
        ''' returns False before parsing. A string that is not an absolute URI makes the Uri
        ''' constructor throw instead of returning False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port holds the scheme default when the URL names no port. For example, http with
            ' host localhost and no port gives 80 and so False, while localhost:8080 gives True.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The whole results array from the completion callback; element 0 is the reply string.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates these args, from the completion callback.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws when the call failed or was cancelled. Handlers should check Error or
                ' Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCurrentExchangeRatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results array from the callback, read only through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Same rule: reading Result rethrows a failure or cancellation.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetExchangeRatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results array for GetExchangeRates; element 0 is the reply string.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Result is readable only after a successful call; otherwise it throws.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
