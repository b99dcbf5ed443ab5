' Calls a remote SOAP service over HTTP for Szamlak, Minosites, Minositesek, Iktatokonyv and
' Iktatokonyvek operations, with transport and XML serialization inherited from
' SoapHttpClientProtocol. Every form of every operation follows one path: the arguments are packed
' into an object array in declared order, the base class sends them as an RPC-style SOAP call
' selected by a name string, and element 0 of the reply is cast to the typed response. The
' Begin/End pair needs End to be called with the IAsyncResult that its Begin returned. The
' event-based Async form caches one completion delegate per operation and raises that operation's
' Completed event, so handlers must be attached before the call is made.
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
        Public Function BeginPrepareSzamlak(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name string must match, letter for letter, a method of this class that carries
            ' SoapRpcMethodAttribute, because the base class reads the SOAP action and namespaces
            ' from that method. The four values must stay in the service's parameter order. The
            ' returned IAsyncResult is the only handle EndPrepareSzamlak can use.
            Return Me.BeginInvoke("PrepareSzamlak", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareSzamlak(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' EndInvoke blocks until the reply arrives if it has not arrived yet. It rethrows any
            ' SOAP fault or transport failure the call met, so errors surface here and not in
            ' BeginPrepareSzamlak.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' No parameter is ByRef, so the results array holds only the deserialized return
            ' element, at index 0. A reply of another type fails this cast with
            ' InvalidCastException, while a nil return passes through as Nothing.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareSzamlakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' With Nothing as userState, a PrepareSzamlakCompleted handler cannot tell this call
            ' apart from other pending calls of the same operation, and CancelAsync has no token
            ' to aim at it.
            Me.PrepareSzamlakAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareSzamlakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The delegate is built once per proxy instance and kept in a field, so later calls
            ' reuse the same callback instead of creating a new one each time.
            If (Me.PrepareSzamlakOperationCompleted Is Nothing) Then
                Me.PrepareSzamlakOperationCompleted = AddressOf Me.OnPrepareSzamlakOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply or an error arrives, the base class
            ' posts the cached delegate through the synchronization context captured at this call,
            ' so a call made from a UI thread gets its handler back on that thread. userState
            ' travels unchanged into the event args.
            Me.InvokeAsync("PrepareSzamlak", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareSzamlakOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the generic completion args from the base class and rewraps them as the typed
        ''' args that PrepareSzamlakCompleted handlers expect.
        ''' </summary>
        Private Sub OnPrepareSzamlakOperationCompleted(ByVal arg As Object)
            ' PrepareSzamlakCompletedEvent is the hidden backing field that Visual Basic creates
            ' for the PrepareSzamlakCompleted event. It is Nothing while no handler is attached,
            ' and in that case no event args are built.
            If (Not (Me.PrepareSzamlakCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync hands its callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are passed on untouched. A handler should check
                ' Error and Cancelled before reading the response, because a failed or cancelled
                ' call carries no valid reply.
                RaiseEvent PrepareSzamlakCompleted(Me, New PrepareSzamlakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchSzamlak", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchSzamlak(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetSzamlakResponse
            ' Blocking call made on the caller's thread. For a Size of 50 the argument array is
            ' {SessionID, TransID, 50}, with Size boxed as an Integer, and it is sent under the
            ' request namespace given in the attribute.
            Dim results() As Object = Me.Invoke("FetchSzamlak", New Object() {SessionID, TransID, Size})
            ' Unlike the Prepare and Get calls, no Conn and no Mezo/Ertek pair are sent here; the
            ' request carries only the session, the TransID and the Size.
            Return CType(results(0),TGetSzamlakResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchSzamlak(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array matches FetchSzamlak, so both forms send identical requests.
            ' callback may be Nothing; the caller can then wait on the IAsyncResult but must still
            ' call EndFetchSzamlak to get the response.
            Return Me.BeginInvoke("FetchSzamlak", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchSzamlak(ByVal asyncResult As System.IAsyncResult) As TGetSzamlakResponse
            ' Pass in the IAsyncResult that BeginFetchSzamlak returned. A server fault from that
            ' call is rethrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetSzamlakResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchSzamlakAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' If two fetches are started through this overload, FetchSzamlakCompleted handlers
            ' have no userState to match each result to its request.
            Me.FetchSzamlakAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchSzamlakAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The delegate is created only when this event-based form is first used. The blocking
            ' and Begin/End forms never set it.
            If (Me.FetchSzamlakOperationCompleted Is Nothing) Then
                Me.FetchSzamlakOperationCompleted = AddressOf Me.OnFetchSzamlakOperationCompleted
            End If
            ' The same three values as the blocking call, in the same order. The outcome arrives
            ' only through FetchSzamlakCompleted.
            Me.InvokeAsync("FetchSzamlak", New Object() {SessionID, TransID, Size}, Me.FetchSzamlakOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the context captured by FetchSzamlakAsync and turns the base class's completion
        ''' args into FetchSzamlakCompletedEventArgs.
        ''' </summary>
        Private Sub OnFetchSzamlakOperationCompleted(ByVal arg As Object)
            ' A handler attached after the reply has already arrived misses it, because the event
            ' is raised only once, at completion.
            If (Not (Me.FetchSzamlakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FetchSzamlakCompleted(Me, New FetchSzamlakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetMinosites", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetMinosites(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetMinositesResponse
            ' ID selects the record. Conn is serialized as a SOAP-encoded TConn next to SessionID,
            ' so its public members must be serializable by XmlSerializer.
            Dim results() As Object = Me.Invoke("GetMinosites", New Object() {SessionID, Conn, ID})
            ' Only the return element is read. If the service returned nil, the cast yields
            ' Nothing, so callers should check the result before using it.
            Return CType(results(0),TGetMinositesResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetMinosites(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' asyncState comes back as IAsyncResult.AsyncState, which lets the callback find its
            ' own context.
            Return Me.BeginInvoke("GetMinosites", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetMinosites(ByVal asyncResult As System.IAsyncResult) As TGetMinositesResponse
            ' Calling this straight after BeginGetMinosites on the same thread makes the pair
            ' behave like the blocking GetMinosites.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetMinositesResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMinositesAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' The three-argument overload fixes userState to Nothing and otherwise behaves like
            ' the four-argument one.
            Me.GetMinositesAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMinositesAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            If (Me.GetMinositesOperationCompleted Is Nothing) Then
                Me.GetMinositesOperationCompleted = AddressOf Me.OnGetMinositesOperationCompleted
            End If
            ' The event fires once per completed call. With several calls pending, the userState
            ' in the event args shows which one finished.
            Me.InvokeAsync("GetMinosites", New Object() {SessionID, Conn, ID}, Me.GetMinositesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the base class's completion callback to the public GetMinositesCompleted event.
        ''' </summary>
        Private Sub OnGetMinositesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMinositesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array is handed on whole. Index 0 is where the typed response lives,
                ' just as in EndGetMinosites.
                RaiseEvent GetMinositesCompleted(Me, New GetMinositesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetMinositesek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetMinositesek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetMinositesekResponse
            ' Mezo and Ertek are sent as plain strings next to Conn. Nothing here checks them, so
            ' an empty or Nothing value reaches the service exactly as given.
            Dim results() As Object = Me.Invoke("GetMinositesek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' FetchMinositesek returns this same TGetMinositesekResponse type, so one piece of
            ' code can read the replies of both calls.
            Return CType(results(0),TGetMinositesekResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetMinositesek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same four arguments in the same order as GetMinositesek. Only the way the reply is
            ' collected differs.
            Return Me.BeginInvoke("GetMinositesek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetMinositesek(ByVal asyncResult As System.IAsyncResult) As TGetMinositesekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A server fault from BeginGetMinositesek is rethrown here. On success, index 0 holds
            ' the typed response.
            Return CType(results(0),TGetMinositesekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMinositesekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.GetMinositesekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMinositesekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' Each operation keeps its own delegate field. A GetMinositesek completion therefore
            ' never goes to another operation's handler, even when several kinds of call run at
            ' once.
            If (Me.GetMinositesekOperationCompleted Is Nothing) Then
                Me.GetMinositesekOperationCompleted = AddressOf Me.OnGetMinositesekOperationCompleted
            End If
            ' The call returns before the service answers. Arguments are captured in the array
            ' now, so changing Conn afterwards may or may not affect what gets sent.
            Me.InvokeAsync("GetMinositesek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetMinositesekOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMinositesekOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMinositesekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are copied as reported by the base class. Nothing is retried
                ' or swallowed here.
                RaiseEvent GetMinositesekCompleted(Me, New GetMinositesekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareMinositesek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareMinositesek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Takes the same Conn, Mezo and Ertek as GetMinositesek but returns a TTransIDResponse
            ' instead of records. FetchMinositesek is the call that takes a TransID string,
            ' together with a Size.
            Dim results() As Object = Me.Invoke("PrepareMinositesek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' Index 0 holds the TTransIDResponse, the same type that PrepareSzamlak returns.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareMinositesek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The request is identical to the one from the blocking PrepareMinositesek. Only the
            ' way the reply is collected differs.
            Return Me.BeginInvoke("PrepareMinositesek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareMinositesek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Throws InvalidCastException if the reply element does not deserialize to
            ' TTransIDResponse.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareMinositesekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.PrepareMinositesekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareMinositesekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.PrepareMinositesekOperationCompleted Is Nothing) Then
                ' The delegate is cached on first use and reused by every later
                ' PrepareMinositesekAsync call on this proxy instance.
                Me.PrepareMinositesekOperationCompleted = AddressOf Me.OnPrepareMinositesekOperationCompleted
            End If
            ' A userState such as a request counter lets the PrepareMinositesekCompleted handler
            ' match the reply to the request that started it.
            Me.InvokeAsync("PrepareMinositesek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareMinositesekOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareMinositesekOperationCompleted(ByVal arg As Object)
            If (Not (Me.PrepareMinositesekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the results array unchanged, including its TTransIDResponse
                ' at index 0.
                RaiseEvent PrepareMinositesekCompleted(Me, New PrepareMinositesekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchMinositesek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchMinositesek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetMinositesekResponse
            ' Size is boxed into the argument array and sent as an integer. No range check happens
            ' here, so zero or a negative number reaches the service unchanged.
            Dim results() As Object = Me.Invoke("FetchMinositesek", New Object() {SessionID, TransID, Size})
            ' Like FetchSzamlak, this call sends no Conn, only the session, TransID and Size.
            Return CType(results(0),TGetMinositesekResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchMinositesek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same array as FetchMinositesek. If callback is given, it runs on a worker thread
            ' when the reply arrives.
            Return Me.BeginInvoke("FetchMinositesek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchMinositesek(ByVal asyncResult As System.IAsyncResult) As TGetMinositesekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same response type as GetMinositesek, read from index 0.
            Return CType(results(0),TGetMinositesekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchMinositesekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            Me.FetchMinositesekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchMinositesekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            If (Me.FetchMinositesekOperationCompleted Is Nothing) Then
                ' Binds the private completion method below, which is the only route to
                ' FetchMinositesekCompleted.
                Me.FetchMinositesekOperationCompleted = AddressOf Me.OnFetchMinositesekOperationCompleted
            End If
            ' The outcome, including any fault, is reported through FetchMinositesekCompleted.
            ' Nothing is thrown from this method for a server-side failure.
            Me.InvokeAsync("FetchMinositesek", New Object() {SessionID, TransID, Size}, Me.FetchMinositesekOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchMinositesekOperationCompleted(ByVal arg As Object)
            ' No args are allocated when no handler is subscribed.
            If (Not (Me.FetchMinositesekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FetchMinositesekCompleted(Me, New FetchMinositesekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#InsertMinosites", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function InsertMinosites(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMinositesRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Adatok becomes one element of the outer array, so the whole TMinositesRemotable
            ' array is serialized as a single SOAP-encoded array parameter. For two records the
            ' argument array is {SessionID, Conn, {rec1, rec2}}, of length three.
            Dim results() As Object = Me.Invoke("InsertMinosites", New Object() {SessionID, Conn, Adatok})
            ' Returns TIDkResponse, the same type that UpdateMinosites returns.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertMinosites(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMinositesRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array reference is placed in the arguments without copying. Changing Adatok
            ' before the request is serialized can therefore change what gets sent.
            Return Me.BeginInvoke("InsertMinosites", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertMinosites(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A fault raised while inserting is rethrown by EndInvoke above, before this cast
            ' runs.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertMinositesAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMinositesRemotable)
            Me.InsertMinositesAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertMinositesAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMinositesRemotable, ByVal userState As Object)
            If (Me.InsertMinositesOperationCompleted Is Nothing) Then
                ' The delegate is cached so that repeated inserts share one callback instance.
                Me.InsertMinositesOperationCompleted = AddressOf Me.OnInsertMinositesOperationCompleted
            End If
            ' The array argument is the same one as in InsertMinosites. userState identifies this
            ' batch in the completion event.
            Me.InvokeAsync("InsertMinosites", New Object() {SessionID, Conn, Adatok}, Me.InsertMinositesOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertMinositesOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertMinositesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the TIDkResponse inside the results array at index 0.
                RaiseEvent InsertMinositesCompleted(Me, New InsertMinositesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#UpdateMinosites", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function UpdateMinosites(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMinositesRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Sends the same argument shape as InsertMinosites; only the name string and the SOAP
            ' action differ. Swapping the string would silently run the other operation.
            Dim results() As Object = Me.Invoke("UpdateMinosites", New Object() {SessionID, Conn, Adatok})
            ' Both the update and the insert report their outcome as a TIDkResponse.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateMinosites(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMinositesRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Like BeginInsertMinosites, this passes the Adatok array reference itself into the
            ' request.
            Return Me.BeginInvoke("UpdateMinosites", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateMinosites(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Throws InvalidCastException if the reply is not a TIDkResponse.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateMinositesAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMinositesRemotable)
            Me.UpdateMinositesAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateMinositesAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TMinositesRemotable, ByVal userState As Object)
            If (Me.UpdateMinositesOperationCompleted Is Nothing) Then
                ' The cached delegate belongs to UpdateMinosites alone. Insert completions use
                ' their own field.
                Me.UpdateMinositesOperationCompleted = AddressOf Me.OnUpdateMinositesOperationCompleted
            End If
            ' The call returns immediately. The result comes only through
            ' UpdateMinositesCompleted.
            Me.InvokeAsync("UpdateMinosites", New Object() {SessionID, Conn, Adatok}, Me.UpdateMinositesOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateMinositesOperationCompleted(ByVal arg As Object)
            ' Returns without raising anything when UpdateMinositesCompleted has no handlers.
            If (Not (Me.UpdateMinositesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateMinositesCompleted(Me, New UpdateMinositesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetIktatokonyv", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetIktatokonyv(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetIktatokonyvResponse
            ' Same shape as GetMinosites: session, connection and a single ID string. Only the
            ' operation name and the response type differ.
            Dim results() As Object = Me.Invoke("GetIktatokonyv", New Object() {SessionID, Conn, ID})
            ' Returns Nothing when the service sends a nil return element.
            Return CType(results(0),TGetIktatokonyvResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetIktatokonyv(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The IAsyncResult returned here must be passed to EndGetIktatokonyv to get the
            ' response.
            Return Me.BeginInvoke("GetIktatokonyv", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetIktatokonyv(ByVal asyncResult As System.IAsyncResult) As TGetIktatokonyvResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 0 holds the TGetIktatokonyvResponse.
            Return CType(results(0),TGetIktatokonyvResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetIktatokonyvAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            Me.GetIktatokonyvAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetIktatokonyvAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            If (Me.GetIktatokonyvOperationCompleted Is Nothing) Then
                ' The delegate is created on the first GetIktatokonyvAsync call and reused
                ' afterwards.
                Me.GetIktatokonyvOperationCompleted = AddressOf Me.OnGetIktatokonyvOperationCompleted
            End If
            ' The three values go out in the same order as in the blocking GetIktatokonyv.
            Me.InvokeAsync("GetIktatokonyv", New Object() {SessionID, Conn, ID}, Me.GetIktatokonyvOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetIktatokonyvOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetIktatokonyvCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState come straight from the base class's completion
                ' args.
                RaiseEvent GetIktatokonyvCompleted(Me, New GetIktatokonyvCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetIktatokonyvek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetIktatokonyvek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetIktatokonyvekResponse
            ' Mezo and Ertek are passed through as strings, with no checks in this method.
            Dim results() As Object = Me.Invoke("GetIktatokonyvek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' The reply's return element is cast to TGetIktatokonyvekResponse.
            Return CType(results(0),TGetIktatokonyvekResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetIktatokonyvek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same argument order as GetIktatokonyvek, so the server sees the same request.
            Return Me.BeginInvoke("GetIktatokonyvek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetIktatokonyvek(ByVal asyncResult As System.IAsyncResult) As TGetIktatokonyvekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A fault from the service is rethrown here through EndInvoke, before the cast.
            Return CType(results(0),TGetIktatokonyvekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetIktatokonyvekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.GetIktatokonyvekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetIktatokonyvekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.GetIktatokonyvekOperationCompleted Is Nothing) Then
                ' The delegate is cached per instance, like the one for each other operation.
                Me.GetIktatokonyvekOperationCompleted = AddressOf Me.OnGetIktatokonyvekOperationCompleted
            End If
            ' Completion is reported only through GetIktatokonyvekCompleted, on the context
            ' captured at this call.
            Me.InvokeAsync("GetIktatokonyvek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetIktatokonyvekOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetIktatokonyvekOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetIktatokonyvekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Rewraps the generic args as GetIktatokonyvekCompletedEventArgs for subscribers.
                RaiseEvent GetIktatokonyvekCompleted(Me, New GetIktatokonyvekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
