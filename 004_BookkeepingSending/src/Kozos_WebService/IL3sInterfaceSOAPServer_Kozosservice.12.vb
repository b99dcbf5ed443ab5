' Client-side proxy methods for a SOAP RPC service whose request and response namespace is
' urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos, built on SoapHttpClientProtocol. Each
' remote operation is reachable in three ways: a blocking call through Invoke, a Begin/End pair
' through BeginInvoke and EndInvoke, and event-based Async overloads through InvokeAsync. In the
' event-based path a completion delegate is cached in a field on first use, and a private handler
' turns the protocol's InvokeCompletedEventArgs into an operation-specific Completed event. Every
' call sends a SessionID first, and the typed response is always the first element of the results
' array. Option Strict Off allows implicit narrowing and late binding throughout.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Kozos_WebService
    
    Partial Public Class IL3sInterfaceSOAPServer_Kozosservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Private Sub OnPrepareTarolohelyekOperationCompleted(ByVal arg As Object)
            ' Reads the event's backing delegate so that, when nothing is subscribed to
            ' PrepareTarolohelyekCompleted, no event-args object is built and the completion is
            ' simply dropped.
            If (Not (Me.PrepareTarolohelyekCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its completion callback an InvokeCompletedEventArgs typed as
                ' Object, so this cast recovers Results, Error, Cancelled and the caller's
                ' UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is the same object the caller gave to the Async overload, which is the
                ' only way a handler can match this completion to its request when several are
                ' outstanding.
                RaiseEvent PrepareTarolohelyekCompleted(Me, New PrepareTarolohelyekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchTarolohelyek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")> _
        Public Function FetchTarolohelyek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetTarolohelyekResponse
            ' Invoke blocks until the response arrives and finds the SOAP metadata by looking up a
            ' proxy method with exactly this name, so the string must match the method name and
            ' the array must follow the declared parameter order.
            Dim results() As Object = Me.Invoke("FetchTarolohelyek", New Object() {SessionID, TransID, Size})
            ' In RPC style the return value is element 0 of the results array. CType throws
            ' InvalidCastException if it deserialized to another type and yields Nothing if the
            ' element is Nothing.
            Return CType(results(0),TGetTarolohelyekResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchTarolohelyek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same request without blocking. The callback fires when the response is
            ' ready, and asyncState comes back through the returned IAsyncResult, which must later
            ' be passed to EndFetchTarolohelyek.
            Return Me.BeginInvoke("FetchTarolohelyek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchTarolohelyek(ByVal asyncResult As System.IAsyncResult) As TGetTarolohelyekResponse
            ' EndInvoke waits if the call is still running and rethrows any failure of the remote
            ' call, such as a SOAP fault. Errors therefore surface here, not in the Begin method.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetTarolohelyekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchTarolohelyekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Forwards with Nothing as userState, so completions started through this overload
            ' cannot be told apart by state in FetchTarolohelyekCompleted.
            Me.FetchTarolohelyekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchTarolohelyekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and cached, so
            ' later calls reuse one instance instead of allocating a new delegate each time.
            If (Me.FetchTarolohelyekOperationCompleted Is Nothing) Then
                Me.FetchTarolohelyekOperationCompleted = AddressOf Me.OnFetchTarolohelyekOperationCompleted
            End If
            ' Returns at once. When a response, fault or cancellation arrives, the cached delegate
            ' runs OnFetchTarolohelyekOperationCompleted, which raises FetchTarolohelyekCompleted.
            Me.InvokeAsync("FetchTarolohelyek", New Object() {SessionID, TransID, Size}, Me.FetchTarolohelyekOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnFetchTarolohelyekOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when no handler is attached to
            ' FetchTarolohelyekCompleted.
            If (Not (Me.FetchTarolohelyekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed along unchanged, so handlers need to check them
                ' before relying on the results.
                RaiseEvent FetchTarolohelyekCompleted(Me, New FetchTarolohelyekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#InsertTarolohely", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")> _
        Public Function InsertTarolohely(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTarolohelyRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Adatok is an array, so several records travel in one request. The response type
            ' TIDkResponse is shared with UpdateTarolohely, InsertKod15 and UpdateKod15, which
            ' lets one piece of handling code serve all four.
            Dim results() As Object = Me.Invoke("InsertTarolohely", New Object() {SessionID, Conn, Adatok})
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertTarolohely(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTarolohelyRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array must stay identical to the synchronous call's, because both paths
            ' are serialized against the same attributed InsertTarolohely method.
            Return Me.BeginInvoke("InsertTarolohely", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertTarolohely(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Rethrows any failure raised during the asynchronous insert, then unwraps element 0
            ' exactly as the blocking InsertTarolohely does.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertTarolohelyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTarolohelyRemotable)
            ' Delegates to the userState overload with Nothing as the state.
            Me.InsertTarolohelyAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertTarolohelyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTarolohelyRemotable, ByVal userState As Object)
            ' Lazy, one-time creation of the InsertTarolohely completion delegate, which is reused
            ' on every later call.
            If (Me.InsertTarolohelyOperationCompleted Is Nothing) Then
                Me.InsertTarolohelyOperationCompleted = AddressOf Me.OnInsertTarolohelyOperationCompleted
            End If
            ' The array is captured when InvokeAsync is called, but it holds references. Changing
            ' Adatok's elements before serialization finishes could change what is sent.
            Me.InvokeAsync("InsertTarolohely", New Object() {SessionID, Conn, Adatok}, Me.InsertTarolohelyOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnInsertTarolohelyOperationCompleted(ByVal arg As Object)
            ' Nothing is raised unless a handler is subscribed to InsertTarolohelyCompleted.
            If (Not (Me.InsertTarolohelyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertTarolohelyCompleted(Me, New InsertTarolohelyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#UpdateTarolohely", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")> _
        Public Function UpdateTarolohely(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTarolohelyRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Same parameter shape and response type as InsertTarolohely; only the operation name
            ' string differs, so that name alone selects which remote operation runs.
            Dim results() As Object = Me.Invoke("UpdateTarolohely", New Object() {SessionID, Conn, Adatok})
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateTarolohely(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTarolohelyRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking counterpart of UpdateTarolohely. Completion is reported through
            ' callback and the IAsyncResult, not through UpdateTarolohelyCompleted.
            Return Me.BeginInvoke("UpdateTarolohely", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateTarolohely(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Throws here if the remote update failed; otherwise casts element 0 to TIDkResponse.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateTarolohelyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTarolohelyRemotable)
            ' Passes Nothing as userState to the full overload.
            Me.UpdateTarolohelyAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateTarolohelyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTarolohelyRemotable, ByVal userState As Object)
            ' The UpdateTarolohely completion delegate is built once and then kept in its field.
            If (Me.UpdateTarolohelyOperationCompleted Is Nothing) Then
                Me.UpdateTarolohelyOperationCompleted = AddressOf Me.OnUpdateTarolohelyOperationCompleted
            End If
            ' Completion is routed to OnUpdateTarolohelyOperationCompleted through the cached
            ' delegate.
            Me.InvokeAsync("UpdateTarolohely", New Object() {SessionID, Conn, Adatok}, Me.UpdateTarolohelyOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnUpdateTarolohelyOperationCompleted(ByVal arg As Object)
            ' Avoids constructing UpdateTarolohelyCompletedEventArgs when there are no
            ' subscribers.
            If (Not (Me.UpdateTarolohelyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateTarolohelyCompleted(Me, New UpdateTarolohelyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetKod15", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")> _
        Public Function GetKod15(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetKod15Response
            ' Looks up a single item by the string ID. Whatever the server returns, including
            ' Nothing, is passed back through the cast unchanged.
            Dim results() As Object = Me.Invoke("GetKod15", New Object() {SessionID, Conn, ID})
            Return CType(results(0),TGetKod15Response)
        End Function
        
        '''<remarks/>
        Public Function BeginGetKod15(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin half of GetKod15. Results are collected with EndGetKod15 using the returned
            ' IAsyncResult.
            Return Me.BeginInvoke("GetKod15", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetKod15(ByVal asyncResult As System.IAsyncResult) As TGetKod15Response
            ' EndInvoke rethrows any failure of the remote GetKod15 call before the cast runs.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetKod15Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetKod15Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' Forwards with Nothing as userState.
            Me.GetKod15Async(SessionID, Conn, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetKod15Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' The GetKod15 completion delegate is cached on first use.
            If (Me.GetKod15OperationCompleted Is Nothing) Then
                Me.GetKod15OperationCompleted = AddressOf Me.OnGetKod15OperationCompleted
            End If
            ' Argument order SessionID, Conn, ID must match the GetKod15 signature, because the
            ' serializer maps elements to parameters by position.
            Me.InvokeAsync("GetKod15", New Object() {SessionID, Conn, ID}, Me.GetKod15OperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetKod15OperationCompleted(ByVal arg As Object)
            ' Raises GetKod15Completed only when someone listens.
            If (Not (Me.GetKod15CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetKod15Completed(Me, New GetKod15CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetKod15ok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")> _
        Public Function GetKod15ok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetKod15okResponse
            ' Mezo and Ertek are sent as plain strings side by side, and the proxy does no
            ' validation of them. The result type TGetKod15okResponse is also returned by
            ' FetchKod15ok.
            Dim results() As Object = Me.Invoke("GetKod15ok", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TGetKod15okResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetKod15ok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Four-argument request plus callback and asyncState; the argument array is the same
            ' as in the blocking GetKod15ok.
            Return Me.BeginInvoke("GetKod15ok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetKod15ok(ByVal asyncResult As System.IAsyncResult) As TGetKod15okResponse
            ' Rethrows remote failures, then returns element 0 as TGetKod15okResponse.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetKod15okResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetKod15okAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Supplies Nothing as userState.
            Me.GetKod15okAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetKod15okAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' Creates the GetKod15ok completion delegate once and reuses it.
            If (Me.GetKod15okOperationCompleted Is Nothing) Then
                Me.GetKod15okOperationCompleted = AddressOf Me.OnGetKod15okOperationCompleted
            End If
            ' Result delivery happens through OnGetKod15okOperationCompleted and then
            ' GetKod15okCompleted.
            Me.InvokeAsync("GetKod15ok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetKod15okOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetKod15okOperationCompleted(ByVal arg As Object)
            ' No event args are created unless GetKod15okCompleted has a handler.
            If (Not (Me.GetKod15okCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetKod15okCompleted(Me, New GetKod15okCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareKod15ok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")> _
        Public Function PrepareKod15ok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Takes the same Mezo and Ertek inputs as GetKod15ok but returns a TTransIDResponse.
            ' FetchKod15ok, in turn, accepts a TransID string and a Size, so the two signatures
            ' pair up as a prepare step followed by fetches.
            Dim results() As Object = Me.Invoke("PrepareKod15ok", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareKod15ok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start of PrepareKod15ok; finish it with EndPrepareKod15ok.
            Return Me.BeginInvoke("PrepareKod15ok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareKod15ok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' Rethrows remote failures, then casts element 0 to TTransIDResponse.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareKod15okAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Forwards to the userState overload with Nothing.
            Me.PrepareKod15okAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareKod15okAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The PrepareKod15ok completion delegate is created once and kept in its field.
            If (Me.PrepareKod15okOperationCompleted Is Nothing) Then
                Me.PrepareKod15okOperationCompleted = AddressOf Me.OnPrepareKod15okOperationCompleted
            End If
            ' Completion flows to OnPrepareKod15okOperationCompleted, which raises
            ' PrepareKod15okCompleted.
            Me.InvokeAsync("PrepareKod15ok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareKod15okOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnPrepareKod15okOperationCompleted(ByVal arg As Object)
            ' Event args are built only when a handler is subscribed.
            If (Not (Me.PrepareKod15okCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PrepareKod15okCompleted(Me, New PrepareKod15okCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchKod15ok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")> _
        Public Function FetchKod15ok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetKod15okResponse
            ' Unlike the Get and Prepare calls, this one sends no TConn, only SessionID, TransID
            ' and Size. Size travels as an Integer and the proxy does not range-check it.
            Dim results() As Object = Me.Invoke("FetchKod15ok", New Object() {SessionID, TransID, Size})
            Return CType(results(0),TGetKod15okResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchKod15ok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin half of FetchKod15ok, with the same three arguments as the blocking call.
            Return Me.BeginInvoke("FetchKod15ok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchKod15ok(ByVal asyncResult As System.IAsyncResult) As TGetKod15okResponse
            ' Returns the same response type as GetKod15ok, so the same code can consume results
            ' from both calls.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetKod15okResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchKod15okAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Calls the full overload with Nothing as userState.
            Me.FetchKod15okAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchKod15okAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' Caches the FetchKod15ok completion delegate on first use.
            If (Me.FetchKod15okOperationCompleted Is Nothing) Then
                Me.FetchKod15okOperationCompleted = AddressOf Me.OnFetchKod15okOperationCompleted
            End If
            ' Completion is dispatched to OnFetchKod15okOperationCompleted.
            Me.InvokeAsync("FetchKod15ok", New Object() {SessionID, TransID, Size}, Me.FetchKod15okOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnFetchKod15okOperationCompleted(ByVal arg As Object)
            ' Raises FetchKod15okCompleted only when a handler is present.
            If (Not (Me.FetchKod15okCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FetchKod15okCompleted(Me, New FetchKod15okCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#InsertKod15", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")> _
        Public Function InsertKod15(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKod15Remotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Sends an array of TKod15Remotable records in one request and gets back the shared
            ' TIDkResponse type.
            Dim results() As Object = Me.Invoke("InsertKod15", New Object() {SessionID, Conn, Adatok})
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertKod15(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKod15Remotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking start of InsertKod15; its IAsyncResult must go to EndInsertKod15.
            Return Me.BeginInvoke("InsertKod15", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertKod15(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' EndInvoke rethrows a failed remote insert before element 0 is cast.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertKod15Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKod15Remotable)
            ' Forwards with a Nothing userState.
            Me.InsertKod15Async(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertKod15Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKod15Remotable, ByVal userState As Object)
            ' Lazy, single creation of the InsertKod15 completion delegate.
            If (Me.InsertKod15OperationCompleted Is Nothing) Then
                Me.InsertKod15OperationCompleted = AddressOf Me.OnInsertKod15OperationCompleted
            End If
            ' Completion is routed to OnInsertKod15OperationCompleted through the cached delegate.
            Me.InvokeAsync("InsertKod15", New Object() {SessionID, Conn, Adatok}, Me.InsertKod15OperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnInsertKod15OperationCompleted(ByVal arg As Object)
            ' Skips event-args construction when InsertKod15Completed has no subscribers.
            If (Not (Me.InsertKod15CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertKod15Completed(Me, New InsertKod15CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#UpdateKod15", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")> _
        Public Function UpdateKod15(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKod15Remotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Mirrors InsertKod15 apart from the operation name string, which must match this
            ' method's name for Invoke to find its SOAP metadata.
            Dim results() As Object = Me.Invoke("UpdateKod15", New Object() {SessionID, Conn, Adatok})
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateKod15(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKod15Remotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Asynchronous start of UpdateKod15, with the same arguments as the blocking call.
            Return Me.BeginInvoke("UpdateKod15", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateKod15(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Rethrows remote failures and otherwise returns element 0 as TIDkResponse.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateKod15Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKod15Remotable)
            ' Passes Nothing as userState.
            Me.UpdateKod15Async(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateKod15Async(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKod15Remotable, ByVal userState As Object)
            ' The UpdateKod15 completion delegate is built once.
            If (Me.UpdateKod15OperationCompleted Is Nothing) Then
                Me.UpdateKod15OperationCompleted = AddressOf Me.OnUpdateKod15OperationCompleted
            End If
            ' Completion is delivered through OnUpdateKod15OperationCompleted.
            Me.InvokeAsync("UpdateKod15", New Object() {SessionID, Conn, Adatok}, Me.UpdateKod15OperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnUpdateKod15OperationCompleted(ByVal arg As Object)
            ' UpdateKod15Completed is raised only when someone is listening.
            If (Not (Me.UpdateKod15CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateKod15Completed(Me, New UpdateKod15CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetDevizaArfolyamok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")> _
        Public Function GetDevizaArfolyamok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetArfolyamokResponse
            ' Bank_ID, Deviza_Kod and Datum are all strings, so Datum reaches the server in
            ' whatever text format the caller uses. The proxy performs no date parsing or
            ' formatting.
            Dim results() As Object = Me.Invoke("GetDevizaArfolyamok", New Object() {SessionID, Conn, Bank_ID, Deviza_Kod, Datum})
            Return CType(results(0),TGetArfolyamokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetDevizaArfolyamok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin half of GetDevizaArfolyamok; the five arguments keep the same order as the
            ' blocking call.
            Return Me.BeginInvoke("GetDevizaArfolyamok", New Object() {SessionID, Conn, Bank_ID, Deviza_Kod, Datum}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetDevizaArfolyamok(ByVal asyncResult As System.IAsyncResult) As TGetArfolyamokResponse
            ' Rethrows any failure of the remote lookup, then casts element 0 to
            ' TGetArfolyamokResponse.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetArfolyamokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDevizaArfolyamokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String)
            ' Supplies Nothing as userState to the six-argument GetDevizaArfolyamokAsync overload.
            Me.GetDevizaArfolyamokAsync(SessionID, Conn, Bank_ID, Deviza_Kod, Datum, Nothing)
        End Sub
        
    End Class
    
End Namespace
