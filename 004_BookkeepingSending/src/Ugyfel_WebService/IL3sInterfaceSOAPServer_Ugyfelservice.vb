Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Ugyfel_WebService
    
    ''' <summary>
    ''' Client for the customer service binding. Every operation is a SOAP RPC call offered in three
    ''' forms: a blocking method, a Begin/End pair, and an event-based Async method with a matching
    ''' Completed event. The SoapInclude list makes these types known to the XML serializer, so they
    ''' can be written and read where a message declares a base type. A type the serializer does not
    ''' know makes it throw InvalidOperationException when the message is built. DebuggerStepThrough
    ''' makes the debugger step over these members, so breakpoints belong in the calling code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="IL3sInterfaceSOAPServer_Ugyfelbinding", [Namespace]:="http://mve/L3sInterfaceSOAPServer"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TIDRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TBaseResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyfelOsszevonasResultRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyfelKontaktRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyf_IDGySorIDRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TDataRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyfelBontottCimRemotable))>  _
    Public Class IL3sInterfaceSOAPServer_Ugyfelservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each field caches the completion callback for one operation. It is created on that
        ''' operation's first event-based call and reused afterwards. Nothing means the event form
        ''' of that operation has not been used yet.
        ''' </summary>
        Private GetUgyfelcsoportOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Filled on the first GetUgyfelcsoportokAsync call that carries a userState, which the
        ''' shorter overload passes through to. From then on it points at
        ''' OnGetUgyfelcsoportokOperationCompleted on this instance.
        ''' </summary>
        Private GetUgyfelcsoportokOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Used only by PrepareUgyfelcsoportokAsync. Each Async method tests just its own field, so
        ''' using this operation leaves every other field here as it was.
        ''' </summary>
        Private PrepareUgyfelcsoportokOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for FetchUgyfelcsoportokAsync. Every event-based page fetch passes
        ''' this same delegate, so fetches running at the same time are told apart only by their
        ''' userState.
        ''' </summary>
        Private FetchUgyfelcsoportokOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached for InsertUgyfelcsoportAsync. Nothing here resets it, so the delegate made on the
        ''' first insert serves every later one for the life of the client.
        ''' </summary>
        Private InsertUgyfelcsoportOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Cached for UpdateUgyfelcsoportAsync. It is kept apart from the insert field even though
        ''' both operations send the same types, so each completion reaches its own handler and
        ''' event.
        ''' </summary>
        Private UpdateUgyfelcsoportOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the delegate for GetUgyfelAsync and routes its completions to
        ''' OnGetUgyfelOperationCompleted.
        ''' </summary>
        Private GetUgyfelOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetUgyfelekAsync, the unpaged customer search in its event form.
        ''' </summary>
        Private GetUgyfelekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for PrepareUgyfelekAsync. Its completion carries the answer that a later
        ''' FetchUgyfelekAsync call depends on.
        ''' </summary>
        Private PrepareUgyfelekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for FetchUgyfelekAsync, shared by every customer page request made in event
        ''' form.
        ''' </summary>
        Private FetchUgyfelekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertUgyfelAsync. Its completions are raised as InsertUgyfelCompleted.
        ''' </summary>
        Private InsertUgyfelOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateUgyfelAsync. Its completions are raised as UpdateUgyfelCompleted,
        ''' never as the insert event.
        ''' </summary>
        Private UpdateUgyfelOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetUgyfelCimAsync, created on the first event-based single-address read.
        ''' </summary>
        Private GetUgyfelCimOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetUgyfelCimekAsync, the unpaged address search.
        ''' </summary>
        Private GetUgyfelCimekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for PrepareUgyfelCimekAsync, the opening step of a paged address read.
        ''' </summary>
        Private PrepareUgyfelCimekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for FetchUgyfelCimekAsync, reused for every address page fetched in event form.
        ''' </summary>
        Private FetchUgyfelCimekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertUgyfelCimAsync, the whole-form address insert that answers with
        ''' TIDkResponse.
        ''' </summary>
        Private InsertUgyfelCimOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateUgyfelCimAsync, the whole-form address update.
        ''' </summary>
        Private UpdateUgyfelCimOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertUgyfelBontottCimAsync, which sends TUgyfelBontottCimRemotable
        ''' records.
        ''' </summary>
        Private InsertUgyfelBontottCimOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateUgyfelBontottCimAsync, the split-part address update.
        ''' </summary>
        Private UpdateUgyfelBontottCimOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertUgyfelCim2Async. Its completion is raised with
        ''' InsertUgyfelCim2CompletedEventArgs, which differs from the args of the plain
        ''' InsertUgyfelCim.
        ''' </summary>
        Private InsertUgyfelCim2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateUgyfelCim2Async, the update counterpart of the field above.
        ''' </summary>
        Private UpdateUgyfelCim2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertUgyfelBontottCim2Async.
        ''' </summary>
        Private InsertUgyfelBontottCim2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateUgyfelBontottCim2Async.
        ''' </summary>
        Private UpdateUgyfelBontottCim2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetUgyfelBankAsync, the single bank account read.
        ''' </summary>
        Private GetUgyfelBankOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for GetUgyfelBankokAsync, the unpaged bank account search.
        ''' </summary>
        Private GetUgyfelBankokOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for PrepareUgyfelBankokAsync, the opening step of a paged bank account read.
        ''' </summary>
        Private PrepareUgyfelBankokOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for FetchUgyfelBankokAsync, shared by all bank account pages fetched in event
        ''' form.
        ''' </summary>
        Private FetchUgyfelBankokOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertUgyfelBankAsync.
        ''' </summary>
        Private InsertUgyfelBankOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateUgyfelBankAsync.
        ''' </summary>
        Private UpdateUgyfelBankOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for InsertUgyfelBank2Async, whose answer type is TUgyf_IDGySorIDkResponse.
        ''' </summary>
        Private InsertUgyfelBank2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UpdateUgyfelBank2Async, whose answer type matches InsertUgyfelBank2.
        ''' </summary>
        Private UpdateUgyfelBank2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegate for UgyfelOsszevonasAsync, the merge call. It is the last of the per-operation
        ''' callback fields.
        ''' </summary>
        Private UgyfelOsszevonasOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while UseDefaultCredentials still holds the value the constructor picked for
        ''' a local endpoint. It becomes true when the constructor sees any other endpoint, and on
        ''' every assignment through the shadowed UseDefaultCredentials. Once true, Url changes
        ''' never alter the credential setting.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' Visual Basic requires the base constructor call to come first. It also has to run
            ' before the Url assignment below, because the shadowed Url setter reads MyBase.Url
            ' and writes MyBase.UseDefaultCredentials, and both live in the base object.
            MyBase.New
            ' Assigning Me.Url goes through the shadowed setter below, not straight to the base.
            ' Callers reach another server by assigning Url after construction.
            Me.Url = "http://rdp.service.example:61875/L3sInterfaceSOAPServer_Ugyfel/soap/IL3sInterfaceSOA"& _ 
                "PServer_Ugyfel"
            ' The endpoint decides the starting credential mode. This runs the same test the Url
            ' setter uses, against the URL just assigned.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The client's default credentials are used only when the endpoint is on localhost
                ' at port 1024 or above. This assignment goes through the shadowed
                ' UseDefaultCredentials setter, which sets the explicit flag to true.
                Me.UseDefaultCredentials = true
                ' This must come after the assignment above. It clears the flag that the setter
                ' just raised, so the credential choice counts as the constructor's default and a
                ' later move to a remote Url can still withdraw it.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Every endpoint that is not local, including the default one set above, marks the
                ' setting as explicit. From then on no Url change touches UseDefaultCredentials by
                ' itself.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This uses Shadows, not Overrides. Code that holds this client through a
        ''' SoapHttpClientProtocol or WebClientProtocol reference sets the base Url directly and
        ''' skips the credential rule in this setter.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads the base value directly, so it also shows an endpoint that was stored
                ' through a base-typed reference and so skipped the setter below.
                Return MyBase.Url
            End Get
            Set
                ' The three tests run left to right, and AndAlso stops at the first False, so
                ' value is parsed only when the first two pass. Trace: the base Url is on
                ' localhost at port 8080 and the flag is False. Assigning a localhost URL on port
                ' 80 passes all three tests, because port 80 is below 1024 and counts as remote,
                ' so base credentials are switched off. The move from remote to local never
                ' switches them back on here.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so the explicit flag stays false.
                    ' Going through the shadowed property would record the change as a caller's
                    ' choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The value is stored last on purpose, because the check above must see the old
                ' endpoint in MyBase.Url. If it were stored first, the first and third tests would
                ' look at the same URL, which cannot be both local and not local, and credentials
                ' would never be withdrawn.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed like Url: assignments through a base-typed reference do not set the explicit
        ''' flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reads the base value. The Url setter can switch that value to False without
                ' going through this property, so a read here can differ from the last value
                ' assigned here.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' True makes requests go out with the default credentials of the running process.
                ' False leaves only whatever the base Credentials property holds.
                MyBase.UseDefaultCredentials = value
                ' Any assignment counts as explicit, even one that repeats the current value.
                ' After it, moving between local and remote endpoints leaves the credential
                ' setting alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event GetUgyfelcsoportCompleted As GetUgyfelcsoportCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUgyfelcsoportokCompleted As GetUgyfelcsoportokCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareUgyfelcsoportokCompleted As PrepareUgyfelcsoportokCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchUgyfelcsoportokCompleted As FetchUgyfelcsoportokCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertUgyfelcsoportCompleted As InsertUgyfelcsoportCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateUgyfelcsoportCompleted As UpdateUgyfelcsoportCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUgyfelCompleted As GetUgyfelCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUgyfelekCompleted As GetUgyfelekCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareUgyfelekCompleted As PrepareUgyfelekCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchUgyfelekCompleted As FetchUgyfelekCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertUgyfelCompleted As InsertUgyfelCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateUgyfelCompleted As UpdateUgyfelCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUgyfelCimCompleted As GetUgyfelCimCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUgyfelCimekCompleted As GetUgyfelCimekCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareUgyfelCimekCompleted As PrepareUgyfelCimekCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchUgyfelCimekCompleted As FetchUgyfelCimekCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertUgyfelCimCompleted As InsertUgyfelCimCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateUgyfelCimCompleted As UpdateUgyfelCimCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertUgyfelBontottCimCompleted As InsertUgyfelBontottCimCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateUgyfelBontottCimCompleted As UpdateUgyfelBontottCimCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertUgyfelCim2Completed As InsertUgyfelCim2CompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateUgyfelCim2Completed As UpdateUgyfelCim2CompletedEventHandler
        
        '''<remarks/>
        Public Event InsertUgyfelBontottCim2Completed As InsertUgyfelBontottCim2CompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateUgyfelBontottCim2Completed As UpdateUgyfelBontottCim2CompletedEventHandler
        
        '''<remarks/>
        Public Event GetUgyfelBankCompleted As GetUgyfelBankCompletedEventHandler
        
        '''<remarks/>
        Public Event GetUgyfelBankokCompleted As GetUgyfelBankokCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareUgyfelBankokCompleted As PrepareUgyfelBankokCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchUgyfelBankokCompleted As FetchUgyfelBankokCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertUgyfelBankCompleted As InsertUgyfelBankCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateUgyfelBankCompleted As UpdateUgyfelBankCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertUgyfelBank2Completed As InsertUgyfelBank2CompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateUgyfelBank2Completed As UpdateUgyfelBank2CompletedEventHandler
        
        '''<remarks/>
        Public Event UgyfelOsszevonasCompleted As UgyfelOsszevonasCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#GetUgyfelcsoport", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function GetUgyfelcsoport(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetUgyfelcsoportResponse
            ' Invoke looks up this class's method by this name and reads its SoapRpcMethod
            ' attribute, so the string must stay equal to the method's own name. The array must
            ' list the arguments in the order of the method's parameters, because they are
            ' serialized by position under those parameter names. A fault returned by the server
            ' is thrown as SoapException, and a transport failure as WebException. This call reads
            ' one customer group by ID.
            Dim results() As Object = Me.Invoke("GetUgyfelcsoport", New Object() {SessionID, Conn, ID})
            ' With no ByRef parameters the result array has a single entry, element 0. It holds
            ' the part named "return" declared on the function's return type.
            Return CType(results(0),TGetUgyfelcsoportResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetUgyfelcsoport(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once. The call must be finished by passing the same IAsyncResult to
            ' EndGetUgyfelcsoport, which is where the response and any error arrive.
            Return Me.BeginInvoke("GetUgyfelcsoport", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUgyfelcsoport(ByVal asyncResult As System.IAsyncResult) As TGetUgyfelcsoportResponse
            ' EndInvoke blocks until the request completes if it has not already, then rethrows
            ' any failure from it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Nothing here checks that asyncResult came from BeginGetUgyfelcsoport. A handle from
            ' another operation on this client fails at this cast only if that operation's
            ' response type differs.
            Return CType(results(0),TGetUgyfelcsoportResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelcsoportAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' Passes Nothing as userState, so the Completed event reports UserState as Nothing.
            Me.GetUgyfelcsoportAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelcsoportAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' The delegate is created lazily. The check takes no lock, but two threads racing here
            ' each store an equivalent delegate, so the outcome is the same.
            If (Me.GetUgyfelcsoportOperationCompleted Is Nothing) Then
                ' The delegate is stored once and passed to every later InvokeAsync call for this
                ' operation, so the handler below runs for each completion, whichever call started
                ' it. Only userState tells those completions apart.
                Me.GetUgyfelcsoportOperationCompleted = AddressOf Me.OnGetUgyfelcsoportOperationCompleted
            End If
            ' userState comes back as UserState in the Completed event and is the key CancelAsync
            ' uses to stop this call. Keep it distinct among calls that are still pending.
            Me.InvokeAsync("GetUgyfelcsoport", New Object() {SessionID, Conn, ID}, Me.GetUgyfelcsoportOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the call finishes. InvokeAsync posts it to the synchronization context
        ''' captured when the call started, so a call begun on a UI thread completes on that thread.
        ''' If no handler is attached, the outcome is dropped, including any error.
        ''' </summary>
        Private Sub OnGetUgyfelcsoportOperationCompleted(ByVal arg As Object)
            ' GetUgyfelcsoportCompletedEvent is the backing field Visual Basic creates for the
            ' event, and Nothing means no handler is attached.
            If (Not (Me.GetUgyfelcsoportCompletedEvent) Is Nothing) Then
                ' The base passes its completion data as Object, so this cast is needed. It is
                ' checked at run time and throws InvalidCastException if any other type arrives.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed or cancelled call still raises this event. Handlers must check Error
                ' and Cancelled before reading the result.
                RaiseEvent GetUgyfelcsoportCompleted(Me, New GetUgyfelcsoportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#GetUgyfelcsoportok", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function GetUgyfelcsoportok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetUgyfelcsoportokResponse
            ' Mezo and Ertek are sent as plain strings with no check here, so an empty or unknown
            ' field name reaches the server as given. The whole match set comes back in one
            ' response. The Prepare and Fetch pair returns the same response type a page at a
            ' time.
            Dim results() As Object = Me.Invoke("GetUgyfelcsoportok", New Object() {SessionID, Conn, Mezo, Ertek})
            ' If element 0 is Nothing, CType returns Nothing without error. Callers that read
            ' fields of the response must test for that first.
            Return CType(results(0),TGetUgyfelcsoportokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetUgyfelcsoportok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Builds the same argument array as the blocking call. SessionID, Conn, Mezo and Ertek
            ' must keep this order, since BeginInvoke also serializes by position. asyncState
            ' comes back as AsyncState on the returned IAsyncResult, so a callback can tell which
            ' request finished.
            Return Me.BeginInvoke("GetUgyfelcsoportok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUgyfelcsoportok(ByVal asyncResult As System.IAsyncResult) As TGetUgyfelcsoportokResponse
            ' If a callback was passed to the Begin method, calling this End method from inside
            ' that callback does not wait, because the request has already finished by then.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The unpaged search and its Fetch counterpart both answer with
            ' TGetUgyfelcsoportokResponse, so code that reads this result can be shared with
            ' EndFetchUgyfelcsoportok.
            Return CType(results(0),TGetUgyfelcsoportokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelcsoportokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Every call through this overload uses the same Nothing userState. The base class
            ' keeps pending event-based calls keyed by userState. A second call made while the
            ' first is still pending does not run: its Completed event reports an
            ' ArgumentException in Error. Searches that overlap need distinct userState values,
            ' passed through the other overload.
            Me.GetUgyfelcsoportokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelcsoportokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' Only this operation's field is tested. The other operations fill their own fields
            ' the first time they are used.
            If (Me.GetUgyfelcsoportokOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance, so completions for this operation
                ' are delivered to the same client object that started them.
                Me.GetUgyfelcsoportokOperationCompleted = AddressOf Me.OnGetUgyfelcsoportokOperationCompleted
            End If
            ' Returns as soon as the call is started. Errors met while the request runs come back
            ' in the Completed event's Error, not as an exception thrown from this line.
            Me.InvokeAsync("GetUgyfelcsoportok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetUgyfelcsoportokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each GetUgyfelcsoportokAsync call, whether that call succeeded, failed or
        ''' was cancelled. The base passes its completion data in arg.
        ''' </summary>
        Private Sub OnGetUgyfelcsoportokOperationCompleted(ByVal arg As Object)
            ' A handler attached after a call has finished sees nothing from that call. Attach
            ' handlers before the Async method is called.
            If (Not (Me.GetUgyfelcsoportokCompletedEvent) Is Nothing) Then
                ' The base hands over an InvokeCompletedEventArgs inside Object, and the cast
                ' recovers the Results, Error, Cancelled and UserState fields read on the next
                ' line.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is handed to the operation's own args type. That type,
                ' not this method, decides how handlers read the search result. Handlers run one
                ' after another on the thread that receives the posted completion.
                RaiseEvent GetUgyfelcsoportokCompleted(Me, New GetUgyfelcsoportokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#PrepareUgyfelcsoportok", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function PrepareUgyfelcsoportok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Opens a paged read with the same filter arguments as GetUgyfelcsoportok. It answers
            ' with a TTransIDResponse, whose TransID the Fetch call takes.
            Dim results() As Object = Me.Invoke("PrepareUgyfelcsoportok", New Object() {SessionID, Conn, Mezo, Ertek})
            ' The Prepare answer is a TTransIDResponse, not a row set. A caller reads the
            ' transaction identifier from it and passes that to FetchUgyfelcsoportok. This client
            ' keeps no copy.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareUgyfelcsoportok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same four filter arguments as the blocking Prepare, in the same order. The
            ' Fetch call can only start after EndPrepareUgyfelcsoportok has produced the
            ' identifier.
            Return Me.BeginInvoke("PrepareUgyfelcsoportok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareUgyfelcsoportok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' Any failure of the Prepare request is rethrown here, so no identifier exists to
            ' fetch with.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts to TTransIDResponse. A Nothing element passes through as Nothing.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareUgyfelcsoportokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Passes Nothing as userState. While one event-based Prepare is pending, a second one
            ' through this overload is refused by the base, with an ArgumentException reported in
            ' Error.
            Me.PrepareUgyfelcsoportokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareUgyfelcsoportokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The Prepare field is separate from the Get field, so using one event form does not
            ' create the other's delegate.
            If (Me.PrepareUgyfelcsoportokOperationCompleted Is Nothing) Then
                Me.PrepareUgyfelcsoportokOperationCompleted = AddressOf Me.OnPrepareUgyfelcsoportokOperationCompleted
            End If
            ' The identifier arrives only later, in PrepareUgyfelcsoportokCompleted. A
            ' FetchUgyfelcsoportokAsync call must wait for that event.
            Me.InvokeAsync("PrepareUgyfelcsoportok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareUgyfelcsoportokOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareUgyfelcsoportokOperationCompleted(ByVal arg As Object)
            ' If nothing handles PrepareUgyfelcsoportokCompleted, the Prepare answer is discarded,
            ' and the identifier the Fetch call needs is lost with it.
            If (Not (Me.PrepareUgyfelcsoportokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers must check Error and Cancelled before taking the identifier, because a
                ' failed Prepare raises this same event.
                RaiseEvent PrepareUgyfelcsoportokCompleted(Me, New PrepareUgyfelcsoportokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#FetchUgyfelcsoportok", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function FetchUgyfelcsoportok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetUgyfelcsoportokResponse
            ' Sends only SessionID, TransID and Size, with no Conn. Both strings must belong to
            ' the session that ran the Prepare call. Size is passed as given, and zero or negative
            ' values are not rejected here. The answer has the same type as GetUgyfelcsoportok's,
            ' so one reader can handle both.
            Dim results() As Object = Me.Invoke("FetchUgyfelcsoportok", New Object() {SessionID, TransID, Size})
            ' A Fetch response has the same type as the unpaged search, so one routine can read
            ' both. The client tracks no paging position, so the caller must keep the TransID and
            ' pass it on each call.
            Return CType(results(0),TGetUgyfelcsoportokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchUgyfelcsoportok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three elements in the order SessionID, TransID, Size. Size is boxed as an Integer
            ' and serialized under its parameter name.
            Return Me.BeginInvoke("FetchUgyfelcsoportok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchUgyfelcsoportok(ByVal asyncResult As System.IAsyncResult) As TGetUgyfelcsoportokResponse
            ' A transport failure or server fault during the page request is rethrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts the page to TGetUgyfelcsoportokResponse, the same type EndGetUgyfelcsoportok
            ' returns.
            Return CType(results(0),TGetUgyfelcsoportokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchUgyfelcsoportokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Uses the Nothing userState. Fetching the next page before this one has completed
            ' therefore needs the overload that takes distinct userState values.
            Me.FetchUgyfelcsoportokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchUgyfelcsoportokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The delegate is created on the first event-based fetch only.
            If (Me.FetchUgyfelcsoportokOperationCompleted Is Nothing) Then
                Me.FetchUgyfelcsoportokOperationCompleted = AddressOf Me.OnFetchUgyfelcsoportokOperationCompleted
            End If
            ' Each page request is its own InvokeAsync call. Completions for different pages can
            ' arrive through the same event and are matched to their requests by UserState.
            Me.InvokeAsync("FetchUgyfelcsoportok", New Object() {SessionID, TransID, Size}, Me.FetchUgyfelcsoportokOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchUgyfelcsoportokOperationCompleted(ByVal arg As Object)
            ' No handler means a fetched page is discarded, and nothing here fetches it again.
            If (Not (Me.FetchUgyfelcsoportokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the page. Error and Cancelled must be checked first, because a
                ' failed fetch raises this event too.
                RaiseEvent FetchUgyfelcsoportokCompleted(Me, New FetchUgyfelcsoportokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#InsertUgyfelcsoport", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function InsertUgyfelcsoport(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelcsoportRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' All of Adatok goes in one request, so a batch of groups costs a single round trip.
            ' Nothing or an empty array is sent as given, with no check here.
            Dim results() As Object = Me.Invoke("InsertUgyfelcsoport", New Object() {SessionID, Conn, Adatok})
            ' TIDkResponse is also the answer type of the group update and of the plain customer,
            ' address and bank inserts and updates. Code that reads it can be shared across those
            ' calls.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertUgyfelcsoport(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelcsoportRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array reference goes into the message as one argument. It is serialized when the
            ' request is built, so later changes to Adatok have no effect on a request that has
            ' already been sent.
            Return Me.BeginInvoke("InsertUgyfelcsoport", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertUgyfelcsoport(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Rethrows any failure, so a caller must not assume the groups were stored unless this
            ' returns.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing element passes through CType as Nothing rather than throwing.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelcsoportAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelcsoportRemotable)
            ' Passes Nothing as userState. Two overlapping inserts through this overload lead to
            ' the second being refused, with an ArgumentException reported in its Completed event.
            Me.InsertUgyfelcsoportAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelcsoportAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelcsoportRemotable, ByVal userState As Object)
            ' Lazily sets the insert delegate. This field is separate from the update field.
            If (Me.InsertUgyfelcsoportOperationCompleted Is Nothing) Then
                Me.InsertUgyfelcsoportOperationCompleted = AddressOf Me.OnInsertUgyfelcsoportOperationCompleted
            End If
            ' Adatok is passed as the third element, keeping the order SessionID, Conn, Adatok
            ' that the method's parameters declare.
            Me.InvokeAsync("InsertUgyfelcsoport", New Object() {SessionID, Conn, Adatok}, Me.InsertUgyfelcsoportOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertUgyfelcsoportOperationCompleted(ByVal arg As Object)
            ' An insert whose completion has no handler gives no report of success or failure to
            ' the caller.
            If (Not (Me.InsertUgyfelcsoportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked before Results, because a failed insert
                ' raises this event as well.
                RaiseEvent InsertUgyfelcsoportCompleted(Me, New InsertUgyfelcsoportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#UpdateUgyfelcsoport", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function UpdateUgyfelcsoport(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelcsoportRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Takes the same types as InsertUgyfelcsoport, and only the action name tells the two
            ' apart. Exchanging the name strings between the two methods would turn updates into
            ' inserts without any compile error.
            Dim results() As Object = Me.Invoke("UpdateUgyfelcsoport", New Object() {SessionID, Conn, Adatok})
            ' Same cast as the insert, since both return TIDkResponse.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateUgyfelcsoport(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelcsoportRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begins the update with the same three-element array as BeginInsertUgyfelcsoport.
            ' Only the operation name differs.
            Return Me.BeginInvoke("UpdateUgyfelcsoport", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateUgyfelcsoport(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' If the asyncResult came from BeginInsertUgyfelcsoport, nothing here notices, because
            ' both response types are TIDkResponse. Use the End method that matches the Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the update's TIDkResponse.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelcsoportAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelcsoportRemotable)
            ' Same Nothing userState rule as the other short overloads: overlapping calls through
            ' it are refused by the base.
            Me.UpdateUgyfelcsoportAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelcsoportAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelcsoportRemotable, ByVal userState As Object)
            If (Me.UpdateUgyfelcsoportOperationCompleted Is Nothing) Then
                ' Points at OnUpdateUgyfelcsoportOperationCompleted, so update completions never
                ' raise the insert event.
                Me.UpdateUgyfelcsoportOperationCompleted = AddressOf Me.OnUpdateUgyfelcsoportOperationCompleted
            End If
            ' The name string is what makes this an update. Copying it from the insert by mistake
            ' would send inserts, and no compile error would show it.
            Me.InvokeAsync("UpdateUgyfelcsoport", New Object() {SessionID, Conn, Adatok}, Me.UpdateUgyfelcsoportOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateUgyfelcsoportOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateUgyfelcsoportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation's own args type wraps the update result.
                RaiseEvent UpdateUgyfelcsoportCompleted(Me, New UpdateUgyfelcsoportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#GetUgyfel", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function GetUgyfel(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetUgyfelResponse
            ' Reads one customer by ID. Like every call here, it carries SessionID and Conn first,
            ' in that order.
            Dim results() As Object = Me.Invoke("GetUgyfel", New Object() {SessionID, Conn, ID})
            ' If element 0 is Nothing, so is the returned response. Callers that read its fields
            ' must test for that first.
            Return CType(results(0),TGetUgyfelResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetUgyfel(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Argument order SessionID, Conn, ID, as in the blocking GetUgyfel.
            Return Me.BeginInvoke("GetUgyfel", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUgyfel(ByVal asyncResult As System.IAsyncResult) As TGetUgyfelResponse
            ' Blocks until the request completes if it has not already, then rethrows any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetUgyfelResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' Passes Nothing as userState, so only one event-based GetUgyfel through this overload
            ' can be pending at a time.
            Me.GetUgyfelAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' The delegate is created only on the first event-based read.
            If (Me.GetUgyfelOperationCompleted Is Nothing) Then
                Me.GetUgyfelOperationCompleted = AddressOf Me.OnGetUgyfelOperationCompleted
            End If
            ' Returns at once. The customer arrives through GetUgyfelCompleted.
            Me.InvokeAsync("GetUgyfel", New Object() {SessionID, Conn, ID}, Me.GetUgyfelOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUgyfelOperationCompleted(ByVal arg As Object)
            ' Reads the event's backing field. RaiseEvent below checks it again, so a handler
            ' removed in between causes no error.
            If (Not (Me.GetUgyfelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers must check Error and Cancelled before reading the customer.
                RaiseEvent GetUgyfelCompleted(Me, New GetUgyfelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#GetUgyfelek", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function GetUgyfelek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetUgyfelekResponse
            ' Unpaged customer search by one field and value. PrepareUgyfelek and FetchUgyfelek
            ' give the same result type in pages.
            Dim results() As Object = Me.Invoke("GetUgyfelek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' Casts to TGetUgyfelekResponse, the same type FetchUgyfelek returns.
            Return CType(results(0),TGetUgyfelekResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetUgyfelek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Four arguments in the order SessionID, Conn, Mezo, Ertek, serialized by position.
            Return Me.BeginInvoke("GetUgyfelek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUgyfelek(ByVal asyncResult As System.IAsyncResult) As TGetUgyfelekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns the same response type as the blocking call, so both can share one reader.
            Return CType(results(0),TGetUgyfelekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Uses Nothing as userState. Overlapping searches need the overload that takes a
            ' distinct userState.
            Me.GetUgyfelekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' Lazily creates the delegate. Several threads may race here harmlessly, since each
            ' stores an equivalent delegate.
            If (Me.GetUgyfelekOperationCompleted Is Nothing) Then
                Me.GetUgyfelekOperationCompleted = AddressOf Me.OnGetUgyfelekOperationCompleted
            End If
            ' Errors met while the request runs come back through GetUgyfelekCompleted, not as an
            ' exception from this line.
            Me.InvokeAsync("GetUgyfelek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetUgyfelekOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUgyfelekOperationCompleted(ByVal arg As Object)
            ' Without a handler the search result is discarded.
            If (Not (Me.GetUgyfelekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation's args type wraps the customer list from Results.
                RaiseEvent GetUgyfelekCompleted(Me, New GetUgyfelekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#PrepareUgyfelek", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function PrepareUgyfelek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Opens a paged customer read. The TransID in the answer is what FetchUgyfelek
            ' expects.
            Dim results() As Object = Me.Invoke("PrepareUgyfelek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' The answer holds the identifier for the following Fetch calls. This client stores no
            ' copy of it, so the caller must keep it.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareUgyfelek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same four filter arguments as GetUgyfelek, in the same order.
            Return Me.BeginInvoke("PrepareUgyfelek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareUgyfelek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts to TTransIDResponse. A Nothing element passes through as Nothing.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareUgyfelekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Passes Nothing as userState. Only one event-based Prepare through this overload can
            ' be pending at a time.
            Me.PrepareUgyfelekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareUgyfelekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.PrepareUgyfelekOperationCompleted Is Nothing) Then
                Me.PrepareUgyfelekOperationCompleted = AddressOf Me.OnPrepareUgyfelekOperationCompleted
            End If
            ' The identifier reaches the caller only in PrepareUgyfelekCompleted.
            ' FetchUgyfelekAsync cannot start before that event.
            Me.InvokeAsync("PrepareUgyfelek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareUgyfelekOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareUgyfelekOperationCompleted(ByVal arg As Object)
            ' Without a handler the Prepare answer, and the identifier in it, is lost.
            If (Not (Me.PrepareUgyfelekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed Prepare raises this event too, so Error must be checked before the
                ' identifier is used.
                RaiseEvent PrepareUgyfelekCompleted(Me, New PrepareUgyfelekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#FetchUgyfelek", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function FetchUgyfelek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetUgyfelekResponse
            ' The page-fetch rules of FetchUgyfelcsoportok apply here too: no Conn is sent, and
            ' Size is not checked here.
            Dim results() As Object = Me.Invoke("FetchUgyfelek", New Object() {SessionID, TransID, Size})
            ' Casts the page to TGetUgyfelekResponse, the same type GetUgyfelek returns.
            Return CType(results(0),TGetUgyfelekResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchUgyfelek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array has three elements in the order SessionID, TransID, Size.
            Return Me.BeginInvoke("FetchUgyfelek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchUgyfelek(ByVal asyncResult As System.IAsyncResult) As TGetUgyfelekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The page has the same type as the unpaged search result.
            Return CType(results(0),TGetUgyfelekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchUgyfelekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Passes Nothing as userState. Requesting the next page before this one completes
            ' needs distinct userState values.
            Me.FetchUgyfelekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchUgyfelekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            If (Me.FetchUgyfelekOperationCompleted Is Nothing) Then
                Me.FetchUgyfelekOperationCompleted = AddressOf Me.OnFetchUgyfelekOperationCompleted
            End If
            ' Each page is its own request. Completions are matched to requests only by UserState.
            Me.InvokeAsync("FetchUgyfelek", New Object() {SessionID, TransID, Size}, Me.FetchUgyfelekOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchUgyfelekOperationCompleted(ByVal arg As Object)
            ' Without a handler a fetched page is discarded.
            If (Not (Me.FetchUgyfelekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the page. Error and Cancelled come first.
                RaiseEvent FetchUgyfelekCompleted(Me, New FetchUgyfelekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#InsertUgyfel", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function InsertUgyfel(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Adds customers in one batch request. The TIDkResponse answer has the same type as
            ' the group and address inserts.
            Dim results() As Object = Me.Invoke("InsertUgyfel", New Object() {SessionID, Conn, Adatok})
            ' The TIDkResponse cast is shared with the group, address and bank inserts.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertUgyfel(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Adatok is serialized as one element, so every customer in the array travels in a
            ' single request.
            Return Me.BeginInvoke("InsertUgyfel", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertUgyfel(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Rethrows any failure. Until this returns, the caller cannot know whether the
            ' customers were stored.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelRemotable)
            ' Passes Nothing as userState. Overlapping inserts through this overload lead to the
            ' second being refused, with an ArgumentException in Error.
            Me.InsertUgyfelAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelRemotable, ByVal userState As Object)
            If (Me.InsertUgyfelOperationCompleted Is Nothing) Then
                Me.InsertUgyfelOperationCompleted = AddressOf Me.OnInsertUgyfelOperationCompleted
            End If
            ' Keeps the order SessionID, Conn, Adatok, matching the parameters.
            Me.InvokeAsync("InsertUgyfel", New Object() {SessionID, Conn, Adatok}, Me.InsertUgyfelOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertUgyfelOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the caller gets no report of the insert's outcome.
            If (Not (Me.InsertUgyfelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked before the insert result is read.
                RaiseEvent InsertUgyfelCompleted(Me, New InsertUgyfelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#UpdateUgyfel", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function UpdateUgyfel(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Same message shape as InsertUgyfel; only the action name separates an update from an
            ' insert.
            Dim results() As Object = Me.Invoke("UpdateUgyfel", New Object() {SessionID, Conn, Adatok})
            ' Same response type as InsertUgyfel, so only the operation name marks this as an
            ' update.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateUgyfel(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same three-element array as BeginInsertUgyfel. The name string is the only
            ' difference.
            Return Me.BeginInvoke("UpdateUgyfel", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateUgyfel(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' A handle from BeginInsertUgyfel would pass through here unnoticed, since both
            ' answers are TIDkResponse.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelRemotable)
            ' Passes Nothing as userState, with the same one-pending-call rule as the other short
            ' overloads.
            Me.UpdateUgyfelAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelRemotable, ByVal userState As Object)
            If (Me.UpdateUgyfelOperationCompleted Is Nothing) Then
                ' Binds update completions to their own handler, so UpdateUgyfelCompleted and
                ' InsertUgyfelCompleted never mix.
                Me.UpdateUgyfelOperationCompleted = AddressOf Me.OnUpdateUgyfelOperationCompleted
            End If
            ' The operation name here sets the SOAP action, so it must stay "UpdateUgyfel".
            Me.InvokeAsync("UpdateUgyfel", New Object() {SessionID, Conn, Adatok}, Me.UpdateUgyfelOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateUgyfelOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateUgyfelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The update result is wrapped in UpdateUgyfelCompletedEventArgs.
                RaiseEvent UpdateUgyfelCompleted(Me, New UpdateUgyfelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#GetUgyfelCim", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function GetUgyfelCim(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetUgyfelCimResponse
            ' Reads one whole-form customer address by ID.
            Dim results() As Object = Me.Invoke("GetUgyfelCim", New Object() {SessionID, Conn, ID})
            ' Casts to TGetUgyfelCimResponse. A Nothing element gives Nothing.
            Return CType(results(0),TGetUgyfelCimResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetUgyfelCim(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Argument order SessionID, Conn, ID.
            Return Me.BeginInvoke("GetUgyfelCim", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUgyfelCim(ByVal asyncResult As System.IAsyncResult) As TGetUgyfelCimResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as the blocking call.
            Return CType(results(0),TGetUgyfelCimResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelCimAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' Passes Nothing as userState. For overlapping reads, use the overload that takes a
            ' userState.
            Me.GetUgyfelCimAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelCimAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            If (Me.GetUgyfelCimOperationCompleted Is Nothing) Then
                Me.GetUgyfelCimOperationCompleted = AddressOf Me.OnGetUgyfelCimOperationCompleted
            End If
            ' Returns at once. The address arrives through GetUgyfelCimCompleted.
            Me.InvokeAsync("GetUgyfelCim", New Object() {SessionID, Conn, ID}, Me.GetUgyfelCimOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUgyfelCimOperationCompleted(ByVal arg As Object)
            ' Without a handler the address read is discarded.
            If (Not (Me.GetUgyfelCimCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked before the address is read.
                RaiseEvent GetUgyfelCimCompleted(Me, New GetUgyfelCimCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#GetUgyfelCimek", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function GetUgyfelCimek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetUgyfelCimekResponse
            ' Unpaged address search by field and value.
            Dim results() As Object = Me.Invoke("GetUgyfelCimek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' Casts to TGetUgyfelCimekResponse, the same type FetchUgyfelCimek returns.
            Return CType(results(0),TGetUgyfelCimekResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetUgyfelCimek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Four arguments in the order SessionID, Conn, Mezo, Ertek.
            Return Me.BeginInvoke("GetUgyfelCimek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUgyfelCimek(ByVal asyncResult As System.IAsyncResult) As TGetUgyfelCimekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The result has the same type as the paged address fetch.
            Return CType(results(0),TGetUgyfelCimekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelCimekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Uses the Nothing userState. Only one event-based address search through this
            ' overload can be pending at a time.
            Me.GetUgyfelCimekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelCimekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.GetUgyfelCimekOperationCompleted Is Nothing) Then
                Me.GetUgyfelCimekOperationCompleted = AddressOf Me.OnGetUgyfelCimekOperationCompleted
            End If
            ' Failures arrive in GetUgyfelCimekCompleted's Error.
            Me.InvokeAsync("GetUgyfelCimek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetUgyfelCimekOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUgyfelCimekOperationCompleted(ByVal arg As Object)
            ' With no handler attached the address list is discarded.
            If (Not (Me.GetUgyfelCimekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The address list travels in Results, wrapped by the operation's own args type.
                RaiseEvent GetUgyfelCimekCompleted(Me, New GetUgyfelCimekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#PrepareUgyfelCimek", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function PrepareUgyfelCimek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Opens a paged address read for FetchUgyfelCimek.
            Dim results() As Object = Me.Invoke("PrepareUgyfelCimek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' The TTransIDResponse answer holds what FetchUgyfelCimek needs. The caller keeps it,
            ' since this client does not.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareUgyfelCimek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same filter arguments and order as GetUgyfelCimek.
            Return Me.BeginInvoke("PrepareUgyfelCimek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareUgyfelCimek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing element passes through CType as Nothing.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareUgyfelCimekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Passes Nothing as userState, with the one-pending-call rule.
            Me.PrepareUgyfelCimekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareUgyfelCimekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.PrepareUgyfelCimekOperationCompleted Is Nothing) Then
                Me.PrepareUgyfelCimekOperationCompleted = AddressOf Me.OnPrepareUgyfelCimekOperationCompleted
            End If
            ' FetchUgyfelCimekAsync has to wait for PrepareUgyfelCimekCompleted, because only that
            ' event delivers the identifier.
            Me.InvokeAsync("PrepareUgyfelCimek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareUgyfelCimekOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareUgyfelCimekOperationCompleted(ByVal arg As Object)
            ' No handler means the identifier is lost.
            If (Not (Me.PrepareUgyfelCimekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed Prepare raises this event as well. Error must be checked before the
                ' identifier is used.
                RaiseEvent PrepareUgyfelCimekCompleted(Me, New PrepareUgyfelCimekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#FetchUgyfelCimek", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function FetchUgyfelCimek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetUgyfelCimekResponse
            ' Fetches the next address page. Only SessionID, TransID and Size are sent.
            Dim results() As Object = Me.Invoke("FetchUgyfelCimek", New Object() {SessionID, TransID, Size})
            ' Casts the page to TGetUgyfelCimekResponse, shared with the unpaged search.
            Return CType(results(0),TGetUgyfelCimekResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchUgyfelCimek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three elements in the order SessionID, TransID, Size. No Conn is sent.
            Return Me.BeginInvoke("FetchUgyfelCimek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchUgyfelCimek(ByVal asyncResult As System.IAsyncResult) As TGetUgyfelCimekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same response type as EndGetUgyfelCimek.
            Return CType(results(0),TGetUgyfelCimekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchUgyfelCimekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Passes Nothing as userState. Concurrent page requests need distinct states.
            Me.FetchUgyfelCimekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchUgyfelCimekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            If (Me.FetchUgyfelCimekOperationCompleted Is Nothing) Then
                Me.FetchUgyfelCimekOperationCompleted = AddressOf Me.OnFetchUgyfelCimekOperationCompleted
            End If
            ' Each page is a separate request, matched to its completion by UserState.
            Me.InvokeAsync("FetchUgyfelCimek", New Object() {SessionID, TransID, Size}, Me.FetchUgyfelCimekOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchUgyfelCimekOperationCompleted(ByVal arg As Object)
            ' Without a handler a fetched address page is discarded.
            If (Not (Me.FetchUgyfelCimekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked before the page is read.
                RaiseEvent FetchUgyfelCimekCompleted(Me, New FetchUgyfelCimekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#InsertUgyfelCim", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function InsertUgyfelCim(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Adds whole-form addresses in one request.
            Dim results() As Object = Me.Invoke("InsertUgyfelCim", New Object() {SessionID, Conn, Adatok})
            ' Casts to TIDkResponse. InsertUgyfelCim2 takes the same input but answers with a
            ' different type.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertUgyfelCim(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the whole-form address insert with the same arguments as the blocking call.
            Return Me.BeginInvoke("InsertUgyfelCim", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertUgyfelCim(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Rethrows any failure of the insert.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Callers that switch to InsertUgyfelCim2 must also change the type they read, because
            ' this cast expects TIDkResponse.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelCimAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable)
            ' Passes Nothing as userState, so overlapping inserts through this overload are
            ' refused by the base.
            Me.InsertUgyfelCimAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelCimAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable, ByVal userState As Object)
            If (Me.InsertUgyfelCimOperationCompleted Is Nothing) Then
                Me.InsertUgyfelCimOperationCompleted = AddressOf Me.OnInsertUgyfelCimOperationCompleted
            End If
            ' Sends TUgyfelCimRemotable records, not the split-part TUgyfelBontottCimRemotable
            ' ones.
            Me.InvokeAsync("InsertUgyfelCim", New Object() {SessionID, Conn, Adatok}, Me.InsertUgyfelCimOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertUgyfelCimOperationCompleted(ByVal arg As Object)
            ' No handler means no report of the insert's outcome.
            If (Not (Me.InsertUgyfelCimCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the insert result in InsertUgyfelCimCompletedEventArgs.
                RaiseEvent InsertUgyfelCimCompleted(Me, New InsertUgyfelCimCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#UpdateUgyfelCim", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function UpdateUgyfelCim(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Updates whole-form addresses in one request.
            Dim results() As Object = Me.Invoke("UpdateUgyfelCim", New Object() {SessionID, Conn, Adatok})
            ' Same answer type as InsertUgyfelCim. Only the operation name differs.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateUgyfelCim(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array matches BeginInsertUgyfelCim element for element.
            Return Me.BeginInvoke("UpdateUgyfelCim", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateUgyfelCim(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' A handle from BeginInsertUgyfelCim would not be detected here, because both answers
            ' cast to TIDkResponse.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelCimAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable)
            ' Passes Nothing as userState, with the one-pending-call rule.
            Me.UpdateUgyfelCimAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelCimAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable, ByVal userState As Object)
            If (Me.UpdateUgyfelCimOperationCompleted Is Nothing) Then
                Me.UpdateUgyfelCimOperationCompleted = AddressOf Me.OnUpdateUgyfelCimOperationCompleted
            End If
            ' The name "UpdateUgyfelCim" picks the server operation, because the message has the
            ' same shape as the insert's.
            Me.InvokeAsync("UpdateUgyfelCim", New Object() {SessionID, Conn, Adatok}, Me.UpdateUgyfelCimOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateUgyfelCimOperationCompleted(ByVal arg As Object)
            ' Without a handler the update's outcome is not seen.
            If (Not (Me.UpdateUgyfelCimCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked first.
                RaiseEvent UpdateUgyfelCimCompleted(Me, New UpdateUgyfelCimCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#InsertUgyfelBontottCim", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function InsertUgyfelBontottCim(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Adds addresses given as split parts in TUgyfelBontottCimRemotable records. That type
            ' is in the class's SoapInclude list, which lets the serializer handle it where a base
            ' type is declared.
            Dim results() As Object = Me.Invoke("InsertUgyfelBontottCim", New Object() {SessionID, Conn, Adatok})
            ' The split-part insert answers with TIDkResponse, the same type as the whole-form
            ' insert.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertUgyfelBontottCim(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends TUgyfelBontottCimRemotable records in the third position.
            Return Me.BeginInvoke("InsertUgyfelBontottCim", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertUgyfelBontottCim(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Rethrows any failure, including an InvalidOperationException from the serializer if
            ' a record's type is one it does not know.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing element gives Nothing.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelBontottCimAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable)
            ' Passes Nothing as userState, so only one event-based split-part insert through this
            ' overload can be pending at a time.
            Me.InsertUgyfelBontottCimAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelBontottCimAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable, ByVal userState As Object)
            If (Me.InsertUgyfelBontottCimOperationCompleted Is Nothing) Then
                Me.InsertUgyfelBontottCimOperationCompleted = AddressOf Me.OnInsertUgyfelBontottCimOperationCompleted
            End If
            ' Failures come back in InsertUgyfelBontottCimCompleted's Error.
            Me.InvokeAsync("InsertUgyfelBontottCim", New Object() {SessionID, Conn, Adatok}, Me.InsertUgyfelBontottCimOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertUgyfelBontottCimOperationCompleted(ByVal arg As Object)
            ' No handler means the insert's outcome is lost.
            If (Not (Me.InsertUgyfelBontottCimCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result is wrapped in InsertUgyfelBontottCimCompletedEventArgs.
                RaiseEvent InsertUgyfelBontottCimCompleted(Me, New InsertUgyfelBontottCimCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#UpdateUgyfelBontottCim", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function UpdateUgyfelBontottCim(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Updates split-part addresses. The answer type matches the whole-form update.
            Dim results() As Object = Me.Invoke("UpdateUgyfelBontottCim", New Object() {SessionID, Conn, Adatok})
            ' Casts to TIDkResponse, like the whole-form update.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateUgyfelBontottCim(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same array shape as the split-part insert. The name string marks this as an update.
            Return Me.BeginInvoke("UpdateUgyfelBontottCim", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateUgyfelBontottCim(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' A handle from BeginInsertUgyfelBontottCim would not be caught here, since both
            ' answers are TIDkResponse.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelBontottCimAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable)
            ' Passes Nothing as userState, with the one-pending-call rule.
            Me.UpdateUgyfelBontottCimAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelBontottCimAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable, ByVal userState As Object)
            If (Me.UpdateUgyfelBontottCimOperationCompleted Is Nothing) Then
                Me.UpdateUgyfelBontottCimOperationCompleted = AddressOf Me.OnUpdateUgyfelBontottCimOperationCompleted
            End If
            ' Sends split-part records under the "UpdateUgyfelBontottCim" operation name.
            Me.InvokeAsync("UpdateUgyfelBontottCim", New Object() {SessionID, Conn, Adatok}, Me.UpdateUgyfelBontottCimOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateUgyfelBontottCimOperationCompleted(ByVal arg As Object)
            ' Without a handler the update's outcome is discarded.
            If (Not (Me.UpdateUgyfelBontottCimCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked before the result is read.
                RaiseEvent UpdateUgyfelBontottCimCompleted(Me, New UpdateUgyfelBontottCimCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#InsertUgyfelCim2", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function InsertUgyfelCim2(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TUgyf_IDGySorIDkResponse
            ' Takes the same input as InsertUgyfelCim but answers with TUgyf_IDGySorIDkResponse
            ' instead of TIDkResponse. Changing the return type here also means changing the End
            ' method, the cast and the event arguments to match.
            Dim results() As Object = Me.Invoke("InsertUgyfelCim2", New Object() {SessionID, Conn, Adatok})
            ' The cast target is TUgyf_IDGySorIDkResponse, so code written for InsertUgyfelCim's
            ' TIDkResponse cannot read this answer unchanged.
            Return CType(results(0),TUgyf_IDGySorIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertUgyfelCim2(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same arguments as BeginInsertUgyfelCim, but under the "InsertUgyfelCim2" name, which
            ' selects the other response.
            Return Me.BeginInvoke("InsertUgyfelCim2", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertUgyfelCim2(ByVal asyncResult As System.IAsyncResult) As TUgyf_IDGySorIDkResponse
            ' Rethrows any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This cast must match the Invoke cast and the event args type of this operation.
            Return CType(results(0),TUgyf_IDGySorIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelCim2Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable)
            ' Passes Nothing as userState. Overlapping calls through this overload are refused by
            ' the base.
            Me.InsertUgyfelCim2Async(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelCim2Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable, ByVal userState As Object)
            If (Me.InsertUgyfelCim2OperationCompleted Is Nothing) Then
                Me.InsertUgyfelCim2OperationCompleted = AddressOf Me.OnInsertUgyfelCim2OperationCompleted
            End If
            ' The operation name, not the argument types, separates this call from
            ' InsertUgyfelCim.
            Me.InvokeAsync("InsertUgyfelCim2", New Object() {SessionID, Conn, Adatok}, Me.InsertUgyfelCim2OperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertUgyfelCim2OperationCompleted(ByVal arg As Object)
            ' No handler means the answer is discarded.
            If (Not (Me.InsertUgyfelCim2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with InsertUgyfelCim2CompletedEventArgs, whose result type differs from
                ' that of the plain insert's args.
                RaiseEvent InsertUgyfelCim2Completed(Me, New InsertUgyfelCim2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#UpdateUgyfelCim2", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function UpdateUgyfelCim2(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TUgyf_IDGySorIDkResponse
            ' Update counterpart of InsertUgyfelCim2, with the same response type.
            Dim results() As Object = Me.Invoke("UpdateUgyfelCim2", New Object() {SessionID, Conn, Adatok})
            ' Casts to TUgyf_IDGySorIDkResponse, the same type as InsertUgyfelCim2.
            Return CType(results(0),TUgyf_IDGySorIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateUgyfelCim2(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same argument array as the blocking call.
            Return Me.BeginInvoke("UpdateUgyfelCim2", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateUgyfelCim2(ByVal asyncResult As System.IAsyncResult) As TUgyf_IDGySorIDkResponse
            ' Passing a handle from BeginInsertUgyfelCim2 would go unnoticed, because the response
            ' types match.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TUgyf_IDGySorIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelCim2Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable)
            ' Passes Nothing as userState, with the one-pending-call rule.
            Me.UpdateUgyfelCim2Async(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelCim2Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelCimRemotable, ByVal userState As Object)
            If (Me.UpdateUgyfelCim2OperationCompleted Is Nothing) Then
                Me.UpdateUgyfelCim2OperationCompleted = AddressOf Me.OnUpdateUgyfelCim2OperationCompleted
            End If
            ' Sent under "UpdateUgyfelCim2". The message shape matches both UpdateUgyfelCim and
            ' InsertUgyfelCim2.
            Me.InvokeAsync("UpdateUgyfelCim2", New Object() {SessionID, Conn, Adatok}, Me.UpdateUgyfelCim2OperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateUgyfelCim2OperationCompleted(ByVal arg As Object)
            ' Without a handler the update's answer is lost.
            If (Not (Me.UpdateUgyfelCim2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked before the result is read.
                RaiseEvent UpdateUgyfelCim2Completed(Me, New UpdateUgyfelCim2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#InsertUgyfelBontottCim2", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function InsertUgyfelBontottCim2(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TUgyf_IDGySorIDkResponse
            ' Split-part address insert that answers with TUgyf_IDGySorIDkResponse.
            Dim results() As Object = Me.Invoke("InsertUgyfelBontottCim2", New Object() {SessionID, Conn, Adatok})
            ' Casts to TUgyf_IDGySorIDkResponse, unlike InsertUgyfelBontottCim.
            Return CType(results(0),TUgyf_IDGySorIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertUgyfelBontottCim2(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Split-part records travel under "InsertUgyfelBontottCim2".
            Return Me.BeginInvoke("InsertUgyfelBontottCim2", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertUgyfelBontottCim2(ByVal asyncResult As System.IAsyncResult) As TUgyf_IDGySorIDkResponse
            ' Rethrows any failure, including serializer errors for record types it does not know.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The type must stay in step with the blocking method and the event args.
            Return CType(results(0),TUgyf_IDGySorIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelBontottCim2Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable)
            ' Passes Nothing as userState, so overlapping calls through this overload are refused.
            Me.InsertUgyfelBontottCim2Async(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelBontottCim2Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable, ByVal userState As Object)
            If (Me.InsertUgyfelBontottCim2OperationCompleted Is Nothing) Then
                Me.InsertUgyfelBontottCim2OperationCompleted = AddressOf Me.OnInsertUgyfelBontottCim2OperationCompleted
            End If
            ' Results come back through InsertUgyfelBontottCim2Completed.
            Me.InvokeAsync("InsertUgyfelBontottCim2", New Object() {SessionID, Conn, Adatok}, Me.InsertUgyfelBontottCim2OperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertUgyfelBontottCim2OperationCompleted(ByVal arg As Object)
            ' No handler means no report of the outcome.
            If (Not (Me.InsertUgyfelBontottCim2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result is wrapped in InsertUgyfelBontottCim2CompletedEventArgs.
                RaiseEvent InsertUgyfelBontottCim2Completed(Me, New InsertUgyfelBontottCim2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#UpdateUgyfelBontottCim2", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function UpdateUgyfelBontottCim2(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TUgyf_IDGySorIDkResponse
            ' Split-part address update that answers with TUgyf_IDGySorIDkResponse.
            Dim results() As Object = Me.Invoke("UpdateUgyfelBontottCim2", New Object() {SessionID, Conn, Adatok})
            ' Casts to TUgyf_IDGySorIDkResponse.
            Return CType(results(0),TUgyf_IDGySorIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateUgyfelBontottCim2(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same argument array as the split-part insert. The name marks this as an update.
            Return Me.BeginInvoke("UpdateUgyfelBontottCim2", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateUgyfelBontottCim2(ByVal asyncResult As System.IAsyncResult) As TUgyf_IDGySorIDkResponse
            ' A handle from another operation with the same response type would not be detected
            ' here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TUgyf_IDGySorIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelBontottCim2Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable)
            ' Passes Nothing as userState, with the one-pending-call rule.
            Me.UpdateUgyfelBontottCim2Async(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelBontottCim2Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBontottCimRemotable, ByVal userState As Object)
            If (Me.UpdateUgyfelBontottCim2OperationCompleted Is Nothing) Then
                Me.UpdateUgyfelBontottCim2OperationCompleted = AddressOf Me.OnUpdateUgyfelBontottCim2OperationCompleted
            End If
            ' Failures arrive in UpdateUgyfelBontottCim2Completed's Error.
            Me.InvokeAsync("UpdateUgyfelBontottCim2", New Object() {SessionID, Conn, Adatok}, Me.UpdateUgyfelBontottCim2OperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateUgyfelBontottCim2OperationCompleted(ByVal arg As Object)
            ' Without a handler the update's answer is discarded.
            If (Not (Me.UpdateUgyfelBontottCim2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked first.
                RaiseEvent UpdateUgyfelBontottCim2Completed(Me, New UpdateUgyfelBontottCim2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#GetUgyfelBank", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function GetUgyfelBank(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetUgyfelBankResponse
            ' Reads one customer bank account by ID.
            Dim results() As Object = Me.Invoke("GetUgyfelBank", New Object() {SessionID, Conn, ID})
            ' Casts to TGetUgyfelBankResponse. A Nothing element gives Nothing.
            Return CType(results(0),TGetUgyfelBankResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetUgyfelBank(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Argument order SessionID, Conn, ID.
            Return Me.BeginInvoke("GetUgyfelBank", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUgyfelBank(ByVal asyncResult As System.IAsyncResult) As TGetUgyfelBankResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same cast as the blocking read.
            Return CType(results(0),TGetUgyfelBankResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelBankAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' Passes Nothing as userState. For overlapping reads, pass distinct states.
            Me.GetUgyfelBankAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelBankAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            If (Me.GetUgyfelBankOperationCompleted Is Nothing) Then
                Me.GetUgyfelBankOperationCompleted = AddressOf Me.OnGetUgyfelBankOperationCompleted
            End If
            ' Returns at once. The account arrives in GetUgyfelBankCompleted.
            Me.InvokeAsync("GetUgyfelBank", New Object() {SessionID, Conn, ID}, Me.GetUgyfelBankOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUgyfelBankOperationCompleted(ByVal arg As Object)
            ' With no handler the read is discarded.
            If (Not (Me.GetUgyfelBankCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked before the account is read.
                RaiseEvent GetUgyfelBankCompleted(Me, New GetUgyfelBankCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#GetUgyfelBankok", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function GetUgyfelBankok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetUgyfelBankokResponse
            ' Unpaged bank account search by field and value.
            Dim results() As Object = Me.Invoke("GetUgyfelBankok", New Object() {SessionID, Conn, Mezo, Ertek})
            ' Casts to TGetUgyfelBankokResponse, the same type FetchUgyfelBankok returns.
            Return CType(results(0),TGetUgyfelBankokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetUgyfelBankok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Four arguments in the order SessionID, Conn, Mezo, Ertek.
            Return Me.BeginInvoke("GetUgyfelBankok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUgyfelBankok(ByVal asyncResult As System.IAsyncResult) As TGetUgyfelBankokResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same type as the paged fetch, so the two can share a reader.
            Return CType(results(0),TGetUgyfelBankokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelBankokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Passes Nothing as userState, so only one event-based search through this overload
            ' can be pending at a time.
            Me.GetUgyfelBankokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUgyfelBankokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.GetUgyfelBankokOperationCompleted Is Nothing) Then
                Me.GetUgyfelBankokOperationCompleted = AddressOf Me.OnGetUgyfelBankokOperationCompleted
            End If
            ' Failures arrive in GetUgyfelBankokCompleted's Error.
            Me.InvokeAsync("GetUgyfelBankok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetUgyfelBankokOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUgyfelBankokOperationCompleted(ByVal arg As Object)
            ' Without a handler the account list is discarded.
            If (Not (Me.GetUgyfelBankokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The account list travels in Results, wrapped by the operation's args type.
                RaiseEvent GetUgyfelBankokCompleted(Me, New GetUgyfelBankokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#PrepareUgyfelBankok", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function PrepareUgyfelBankok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Opens a paged bank account read for FetchUgyfelBankok.
            Dim results() As Object = Me.Invoke("PrepareUgyfelBankok", New Object() {SessionID, Conn, Mezo, Ertek})
            ' The answer holds the identifier for FetchUgyfelBankok. The caller must keep it.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareUgyfelBankok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same filter arguments and order as GetUgyfelBankok.
            Return Me.BeginInvoke("PrepareUgyfelBankok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareUgyfelBankok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing element passes through as Nothing.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareUgyfelBankokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Passes Nothing as userState, with the one-pending-call rule.
            Me.PrepareUgyfelBankokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareUgyfelBankokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.PrepareUgyfelBankokOperationCompleted Is Nothing) Then
                Me.PrepareUgyfelBankokOperationCompleted = AddressOf Me.OnPrepareUgyfelBankokOperationCompleted
            End If
            ' FetchUgyfelBankokAsync has to wait for PrepareUgyfelBankokCompleted to receive the
            ' identifier.
            Me.InvokeAsync("PrepareUgyfelBankok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareUgyfelBankokOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareUgyfelBankokOperationCompleted(ByVal arg As Object)
            ' No handler means the identifier is lost.
            If (Not (Me.PrepareUgyfelBankokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error must be checked before the identifier is used.
                RaiseEvent PrepareUgyfelBankokCompleted(Me, New PrepareUgyfelBankokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#FetchUgyfelBankok", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function FetchUgyfelBankok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetUgyfelBankokResponse
            ' Fetches the next page of bank accounts. Only SessionID, TransID and Size are sent.
            Dim results() As Object = Me.Invoke("FetchUgyfelBankok", New Object() {SessionID, TransID, Size})
            ' Casts the page to TGetUgyfelBankokResponse.
            Return CType(results(0),TGetUgyfelBankokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchUgyfelBankok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three elements in the order SessionID, TransID, Size. No Conn is sent.
            Return Me.BeginInvoke("FetchUgyfelBankok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchUgyfelBankok(ByVal asyncResult As System.IAsyncResult) As TGetUgyfelBankokResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same type as EndGetUgyfelBankok.
            Return CType(results(0),TGetUgyfelBankokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchUgyfelBankokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Passes Nothing as userState. Concurrent page requests need distinct states.
            Me.FetchUgyfelBankokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchUgyfelBankokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            If (Me.FetchUgyfelBankokOperationCompleted Is Nothing) Then
                Me.FetchUgyfelBankokOperationCompleted = AddressOf Me.OnFetchUgyfelBankokOperationCompleted
            End If
            ' Each page is a separate request, matched to its completion by UserState.
            Me.InvokeAsync("FetchUgyfelBankok", New Object() {SessionID, TransID, Size}, Me.FetchUgyfelBankokOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchUgyfelBankokOperationCompleted(ByVal arg As Object)
            ' Without a handler the page is discarded.
            If (Not (Me.FetchUgyfelBankokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked before the page is read.
                RaiseEvent FetchUgyfelBankokCompleted(Me, New FetchUgyfelBankokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#InsertUgyfelBank", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function InsertUgyfelBank(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Adds bank accounts in one request and answers with TIDkResponse.
            Dim results() As Object = Me.Invoke("InsertUgyfelBank", New Object() {SessionID, Conn, Adatok})
            ' Casts to TIDkResponse. InsertUgyfelBank2 answers with TUgyf_IDGySorIDkResponse for
            ' the same input.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertUgyfelBank(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All accounts in Adatok go in one request.
            Return Me.BeginInvoke("InsertUgyfelBank", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertUgyfelBank(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Rethrows any failure of the insert.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing element gives Nothing.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelBankAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable)
            ' Passes Nothing as userState, so overlapping inserts through this overload are
            ' refused.
            Me.InsertUgyfelBankAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelBankAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable, ByVal userState As Object)
            If (Me.InsertUgyfelBankOperationCompleted Is Nothing) Then
                Me.InsertUgyfelBankOperationCompleted = AddressOf Me.OnInsertUgyfelBankOperationCompleted
            End If
            ' Sent under "InsertUgyfelBank".
            Me.InvokeAsync("InsertUgyfelBank", New Object() {SessionID, Conn, Adatok}, Me.InsertUgyfelBankOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertUgyfelBankOperationCompleted(ByVal arg As Object)
            ' No handler means no report of the outcome.
            If (Not (Me.InsertUgyfelBankCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result is wrapped in InsertUgyfelBankCompletedEventArgs.
                RaiseEvent InsertUgyfelBankCompleted(Me, New InsertUgyfelBankCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#UpdateUgyfelBank", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function UpdateUgyfelBank(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Updates bank accounts in one request, with the same message shape as the insert.
            Dim results() As Object = Me.Invoke("UpdateUgyfelBank", New Object() {SessionID, Conn, Adatok})
            ' Same answer type as InsertUgyfelBank.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateUgyfelBank(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same array as the insert. The name string is the only difference.
            Return Me.BeginInvoke("UpdateUgyfelBank", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateUgyfelBank(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' A handle from BeginInsertUgyfelBank would not be caught, since both casts target
            ' TIDkResponse.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelBankAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable)
            ' Passes Nothing as userState, with the one-pending-call rule.
            Me.UpdateUgyfelBankAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelBankAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable, ByVal userState As Object)
            If (Me.UpdateUgyfelBankOperationCompleted Is Nothing) Then
                Me.UpdateUgyfelBankOperationCompleted = AddressOf Me.OnUpdateUgyfelBankOperationCompleted
            End If
            ' The operation name "UpdateUgyfelBank" selects the update.
            Me.InvokeAsync("UpdateUgyfelBank", New Object() {SessionID, Conn, Adatok}, Me.UpdateUgyfelBankOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateUgyfelBankOperationCompleted(ByVal arg As Object)
            ' Without a handler the update's outcome is lost.
            If (Not (Me.UpdateUgyfelBankCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked first.
                RaiseEvent UpdateUgyfelBankCompleted(Me, New UpdateUgyfelBankCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#InsertUgyfelBank2", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function InsertUgyfelBank2(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TUgyf_IDGySorIDkResponse
            ' Bank account insert that answers with TUgyf_IDGySorIDkResponse.
            Dim results() As Object = Me.Invoke("InsertUgyfelBank2", New Object() {SessionID, Conn, Adatok})
            ' Casts to TUgyf_IDGySorIDkResponse, unlike InsertUgyfelBank.
            Return CType(results(0),TUgyf_IDGySorIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertUgyfelBank2(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same input as BeginInsertUgyfelBank under a different name.
            Return Me.BeginInvoke("InsertUgyfelBank2", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertUgyfelBank2(ByVal asyncResult As System.IAsyncResult) As TUgyf_IDGySorIDkResponse
            ' Rethrows any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Must stay in step with the blocking method's type and with the event args.
            Return CType(results(0),TUgyf_IDGySorIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelBank2Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable)
            ' Passes Nothing as userState, so overlapping calls through this overload are refused.
            Me.InsertUgyfelBank2Async(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertUgyfelBank2Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable, ByVal userState As Object)
            If (Me.InsertUgyfelBank2OperationCompleted Is Nothing) Then
                Me.InsertUgyfelBank2OperationCompleted = AddressOf Me.OnInsertUgyfelBank2OperationCompleted
            End If
            ' Results come back through InsertUgyfelBank2Completed.
            Me.InvokeAsync("InsertUgyfelBank2", New Object() {SessionID, Conn, Adatok}, Me.InsertUgyfelBank2OperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertUgyfelBank2OperationCompleted(ByVal arg As Object)
            ' No handler means the answer is discarded.
            If (Not (Me.InsertUgyfelBank2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result is wrapped in InsertUgyfelBank2CompletedEventArgs.
                RaiseEvent InsertUgyfelBank2Completed(Me, New InsertUgyfelBank2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#UpdateUgyfelBank2", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function UpdateUgyfelBank2(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TUgyf_IDGySorIDkResponse
            ' Bank account update that answers with TUgyf_IDGySorIDkResponse.
            Dim results() As Object = Me.Invoke("UpdateUgyfelBank2", New Object() {SessionID, Conn, Adatok})
            ' Casts to TUgyf_IDGySorIDkResponse, like InsertUgyfelBank2.
            Return CType(results(0),TUgyf_IDGySorIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateUgyfelBank2(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same array as the insert. The name marks this as an update.
            Return Me.BeginInvoke("UpdateUgyfelBank2", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateUgyfelBank2(ByVal asyncResult As System.IAsyncResult) As TUgyf_IDGySorIDkResponse
            ' A handle from BeginInsertUgyfelBank2 would pass unnoticed, since the response types
            ' match.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TUgyf_IDGySorIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelBank2Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable)
            ' Passes Nothing as userState, with the one-pending-call rule.
            Me.UpdateUgyfelBank2Async(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateUgyfelBank2Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelBankRemotable, ByVal userState As Object)
            If (Me.UpdateUgyfelBank2OperationCompleted Is Nothing) Then
                Me.UpdateUgyfelBank2OperationCompleted = AddressOf Me.OnUpdateUgyfelBank2OperationCompleted
            End If
            ' Sent under "UpdateUgyfelBank2".
            Me.InvokeAsync("UpdateUgyfelBank2", New Object() {SessionID, Conn, Adatok}, Me.UpdateUgyfelBank2OperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateUgyfelBank2OperationCompleted(ByVal arg As Object)
            ' Without a handler the update's answer is lost.
            If (Not (Me.UpdateUgyfelBank2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked before the result is read.
                RaiseEvent UpdateUgyfelBank2Completed(Me, New UpdateUgyfelBank2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel#UgyfelOsszevonas", RequestNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel", ResponseNamespace:="urn:SOAPInterface_Ugyfel-IL3sInterfaceSOAPServer_Ugyfel")>  _
        Public Function UgyfelOsszevonas(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelOsszevonasRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TUgyfelOsszevonasResponse
            ' Merges duplicate customers described by the Adatok array in one request. The answer
            ' type is TUgyfelOsszevonasResponse. TUgyfelOsszevonasResultRemotable is in the
            ' SoapInclude list, which lets the serializer handle it where a base type is declared.
            Dim results() As Object = Me.Invoke("UgyfelOsszevonas", New Object() {SessionID, Conn, Adatok})
            ' Casts to TUgyfelOsszevonasResponse. No other operation here returns this type, so an
            ' End call with the wrong handle fails at this cast.
            Return CType(results(0),TUgyfelOsszevonasResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUgyfelOsszevonas(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelOsszevonasRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three elements in the order SessionID, Conn, Adatok, holding
            ' TUgyfelOsszevonasRemotable records.
            Return Me.BeginInvoke("UgyfelOsszevonas", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUgyfelOsszevonas(ByVal asyncResult As System.IAsyncResult) As TUgyfelOsszevonasResponse
            ' Rethrows any failure of the merge request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A handle from any other operation here fails this cast with InvalidCastException,
            ' because no other operation returns this type.
            Return CType(results(0),TUgyfelOsszevonasResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UgyfelOsszevonasAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelOsszevonasRemotable)
            ' Passes Nothing as userState, so only one event-based merge through this overload can
            ' be pending at a time.
            Me.UgyfelOsszevonasAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UgyfelOsszevonasAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TUgyfelOsszevonasRemotable, ByVal userState As Object)
            ' The last of the per-operation delegate fields, filled on first use.
            If (Me.UgyfelOsszevonasOperationCompleted Is Nothing) Then
                Me.UgyfelOsszevonasOperationCompleted = AddressOf Me.OnUgyfelOsszevonasOperationCompleted
            End If
            ' Failures come back in UgyfelOsszevonasCompleted's Error.
            Me.InvokeAsync("UgyfelOsszevonas", New Object() {SessionID, Conn, Adatok}, Me.UgyfelOsszevonasOperationCompleted, userState)
        End Sub
        
        Private Sub OnUgyfelOsszevonasOperationCompleted(ByVal arg As Object)
            ' Without a handler the merge outcome is not reported.
            If (Not (Me.UgyfelOsszevonasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked before the merge result is read.
                RaiseEvent UgyfelOsszevonasCompleted(Me, New UgyfelOsszevonasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Only reaches calls started through the Async methods, since they are the only ones
            ' that take a userState. Blocking and Begin/End calls are unaffected.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as local. It needs an absolute URI whose host equals
        ''' localhost, ignoring case, and whose port is 1024 or higher. Examples: localhost on port
        ''' 8080 gives True. Localhost with no port over http gives port 80 and so False, and over
        ''' https gives 443, also False. A loopback IP literal gives False, because only the host
        ''' name is compared.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing gives False instead of an exception. The first Url assignment in the
            ' constructor reads the base Url before any endpoint has been stored.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' A False here sends the constructor into its Else branch and stops the setter's
                ' first test from passing.
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw UriFormatException. When
            ' the setter reaches this check with such a value, the assignment fails and the stored
            ' endpoint is left as it was.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must pass, so a localhost URL on a port below 1024 is treated as remote.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both the port test and the host name test have passed, so the endpoint is local.
                Return true
            End If
            ' Any other absolute URI counts as remote, whatever its scheme or path.
            Return false
        End Function
    End Class
    
End Namespace
