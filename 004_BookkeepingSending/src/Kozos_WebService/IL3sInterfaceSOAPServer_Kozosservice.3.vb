' Calls remote SOAP RPC operations named GetNyelvek, PrepareNyelvek, FetchNyelvek,
' GetMertekegyseg, GetMertekegysegek, PrepareMertekegysegek, FetchMertekegysegek,
' InsertMertekegyseg, UpdateMertekegyseg and GetFizetesiMod, mostly through the base
' SoapHttpClientProtocol. Most operations are offered three ways that share the same operation
' name string and argument order: a blocking call through Invoke, a Begin/End pair through
' BeginInvoke and EndInvoke, and an event-based Async call through InvokeAsync. Each Async call's
' completion passes through a cached private callback into a public Completed event. Prepare
' operations return a TTransIDResponse. The matching Fetch takes a TransID and a Size and returns
' the same response type as the matching Get.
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
        Public Function EndGetNyelvek(ByVal asyncResult As System.IAsyncResult) As TGetNyelvekResponse
            ' EndInvoke blocks until the call started by BeginGetNyelvek has finished, then
            ' returns the decoded return values. Any error the call raised, such as a
            ' SoapException for a server fault, is rethrown here rather than from the Begin
            ' method. The asyncResult must come from a Begin call on this same proxy instance.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Element 0 holds the SOAP return value. CType gives Nothing if the server sent none
            ' and throws InvalidCastException if the decoded object is of another type.
            Return CType(results(0),TGetNyelvekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNyelvekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' This overload forwards Nothing as the state object, so handlers of
            ' GetNyelvekCompleted see UserState as Nothing for calls made through it.
            Me.GetNyelvekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNyelvekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The completion delegate is created on the first Async call and cached in this field,
            ' so later calls reuse it instead of allocating a new delegate.
            If (Me.GetNyelvekOperationCompleted Is Nothing) Then
                Me.GetNyelvekOperationCompleted = AddressOf Me.OnGetNyelvekOperationCompleted
            End If
            ' The string must name the method that carries the SoapRpcMethodAttribute for
            ' GetNyelvek, because the base class finds the SOAP metadata by that name. The array
            ' order must match that method's parameters. Completion is posted back through the
            ' synchronization context captured here, so on a UI thread the event is raised on that
            ' thread.
            Me.InvokeAsync("GetNyelvek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetNyelvekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Adapts the untyped callback from InvokeAsync into the typed GetNyelvekCompleted event.
        ''' </summary>
        Private Sub OnGetNyelvekOperationCompleted(ByVal arg As Object)
            ' GetNyelvekCompletedEvent is the hidden backing delegate Visual Basic creates for the
            ' GetNyelvekCompleted event. Testing it skips building event args when no handler is
            ' attached.
            If (Not (Me.GetNyelvekCompletedEvent) Is Nothing) Then
                ' CType throws InvalidCastException if arg is anything other than
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded rather than thrown, so handlers must check
                ' them before using the result.
                RaiseEvent GetNyelvekCompleted(Me, New GetNyelvekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareNyelvek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareNyelvek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Invoke sends the request and blocks the calling thread until the reply is parsed or
            ' the proxy's Timeout elapses. A SOAP fault surfaces as a SoapException thrown from
            ' this line.
            Dim results() As Object = Me.Invoke("PrepareNyelvek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' PrepareNyelvek takes the same arguments as GetNyelvek but returns a TTransIDResponse
            ' rather than a TGetNyelvekResponse.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareNyelvek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The callback, if one is given, may run on another thread when the reply arrives, and
            ' asyncState comes back as IAsyncResult.AsyncState. EndPrepareNyelvek must still be
            ' called to obtain the result or the error.
            Return Me.BeginInvoke("PrepareNyelvek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareNyelvek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' EndInvoke returns whatever values were decoded for the operation that was begun. An
            ' IAsyncResult from BeginGetNyelvek would therefore make this cast to TTransIDResponse
            ' fail.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareNyelvekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Delegates with a Nothing state object, the same way as the GetNyelvekAsync overload.
            Me.PrepareNyelvekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareNyelvekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' This operation uses its own field for the cached delegate, so completions of
            ' different operations never share a handler.
            If (Me.PrepareNyelvekOperationCompleted Is Nothing) Then
                Me.PrepareNyelvekOperationCompleted = AddressOf Me.OnPrepareNyelvekOperationCompleted
            End If
            ' Server and transport failures do not throw from this call. They arrive later as the
            ' Error of PrepareNyelvekCompleted.
            Me.InvokeAsync("PrepareNyelvek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareNyelvekOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareNyelvekOperationCompleted(ByVal arg As Object)
            ' Without a subscribed handler, the completion and any error are dropped without
            ' notice.
            If (Not (Me.PrepareNyelvekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results is passed on unchanged. The typed args object is the only
                ' place where the TTransIDResponse can be read after an Async call.
                RaiseEvent PrepareNyelvekCompleted(Me, New PrepareNyelvekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchNyelvek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchNyelvek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetNyelvekResponse
            ' FetchNyelvek sends only SessionID, TransID and Size, with no Conn, Mezo or Ertek.
            ' Because Option Strict is Off, a caller may pass a Long or Double as Size. It is
            ' narrowed implicitly before the call, so 2.5 becomes 2 by banker's rounding and a
            ' value beyond the Integer range throws OverflowException before any request is sent.
            Dim results() As Object = Me.Invoke("FetchNyelvek", New Object() {SessionID, TransID, Size})
            ' The return type is TGetNyelvekResponse, the same as GetNyelvek, so code that reads a
            ' Get result can also read a Fetch result.
            Return CType(results(0),TGetNyelvekResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchNyelvek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke builds its own argument array, with TransID before Size as in the
            ' synchronous call, and returns at once.
            Return Me.BeginInvoke("FetchNyelvek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchNyelvek(ByVal asyncResult As System.IAsyncResult) As TGetNyelvekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If the IAsyncResult came from a Begin method that returns a different type, this
            ' cast throws InvalidCastException.
            Return CType(results(0),TGetNyelvekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchNyelvekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' This overload passes Nothing for userState, so Cancelled and Error are the only ways
            ' handlers can tell one outcome from another.
            Me.FetchNyelvekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchNyelvekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' Lazy creation mirrors the other operations. Assigning the field from outside would
            ' change which handler receives FetchNyelvek completions.
            If (Me.FetchNyelvekOperationCompleted Is Nothing) Then
                Me.FetchNyelvekOperationCompleted = AddressOf Me.OnFetchNyelvekOperationCompleted
            End If
            ' Size is boxed into the Object array here and unboxed again during serialization. Its
            ' value is fixed at the moment of this call.
            Me.InvokeAsync("FetchNyelvek", New Object() {SessionID, TransID, Size}, Me.FetchNyelvekOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchNyelvekOperationCompleted(ByVal arg As Object)
            ' The backing delegate is read once for the test, and RaiseEvent reads the event
            ' again. A handler removed in between is simply not called.
            If (Not (Me.FetchNyelvekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the same four values as invokeArgs, so cancellation and
                ' errors reach FetchNyelvekCompleted handlers unchanged.
                RaiseEvent FetchNyelvekCompleted(Me, New FetchNyelvekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetMertekegyseg", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetMertekegyseg(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetMertekegysegResponse
            ' GetMertekegyseg takes a single ID string rather than the Mezo and Ertek pair used by
            ' the list operations. It returns its own TGetMertekegysegResponse type.
            Dim results() As Object = Me.Invoke("GetMertekegyseg", New Object() {SessionID, Conn, ID})
            Return CType(results(0),TGetMertekegysegResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetMertekegyseg(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form sends the same three arguments in the same order as GetMertekegyseg,
            ' so both forms reach the server identically.
            Return Me.BeginInvoke("GetMertekegyseg", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetMertekegyseg(ByVal asyncResult As System.IAsyncResult) As TGetMertekegysegResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The result must come from BeginGetMertekegyseg, because a TGetMertekegysegekResponse
            ' from the list operation would fail this cast.
            Return CType(results(0),TGetMertekegysegResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMertekegysegAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' Forwards Nothing as the state object to the full overload.
            Me.GetMertekegysegAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMertekegysegAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' The field starts as Nothing, so the first GetMertekegysegAsync call on a proxy
            ' instance creates the delegate.
            If (Me.GetMertekegysegOperationCompleted Is Nothing) Then
                Me.GetMertekegysegOperationCompleted = AddressOf Me.OnGetMertekegysegOperationCompleted
            End If
            ' The ID argument is passed through unchecked. A Nothing or empty ID is sent to the
            ' server as it is.
            Me.InvokeAsync("GetMertekegyseg", New Object() {SessionID, Conn, ID}, Me.GetMertekegysegOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMertekegysegOperationCompleted(ByVal arg As Object)
            ' No handler means no event args are allocated and the outcome is discarded.
            If (Not (Me.GetMertekegysegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState lets a handler match this completion to the call that started it when
                ' several GetMertekegysegAsync calls are in flight.
                RaiseEvent GetMertekegysegCompleted(Me, New GetMertekegysegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetMertekegysegek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetMertekegysegek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetMertekegysegekResponse
            ' GetMertekegysegek has the same argument list as GetNyelvek but returns a
            ' TGetMertekegysegekResponse. Mezo and Ertek are sent as given, with no check.
            Dim results() As Object = Me.Invoke("GetMertekegysegek", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TGetMertekegysegekResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetMertekegysegek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only the name string and the callback differ from the synchronous call, so changing
            ' the argument order in one form alone would make the forms disagree.
            Return Me.BeginInvoke("GetMertekegysegek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetMertekegysegek(ByVal asyncResult As System.IAsyncResult) As TGetMertekegysegekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A result begun through BeginFetchMertekegysegek also decodes to
            ' TGetMertekegysegekResponse, so this cast alone does not detect that mix-up.
            Return CType(results(0),TGetMertekegysegekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMertekegysegekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' This convenience overload leaves UserState as Nothing.
            Me.GetMertekegysegekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMertekegysegekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The cached delegate is kept per proxy instance, so each new proxy creates it again
            ' on its first Async call.
            If (Me.GetMertekegysegekOperationCompleted Is Nothing) Then
                Me.GetMertekegysegekOperationCompleted = AddressOf Me.OnGetMertekegysegekOperationCompleted
            End If
            ' The call returns at once. The result is delivered only through
            ' GetMertekegysegekCompleted.
            Me.InvokeAsync("GetMertekegysegek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetMertekegysegekOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMertekegysegekOperationCompleted(ByVal arg As Object)
            ' When no handler is subscribed, this check keeps the completion from allocating event
            ' args.
            If (Not (Me.GetMertekegysegekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the same Error object the base class recorded, so a server
                ' fault reaches them as a SoapException rather than as an exception on this
                ' thread.
                RaiseEvent GetMertekegysegekCompleted(Me, New GetMertekegysegekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareMertekegysegek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareMertekegysegek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The PrepareMertekegysegek operation returns a TTransIDResponse, like PrepareNyelvek,
            ' instead of the data that GetMertekegysegek returns.
            Dim results() As Object = Me.Invoke("PrepareMertekegysegek", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareMertekegysegek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' asyncState is not sent to the server. It only travels with the IAsyncResult for the
            ' caller's own use.
            Return Me.BeginInvoke("PrepareMertekegysegek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareMertekegysegek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast fails if the IAsyncResult belongs to a Begin method whose operation does
            ' not return a TTransIDResponse.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareMertekegysegekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Delegates with a Nothing state object, the same way as the other short Async
            ' overloads.
            Me.PrepareMertekegysegekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareMertekegysegekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' This operation has its own cached delegate, kept apart from PrepareNyelvek.
            If (Me.PrepareMertekegysegekOperationCompleted Is Nothing) Then
                Me.PrepareMertekegysegekOperationCompleted = AddressOf Me.OnPrepareMertekegysegekOperationCompleted
            End If
            ' The argument array follows the order of the synchronous PrepareMertekegysegek. A
            ' server error appears later as the Error of the completion event, not as an exception
            ' here.
            Me.InvokeAsync("PrepareMertekegysegek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareMertekegysegekOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareMertekegysegekOperationCompleted(ByVal arg As Object)
            ' Completions without a subscribed handler are dropped here.
            If (Not (Me.PrepareMertekegysegekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is forwarded unchanged, so the TTransIDResponse can be read from the
                ' typed args after the Async call.
                RaiseEvent PrepareMertekegysegekCompleted(Me, New PrepareMertekegysegekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchMertekegysegek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchMertekegysegek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetMertekegysegekResponse
            ' FetchMertekegysegek sends the same SessionID, TransID and Size triple as
            ' FetchNyelvek, and Size is narrowed in the same way under Option Strict Off. It
            ' returns TGetMertekegysegekResponse, the same type as GetMertekegysegek.
            Dim results() As Object = Me.Invoke("FetchMertekegysegek", New Object() {SessionID, TransID, Size})
            Return CType(results(0),TGetMertekegysegekResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchMertekegysegek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument order matches the synchronous call: SessionID, then TransID, then Size.
            Return Me.BeginInvoke("FetchMertekegysegek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchMertekegysegek(ByVal asyncResult As System.IAsyncResult) As TGetMertekegysegekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Element 0 is the single return value, and the cast throws if the call was begun
            ' through a Begin method with an unrelated return type.
            Return CType(results(0),TGetMertekegysegekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchMertekegysegekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Forwards Nothing as userState, so these calls are not told apart by state in
            ' handlers.
            Me.FetchMertekegysegekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchMertekegysegekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The delegate is created on first use and reused by later FetchMertekegysegekAsync
            ' calls on this instance.
            If (Me.FetchMertekegysegekOperationCompleted Is Nothing) Then
                Me.FetchMertekegysegekOperationCompleted = AddressOf Me.OnFetchMertekegysegekOperationCompleted
            End If
            ' Results arrive only through FetchMertekegysegekCompleted.
            Me.InvokeAsync("FetchMertekegysegek", New Object() {SessionID, TransID, Size}, Me.FetchMertekegysegekOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchMertekegysegekOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the result and any error are lost without notice.
            If (Not (Me.FetchMertekegysegekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is forwarded unchanged, so handlers can tell an aborted call from one
                ' that finished.
                RaiseEvent FetchMertekegysegekCompleted(Me, New FetchMertekegysegekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#InsertMertekegyseg", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function InsertMertekegyseg(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMertekegysegRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Adatok is sent as one array argument, so several TMertekegysegRemotable records
            ' travel in a single request. No check for a Nothing or empty array is made before
            ' sending.
            Dim results() As Object = Me.Invoke("InsertMertekegyseg", New Object() {SessionID, Conn, Adatok})
            ' TIDkResponse is also what UpdateMertekegyseg returns, so insert and update results
            ' are read the same way.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertMertekegyseg(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMertekegysegRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array reference goes into the argument array as it is. Changing its elements
            ' before the request is serialized could alter what is sent.
            Return Me.BeginInvoke("InsertMertekegyseg", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertMertekegyseg(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast fails if the IAsyncResult came from a Begin method whose operation does not
            ' return a TIDkResponse.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertMertekegysegAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMertekegysegRemotable)
            ' Passes Nothing as the state object to the full overload.
            Me.InsertMertekegysegAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertMertekegysegAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMertekegysegRemotable, ByVal userState As Object)
            ' Cached delegate for InsertMertekegyseg completions, created on first use.
            If (Me.InsertMertekegysegOperationCompleted Is Nothing) Then
                Me.InsertMertekegysegOperationCompleted = AddressOf Me.OnInsertMertekegysegOperationCompleted
            End If
            ' Errors from the insert, including server faults, are reported only through the Error
            ' of InsertMertekegysegCompleted.
            Me.InvokeAsync("InsertMertekegyseg", New Object() {SessionID, Conn, Adatok}, Me.InsertMertekegysegOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertMertekegysegOperationCompleted(ByVal arg As Object)
            ' An insert completion with no subscribed handler is discarded, so callers who need
            ' the TIDkResponse must subscribe before calling.
            If (Not (Me.InsertMertekegysegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four base values are passed through unchanged into the typed args.
                RaiseEvent InsertMertekegysegCompleted(Me, New InsertMertekegysegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#UpdateMertekegyseg", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function UpdateMertekegyseg(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMertekegysegRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' UpdateMertekegyseg has the same signature and return type as InsertMertekegyseg and
            ' differs only in the operation name string. Replacing that string with
            ' "InsertMertekegyseg" would perform the other operation without any compile-time
            ' error.
            Dim results() As Object = Me.Invoke("UpdateMertekegyseg", New Object() {SessionID, Conn, Adatok})
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateMertekegyseg(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMertekegysegRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same arguments and order as the synchronous update, so either form sends an
            ' identical request.
            Return Me.BeginInvoke("UpdateMertekegyseg", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateMertekegyseg(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' An IAsyncResult from BeginInsertMertekegyseg would also pass this cast, because both
            ' operations return TIDkResponse.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateMertekegysegAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMertekegysegRemotable)
            ' Forwards Nothing as userState to the full overload.
            Me.UpdateMertekegysegAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateMertekegysegAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMertekegysegRemotable, ByVal userState As Object)
            ' This delegate is cached separately from the insert one, so update completions never
            ' reach InsertMertekegysegCompleted.
            If (Me.UpdateMertekegysegOperationCompleted Is Nothing) Then
                Me.UpdateMertekegysegOperationCompleted = AddressOf Me.OnUpdateMertekegysegOperationCompleted
            End If
            ' The argument array matches the synchronous update. Failures surface later as the
            ' Error of UpdateMertekegysegCompleted.
            Me.InvokeAsync("UpdateMertekegyseg", New Object() {SessionID, Conn, Adatok}, Me.UpdateMertekegysegOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateMertekegysegOperationCompleted(ByVal arg As Object)
            ' With no handler attached, nothing is built and the outcome is dropped.
            If (Not (Me.UpdateMertekegysegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState distinguishes overlapping updates started with different state
                ' objects.
                RaiseEvent UpdateMertekegysegCompleted(Me, New UpdateMertekegysegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetFizetesiMod", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetFizetesiMod(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetFizetesiModResponse
            ' GetFizetesiMod takes a single ID, like GetMertekegyseg, and returns a
            ' TGetFizetesiModResponse.
            Dim results() As Object = Me.Invoke("GetFizetesiMod", New Object() {SessionID, Conn, ID})
            Return CType(results(0),TGetFizetesiModResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetFizetesiMod(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke returns at once. The result is obtained only through EndGetFizetesiMod.
            Return Me.BeginInvoke("GetFizetesiMod", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetFizetesiMod(ByVal asyncResult As System.IAsyncResult) As TGetFizetesiModResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Element 0 is cast to TGetFizetesiModResponse, and the cast throws if the call was
            ' begun through a Begin method with another return type.
            Return CType(results(0),TGetFizetesiModResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFizetesiModAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' This overload passes Nothing as the state object.
            Me.GetFizetesiModAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFizetesiModAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' The cached delegate is created on the first GetFizetesiModAsync call on this
            ' instance.
            If (Me.GetFizetesiModOperationCompleted Is Nothing) Then
                Me.GetFizetesiModOperationCompleted = AddressOf Me.OnGetFizetesiModOperationCompleted
            End If
            ' The ID is sent unchecked. Errors arrive only through the Error of
            ' GetFizetesiModCompleted.
            Me.InvokeAsync("GetFizetesiMod", New Object() {SessionID, Conn, ID}, Me.GetFizetesiModOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFizetesiModOperationCompleted(ByVal arg As Object)
            ' The completion is discarded when no handler is attached.
            If (Not (Me.GetFizetesiModCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive Results, Error, Cancelled and UserState exactly as the base
                ' class reported them.
                RaiseEvent GetFizetesiModCompleted(Me, New GetFizetesiModCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
