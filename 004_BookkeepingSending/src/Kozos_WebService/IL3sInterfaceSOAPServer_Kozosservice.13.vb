' Wraps SOAP RPC operations on one remote endpoint as methods of a SoapHttpClientProtocol
' subclass, each offered in several call styles: a blocking call through Invoke, a Begin/End pair
' through BeginInvoke and EndInvoke, and an event-based XAsync call whose completion runs through
' a private OnXOperationCompleted handler that raises an XCompleted event. Every style packs its
' arguments into an Object array in declared parameter order and reads the typed result from
' element 0 of the returned array. The only per-operation state is a lazily created callback field
' plus the event's handler list. PrepareX methods return a TTransIDResponse, FetchX methods take a
' TransID and a Size, and the proxy leaves any pairing of the two to the caller.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Kozos_WebService
    
    Partial Public Class IL3sInterfaceSOAPServer_Kozosservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub GetDevizaArfolyamokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String, ByVal userState As Object)
            ' The completion callback is created once and cached in this field, so repeated calls
            ' reuse one delegate instead of allocating a new one each time; the base class invokes
            ' it when a response, fault or cancellation arrives.
            If (Me.GetDevizaArfolyamokOperationCompleted Is Nothing) Then
                Me.GetDevizaArfolyamokOperationCompleted = AddressOf Me.OnGetDevizaArfolyamokOperationCompleted
            End If
            ' The first argument names the proxy method whose SOAP attribute describes the call,
            ' so the array must list values in that method's parameter order. InvokeAsync returns
            ' at once and reports completion through the cached callback on the synchronization
            ' context current at this call. userState comes back in the completion args and is the
            ' key that CancelAsync uses.
            Me.InvokeAsync("GetDevizaArfolyamok", New Object() {SessionID, Conn, Bank_ID, Deviza_Kod, Datum}, Me.GetDevizaArfolyamokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion notification as an untyped Object and turns it into
        ''' the typed GetDevizaArfolyamokCompleted event.
        ''' </summary>
        Private Sub OnGetDevizaArfolyamokOperationCompleted(ByVal arg As Object)
            ' GetDevizaArfolyamokCompletedEvent is the backing field that Visual Basic generates
            ' for the event. It is Nothing when no handler is attached, and then the outcome is
            ' dropped without building any event args.
            If (Not (Me.GetDevizaArfolyamokCompletedEvent) Is Nothing) Then
                ' The framework passes an InvokeCompletedEventArgs typed as Object, so the cast
                ' only restores its type; it carries the result array, any exception, the cancel
                ' flag and the caller's userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are forwarded unchanged, so a failed or cancelled
                ' call still raises the event and handlers must check Error and Cancelled before
                ' touching the result.
                RaiseEvent GetDevizaArfolyamokCompleted(Me, New GetDevizaArfolyamokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareDevizaArfolyamok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareDevizaArfolyamok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Blocks until the response arrives; Invoke serializes the five values as RPC-encoded
            ' parameters under the request namespace and sends the action URI from the attribute.
            ' A SOAP fault or transport error is thrown from here rather than returned.
            Dim results() As Object = Me.Invoke("PrepareDevizaArfolyamok", New Object() {SessionID, Conn, Bank_ID, Deviza_Kod, Datum})
            ' Index 0 holds the value of the response element named return by the SoapElement
            ' attribute; if that slot is Nothing, CType yields Nothing, so callers should not
            ' assume a non-null response.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareDevizaArfolyamok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking; callback and asyncState follow the
            ' standard Begin/End pattern, and the result can only be read by passing the returned
            ' IAsyncResult to EndPrepareDevizaArfolyamok.
            Return Me.BeginInvoke("PrepareDevizaArfolyamok", New Object() {SessionID, Conn, Bank_ID, Deviza_Kod, Datum}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareDevizaArfolyamok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' EndInvoke waits if the call is still running and rethrows any exception raised by
            ' the request, so errors from the Begin call surface here, not in
            ' BeginPrepareDevizaArfolyamok.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same result layout as the blocking call: the typed return value sits at index 0.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareDevizaArfolyamokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String)
            ' Passes Nothing as userState, so the completion event carries no caller state to tell
            ' overlapping calls apart, and CancelAsync has no specific key to target.
            Me.PrepareDevizaArfolyamokAsync(SessionID, Conn, Bank_ID, Deviza_Kod, Datum, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareDevizaArfolyamokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String, ByVal userState As Object)
            ' Each operation keeps its own callback field, so a completion of this operation is
            ' always routed to its own handler and never to another operation's.
            If (Me.PrepareDevizaArfolyamokOperationCompleted Is Nothing) Then
                Me.PrepareDevizaArfolyamokOperationCompleted = AddressOf Me.OnPrepareDevizaArfolyamokOperationCompleted
            End If
            ' Overlapping calls need distinct userState objects when userState is not Nothing,
            ' because the base class tracks pending calls by that object and rejects a duplicate.
            Me.InvokeAsync("PrepareDevizaArfolyamok", New Object() {SessionID, Conn, Bank_ID, Deviza_Kod, Datum}, Me.PrepareDevizaArfolyamokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same shape as the other completion handlers; the raw result array goes into
        ''' PrepareDevizaArfolyamokCompletedEventArgs, where index 0 holds this operation's
        ''' TTransIDResponse.
        ''' </summary>
        Private Sub OnPrepareDevizaArfolyamokOperationCompleted(ByVal arg As Object)
            ' With no handler attached the outcome of the call, including any error, is silently
            ' discarded.
            If (Not (Me.PrepareDevizaArfolyamokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed on as received; no exception is thrown on this
                ' thread when the remote call failed.
                RaiseEvent PrepareDevizaArfolyamokCompleted(Me, New PrepareDevizaArfolyamokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchDevizaArfolyamok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchDevizaArfolyamok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetArfolyamokResponse
            ' Takes only SessionID, TransID and Size, with no TConn; Size is an Integer that gets
            ' boxed into the Object array, and its position must stay third to match the declared
            ' parameters.
            Dim results() As Object = Me.Invoke("FetchDevizaArfolyamok", New Object() {SessionID, TransID, Size})
            ' Returns TGetArfolyamokResponse, the same type that GetValutaArfolyamok and
            ' FetchValutaArfolyamok return, so one code path can consume all three results.
            Return CType(results(0),TGetArfolyamokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchDevizaArfolyamok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Argument array matches the blocking method exactly; changing the order here without
            ' changing FetchDevizaArfolyamok would send values under the wrong parameter names.
            Return Me.BeginInvoke("FetchDevizaArfolyamok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchDevizaArfolyamok(ByVal asyncResult As System.IAsyncResult) As TGetArfolyamokResponse
            ' Any fault raised by the fetch request is rethrown here when EndInvoke completes the
            ' call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetArfolyamokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchDevizaArfolyamokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Convenience overload: forwards with Nothing as userState.
            Me.FetchDevizaArfolyamokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchDevizaArfolyamokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' Lazily binds the completion callback the first time this operation runs
            ' asynchronously.
            If (Me.FetchDevizaArfolyamokOperationCompleted Is Nothing) Then
                Me.FetchDevizaArfolyamokOperationCompleted = AddressOf Me.OnFetchDevizaArfolyamokOperationCompleted
            End If
            ' Uses the synchronous method name so the base class can read the SOAP attribute and
            ' parameter list from FetchDevizaArfolyamok.
            Me.InvokeAsync("FetchDevizaArfolyamok", New Object() {SessionID, TransID, Size}, Me.FetchDevizaArfolyamokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class's untyped completion into the FetchDevizaArfolyamokCompleted
        ''' event.
        ''' </summary>
        Private Sub OnFetchDevizaArfolyamokOperationCompleted(ByVal arg As Object)
            If (Not (Me.FetchDevizaArfolyamokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive the whole result array; the typed TGetArfolyamokResponse
                ' is at index 0 only when Error is Nothing and Cancelled is False.
                RaiseEvent FetchDevizaArfolyamokCompleted(Me, New FetchDevizaArfolyamokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetValutaArfolyamok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetValutaArfolyamok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetArfolyamokResponse
            ' Takes the same five arguments as PrepareValutaArfolyamok but returns a
            ' TGetArfolyamokResponse directly instead of a TTransIDResponse.
            Dim results() As Object = Me.Invoke("GetValutaArfolyamok", New Object() {SessionID, Conn, Bank_ID, Deviza_Kod, Datum})
            ' A fault from the server is thrown by Invoke before this cast runs, so reaching here
            ' means the response parsed.
            Return CType(results(0),TGetArfolyamokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetValutaArfolyamok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same name and argument order as the blocking call, which is what lets the base class
            ' serialize the request from that method's attribute.
            Return Me.BeginInvoke("GetValutaArfolyamok", New Object() {SessionID, Conn, Bank_ID, Deviza_Kod, Datum}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetValutaArfolyamok(ByVal asyncResult As System.IAsyncResult) As TGetArfolyamokResponse
            ' Blocks if the request is still in progress; exceptions from the request appear here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetArfolyamokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetValutaArfolyamokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String)
            ' Forwards with Nothing as userState.
            Me.GetValutaArfolyamokAsync(SessionID, Conn, Bank_ID, Deviza_Kod, Datum, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetValutaArfolyamokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String, ByVal userState As Object)
            ' The callback field is shared by every asynchronous GetValutaArfolyamok call on this
            ' instance.
            If (Me.GetValutaArfolyamokOperationCompleted Is Nothing) Then
                Me.GetValutaArfolyamokOperationCompleted = AddressOf Me.OnGetValutaArfolyamokOperationCompleted
            End If
            ' Returns immediately; the result arrives only through the
            ' GetValutaArfolyamokCompleted event.
            Me.InvokeAsync("GetValutaArfolyamok", New Object() {SessionID, Conn, Bank_ID, Deviza_Kod, Datum}, Me.GetValutaArfolyamokOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetValutaArfolyamokOperationCompleted(ByVal arg As Object)
            ' No handler means no event args are built and the outcome is lost.
            If (Not (Me.GetValutaArfolyamokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler runs on the synchronization context captured when
                ' GetValutaArfolyamokAsync was called, for example the UI thread in a forms
                ' application.
                RaiseEvent GetValutaArfolyamokCompleted(Me, New GetValutaArfolyamokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareValutaArfolyamok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareValutaArfolyamok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Same arguments as GetValutaArfolyamok, but the response type is TTransIDResponse
            ' rather than rate data.
            Dim results() As Object = Me.Invoke("PrepareValutaArfolyamok", New Object() {SessionID, Conn, Bank_ID, Deviza_Kod, Datum})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareValutaArfolyamok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The callback, if given, runs on a worker thread, unlike the XAsync events, so any UI
            ' work in it needs marshaling.
            Return Me.BeginInvoke("PrepareValutaArfolyamok", New Object() {SessionID, Conn, Bank_ID, Deviza_Kod, Datum}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareValutaArfolyamok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' Must be called with the IAsyncResult from BeginPrepareValutaArfolyamok; a different
            ' operation's result would not produce a TTransIDResponse at index 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareValutaArfolyamokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String)
            ' Forwards with Nothing as userState.
            Me.PrepareValutaArfolyamokAsync(SessionID, Conn, Bank_ID, Deviza_Kod, Datum, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareValutaArfolyamokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Bank_ID As String, ByVal Deviza_Kod As String, ByVal Datum As String, ByVal userState As Object)
            If (Me.PrepareValutaArfolyamokOperationCompleted Is Nothing) Then
                Me.PrepareValutaArfolyamokOperationCompleted = AddressOf Me.OnPrepareValutaArfolyamokOperationCompleted
            End If
            ' The argument array mirrors PrepareValutaArfolyamok so that positional serialization
            ' lines up with its parameter list.
            Me.InvokeAsync("PrepareValutaArfolyamok", New Object() {SessionID, Conn, Bank_ID, Deviza_Kod, Datum}, Me.PrepareValutaArfolyamokOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareValutaArfolyamokOperationCompleted(ByVal arg As Object)
            If (Not (Me.PrepareValutaArfolyamokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and userState pass through unchanged to the typed event args.
                RaiseEvent PrepareValutaArfolyamokCompleted(Me, New PrepareValutaArfolyamokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchValutaArfolyamok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchValutaArfolyamok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetArfolyamokResponse
            ' Sends SessionID, TransID and Size only; the integer Size is serialized as a
            ' SOAP-encoded int.
            Dim results() As Object = Me.Invoke("FetchValutaArfolyamok", New Object() {SessionID, TransID, Size})
            ' Returns the same TGetArfolyamokResponse type as FetchDevizaArfolyamok.
            Return CType(results(0),TGetArfolyamokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchValutaArfolyamok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the fetch without blocking; pair it with EndFetchValutaArfolyamok to obtain
            ' the result or the error.
            Return Me.BeginInvoke("FetchValutaArfolyamok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchValutaArfolyamok(ByVal asyncResult As System.IAsyncResult) As TGetArfolyamokResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 0 is the return value; if the response carried none, the cast gives Nothing.
            Return CType(results(0),TGetArfolyamokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchValutaArfolyamokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Forwards with Nothing as userState.
            Me.FetchValutaArfolyamokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchValutaArfolyamokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            If (Me.FetchValutaArfolyamokOperationCompleted Is Nothing) Then
                Me.FetchValutaArfolyamokOperationCompleted = AddressOf Me.OnFetchValutaArfolyamokOperationCompleted
            End If
            ' Completion is reported through OnFetchValutaArfolyamokOperationCompleted via the
            ' cached callback.
            Me.InvokeAsync("FetchValutaArfolyamok", New Object() {SessionID, TransID, Size}, Me.FetchValutaArfolyamokOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchValutaArfolyamokOperationCompleted(ByVal arg As Object)
            If (Not (Me.FetchValutaArfolyamokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A cancelled call still raises this event, with Cancelled set to True.
                RaiseEvent FetchValutaArfolyamokCompleted(Me, New FetchValutaArfolyamokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetPenzugyiMozgasnem", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetPenzugyiMozgasnem(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetPenzugyiMozgasnemResponse
            ' Looks up by one ID string and returns the singular TGetPenzugyiMozgasnemResponse,
            ' unlike the Mezo and Ertek query, which returns TGetPenzugyiMozgasnemekResponse.
            Dim results() As Object = Me.Invoke("GetPenzugyiMozgasnem", New Object() {SessionID, Conn, ID})
            Return CType(results(0),TGetPenzugyiMozgasnemResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetPenzugyiMozgasnem(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three-value argument array in the same order as GetPenzugyiMozgasnem's parameters.
            Return Me.BeginInvoke("GetPenzugyiMozgasnem", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetPenzugyiMozgasnem(ByVal asyncResult As System.IAsyncResult) As TGetPenzugyiMozgasnemResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The result type differs from the plural query's; casting to the wrong response type
            ' here would throw InvalidCastException.
            Return CType(results(0),TGetPenzugyiMozgasnemResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPenzugyiMozgasnemAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' Forwards with Nothing as userState.
            Me.GetPenzugyiMozgasnemAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPenzugyiMozgasnemAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            If (Me.GetPenzugyiMozgasnemOperationCompleted Is Nothing) Then
                Me.GetPenzugyiMozgasnemOperationCompleted = AddressOf Me.OnGetPenzugyiMozgasnemOperationCompleted
            End If
            ' Returns at once; the result is delivered through GetPenzugyiMozgasnemCompleted.
            Me.InvokeAsync("GetPenzugyiMozgasnem", New Object() {SessionID, Conn, ID}, Me.GetPenzugyiMozgasnemOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPenzugyiMozgasnemOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPenzugyiMozgasnemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Fires whether the call succeeded, failed or was cancelled.
                RaiseEvent GetPenzugyiMozgasnemCompleted(Me, New GetPenzugyiMozgasnemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetPenzugyiMozgasnemek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetPenzugyiMozgasnemek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetPenzugyiMozgasnemekResponse
            ' Mezo and Ertek are sent as two plain strings in that order; the proxy passes them
            ' through without any check, so empty or Nothing values reach the request as they are.
            Dim results() As Object = Me.Invoke("GetPenzugyiMozgasnemek", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TGetPenzugyiMozgasnemekResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetPenzugyiMozgasnemek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking form of the same four-value request.
            Return Me.BeginInvoke("GetPenzugyiMozgasnemek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetPenzugyiMozgasnemek(ByVal asyncResult As System.IAsyncResult) As TGetPenzugyiMozgasnemekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' EndInvoke rethrows request failures; index 0 then holds the
            ' TGetPenzugyiMozgasnemekResponse.
            Return CType(results(0),TGetPenzugyiMozgasnemekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPenzugyiMozgasnemekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Forwards with Nothing as userState.
            Me.GetPenzugyiMozgasnemekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPenzugyiMozgasnemekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.GetPenzugyiMozgasnemekOperationCompleted Is Nothing) Then
                Me.GetPenzugyiMozgasnemekOperationCompleted = AddressOf Me.OnGetPenzugyiMozgasnemekOperationCompleted
            End If
            ' Uses the callback cached in GetPenzugyiMozgasnemekOperationCompleted, created on
            ' first use just above.
            Me.InvokeAsync("GetPenzugyiMozgasnemek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetPenzugyiMozgasnemekOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPenzugyiMozgasnemekOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPenzugyiMozgasnemekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the raw outcome and must inspect Error and Cancelled
                ' themselves.
                RaiseEvent GetPenzugyiMozgasnemekCompleted(Me, New GetPenzugyiMozgasnemekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PreparePenzugyiMozgasnemek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PreparePenzugyiMozgasnemek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Same four arguments as GetPenzugyiMozgasnemek, but the response is a
            ' TTransIDResponse rather than the result set.
            Dim results() As Object = Me.Invoke("PreparePenzugyiMozgasnemek", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPreparePenzugyiMozgasnemek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Pair with EndPreparePenzugyiMozgasnemek to collect the TTransIDResponse.
            Return Me.BeginInvoke("PreparePenzugyiMozgasnemek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPreparePenzugyiMozgasnemek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Exceptions from the request surface here, not in the Begin call.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PreparePenzugyiMozgasnemekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Forwards with Nothing as userState.
            Me.PreparePenzugyiMozgasnemekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PreparePenzugyiMozgasnemekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.PreparePenzugyiMozgasnemekOperationCompleted Is Nothing) Then
                Me.PreparePenzugyiMozgasnemekOperationCompleted = AddressOf Me.OnPreparePenzugyiMozgasnemekOperationCompleted
            End If
            ' Returns immediately; completion goes to
            ' OnPreparePenzugyiMozgasnemekOperationCompleted.
            Me.InvokeAsync("PreparePenzugyiMozgasnemek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PreparePenzugyiMozgasnemekOperationCompleted, userState)
        End Sub
        
        Private Sub OnPreparePenzugyiMozgasnemekOperationCompleted(ByVal arg As Object)
            If (Not (Me.PreparePenzugyiMozgasnemekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and userState are passed on unchanged.
                RaiseEvent PreparePenzugyiMozgasnemekCompleted(Me, New PreparePenzugyiMozgasnemekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchPenzugyiMozgasnemek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchPenzugyiMozgasnemek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetPenzugyiMozgasnemekResponse
            ' Sends SessionID, TransID and Size and blocks; unlike the other operations in this
            ' class, it has no Begin/End or XAsync variant here, so only the blocking form is
            ' offered.
            Dim results() As Object = Me.Invoke("FetchPenzugyiMozgasnemek", New Object() {SessionID, TransID, Size})
            ' Returns TGetPenzugyiMozgasnemekResponse, the same type as GetPenzugyiMozgasnemek, so
            ' both results can be processed the same way.
            Return CType(results(0),TGetPenzugyiMozgasnemekResponse)
        End Function
        
    End Class
    
End Namespace
