' Exposes remote SOAP operations of one service as methods of a partial client proxy built on
' SoapHttpClientProtocol, covering Kontirozastipus, Afabevallastipus and Afatipus requests. Every
' operation appears in four shapes: a blocking call through Invoke, a Begin/End pair over
' IAsyncResult, and an event-based ...Async overload pair that reports through a ...Completed
' event, backed by a private callback that turns the framework's InvokeCompletedEventArgs into
' that typed event. Each operation's callback delegate field is filled on its first ...Async call
' and reused afterwards, so the instance keeps that state across calls. Prepare operations return
' a TTransIDResponse. The matching Fetch operations take a TransID string and a Size instead of
' Conn and the filter, and return the same response type as the corresponding Get...ok query.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Kozos_WebService
    
    Partial Public Class IL3sInterfaceSOAPServer_Kozosservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when an event-based FetchIktatokonyvtipusok call finishes. InvokeAsync passes the
        ''' completion as a plain Object, which the base class supplies as an
        ''' InvokeCompletedEventArgs, so the cast below relies on that base-class behaviour.
        ''' </summary>
        Private Sub OnFetchIktatokonyvtipusokOperationCompleted(ByVal arg As Object)
            ' In Visual Basic, FetchIktatokonyvtipusokCompletedEvent is the hidden delegate field
            ' behind the FetchIktatokonyvtipusokCompleted event. It is Nothing while no handler is
            ' attached, and in that case the outcome, including any Error it carries, is dropped
            ' without notice.
            If (Not (Me.FetchIktatokonyvtipusokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so a failed or
                ' cancelled call still raises the event. Handlers have to look at Error and
                ' Cancelled, because Results may hold no reply in those cases.
                RaiseEvent FetchIktatokonyvtipusokCompleted(Me, New FetchIktatokonyvtipusokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetKontirozastipus", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetKontirozastipus(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetKontirozastipusResponse
            ' Invoke finds the operation by this string, which must equal the name of this proxy
            ' method so that its SoapRpcMethodAttribute (action URN and request/response
            ' namespaces) is picked up. The array order must follow the parameter order. The call
            ' blocks until the reply arrives, and it throws on a SOAP fault or a transport failure
            ' instead of returning.
            Dim results() As Object = Me.Invoke("GetKontirozastipus", New Object() {SessionID, Conn, Kod})
            ' With no ByRef parameters, the reply holds only the element mapped as "return", so it
            ' sits at index 0. The cast raises InvalidCastException if the deserialized object is
            ' of another type.
            Return CType(results(0),TGetKontirozastipusResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetKontirozastipus(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking and returns at once. The callback runs when
            ' the reply or an error is in, and asyncState comes back on the returned IAsyncResult.
            ' Each Begin call needs one matching EndGetKontirozastipus with that IAsyncResult.
            Return Me.BeginInvoke("GetKontirozastipus", New Object() {SessionID, Conn, Kod}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetKontirozastipus(ByVal asyncResult As System.IAsyncResult) As TGetKontirozastipusResponse
            ' EndInvoke waits if the call has not finished yet. It rethrows any fault or transport
            ' error from the request, so failures of the Begin half surface here rather than in
            ' Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetKontirozastipusResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetKontirozastipusAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String)
            ' Passing Nothing as userState means the caller cannot single out this call later, for
            ' example to cancel it through CancelAsync, or tell it apart from other outstanding
            ' calls in the Completed handler.
            Me.GetKontirozastipusAsync(SessionID, Conn, Kod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetKontirozastipusAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String, ByVal userState As Object)
            ' The delegate is created only on the first event-based call and then reused. Every
            ' later GetKontirozastipusAsync call on this instance therefore shares one
            ' SendOrPostCallback.
            If (Me.GetKontirozastipusOperationCompleted Is Nothing) Then
                Me.GetKontirozastipusOperationCompleted = AddressOf Me.OnGetKontirozastipusOperationCompleted
            End If
            ' InvokeAsync returns immediately. When the call ends, the base class posts the
            ' completion to the delegate through the synchronization context captured here, so in
            ' a UI application the Completed event fires on the calling thread. userState travels
            ' with the call and comes back in the event args.
            Me.InvokeAsync("GetKontirozastipus", New Object() {SessionID, Conn, Kod}, Me.GetKontirozastipusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetKontirozastipusAsync. It only converts and forwards: no result
        ''' is read or checked before the typed event is raised.
        ''' </summary>
        Private Sub OnGetKontirozastipusOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetKontirozastipusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args receive the raw Results array, so reading a
                ' TGetKontirozastipusResponse from it is left to
                ' GetKontirozastipusCompletedEventArgs.
                RaiseEvent GetKontirozastipusCompleted(Me, New GetKontirozastipusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetKontirozastipusok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetKontirozastipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetKontirozastipusokResponse
            ' Mezo and Ertek are sent as strings in this position without any check by the proxy.
            ' Empty or Nothing values go to the service unchanged, and how they select records is
            ' decided on the server side.
            Dim results() As Object = Me.Invoke("GetKontirozastipusok", New Object() {SessionID, Conn, Mezo, Ertek})
            ' The return element is cast from slot 0. A Nothing element stays Nothing through
            ' CType rather than raising an error.
            Return CType(results(0),TGetKontirozastipusokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetKontirozastipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same four-argument array as the blocking call. If the order here drifted from the
            ' synchronous version, the two paths would send different SOAP bodies for the same
            ' input.
            Return Me.BeginInvoke("GetKontirozastipusok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetKontirozastipusok(ByVal asyncResult As System.IAsyncResult) As TGetKontirozastipusokResponse
            ' Must receive the IAsyncResult from BeginGetKontirozastipusok. Exceptions raised
            ' during the request reach the caller only at this point.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetKontirozastipusokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetKontirozastipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Shortcut overload. It forwards to the five-argument version with no userState, so
            ' concurrent calls made this way cannot be told apart in the Completed handler.
            Me.GetKontirozastipusokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetKontirozastipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' Lazy one-time binding of the completion delegate, the same pattern every ...Async
            ' method in this class uses for its own field.
            If (Me.GetKontirozastipusokOperationCompleted Is Nothing) Then
                Me.GetKontirozastipusokOperationCompleted = AddressOf Me.OnGetKontirozastipusokOperationCompleted
            End If
            ' The method name string and the delegate must belong to the same operation. Pairing
            ' them wrongly would raise another operation's Completed event.
            Me.InvokeAsync("GetKontirozastipusok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetKontirozastipusokOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetKontirozastipusokOperationCompleted(ByVal arg As Object)
            ' With no subscribers to GetKontirozastipusokCompleted, the finished call, including a
            ' failure, has no observable effect.
            If (Not (Me.GetKontirozastipusokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in GetKontirozastipusokCompletedEventArgs and raises the event
                ' with this proxy as sender.
                RaiseEvent GetKontirozastipusokCompleted(Me, New GetKontirozastipusokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareKontirozastipusok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareKontirozastipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Takes the same SessionID, Conn, Mezo and Ertek as GetKontirozastipusok, but the
            ' reply type is TTransIDResponse rather than the record response.
            Dim results() As Object = Me.Invoke("PrepareKontirozastipusok", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareKontirozastipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start of PrepareKontirozastipusok. The reply can be read only through
            ' EndPrepareKontirozastipusok.
            Return Me.BeginInvoke("PrepareKontirozastipusok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareKontirozastipusok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts the single return value to TTransIDResponse, the type shared with
            ' PrepareAfabevallastipusok.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareKontirozastipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.PrepareKontirozastipusokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareKontirozastipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The PrepareKontirozastipusok delegate field is filled independently of the Get and
            ' Fetch fields, so each operation's first ...Async call creates its own delegate.
            If (Me.PrepareKontirozastipusokOperationCompleted Is Nothing) Then
                Me.PrepareKontirozastipusokOperationCompleted = AddressOf Me.OnPrepareKontirozastipusokOperationCompleted
            End If
            ' Request arguments, completion delegate and userState are handed to the base class,
            ' which runs the request off the calling thread.
            Me.InvokeAsync("PrepareKontirozastipusok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareKontirozastipusokOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareKontirozastipusokOperationCompleted(ByVal arg As Object)
            ' Skips raising when PrepareKontirozastipusokCompleted has no handlers.
            If (Not (Me.PrepareKontirozastipusokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PrepareKontirozastipusokCompleted(Me, New PrepareKontirozastipusokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchKontirozastipusok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchKontirozastipusok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetKontirozastipusokResponse
            ' Unlike Get and Prepare, no Conn or filter is sent, only SessionID, TransID and Size,
            ' with Size serialized as a SOAP int. The reply uses the same
            ' TGetKontirozastipusokResponse type that GetKontirozastipusok returns.
            Dim results() As Object = Me.Invoke("FetchKontirozastipusok", New Object() {SessionID, TransID, Size})
            Return CType(results(0),TGetKontirozastipusokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchKontirozastipusok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same three-value argument array as the blocking FetchKontirozastipusok, in the same
            ' order.
            Return Me.BeginInvoke("FetchKontirozastipusok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchKontirozastipusok(ByVal asyncResult As System.IAsyncResult) As TGetKontirozastipusokResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The result has the same type as EndGetKontirozastipusok, so callers can handle both
            ' replies with one code path.
            Return CType(results(0),TGetKontirozastipusokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchKontirozastipusokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Forwards with a Nothing userState.
            Me.FetchKontirozastipusokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchKontirozastipusokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            If (Me.FetchKontirozastipusokOperationCompleted Is Nothing) Then
                Me.FetchKontirozastipusokOperationCompleted = AddressOf Me.OnFetchKontirozastipusokOperationCompleted
            End If
            ' Starts FetchKontirozastipusok through the event-based pattern. Completion arrives
            ' through OnFetchKontirozastipusokOperationCompleted.
            Me.InvokeAsync("FetchKontirozastipusok", New Object() {SessionID, TransID, Size}, Me.FetchKontirozastipusokOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchKontirozastipusokOperationCompleted(ByVal arg As Object)
            If (Not (Me.FetchKontirozastipusokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome unchanged as FetchKontirozastipusokCompletedEventArgs.
                RaiseEvent FetchKontirozastipusokCompleted(Me, New FetchKontirozastipusokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetAfabevallastipus", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetAfabevallastipus(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetAfabevallastipusResponse
            ' Same shape as GetKontirozastipus: SessionID, Conn and Kod, in that order, under the
            ' GetAfabevallastipus action URN. The name string must match this method's name for
            ' Invoke to find that attribute.
            Dim results() As Object = Me.Invoke("GetAfabevallastipus", New Object() {SessionID, Conn, Kod})
            Return CType(results(0),TGetAfabevallastipusResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAfabevallastipus(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start of GetAfabevallastipus. Pair it with EndGetAfabevallastipus.
            Return Me.BeginInvoke("GetAfabevallastipus", New Object() {SessionID, Conn, Kod}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAfabevallastipus(ByVal asyncResult As System.IAsyncResult) As TGetAfabevallastipusResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Cast of the single return element to TGetAfabevallastipusResponse.
            Return CType(results(0),TGetAfabevallastipusResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAfabevallastipusAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String)
            Me.GetAfabevallastipusAsync(SessionID, Conn, Kod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAfabevallastipusAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String, ByVal userState As Object)
            If (Me.GetAfabevallastipusOperationCompleted Is Nothing) Then
                ' Lazily binds the completion handler for this operation only.
                Me.GetAfabevallastipusOperationCompleted = AddressOf Me.OnGetAfabevallastipusOperationCompleted
            End If
            ' Starts GetAfabevallastipus through the event-based pattern. Completion arrives
            ' through OnGetAfabevallastipusOperationCompleted.
            Me.InvokeAsync("GetAfabevallastipus", New Object() {SessionID, Conn, Kod}, Me.GetAfabevallastipusOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAfabevallastipusOperationCompleted(ByVal arg As Object)
            ' A completed call with no subscriber to GetAfabevallastipusCompleted is discarded,
            ' including its error.
            If (Not (Me.GetAfabevallastipusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAfabevallastipusCompleted(Me, New GetAfabevallastipusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetAfabevallastipusok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetAfabevallastipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetAfabevallastipusokResponse
            ' Filtered query for Afabevallastipus records by Mezo and Ertek. The arguments pass
            ' through unchecked, like those of GetKontirozastipusok.
            Dim results() As Object = Me.Invoke("GetAfabevallastipusok", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TGetAfabevallastipusokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAfabevallastipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Argument order matches the synchronous call.
            Return Me.BeginInvoke("GetAfabevallastipusok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAfabevallastipusok(ByVal asyncResult As System.IAsyncResult) As TGetAfabevallastipusokResponse
            ' Waits for completion if needed and rethrows any error from the request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetAfabevallastipusokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAfabevallastipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.GetAfabevallastipusokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAfabevallastipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.GetAfabevallastipusokOperationCompleted Is Nothing) Then
                ' One delegate per operation, created on the first call and kept for later ones.
                Me.GetAfabevallastipusokOperationCompleted = AddressOf Me.OnGetAfabevallastipusokOperationCompleted
            End If
            ' Errors of this call are not thrown here. They reach subscribers through the Error
            ' property of the event args.
            Me.InvokeAsync("GetAfabevallastipusok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetAfabevallastipusokOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAfabevallastipusokOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAfabevallastipusokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAfabevallastipusokCompleted(Me, New GetAfabevallastipusokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareAfabevallastipusok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareAfabevallastipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Prepare counterpart for Afabevallastipus. It returns a TTransIDResponse instead of
            ' the records.
            Dim results() As Object = Me.Invoke("PrepareAfabevallastipusok", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareAfabevallastipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start of PrepareAfabevallastipusok.
            Return Me.BeginInvoke("PrepareAfabevallastipusok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareAfabevallastipusok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Reads the same TTransIDResponse type as EndPrepareKontirozastipusok.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareAfabevallastipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.PrepareAfabevallastipusokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareAfabevallastipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.PrepareAfabevallastipusokOperationCompleted Is Nothing) Then
                ' Binds OnPrepareAfabevallastipusokOperationCompleted on first use.
                Me.PrepareAfabevallastipusokOperationCompleted = AddressOf Me.OnPrepareAfabevallastipusokOperationCompleted
            End If
            Me.InvokeAsync("PrepareAfabevallastipusok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareAfabevallastipusokOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareAfabevallastipusokOperationCompleted(ByVal arg As Object)
            If (Not (Me.PrepareAfabevallastipusokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome as PrepareAfabevallastipusokCompletedEventArgs, whether the
                ' call succeeded, failed or was cancelled.
                RaiseEvent PrepareAfabevallastipusokCompleted(Me, New PrepareAfabevallastipusokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchAfabevallastipusok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchAfabevallastipusok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetAfabevallastipusokResponse
            ' Takes TransID and Size rather than Conn and a filter, and returns the same response
            ' type as GetAfabevallastipusok.
            Dim results() As Object = Me.Invoke("FetchAfabevallastipusok", New Object() {SessionID, TransID, Size})
            Return CType(results(0),TGetAfabevallastipusokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchAfabevallastipusok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same three arguments, in the same order, as the blocking FetchAfabevallastipusok.
            Return Me.BeginInvoke("FetchAfabevallastipusok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchAfabevallastipusok(ByVal asyncResult As System.IAsyncResult) As TGetAfabevallastipusokResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The type matches EndGetAfabevallastipusok.
            Return CType(results(0),TGetAfabevallastipusokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchAfabevallastipusokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            Me.FetchAfabevallastipusokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchAfabevallastipusokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            If (Me.FetchAfabevallastipusokOperationCompleted Is Nothing) Then
                ' Lazily binds the Fetch completion handler for Afabevallastipus.
                Me.FetchAfabevallastipusokOperationCompleted = AddressOf Me.OnFetchAfabevallastipusokOperationCompleted
            End If
            Me.InvokeAsync("FetchAfabevallastipusok", New Object() {SessionID, TransID, Size}, Me.FetchAfabevallastipusokOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchAfabevallastipusokOperationCompleted(ByVal arg As Object)
            If (Not (Me.FetchAfabevallastipusokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises FetchAfabevallastipusokCompleted with this proxy as sender.
                RaiseEvent FetchAfabevallastipusokCompleted(Me, New FetchAfabevallastipusokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetAfatipus", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetAfatipus(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetAfatipusResponse
            ' Unlike the other single-record lookups here, which send a Kod, this one sends an ID
            ' string. It is still positional, so it follows SessionID and Conn.
            Dim results() As Object = Me.Invoke("GetAfatipus", New Object() {SessionID, Conn, ID})
            Return CType(results(0),TGetAfatipusResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAfatipus(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start of GetAfatipus. The result must be collected with EndGetAfatipus.
            Return Me.BeginInvoke("GetAfatipus", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAfatipus(ByVal asyncResult As System.IAsyncResult) As TGetAfatipusResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts the return element to TGetAfatipusResponse. A fault raised during the call is
            ' rethrown by EndInvoke before this line.
            Return CType(results(0),TGetAfatipusResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAfatipusAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' Forwards with no userState.
            Me.GetAfatipusAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAfatipusAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            If (Me.GetAfatipusOperationCompleted Is Nothing) Then
                ' First GetAfatipusAsync call creates the delegate, and later calls reuse it.
                Me.GetAfatipusOperationCompleted = AddressOf Me.OnGetAfatipusOperationCompleted
            End If
            ' Hands the request to the base class. The result arrives in
            ' OnGetAfatipusOperationCompleted through the captured synchronization context.
            Me.InvokeAsync("GetAfatipus", New Object() {SessionID, Conn, ID}, Me.GetAfatipusOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAfatipusOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAfatipusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results, Error, Cancelled and UserState unchanged, so subscribers must
                ' check Error and Cancelled before using the reply.
                RaiseEvent GetAfatipusCompleted(Me, New GetAfatipusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
