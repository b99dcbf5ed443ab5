' Wraps each operation of a remote RPC-style SOAP service in proxy methods on a
' SoapHttpClientProtocol subclass, covering the Iktatokonyvek and Termekjegyzek operations. Each
' operation comes in three forms, and all of them pass the same operation name and argument array
' to the base class: a blocking Invoke call, a Begin/End pair over IAsyncResult, and an XxxAsync
' call that reports back through an XxxCompleted event. The event form keeps per-operation state
' on the instance: a completion delegate built on first use, and the event's backing field, which
' is checked before any event arguments are built. Prepare calls return a TTransIDResponse, while
' Fetch calls take a TransID and a Size instead of a connection.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Kozos_WebService
    
    Partial Public Class IL3sInterfaceSOAPServer_Kozosservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Marks the call as RPC-style SOAP. The first string becomes the SOAPAction header, and
        ''' the two namespaces qualify the request and response wrapper elements. The Begin and
        ''' Async variants below pass this method's name to the base class, so the metadata declared
        ''' here governs all three forms.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareIktatokonyvek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareIktatokonyvek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Invoke finds the proxy method by the name string, not by the calling frame, so the
            ' string must stay identical to this method's name. The values are serialized by
            ' position against this method's parameters, so the array must keep the declared
            ' order. A SOAP fault from the server surfaces here as an exception, not as a returned
            ' value.
            Dim results() As Object = Me.Invoke("PrepareIktatokonyvek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' Slot 0 of the results holds the "return" element named by the SoapElementAttribute
            ' on the return type. CType throws InvalidCastException if the deserialized object is
            ' of another type, and passes Nothing through unchanged.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. The callback runs when the response arrives,
        ''' and asyncState comes back through the IAsyncResult, which the caller must later hand to
        ''' EndPrepareIktatokonyvek.
        ''' </summary>
        Public Function BeginPrepareIktatokonyvek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PrepareIktatokonyvek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult that BeginPrepareIktatokonyvek returned; if the response
        ''' has not arrived yet, it blocks until it does.
        ''' </summary>
        Public Function EndPrepareIktatokonyvek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' EndInvoke rethrows any fault or transport error from the call, so failures appear
            ' here rather than in the Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so a completion handler cannot tell two overlapping calls
        ''' of this operation apart by their state.
        ''' </summary>
        Public Overloads Sub PrepareIktatokonyvekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.PrepareIktatokonyvekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once and later raises PrepareIktatokonyvekCompleted, which carries the
        ''' userState given here so a handler can match each completion to its call.
        ''' </summary>
        Public Overloads Sub PrepareIktatokonyvekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The delegate is created only on the first call and then kept on the instance, so
            ' later calls reuse it instead of allocating a new one.
            If (Me.PrepareIktatokonyvekOperationCompleted Is Nothing) Then
                Me.PrepareIktatokonyvekOperationCompleted = AddressOf Me.OnPrepareIktatokonyvekOperationCompleted
            End If
            ' The base class captures the caller's synchronization context here and posts the
            ' completion callback back to it, so in a UI application the completed event is raised
            ' on the thread that started the call.
            Me.InvokeAsync("PrepareIktatokonyvek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareIktatokonyvekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion callback. arg is typed Object because the delegate
        ''' is a SendOrPostCallback, but the base class passes an InvokeCompletedEventArgs, hence
        ''' the cast below.
        ''' </summary>
        Private Sub OnPrepareIktatokonyvekOperationCompleted(ByVal arg As Object)
            ' PrepareIktatokonyvekCompletedEvent is the backing field Visual Basic generates for
            ' the PrepareIktatokonyvekCompleted event. Testing it skips the cast and the
            ' event-argument allocation when no handler is attached; in that case the result is
            ' simply dropped.
            If (Not (Me.PrepareIktatokonyvekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged into the typed
                ' wrapper. When Error is set, Results may be Nothing, so handlers should check
                ' Error and Cancelled before reading the result.
                RaiseEvent PrepareIktatokonyvekCompleted(Me, New PrepareIktatokonyvekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the Prepare call, this operation sends no TConn: only the session, a TransID
        ''' string and an Integer Size. It returns TGetIktatokonyvekResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchIktatokonyvek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchIktatokonyvek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetIktatokonyvekResponse
            ' Size is boxed into the argument array, and the serializer writes it according to the
            ' declared Integer parameter, so changing the parameter type changes what goes over
            ' the wire.
            Dim results() As Object = Me.Invoke("FetchIktatokonyvek", New Object() {SessionID, TransID, Size})
            Return CType(results(0),TGetIktatokonyvekResponse)
        End Function
        
        ''' <summary>
        ''' The IAsyncResult returned here is the only link to the matching EndFetchIktatokonyvek
        ''' call, so it must be kept until then.
        ''' </summary>
        Public Function BeginFetchIktatokonyvek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FetchIktatokonyvek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        Public Function EndFetchIktatokonyvek(ByVal asyncResult As System.IAsyncResult) As TGetIktatokonyvekResponse
            ' An exception from the remote call is raised here, in the End call, even though the
            ' request was started by BeginFetchIktatokonyvek.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetIktatokonyvekResponse)
        End Function
        
        ''' <summary>
        ''' Same as the four-argument overload with no userState.
        ''' </summary>
        Public Overloads Sub FetchIktatokonyvekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            Me.FetchIktatokonyvekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        Public Overloads Sub FetchIktatokonyvekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' Lazily binds OnFetchIktatokonyvekOperationCompleted once, as the other Async methods
            ' do for their own operations.
            If (Me.FetchIktatokonyvekOperationCompleted Is Nothing) Then
                Me.FetchIktatokonyvekOperationCompleted = AddressOf Me.OnFetchIktatokonyvekOperationCompleted
            End If
            ' Returns immediately; the response is processed later and reported only through
            ' FetchIktatokonyvekCompleted.
            Me.InvokeAsync("FetchIktatokonyvek", New Object() {SessionID, TransID, Size}, Me.FetchIktatokonyvekOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchIktatokonyvekOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the finished call leaves no trace: the result and any error are
            ' both discarded.
            If (Not (Me.FetchIktatokonyvekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' FetchIktatokonyvekCompletedEventArgs gives typed access to the
                ' TGetIktatokonyvekResponse in slot 0 of invokeArgs.Results.
                RaiseEvent FetchIktatokonyvekCompleted(Me, New FetchIktatokonyvekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a single record by one ID string together with the connection, in contrast to
        ''' the Mezo/Ertek pair used by the plural GetTermekjegyzekek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetTermekjegyzek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetTermekjegyzek(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetTermekjegyzekResponse
            ' Three arguments, in the declared order SessionID, Conn, ID; reordering them here
            ' would send values under the wrong parameter names.
            Dim results() As Object = Me.Invoke("GetTermekjegyzek", New Object() {SessionID, Conn, ID})
            ' The result is cast to TGetTermekjegyzekResponse, the type declared on the blocking
            ' method.
            Return CType(results(0),TGetTermekjegyzekResponse)
        End Function
        
        Public Function BeginGetTermekjegyzek(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Shares the operation name with the blocking form, so the same action and namespaces
            ' apply.
            Return Me.BeginInvoke("GetTermekjegyzek", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        Public Function EndGetTermekjegyzek(ByVal asyncResult As System.IAsyncResult) As TGetTermekjegyzekResponse
            ' Blocks until the response is in if it has not arrived yet.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetTermekjegyzekResponse)
        End Function
        
        Public Overloads Sub GetTermekjegyzekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' Forwards with a Nothing state to the full overload.
            Me.GetTermekjegyzekAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        Public Overloads Sub GetTermekjegyzekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            If (Me.GetTermekjegyzekOperationCompleted Is Nothing) Then
                ' The cached delegate is per operation; each operation keeps its own field, so
                ' completions of different operations never share a handler.
                Me.GetTermekjegyzekOperationCompleted = AddressOf Me.OnGetTermekjegyzekOperationCompleted
            End If
            Me.InvokeAsync("GetTermekjegyzek", New Object() {SessionID, Conn, ID}, Me.GetTermekjegyzekOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTermekjegyzekOperationCompleted(ByVal arg As Object)
            ' Checks the implicit event backing field, not a separate flag, so attaching any
            ' handler is enough to enable the callback.
            If (Not (Me.GetTermekjegyzekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTermekjegyzekCompleted(Me, New GetTermekjegyzekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Searches by a Mezo/Ertek string pair and returns TGetTermekjegyzekekResponse, the same
        ''' type FetchTermekjegyzekek returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetTermekjegyzekek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetTermekjegyzekek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetTermekjegyzekekResponse
            ' Four arguments in declared order: SessionID, Conn, Mezo, Ertek.
            Dim results() As Object = Me.Invoke("GetTermekjegyzekek", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TGetTermekjegyzekekResponse)
        End Function
        
        Public Function BeginGetTermekjegyzekek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The callback and asyncState are passed straight to the base class and do not enter
            ' the SOAP request.
            Return Me.BeginInvoke("GetTermekjegyzekek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndGetTermekjegyzekek(ByVal asyncResult As System.IAsyncResult) As TGetTermekjegyzekekResponse
            ' Unpacks slot 0 in the same way as the blocking form.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetTermekjegyzekekResponse)
        End Function
        
        Public Overloads Sub GetTermekjegyzekekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.GetTermekjegyzekekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        Public Overloads Sub GetTermekjegyzekekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The delegate is created on first use, so the handler is bound only after the first
            ' GetTermekjegyzekekAsync call.
            If (Me.GetTermekjegyzekekOperationCompleted Is Nothing) Then
                Me.GetTermekjegyzekekOperationCompleted = AddressOf Me.OnGetTermekjegyzekekOperationCompleted
            End If
            ' The userState travels only inside the client and is never sent to the server.
            Me.InvokeAsync("GetTermekjegyzekek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetTermekjegyzekekOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTermekjegyzekekOperationCompleted(ByVal arg As Object)
            ' The completion is dropped when no handler is attached.
            If (Not (Me.GetTermekjegyzekekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments expose the TGetTermekjegyzekekResponse from slot 0 of the
                ' results.
                RaiseEvent GetTermekjegyzekekCompleted(Me, New GetTermekjegyzekekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same parameters and returns the same TTransIDResponse as PrepareIktatokonyvek;
        ''' only the operation name and action string tell the two apart, so those strings alone
        ''' decide which operation the server runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareTermekjegyzekek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareTermekjegyzekek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The "PrepareTermekjegyzekek" string must match this method's name so the base class
            ' finds this attribute and not another one.
            Dim results() As Object = Me.Invoke("PrepareTermekjegyzekek", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Function BeginPrepareTermekjegyzekek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same operation name as the blocking form above.
            Return Me.BeginInvoke("PrepareTermekjegyzekek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndPrepareTermekjegyzekek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' Faults from the server are rethrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Overloads Sub PrepareTermekjegyzekekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Forwards to the full overload with a Nothing state.
            Me.PrepareTermekjegyzekekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        Public Overloads Sub PrepareTermekjegyzekekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The delegate is bound once and reused by later calls.
            If (Me.PrepareTermekjegyzekekOperationCompleted Is Nothing) Then
                Me.PrepareTermekjegyzekekOperationCompleted = AddressOf Me.OnPrepareTermekjegyzekekOperationCompleted
            End If
            ' Completion is reported through PrepareTermekjegyzekekCompleted, raised on the
            ' captured synchronization context.
            Me.InvokeAsync("PrepareTermekjegyzekek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareTermekjegyzekekOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareTermekjegyzekekOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when nobody has subscribed.
            If (Not (Me.PrepareTermekjegyzekekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PrepareTermekjegyzekekCompleted(Me, New PrepareTermekjegyzekekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes TransID and Size with no connection, like FetchIktatokonyvek, but returns
        ''' TGetTermekjegyzekekResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchTermekjegyzekek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchTermekjegyzekek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetTermekjegyzekekResponse
            ' SessionID, TransID and Size, in declared order.
            Dim results() As Object = Me.Invoke("FetchTermekjegyzekek", New Object() {SessionID, TransID, Size})
            Return CType(results(0),TGetTermekjegyzekekResponse)
        End Function
        
        Public Function BeginFetchTermekjegyzekek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The result is collected by passing the returned IAsyncResult to
            ' EndFetchTermekjegyzekek.
            Return Me.BeginInvoke("FetchTermekjegyzekek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        Public Function EndFetchTermekjegyzekek(ByVal asyncResult As System.IAsyncResult) As TGetTermekjegyzekekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetTermekjegyzekekResponse)
        End Function
        
        Public Overloads Sub FetchTermekjegyzekekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Forwards to the full overload with a Nothing state.
            Me.FetchTermekjegyzekekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        Public Overloads Sub FetchTermekjegyzekekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The delegate is created lazily, as for the other operations.
            If (Me.FetchTermekjegyzekekOperationCompleted Is Nothing) Then
                Me.FetchTermekjegyzekekOperationCompleted = AddressOf Me.OnFetchTermekjegyzekekOperationCompleted
            End If
            ' Returns before the server has answered.
            Me.InvokeAsync("FetchTermekjegyzekek", New Object() {SessionID, TransID, Size}, Me.FetchTermekjegyzekekOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchTermekjegyzekekOperationCompleted(ByVal arg As Object)
            ' Without subscribers the response is discarded.
            If (Not (Me.FetchTermekjegyzekekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FetchTermekjegyzekekCompleted(Me, New FetchTermekjegyzekekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole array of TTermekjegyzekRemotable records in one call and returns a
        ''' TIDkResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#InsertTermekjegyzek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function InsertTermekjegyzek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' The Adatok array fills one slot of the argument array, so it is sent as a single
            ' encoded array parameter and is not spread across slots.
            Dim results() As Object = Me.Invoke("InsertTermekjegyzek", New Object() {SessionID, Conn, Adatok})
            Return CType(results(0),TIDkResponse)
        End Function
        
        ''' <summary>
        ''' The same three-argument array is used as in the blocking form.
        ''' </summary>
        Public Function BeginInsertTermekjegyzek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("InsertTermekjegyzek", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        Public Function EndInsertTermekjegyzek(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Rethrows any error from the insert call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Overloads Sub InsertTermekjegyzekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekRemotable)
            ' Forwards to the full overload with a Nothing state.
            Me.InsertTermekjegyzekAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        Public Overloads Sub InsertTermekjegyzekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekRemotable, ByVal userState As Object)
            ' The delegate is bound on first use.
            If (Me.InsertTermekjegyzekOperationCompleted Is Nothing) Then
                Me.InsertTermekjegyzekOperationCompleted = AddressOf Me.OnInsertTermekjegyzekOperationCompleted
            End If
            ' Completion is reported through InsertTermekjegyzekCompleted.
            Me.InvokeAsync("InsertTermekjegyzek", New Object() {SessionID, Conn, Adatok}, Me.InsertTermekjegyzekOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertTermekjegyzekOperationCompleted(ByVal arg As Object)
            ' Skips the event-argument allocation when no handler is attached.
            If (Not (Me.InsertTermekjegyzekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertTermekjegyzekCompleted(Me, New InsertTermekjegyzekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The signature and response type are identical to InsertTermekjegyzek, so only the
        ''' operation name and the action string in this attribute decide that the server runs an
        ''' update.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#UpdateTermekjegyzek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function UpdateTermekjegyzek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' As with Insert, the whole Adatok array occupies the third slot of the argument
            ' array.
            Dim results() As Object = Me.Invoke("UpdateTermekjegyzek", New Object() {SessionID, Conn, Adatok})
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Function BeginUpdateTermekjegyzek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same operation name as the blocking form.
            Return Me.BeginInvoke("UpdateTermekjegyzek", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        Public Function EndUpdateTermekjegyzek(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Faults surface here as exceptions.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Overloads Sub UpdateTermekjegyzekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekRemotable)
            ' Forwards to the full overload with a Nothing state.
            Me.UpdateTermekjegyzekAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        Public Overloads Sub UpdateTermekjegyzekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekRemotable, ByVal userState As Object)
            ' The delegate is created once and then reused.
            If (Me.UpdateTermekjegyzekOperationCompleted Is Nothing) Then
                Me.UpdateTermekjegyzekOperationCompleted = AddressOf Me.OnUpdateTermekjegyzekOperationCompleted
            End If
            ' Returns before the server responds; the result arrives through
            ' UpdateTermekjegyzekCompleted.
            Me.InvokeAsync("UpdateTermekjegyzek", New Object() {SessionID, Conn, Adatok}, Me.UpdateTermekjegyzekOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateTermekjegyzekOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without a subscriber.
            If (Not (Me.UpdateTermekjegyzekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateTermekjegyzekCompleted(Me, New UpdateTermekjegyzekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same shape as GetTermekjegyzek (session, connection and one ID string), but
        ''' returns TGetTermekjegyzekAfaResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetTermekjegyzekAfa", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetTermekjegyzekAfa(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetTermekjegyzekAfaResponse
            ' Argument order is SessionID, Conn, ID.
            Dim results() As Object = Me.Invoke("GetTermekjegyzekAfa", New Object() {SessionID, Conn, ID})
            Return CType(results(0),TGetTermekjegyzekAfaResponse)
        End Function
        
        Public Function BeginGetTermekjegyzekAfa(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same operation name as the blocking form.
            Return Me.BeginInvoke("GetTermekjegyzekAfa", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        Public Function EndGetTermekjegyzekAfa(ByVal asyncResult As System.IAsyncResult) As TGetTermekjegyzekAfaResponse
            ' Rethrows any error from the remote call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetTermekjegyzekAfaResponse)
        End Function
        
        Public Overloads Sub GetTermekjegyzekAfaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' Forwards to the full overload with a Nothing state.
            Me.GetTermekjegyzekAfaAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        Public Overloads Sub GetTermekjegyzekAfaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' The delegate is bound on the first async call.
            If (Me.GetTermekjegyzekAfaOperationCompleted Is Nothing) Then
                Me.GetTermekjegyzekAfaOperationCompleted = AddressOf Me.OnGetTermekjegyzekAfaOperationCompleted
            End If
            ' Completion is reported through GetTermekjegyzekAfaCompleted.
            Me.InvokeAsync("GetTermekjegyzekAfa", New Object() {SessionID, Conn, ID}, Me.GetTermekjegyzekAfaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTermekjegyzekAfaOperationCompleted(ByVal arg As Object)
            ' Skips the cast and allocation when no handler is attached.
            If (Not (Me.GetTermekjegyzekAfaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed wrapper exposes the TGetTermekjegyzekAfaResponse from slot 0 together
                ' with the error, cancellation flag and userState.
                RaiseEvent GetTermekjegyzekAfaCompleted(Me, New GetTermekjegyzekAfaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
