Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Base_WebService
    
    ''' <summary>
    ''' Client for the SOAP binding named below. Each remote operation comes in four forms: a
    ''' blocking call, a Begin/End pair, an event-based ...Async pair, and a private handler that
    ''' raises the matching ...Completed event. The SoapInclude attributes register TIDRemotable,
    ''' TDataRemotable and TBaseResponse with the XML serializer. Without them, values of those
    ''' types could not be written or read where a member's declared type is a base type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="IL3sInterfaceSOAPServerbinding", [Namespace]:="http://mve/L3sInterfaceSOAPServer"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TIDRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TDataRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TBaseResponse))>  _
    Public Class IL3sInterfaceSOAPServerservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One completion delegate per operation. Its ...Async overload creates it on first use,
        ''' and every later call on this instance reuses it.
        ''' </summary>
        Private GetSOAPServerInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays Nothing until SetSOAPServerStatusAsync first runs. From then on it always points
        ''' at OnSetSOAPServerStatusOperationCompleted on this same instance.
        ''' </summary>
        Private SetSOAPServerStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Both StartSessionAsync overloads use this one field, because the shorter overload
        ''' forwards to the longer one with a Nothing userState.
        ''' </summary>
        Private StartSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Kept apart from StartSessionOperationCompleted. A StartSession2 completion therefore
        ''' always reaches StartSession2Completed and never StartSessionCompleted, even though both
        ''' operations reply with TSessionResponse.
        ''' </summary>
        Private StartSession2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CloseSessionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetWarningBehavior and SetWarningBehavior each have their own delegate. Their
        ''' completions raise different events even though both carry TWarningBehaviorResponse.
        ''' </summary>
        Private GetWarningBehaviorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetWarningBehaviorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Likewise, GetParameters and SetParameters keep separate delegates while sharing
        ''' TParametersResponse.
        ''' </summary>
        Private GetParametersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetParametersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' InitPldDB and TestConnect have the same argument shape and reply type. This field and
        ''' TestConnectOperationCompleted are what route each completion to its own event.
        ''' </summary>
        Private InitPldDBOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestConnectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFelhasznaloOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetFelhasznalok and FetchFelhasznalok share a reply type but not this delegate, so a
        ''' fetch completion is never reported as GetFelhasznalokCompleted.
        ''' </summary>
        Private GetFelhasznalokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareFelhasznalokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchFelhasznalokOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' InsertFelhasznalo and UpdateFelhasznalo share TIDkResponse. Each keeps its own delegate
        ''' so that inserts and updates complete on separate events.
        ''' </summary>
        Private InsertFelhasznaloOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateFelhasznaloOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Its handler raises an event with no result, because the operation returns nothing.
        ''' </summary>
        Private UpdateFelhasznaloJelszoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This flag becomes True once the caller sets UseDefaultCredentials, or when the
        ''' constructor's endpoint is not local. While it is False, moving Url from a local endpoint
        ''' to a non-local one turns default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Points the proxy at its fixed endpoint and decides the initial credential mode.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so the shadowed Url and UseDefaultCredentials
            ' members below already have a working base object to read and write.
            MyBase.New
            ' This assignment goes through the shadowed Url setter below, not straight to the base
            ' property.
            Me.Url = "http://soapserver.example:61877/L3sInterfaceSOAPServer/soap/IL3sInterfaceSOAPServer"
            ' Only a localhost endpoint on port 1024 or above gets default credentials
            ' automatically. They are marked as not explicitly chosen, so a later Url change can
            ' undo them.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed UseDefaultCredentials setter, which
                ' also sets useDefaultCredentialsSetExplicitly to True. The statement after it
                ' must stay second and turn the flag back to False. If the two were swapped, the
                ' flag would end up True and the Url setter would never drop these credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' The host assigned above is not localhost, so this branch is the one taken.
                ' Marking the choice as explicit means later Url changes never touch
                ' UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing endpoints keeps the credential mode consistent.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads straight from the base, so the getter adds nothing. The shadowing only
                ' adds behaviour when a value is written.
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when all three conditions hold: the current
                ' endpoint is local, the constructor switched them on rather than the caller, and
                ' the new endpoint is not local. For example, moving from host localhost port 8080
                ' to a remote host turns them off, while moving from one localhost port to another
                ' leaves them on. The old Url must be read before the assignment below. Because
                ' AndAlso short-circuits, the new value is parsed only when the first two
                ' conditions hold. Only then can a malformed value throw from this check, before
                ' anything changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly, not the shadowed one, so the choice
                    ' still counts as implicit. This setter never turns default credentials back
                    ' on, so moving back to a local endpoint leaves them off.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base Url is the address that Invoke, BeginInvoke and InvokeAsync post to, so
                ' a new value applies to calls started after this point. Writing it last lets the
                ' check above compare the old endpoint with the new one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller made a choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reads the base value. The Url setter can change that value to False without
                ' touching useDefaultCredentialsSetExplicitly, so the getter may report False even
                ' though the constructor set it to True.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written first and the flag second. Either value, True or
                ' False, counts as the caller's choice. After that, no Url change alters the
                ' credential mode again.
                MyBase.UseDefaultCredentials = value
                ' From here on, the Url setter leaves default credentials exactly as the caller
                ' set them.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' InvokeAsync posts its completion through the synchronization context that was current
        ''' when the ...Async call started. On a UI thread, these events are therefore raised on
        ''' that thread.
        ''' </summary>
        Public Event GetSOAPServerInfoCompleted As GetSOAPServerInfoCompletedEventHandler
        
        ''' <summary>
        ''' Raised only for SetSOAPServerStatusAsync calls. The blocking SetSOAPServerStatus and the
        ''' Begin/End pair never raise it.
        ''' </summary>
        Public Event SetSOAPServerStatusCompleted As SetSOAPServerStatusCompletedEventHandler
        
        ''' <summary>
        ''' StartSessionCompleted, StartSession2Completed and CloseSessionCompleted all carry a
        ''' TSessionResponse. Which event fires depends only on which ...Async method started the
        ''' call.
        ''' </summary>
        Public Event StartSessionCompleted As StartSessionCompletedEventHandler
        
        Public Event StartSession2Completed As StartSession2CompletedEventHandler
        
        Public Event CloseSessionCompleted As CloseSessionCompletedEventHandler
        
        ''' <summary>
        ''' Raised for GetWarningBehaviorAsync only. A handler attached after the call completes
        ''' receives nothing for that call.
        ''' </summary>
        Public Event GetWarningBehaviorCompleted As GetWarningBehaviorCompletedEventHandler
        
        Public Event SetWarningBehaviorCompleted As SetWarningBehaviorCompletedEventHandler
        
        Public Event GetParametersCompleted As GetParametersCompletedEventHandler
        
        Public Event SetParametersCompleted As SetParametersCompletedEventHandler
        
        ''' <summary>
        ''' InitPldDBCompleted and TestConnectCompleted carry the same reply type. A handler that
        ''' serves both can use the sender and UserState to know which call finished.
        ''' </summary>
        Public Event InitPldDBCompleted As InitPldDBCompletedEventHandler
        
        Public Event TestConnectCompleted As TestConnectCompletedEventHandler
        
        Public Event GetFelhasznaloCompleted As GetFelhasznaloCompletedEventHandler
        
        ''' <summary>
        ''' Also carries a TGetFelhasznalokResponse, the same reply type as
        ''' FetchFelhasznalokCompleted.
        ''' </summary>
        Public Event GetFelhasznalokCompleted As GetFelhasznalokCompletedEventHandler
        
        ''' <summary>
        ''' Raised for PrepareFelhasznalokAsync. Its reply is a TTransIDResponse, not the record
        ''' list that GetFelhasznalok returns.
        ''' </summary>
        Public Event PrepareFelhasznalokCompleted As PrepareFelhasznalokCompletedEventHandler
        
        Public Event FetchFelhasznalokCompleted As FetchFelhasznalokCompletedEventHandler
        
        Public Event InsertFelhasznaloCompleted As InsertFelhasznaloCompletedEventHandler
        
        Public Event UpdateFelhasznaloCompleted As UpdateFelhasznaloCompletedEventHandler
        
        ''' <summary>
        ''' Raised with a plain System.ComponentModel.AsyncCompletedEventArgs. Handlers get Error,
        ''' Cancelled and UserState, but no result.
        ''' </summary>
        Public Event UpdateFelhasznaloJelszoCompleted As UpdateFelhasznaloJelszoCompletedEventHandler
        
        ''' <summary>
        ''' Takes no arguments. The name passed to Invoke must equal this method's name, because the
        ''' base class finds the method by that name to read its SOAP attributes. Renaming one
        ''' without the other breaks the call at run time.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#GetSOAPServerInfo", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function GetSOAPServerInfo() As <System.Xml.Serialization.SoapElementAttribute("return")> TSOAPServerInfoResponse
            ' New Object(-1) {} is an empty array: an upper bound of -1 gives zero elements. A
            ' SOAP fault or transport error is thrown here as an exception, so the cast below only
            ' sees a completed reply. results(0) holds the element named "return".
            Dim results() As Object = Me.Invoke("GetSOAPServerInfo", New Object(-1) {})
            ' A nil return element reaches this cast without being rejected. A reply of an
            ' unrelated type makes CType throw InvalidCastException here, after the network call
            ' has already finished.
            Return CType(results(0),TSOAPServerInfoResponse)
        End Function
        
        ''' <summary>
        ''' asyncState comes back as IAsyncResult.AsyncState. The callback may run on a pool thread
        ''' rather than the caller's thread.
        ''' </summary>
        Public Function BeginGetSOAPServerInfo(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same empty argument list as the blocking form. The call returns without
            ' waiting for the reply, and the reply is read only through EndGetSOAPServerInfo.
            Return Me.BeginInvoke("GetSOAPServerInfo", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult returned by BeginGetSOAPServerInfo. A fault surfaces here,
        ''' not in the Begin call.
        ''' </summary>
        Public Function EndGetSOAPServerInfo(ByVal asyncResult As System.IAsyncResult) As TSOAPServerInfoResponse
            ' EndInvoke blocks if the call has not finished yet. Calling this straight after
            ' BeginGetSOAPServerInfo therefore behaves like the blocking form.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' results(0) is the return element, read and cast exactly as in the blocking form.
            Return CType(results(0),TSOAPServerInfoResponse)
        End Function
        
        Public Overloads Sub GetSOAPServerInfoAsync()
            ' Forwards with a Nothing userState. Calls started this way cannot be told apart by
            ' UserState in GetSOAPServerInfoCompleted.
            Me.GetSOAPServerInfoAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the result arrives through GetSOAPServerInfoCompleted. When several
        ''' calls are in flight together, userState is what tells their completions apart.
        ''' </summary>
        Public Overloads Sub GetSOAPServerInfoAsync(ByVal userState As Object)
            ' The delegate is created lazily on the first event-based call. This If keeps later
            ' calls from allocating a new delegate each time.
            If (Me.GetSOAPServerInfoOperationCompleted Is Nothing) Then
                Me.GetSOAPServerInfoOperationCompleted = AddressOf Me.OnGetSOAPServerInfoOperationCompleted
            End If
            ' InvokeAsync returns before the reply arrives and later passes the finished call's
            ' details to the delegate. userState travels unchanged to the event's UserState.
            Me.InvokeAsync("GetSOAPServerInfo", New Object(-1) {}, Me.GetSOAPServerInfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs that the base class builds when the call finishes.
        ''' </summary>
        Private Sub OnGetSOAPServerInfoOperationCompleted(ByVal arg As Object)
            ' With no subscriber, nothing is built or raised. The result of a call made before any
            ' handler was attached is therefore lost.
            If (Not (Me.GetSOAPServerInfoCompletedEvent) Is Nothing) Then
                ' arg is typed Object only because SendOrPostCallback takes Object. The cast
                ' restores the type that InvokeAsync hands to its completion callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed or cancelled call still raises the event. Handlers must check Error and
                ' Cancelled before using the result.
                RaiseEvent GetSOAPServerInfoCompleted(Me, New GetSOAPServerInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The argument array must list Status and Password in the same order as this method's
        ''' parameters. The RPC message is built from them position by position.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#SetSOAPServerStatus", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function SetSOAPServerStatus(ByVal Status As TSOAPServerStatus, ByVal Password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TSetSOAPServerStatusResponse
            ' Status and Password are read into a new array at call time. The name string must
            ' keep matching both this method's name and the #SetSOAPServerStatus action in the
            ' attribute.
            Dim results() As Object = Me.Invoke("SetSOAPServerStatus", New Object() {Status, Password})
            ' TSetSOAPServerStatusResponse is used by no other operation in this class, so
            ' changing it affects only this pattern of four methods.
            Return CType(results(0),TSetSOAPServerStatusResponse)
        End Function
        
        Public Function BeginSetSOAPServerStatus(ByVal Status As TSOAPServerStatus, ByVal Password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array order must match the blocking form: Status first, then Password. callback
            ' and asyncState are not part of the message.
            Return Me.BeginInvoke("SetSOAPServerStatus", New Object() {Status, Password}, callback, asyncState)
        End Function
        
        Public Function EndSetSOAPServerStatus(ByVal asyncResult As System.IAsyncResult) As TSetSOAPServerStatusResponse
            ' A fault from the server is thrown here, when the result is collected, not when the
            ' call is started.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TSetSOAPServerStatusResponse)
        End Function
        
        Public Overloads Sub SetSOAPServerStatusAsync(ByVal Status As TSOAPServerStatus, ByVal Password As String)
            ' A Nothing userState is passed, so completions of such calls differ only in their
            ' results.
            Me.SetSOAPServerStatusAsync(Status, Password, Nothing)
        End Sub
        
        Public Overloads Sub SetSOAPServerStatusAsync(ByVal Status As TSOAPServerStatus, ByVal Password As String, ByVal userState As Object)
            ' The delegate is built once per instance and then reused by every
            ' SetSOAPServerStatusAsync call.
            If (Me.SetSOAPServerStatusOperationCompleted Is Nothing) Then
                Me.SetSOAPServerStatusOperationCompleted = AddressOf Me.OnSetSOAPServerStatusOperationCompleted
            End If
            ' Each of the blocking, Begin and Async forms builds its own copy of this argument
            ' array. A change to the parameter order must be made in all three.
            Me.InvokeAsync("SetSOAPServerStatus", New Object() {Status, Password}, Me.SetSOAPServerStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetSOAPServerStatusOperationCompleted(ByVal arg As Object)
            ' SetSOAPServerStatusCompletedEvent is the backing field Visual Basic creates for the
            ' event. Testing it skips building event args when nobody listens.
            If (Not (Me.SetSOAPServerStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results is passed on whole, without being read here.
                RaiseEvent SetSOAPServerStatusCompleted(Me, New SetSOAPServerStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' L3sConn is sent as one serialized TConn. The reply type TSessionResponse is shared with
        ''' StartSession2 and CloseSession.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#StartSession", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function StartSession(ByVal L3sConn As TConn) As <System.Xml.Serialization.SoapElementAttribute("return")> TSessionResponse
            ' The whole TConn travels as a single element of the argument array, so the message
            ' has exactly one parameter.
            Dim results() As Object = Me.Invoke("StartSession", New Object() {L3sConn})
            ' StartSession2 and CloseSession use the same cast. A change to TSessionResponse
            ' therefore affects all three operations.
            Return CType(results(0),TSessionResponse)
        End Function
        
        Public Function BeginStartSession(ByVal L3sConn As TConn, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of StartSession. It carries the same single-element array, and its reply
            ' is collected by EndStartSession.
            Return Me.BeginInvoke("StartSession", New Object() {L3sConn}, callback, asyncState)
        End Function
        
        Public Function EndStartSession(ByVal asyncResult As System.IAsyncResult) As TSessionResponse
            ' Rethrows any fault or transport error from the call that BeginStartSession started.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TSessionResponse)
        End Function
        
        Public Overloads Sub StartSessionAsync(ByVal L3sConn As TConn)
            ' Forwards with a Nothing userState, so two such calls in flight cannot be matched to
            ' their completions.
            Me.StartSessionAsync(L3sConn, Nothing)
        End Sub
        
        Public Overloads Sub StartSessionAsync(ByVal L3sConn As TConn, ByVal userState As Object)
            ' The same lazy creation as the other operations. The StartSession delegate is
            ' separate from the StartSession2 delegate.
            If (Me.StartSessionOperationCompleted Is Nothing) Then
                Me.StartSessionOperationCompleted = AddressOf Me.OnStartSessionOperationCompleted
            End If
            ' The argument array must stay identical to the ones in StartSession and
            ' BeginStartSession.
            Me.InvokeAsync("StartSession", New Object() {L3sConn}, Me.StartSessionOperationCompleted, userState)
        End Sub
        
        Private Sub OnStartSessionOperationCompleted(ByVal arg As Object)
            ' StartSessionCompleted is raised only when a handler is attached at the moment of
            ' completion.
            If (Not (Me.StartSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are copied as they are, so a failed StartSessionAsync call
                ' still reaches handlers.
                RaiseEvent StartSessionCompleted(Me, New StartSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same as StartSession, plus TimeOut, which this client passes through unchanged as an
        ''' Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#StartSession2", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function StartSession2(ByVal L3sConn As TConn, ByVal TimeOut As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TSessionResponse
            ' TimeOut is boxed into the Object array and written as an integer parameter after
            ' L3sConn. Swapping the two elements would still compile.
            Dim results() As Object = Me.Invoke("StartSession2", New Object() {L3sConn, TimeOut})
            ' Same TSessionResponse cast as StartSession.
            Return CType(results(0),TSessionResponse)
        End Function
        
        Public Function BeginStartSession2(ByVal L3sConn As TConn, ByVal TimeOut As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form with the same two arguments. callback may run before this method returns
            ' if the call finishes quickly.
            Return Me.BeginInvoke("StartSession2", New Object() {L3sConn, TimeOut}, callback, asyncState)
        End Function
        
        Public Function EndStartSession2(ByVal asyncResult As System.IAsyncResult) As TSessionResponse
            ' Waits for and completes the call that BeginStartSession2 started. A fault surfaces
            ' here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TSessionResponse)
        End Function
        
        Public Overloads Sub StartSession2Async(ByVal L3sConn As TConn, ByVal TimeOut As Integer)
            ' A Nothing userState means StartSession2Completed cannot tell such calls apart.
            Me.StartSession2Async(L3sConn, TimeOut, Nothing)
        End Sub
        
        Public Overloads Sub StartSession2Async(ByVal L3sConn As TConn, ByVal TimeOut As Integer, ByVal userState As Object)
            ' StartSession2 has its own delegate, independent of StartSession's.
            If (Me.StartSession2OperationCompleted Is Nothing) Then
                Me.StartSession2OperationCompleted = AddressOf Me.OnStartSession2OperationCompleted
            End If
            ' The argument order L3sConn, TimeOut must match the other two forms of StartSession2.
            Me.InvokeAsync("StartSession2", New Object() {L3sConn, TimeOut}, Me.StartSession2OperationCompleted, userState)
        End Sub
        
        Private Sub OnStartSession2OperationCompleted(ByVal arg As Object)
            ' No subscriber means no event args are built and the result is dropped.
            If (Not (Me.StartSession2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises StartSession2Completed, not StartSessionCompleted, even though the reply
                ' type is the same.
                RaiseEvent StartSession2Completed(Me, New StartSession2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SessionID is the only argument. The reply type is shared with both StartSession
        ''' operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#CloseSession", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function CloseSession(ByVal SessionID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TSessionResponse
            ' SessionID is the only argument. Nothing is placed in the array as it is, with no
            ' check on this side.
            Dim results() As Object = Me.Invoke("CloseSession", New Object() {SessionID})
            ' The reply is cast to the same TSessionResponse that the two StartSession operations
            ' return.
            Return CType(results(0),TSessionResponse)
        End Function
        
        Public Function BeginCloseSession(ByVal SessionID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of CloseSession. The result is collected only by EndCloseSession.
            Return Me.BeginInvoke("CloseSession", New Object() {SessionID}, callback, asyncState)
        End Function
        
        Public Function EndCloseSession(ByVal asyncResult As System.IAsyncResult) As TSessionResponse
            ' Any fault from CloseSession is rethrown here, so a caller that never calls this does
            ' not see it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TSessionResponse)
        End Function
        
        Public Overloads Sub CloseSessionAsync(ByVal SessionID As String)
            ' Forwards with a Nothing userState.
            Me.CloseSessionAsync(SessionID, Nothing)
        End Sub
        
        Public Overloads Sub CloseSessionAsync(ByVal SessionID As String, ByVal userState As Object)
            ' The delegate is created once and reused for later CloseSessionAsync calls.
            If (Me.CloseSessionOperationCompleted Is Nothing) Then
                Me.CloseSessionOperationCompleted = AddressOf Me.OnCloseSessionOperationCompleted
            End If
            ' Same one-element array as the blocking and Begin forms.
            Me.InvokeAsync("CloseSession", New Object() {SessionID}, Me.CloseSessionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCloseSessionOperationCompleted(ByVal arg As Object)
            ' CloseSessionCompleted is raised only if a handler exists when the reply is
            ' processed.
            If (Not (Me.CloseSessionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers must check Error before using the session reply.
                RaiseEvent CloseSessionCompleted(Me, New CloseSessionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads with the SessionID alone. The reply type TWarningBehaviorResponse is shared with
        ''' SetWarningBehavior.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#GetWarningBehavior", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function GetWarningBehavior(ByVal SessionID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TWarningBehaviorResponse
            ' Sends only SessionID. SetWarningBehavior sends SessionID followed by WB.
            Dim results() As Object = Me.Invoke("GetWarningBehavior", New Object() {SessionID})
            ' Both warning-behavior operations share this reply type.
            Return CType(results(0),TWarningBehaviorResponse)
        End Function
        
        Public Function BeginGetWarningBehavior(ByVal SessionID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of GetWarningBehavior, with the same single argument.
            Return Me.BeginInvoke("GetWarningBehavior", New Object() {SessionID}, callback, asyncState)
        End Function
        
        Public Function EndGetWarningBehavior(ByVal asyncResult As System.IAsyncResult) As TWarningBehaviorResponse
            ' Blocks until the reply is in, then rethrows any fault.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TWarningBehaviorResponse)
        End Function
        
        Public Overloads Sub GetWarningBehaviorAsync(ByVal SessionID As String)
            ' Passes Nothing as userState.
            Me.GetWarningBehaviorAsync(SessionID, Nothing)
        End Sub
        
        Public Overloads Sub GetWarningBehaviorAsync(ByVal SessionID As String, ByVal userState As Object)
            ' GetWarningBehavior has its own delegate, separate from SetWarningBehavior's.
            If (Me.GetWarningBehaviorOperationCompleted Is Nothing) Then
                Me.GetWarningBehaviorOperationCompleted = AddressOf Me.OnGetWarningBehaviorOperationCompleted
            End If
            ' The one-element array matches the other two forms.
            Me.InvokeAsync("GetWarningBehavior", New Object() {SessionID}, Me.GetWarningBehaviorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetWarningBehaviorOperationCompleted(ByVal arg As Object)
            ' No handler means no event args and no event.
            If (Not (Me.GetWarningBehaviorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetWarningBehaviorCompleted with the call's error, cancellation flag and
                ' userState.
                RaiseEvent GetWarningBehaviorCompleted(Me, New GetWarningBehaviorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' WB is sent as the string given, after SessionID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#SetWarningBehavior", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function SetWarningBehavior(ByVal SessionID As String, ByVal WB As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TWarningBehaviorResponse
            ' SessionID must come first and WB second, as in the Begin and Async forms.
            Dim results() As Object = Me.Invoke("SetWarningBehavior", New Object() {SessionID, WB})
            ' Cast to the same type that GetWarningBehavior returns.
            Return CType(results(0),TWarningBehaviorResponse)
        End Function
        
        Public Function BeginSetWarningBehavior(ByVal SessionID As String, ByVal WB As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' callback and asyncState stay on the client side and are not serialized.
            Return Me.BeginInvoke("SetWarningBehavior", New Object() {SessionID, WB}, callback, asyncState)
        End Function
        
        Public Function EndSetWarningBehavior(ByVal asyncResult As System.IAsyncResult) As TWarningBehaviorResponse
            ' Completes the call that BeginSetWarningBehavior started. A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TWarningBehaviorResponse)
        End Function
        
        Public Overloads Sub SetWarningBehaviorAsync(ByVal SessionID As String, ByVal WB As String)
            ' Forwards with a Nothing userState.
            Me.SetWarningBehaviorAsync(SessionID, WB, Nothing)
        End Sub
        
        Public Overloads Sub SetWarningBehaviorAsync(ByVal SessionID As String, ByVal WB As String, ByVal userState As Object)
            ' The delegate is built once per instance.
            If (Me.SetWarningBehaviorOperationCompleted Is Nothing) Then
                Me.SetWarningBehaviorOperationCompleted = AddressOf Me.OnSetWarningBehaviorOperationCompleted
            End If
            ' The two-element array must stay in the same order as the blocking form's.
            Me.InvokeAsync("SetWarningBehavior", New Object() {SessionID, WB}, Me.SetWarningBehaviorOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetWarningBehaviorOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field before doing any work.
            If (Not (Me.SetWarningBehaviorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled and Error are passed through, so handlers see failures too.
                RaiseEvent SetWarningBehaviorCompleted(Me, New SetWarningBehaviorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply type TParametersResponse is shared with SetParameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#GetParameters", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function GetParameters(ByVal SessionID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TParametersResponse
            ' Sends SessionID alone. The reply type is the same as SetParameters'.
            Dim results() As Object = Me.Invoke("GetParameters", New Object() {SessionID})
            ' A nil return element is cast without being rejected.
            Return CType(results(0),TParametersResponse)
        End Function
        
        Public Function BeginGetParameters(ByVal SessionID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form, with the same single argument.
            Return Me.BeginInvoke("GetParameters", New Object() {SessionID}, callback, asyncState)
        End Function
        
        Public Function EndGetParameters(ByVal asyncResult As System.IAsyncResult) As TParametersResponse
            ' Blocks if GetParameters has not completed yet.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TParametersResponse)
        End Function
        
        Public Overloads Sub GetParametersAsync(ByVal SessionID As String)
            ' Forwards with Nothing as userState.
            Me.GetParametersAsync(SessionID, Nothing)
        End Sub
        
        Public Overloads Sub GetParametersAsync(ByVal SessionID As String, ByVal userState As Object)
            ' Lazily binds OnGetParametersOperationCompleted.
            If (Me.GetParametersOperationCompleted Is Nothing) Then
                Me.GetParametersOperationCompleted = AddressOf Me.OnGetParametersOperationCompleted
            End If
            ' The argument array matches the other two forms.
            Me.InvokeAsync("GetParameters", New Object() {SessionID}, Me.GetParametersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetParametersOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached.
            If (Not (Me.GetParametersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results go to GetParametersCompletedEventArgs without being read here.
                RaiseEvent GetParametersCompleted(Me, New GetParametersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six strings are sent in a fixed order: SessionID, DecSep, DateSep, SDF, OrigError, Lang.
        ''' Swapping two of them in the array still compiles but sends each value under the wrong
        ''' parameter name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#SetParameters", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function SetParameters(ByVal SessionID As String, ByVal DecSep As String, ByVal DateSep As String, ByVal SDF As String, ByVal OrigError As String, ByVal Lang As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TParametersResponse
            ' All six values are strings, so the compiler cannot catch a misordered array. The
            ' order must match the method's parameter list exactly.
            Dim results() As Object = Me.Invoke("SetParameters", New Object() {SessionID, DecSep, DateSep, SDF, OrigError, Lang})
            ' The reply is cast to the same type that GetParameters returns.
            Return CType(results(0),TParametersResponse)
        End Function
        
        Public Function BeginSetParameters(ByVal SessionID As String, ByVal DecSep As String, ByVal DateSep As String, ByVal SDF As String, ByVal OrigError As String, ByVal Lang As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Must use the same six-element order as the blocking form. A mismatch silently shifts
            ' values between parameters.
            Return Me.BeginInvoke("SetParameters", New Object() {SessionID, DecSep, DateSep, SDF, OrigError, Lang}, callback, asyncState)
        End Function
        
        Public Function EndSetParameters(ByVal asyncResult As System.IAsyncResult) As TParametersResponse
            ' Any fault from SetParameters is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TParametersResponse)
        End Function
        
        Public Overloads Sub SetParametersAsync(ByVal SessionID As String, ByVal DecSep As String, ByVal DateSep As String, ByVal SDF As String, ByVal OrigError As String, ByVal Lang As String)
            ' Forwards all six strings in order, with a Nothing userState.
            Me.SetParametersAsync(SessionID, DecSep, DateSep, SDF, OrigError, Lang, Nothing)
        End Sub
        
        Public Overloads Sub SetParametersAsync(ByVal SessionID As String, ByVal DecSep As String, ByVal DateSep As String, ByVal SDF As String, ByVal OrigError As String, ByVal Lang As String, ByVal userState As Object)
            ' The delegate is created on first use.
            If (Me.SetParametersOperationCompleted Is Nothing) Then
                Me.SetParametersOperationCompleted = AddressOf Me.OnSetParametersOperationCompleted
            End If
            ' This is the third copy of the six-element array. All three must change together.
            Me.InvokeAsync("SetParameters", New Object() {SessionID, DecSep, DateSep, SDF, OrigError, Lang}, Me.SetParametersOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetParametersOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is present.
            If (Not (Me.SetParametersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are copied unchanged from the base class's completion
                ' arguments.
                RaiseEvent SetParametersCompleted(Me, New SetParametersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same argument shape and reply type as TestConnect. Only the operation name tells the two
        ''' apart on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#InitPldDB", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function InitPldDB(ByVal SessionID As String, ByVal ConnPld As TConn) As <System.Xml.Serialization.SoapElementAttribute("return")> TTestConnectResponse
            ' SessionID comes first and ConnPld second. The operation name is the only difference
            ' from TestConnect's request.
            Dim results() As Object = Me.Invoke("InitPldDB", New Object() {SessionID, ConnPld})
            ' Cast to TTestConnectResponse, the same type that TestConnect returns.
            Return CType(results(0),TTestConnectResponse)
        End Function
        
        Public Function BeginInitPldDB(ByVal SessionID As String, ByVal ConnPld As TConn, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form with the same two arguments.
            Return Me.BeginInvoke("InitPldDB", New Object() {SessionID, ConnPld}, callback, asyncState)
        End Function
        
        Public Function EndInitPldDB(ByVal asyncResult As System.IAsyncResult) As TTestConnectResponse
            ' Collects the reply or rethrows the fault of the InitPldDB call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTestConnectResponse)
        End Function
        
        Public Overloads Sub InitPldDBAsync(ByVal SessionID As String, ByVal ConnPld As TConn)
            ' Forwards with a Nothing userState.
            Me.InitPldDBAsync(SessionID, ConnPld, Nothing)
        End Sub
        
        Public Overloads Sub InitPldDBAsync(ByVal SessionID As String, ByVal ConnPld As TConn, ByVal userState As Object)
            ' InitPldDB keeps its own delegate, separate from TestConnect's.
            If (Me.InitPldDBOperationCompleted Is Nothing) Then
                Me.InitPldDBOperationCompleted = AddressOf Me.OnInitPldDBOperationCompleted
            End If
            ' Same argument order as the blocking and Begin forms.
            Me.InvokeAsync("InitPldDB", New Object() {SessionID, ConnPld}, Me.InitPldDBOperationCompleted, userState)
        End Sub
        
        Private Sub OnInitPldDBOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event.
            If (Not (Me.InitPldDBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises InitPldDBCompleted even though the reply type equals TestConnect's.
                RaiseEvent InitPldDBCompleted(Me, New InitPldDBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SessionID comes first, then the TConn to try. The reply is TTestConnectResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#TestConnect", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function TestConnect(ByVal SessionID As String, ByVal Conn As TConn) As <System.Xml.Serialization.SoapElementAttribute("return")> TTestConnectResponse
            ' SessionID comes first and the TConn second, the same shape as InitPldDB.
            Dim results() As Object = Me.Invoke("TestConnect", New Object() {SessionID, Conn})
            ' Shares this cast with InitPldDB.
            Return CType(results(0),TTestConnectResponse)
        End Function
        
        Public Function BeginTestConnect(ByVal SessionID As String, ByVal Conn As TConn, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of TestConnect.
            Return Me.BeginInvoke("TestConnect", New Object() {SessionID, Conn}, callback, asyncState)
        End Function
        
        Public Function EndTestConnect(ByVal asyncResult As System.IAsyncResult) As TTestConnectResponse
            ' Rethrows any fault from the call that was started.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTestConnectResponse)
        End Function
        
        Public Overloads Sub TestConnectAsync(ByVal SessionID As String, ByVal Conn As TConn)
            ' A Nothing userState is passed on.
            Me.TestConnectAsync(SessionID, Conn, Nothing)
        End Sub
        
        Public Overloads Sub TestConnectAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal userState As Object)
            ' The delegate is created once.
            If (Me.TestConnectOperationCompleted Is Nothing) Then
                Me.TestConnectOperationCompleted = AddressOf Me.OnTestConnectOperationCompleted
            End If
            ' The two-element array matches the other forms.
            Me.InvokeAsync("TestConnect", New Object() {SessionID, Conn}, Me.TestConnectOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestConnectOperationCompleted(ByVal arg As Object)
            ' Skipped when nobody has subscribed.
            If (Not (Me.TestConnectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises TestConnectCompleted with the full completion data.
                RaiseEvent TestConnectCompleted(Me, New TestConnectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends SessionID, L3sConn and ID in that order. The reply is TGetFelhasznaloResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#GetFelhasznalo", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function GetFelhasznalo(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetFelhasznaloResponse
            ' Sends SessionID, then L3sConn, then ID. Only L3sConn is not a string, so swapping
            ' SessionID and ID would still compile.
            Dim results() As Object = Me.Invoke("GetFelhasznalo", New Object() {SessionID, L3sConn, ID})
            ' Cast to TGetFelhasznaloResponse, which no other operation here returns.
            Return CType(results(0),TGetFelhasznaloResponse)
        End Function
        
        Public Function BeginGetFelhasznalo(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form with the same three-element array.
            Return Me.BeginInvoke("GetFelhasznalo", New Object() {SessionID, L3sConn, ID}, callback, asyncState)
        End Function
        
        Public Function EndGetFelhasznalo(ByVal asyncResult As System.IAsyncResult) As TGetFelhasznaloResponse
            ' Blocks until GetFelhasznalo finishes, then returns its reply or throws its fault.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetFelhasznaloResponse)
        End Function
        
        Public Overloads Sub GetFelhasznaloAsync(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal ID As String)
            ' Forwards with a Nothing userState.
            Me.GetFelhasznaloAsync(SessionID, L3sConn, ID, Nothing)
        End Sub
        
        Public Overloads Sub GetFelhasznaloAsync(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal ID As String, ByVal userState As Object)
            ' Lazy creation of the completion delegate.
            If (Me.GetFelhasznaloOperationCompleted Is Nothing) Then
                Me.GetFelhasznaloOperationCompleted = AddressOf Me.OnGetFelhasznaloOperationCompleted
            End If
            ' The argument order must stay SessionID, L3sConn, ID in all three forms.
            Me.InvokeAsync("GetFelhasznalo", New Object() {SessionID, L3sConn, ID}, Me.GetFelhasznaloOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFelhasznaloOperationCompleted(ByVal arg As Object)
            ' The event's backing field is tested first.
            If (Not (Me.GetFelhasznaloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers must check Error before reading the reply.
                RaiseEvent GetFelhasznaloCompleted(Me, New GetFelhasznaloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mezo and Ertek are passed through unchanged as strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#GetFelhasznalok", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function GetFelhasznalok(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetFelhasznalokResponse
            ' Mezo and Ertek are both strings and follow L3sConn. Their relative order is not
            ' checked by the compiler.
            Dim results() As Object = Me.Invoke("GetFelhasznalok", New Object() {SessionID, L3sConn, Mezo, Ertek})
            ' FetchFelhasznalok uses the same cast.
            Return CType(results(0),TGetFelhasznalokResponse)
        End Function
        
        Public Function BeginGetFelhasznalok(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form with the four-element array.
            Return Me.BeginInvoke("GetFelhasznalok", New Object() {SessionID, L3sConn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndGetFelhasznalok(ByVal asyncResult As System.IAsyncResult) As TGetFelhasznalokResponse
            ' Collects the reply of the GetFelhasznalok call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetFelhasznalokResponse)
        End Function
        
        Public Overloads Sub GetFelhasznalokAsync(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Passes Nothing as userState.
            Me.GetFelhasznalokAsync(SessionID, L3sConn, Mezo, Ertek, Nothing)
        End Sub
        
        Public Overloads Sub GetFelhasznalokAsync(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The delegate is built on the first event-based call.
            If (Me.GetFelhasznalokOperationCompleted Is Nothing) Then
                Me.GetFelhasznalokOperationCompleted = AddressOf Me.OnGetFelhasznalokOperationCompleted
            End If
            ' Same four-element array as the other two forms.
            Me.InvokeAsync("GetFelhasznalok", New Object() {SessionID, L3sConn, Mezo, Ertek}, Me.GetFelhasznalokOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFelhasznalokOperationCompleted(ByVal arg As Object)
            ' Returns without raising when there is no handler.
            If (Not (Me.GetFelhasznalokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetFelhasznalokCompleted, which FetchFelhasznalokAsync never raises.
                RaiseEvent GetFelhasznalokCompleted(Me, New GetFelhasznalokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same arguments as GetFelhasznalok but replies with a TTransIDResponse instead
        ''' of records.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#PrepareFelhasznalok", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function PrepareFelhasznalok(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The argument list is identical to GetFelhasznalok's. Only the operation name and the
            ' reply type differ.
            Dim results() As Object = Me.Invoke("PrepareFelhasznalok", New Object() {SessionID, L3sConn, Mezo, Ertek})
            ' The reply is a TTransIDResponse, not TGetFelhasznalokResponse.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Function BeginPrepareFelhasznalok(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form with the same four arguments.
            Return Me.BeginInvoke("PrepareFelhasznalok", New Object() {SessionID, L3sConn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndPrepareFelhasznalok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' Rethrows any fault from PrepareFelhasznalok.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Overloads Sub PrepareFelhasznalokAsync(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Forwards with a Nothing userState.
            Me.PrepareFelhasznalokAsync(SessionID, L3sConn, Mezo, Ertek, Nothing)
        End Sub
        
        Public Overloads Sub PrepareFelhasznalokAsync(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' PrepareFelhasznalok has its own lazily created delegate.
            If (Me.PrepareFelhasznalokOperationCompleted Is Nothing) Then
                Me.PrepareFelhasznalokOperationCompleted = AddressOf Me.OnPrepareFelhasznalokOperationCompleted
            End If
            ' The four-element array must match the blocking form.
            Me.InvokeAsync("PrepareFelhasznalok", New Object() {SessionID, L3sConn, Mezo, Ertek}, Me.PrepareFelhasznalokOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareFelhasznalokOperationCompleted(ByVal arg As Object)
            ' The event is raised only if a handler is present.
            If (Not (Me.PrepareFelhasznalokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results are passed on unread.
                RaiseEvent PrepareFelhasznalokCompleted(Me, New PrepareFelhasznalokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' TransID is sent as a string and Size as an Integer. The reply type is the same
        ''' TGetFelhasznalokResponse that GetFelhasznalok returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#FetchFelhasznalok", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function FetchFelhasznalok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetFelhasznalokResponse
            ' TransID is a string and Size an Integer. Size is boxed and sent without any range
            ' check here, so zero or negative values go to the server unchanged.
            Dim results() As Object = Me.Invoke("FetchFelhasznalok", New Object() {SessionID, TransID, Size})
            ' Cast to TGetFelhasznalokResponse, the same type that GetFelhasznalok returns.
            Return CType(results(0),TGetFelhasznalokResponse)
        End Function
        
        Public Function BeginFetchFelhasznalok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form with the same three arguments.
            Return Me.BeginInvoke("FetchFelhasznalok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        Public Function EndFetchFelhasznalok(ByVal asyncResult As System.IAsyncResult) As TGetFelhasznalokResponse
            ' Blocks until the fetch completes.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetFelhasznalokResponse)
        End Function
        
        Public Overloads Sub FetchFelhasznalokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Forwards with a Nothing userState.
            Me.FetchFelhasznalokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        Public Overloads Sub FetchFelhasznalokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The delegate is created once per instance.
            If (Me.FetchFelhasznalokOperationCompleted Is Nothing) Then
                Me.FetchFelhasznalokOperationCompleted = AddressOf Me.OnFetchFelhasznalokOperationCompleted
            End If
            ' The argument order SessionID, TransID, Size must stay the same in every form.
            Me.InvokeAsync("FetchFelhasznalok", New Object() {SessionID, TransID, Size}, Me.FetchFelhasznalokOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchFelhasznalokOperationCompleted(ByVal arg As Object)
            ' No handler means no event.
            If (Not (Me.FetchFelhasznalokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises FetchFelhasznalokCompleted, never GetFelhasznalokCompleted.
                RaiseEvent FetchFelhasznalokCompleted(Me, New FetchFelhasznalokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adatok travels as a single SOAP-encoded array argument. The reply type TIDkResponse is
        ''' shared with UpdateFelhasznalo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#InsertFelhasznalo", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function InsertFelhasznalo(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Adatok() As TFelhasznaloRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Adatok is one element of the Object array. The array is not spread into separate
            ' parameters, so the message always has three parameters, whatever Adatok's length.
            Dim results() As Object = Me.Invoke("InsertFelhasznalo", New Object() {SessionID, L3sConn, Adatok})
            ' Cast to TIDkResponse, the type that UpdateFelhasznalo also returns.
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Function BeginInsertFelhasznalo(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Adatok() As TFelhasznaloRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form. Adatok again occupies a single position in the argument array.
            Return Me.BeginInvoke("InsertFelhasznalo", New Object() {SessionID, L3sConn, Adatok}, callback, asyncState)
        End Function
        
        Public Function EndInsertFelhasznalo(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Collects the insert reply or rethrows its fault.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Overloads Sub InsertFelhasznaloAsync(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Adatok() As TFelhasznaloRemotable)
            ' Forwards with a Nothing userState.
            Me.InsertFelhasznaloAsync(SessionID, L3sConn, Adatok, Nothing)
        End Sub
        
        Public Overloads Sub InsertFelhasznaloAsync(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Adatok() As TFelhasznaloRemotable, ByVal userState As Object)
            ' InsertFelhasznalo has its own delegate.
            If (Me.InsertFelhasznaloOperationCompleted Is Nothing) Then
                Me.InsertFelhasznaloOperationCompleted = AddressOf Me.OnInsertFelhasznaloOperationCompleted
            End If
            ' The same three-element array as the other forms.
            Me.InvokeAsync("InsertFelhasznalo", New Object() {SessionID, L3sConn, Adatok}, Me.InsertFelhasznaloOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertFelhasznaloOperationCompleted(ByVal arg As Object)
            ' The event's backing field is tested first.
            If (Not (Me.InsertFelhasznaloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises InsertFelhasznaloCompleted with the full completion data.
                RaiseEvent InsertFelhasznaloCompleted(Me, New InsertFelhasznaloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same argument shape and reply type as InsertFelhasznalo. Only the operation name
        ''' differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#UpdateFelhasznalo", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Function UpdateFelhasznalo(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Adatok() As TFelhasznaloRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' The array is shaped exactly like InsertFelhasznalo's. A misspelt name string here
            ' would target the wrong operation without any compile error.
            Dim results() As Object = Me.Invoke("UpdateFelhasznalo", New Object() {SessionID, L3sConn, Adatok})
            ' Shares the TIDkResponse cast with InsertFelhasznalo.
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Function BeginUpdateFelhasznalo(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Adatok() As TFelhasznaloRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin form of UpdateFelhasznalo.
            Return Me.BeginInvoke("UpdateFelhasznalo", New Object() {SessionID, L3sConn, Adatok}, callback, asyncState)
        End Function
        
        Public Function EndUpdateFelhasznalo(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Blocks until the update call finishes.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Overloads Sub UpdateFelhasznaloAsync(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Adatok() As TFelhasznaloRemotable)
            ' Passes Nothing as userState.
            Me.UpdateFelhasznaloAsync(SessionID, L3sConn, Adatok, Nothing)
        End Sub
        
        Public Overloads Sub UpdateFelhasznaloAsync(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Adatok() As TFelhasznaloRemotable, ByVal userState As Object)
            ' The delegate is created on first use.
            If (Me.UpdateFelhasznaloOperationCompleted Is Nothing) Then
                Me.UpdateFelhasznaloOperationCompleted = AddressOf Me.OnUpdateFelhasznaloOperationCompleted
            End If
            ' Adatok is one element of the argument array, as in the other forms.
            Me.InvokeAsync("UpdateFelhasznalo", New Object() {SessionID, L3sConn, Adatok}, Me.UpdateFelhasznaloOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFelhasznaloOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event args.
            If (Not (Me.UpdateFelhasznaloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UpdateFelhasznaloCompleted, separate from the insert event.
                RaiseEvent UpdateFelhasznaloCompleted(Me, New UpdateFelhasznaloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' There is no return value. Success means no exception, and only a fault signals failure.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface-IL3sInterfaceSOAPServer#UpdateFelhasznaloJelszo", RequestNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer", ResponseNamespace:="urn:SOAPInterface-IL3sInterfaceSOAPServer")>  _
        Public Sub UpdateFelhasznaloJelszo(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Felhasznalo As String, ByVal JelenlegiJelszo As String, ByVal UjJelszo As String)
            ' Invoke's result array is discarded because the operation declares no return element.
            Me.Invoke("UpdateFelhasznaloJelszo", New Object() {SessionID, L3sConn, Felhasznalo, JelenlegiJelszo, UjJelszo})
        End Sub
        
        ''' <summary>
        ''' Five arguments, three of them strings after L3sConn. Felhasznalo, JelenlegiJelszo and
        ''' UjJelszo must keep this order in every form.
        ''' </summary>
        Public Function BeginUpdateFelhasznaloJelszo(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Felhasznalo As String, ByVal JelenlegiJelszo As String, ByVal UjJelszo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateFelhasznaloJelszo", New Object() {SessionID, L3sConn, Felhasznalo, JelenlegiJelszo, UjJelszo}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke is still required to finish the call and to rethrow any fault.
        ''' </summary>
        Public Sub EndUpdateFelhasznaloJelszo(ByVal asyncResult As System.IAsyncResult)
            ' The returned array is discarded because the operation declares no return element.
            Me.EndInvoke(asyncResult)
        End Sub
        
        Public Overloads Sub UpdateFelhasznaloJelszoAsync(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Felhasznalo As String, ByVal JelenlegiJelszo As String, ByVal UjJelszo As String)
            ' Forwards all five arguments with a Nothing userState.
            Me.UpdateFelhasznaloJelszoAsync(SessionID, L3sConn, Felhasznalo, JelenlegiJelszo, UjJelszo, Nothing)
        End Sub
        
        Public Overloads Sub UpdateFelhasznaloJelszoAsync(ByVal SessionID As String, ByVal L3sConn As TConn, ByVal Felhasznalo As String, ByVal JelenlegiJelszo As String, ByVal UjJelszo As String, ByVal userState As Object)
            ' The delegate is built once per instance.
            If (Me.UpdateFelhasznaloJelszoOperationCompleted Is Nothing) Then
                Me.UpdateFelhasznaloJelszoOperationCompleted = AddressOf Me.OnUpdateFelhasznaloJelszoOperationCompleted
            End If
            ' Same five-element array as the blocking and Begin forms.
            Me.InvokeAsync("UpdateFelhasznaloJelszo", New Object() {SessionID, L3sConn, Felhasznalo, JelenlegiJelszo, UjJelszo}, Me.UpdateFelhasznaloJelszoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFelhasznaloJelszoOperationCompleted(ByVal arg As Object)
            ' No handler means the completion is dropped, so a failure reported only through this
            ' event goes unseen.
            If (Not (Me.UpdateFelhasznaloJelszoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain AsyncCompletedEventArgs is used because there is no result to carry;
                ' invokeArgs.Results is not used.
                RaiseEvent UpdateFelhasznaloJelszoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base method unchanged. A cancelled ...Async call reports Cancelled in
        ''' its ...Completed event instead of a result.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' userState must identify the one passed to the ...Async call that is to be cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when the URI's host equals localhost, ignoring case, and its port is
        ''' 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False before any parsing is attempted.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' An empty or missing endpoint counts as not local, so it can never trigger or
                ' keep default credentials.
                Return false
            End If
            ' System.Uri throws UriFormatException for a relative or malformed string, so such a
            ' value is not reported as False; the exception reaches the caller.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both conditions hold, so the endpoint is treated as local.
                Return true
            End If
            ' Reached for any other absolute URI, including a localhost one on a port below 1024.
            Return false
        End Function
    End Class
    
End Namespace
