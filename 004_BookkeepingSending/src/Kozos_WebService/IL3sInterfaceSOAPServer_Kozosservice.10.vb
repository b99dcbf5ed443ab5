' Client-side SOAP proxy calls for a remote service: Afatipusok (get, prepare, fetch) and
' KontirozasBekinalas (get one, get many, prepare, fetch, insert, update). Operations are exposed
' as a blocking call through Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and an
' event-based call through InvokeAsync, all provided by the SoapHttpClientProtocol base class. For
' the event-based calls, each operation has one completion delegate field, created on first use. A
' private handler then turns the base class's completion argument into a typed public Completed
' event. Each Prepare call returns a TTransIDResponse, and the matching Fetch takes a TransID and
' a Size. The proxy stores nothing between these calls, so the caller must carry the TransID from
' one to the other.
Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Kozos_WebService
    
    Partial Public Class IL3sInterfaceSOAPServer_Kozosservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetAfatipusok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetAfatipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetAfatipusokResponse
            ' Invoke looks up this proxy method by the name string and serializes the object array
            ' by position against its parameters. The string must therefore match the method name,
            ' and the array must list the arguments in signature order. A SOAP fault comes back as
            ' a thrown SoapException, not as a response object.
            Dim results() As Object = Me.Invoke("GetAfatipusok", New Object() {SessionID, Conn, Mezo, Ertek})
            ' Index 0 of the result array holds the SOAP "return" element, which is the only entry
            ' because there are no ByRef parameters. CType throws InvalidCastException if the
            ' deserialized value has another type, and it passes Nothing through unchanged.
            Return CType(results(0),TGetAfatipusokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAfatipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking and returns at once. The callback runs when
            ' the request completes, and asyncState comes back through the IAsyncResult. That
            ' IAsyncResult must be passed to EndGetAfatipusok to get the response or the error.
            Return Me.BeginInvoke("GetAfatipusok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAfatipusok(ByVal asyncResult As System.IAsyncResult) As TGetAfatipusokResponse
            ' EndInvoke waits until the request started by BeginGetAfatipusok finishes and
            ' rethrows any failure from it, so errors surface here rather than in the callback.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same unpacking as the blocking call: element 0 is the deserialized return value.
            Return CType(results(0),TGetAfatipusokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAfatipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Passes Nothing as userState, so completions cannot be matched to their calls by
            ' state. Use the five-argument overload to tag each concurrent call.
            Me.GetAfatipusokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAfatipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The completion delegate is created on the first call and cached in a field, so later
            ' calls reuse one delegate instead of allocating a new one.
            If (Me.GetAfatipusokOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance, so completions are routed back to
                ' OnGetAfatipusokOperationCompleted on the same proxy that started the call.
                Me.GetAfatipusokOperationCompleted = AddressOf Me.OnGetAfatipusokOperationCompleted
            End If
            ' InvokeAsync returns immediately. When the request finishes, the base class calls the
            ' cached delegate with an InvokeCompletedEventArgs carrying the results, the error,
            ' the cancelled flag and userState. It posts this through the synchronization context
            ' captured when the call started, so under a UI context the handler runs on that
            ' thread.
            Me.InvokeAsync("GetAfatipusok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetAfatipusokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the untyped completion argument into the operation-specific event, so
        ''' subscribers receive typed event args instead of a raw object.
        ''' </summary>
        Private Sub OnGetAfatipusokOperationCompleted(ByVal arg As Object)
            ' GetAfatipusokCompletedEvent is the hidden backing field Visual Basic generates for
            ' the event. Testing it skips building event args when nobody has subscribed, and in
            ' that case the result and any error are silently dropped.
            If (Not (Me.GetAfatipusokCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs here; any other object would
                ' make this cast throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. On a failed
                ' call Error is set, so handlers should check it before reading the response.
                RaiseEvent GetAfatipusokCompleted(Me, New GetAfatipusokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareAfatipusok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareAfatipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Sends the same four arguments as GetAfatipusok but returns a TTransIDResponse
            ' instead of the row data.
            Dim results() As Object = Me.Invoke("PrepareAfatipusok", New Object() {SessionID, Conn, Mezo, Ertek})
            ' The cast must match the declared return type. Changing one without the other
            ' compiles but throws at run time.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareAfatipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array order must match PrepareAfatipusok's parameters, because the base class
            ' maps it by position onto the method named by the string.
            Return Me.BeginInvoke("PrepareAfatipusok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareAfatipusok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' Expects the IAsyncResult returned by BeginPrepareAfatipusok. A failure in the
            ' request is rethrown here, before the cast runs.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Element 0 is the transaction response.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareAfatipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Convenience overload that passes Nothing as userState.
            Me.PrepareAfatipusokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareAfatipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' Checked on every call but assigned once. If two threads race here, both assign an
            ' equivalent delegate, so the outcome is the same.
            If (Me.PrepareAfatipusokOperationCompleted Is Nothing) Then
                Me.PrepareAfatipusokOperationCompleted = AddressOf Me.OnPrepareAfatipusokOperationCompleted
            End If
            ' The name string links this request to PrepareAfatipusok's SoapRpcMethod attribute,
            ' which supplies the SOAP action and the request and response namespaces.
            Me.InvokeAsync("PrepareAfatipusok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareAfatipusokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an asynchronous PrepareAfatipusok finishes, whether it succeeded, failed or
        ''' was cancelled.
        ''' </summary>
        Private Sub OnPrepareAfatipusokOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the completion is discarded, including any error. Callers of
            ' PrepareAfatipusokAsync must attach a handler before the call completes.
            If (Not (Me.PrepareAfatipusokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new event args object is built for each completion, carrying that call's own
                ' UserState.
                RaiseEvent PrepareAfatipusokCompleted(Me, New PrepareAfatipusokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchAfatipusok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchAfatipusok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetAfatipusokResponse
            ' Takes a TransID and a Size instead of a connection and a filter; the Integer Size is
            ' boxed into the object array like the other arguments. It returns
            ' TGetAfatipusokResponse, the same type as GetAfatipusok, so one piece of consuming
            ' code can handle both paths.
            Dim results() As Object = Me.Invoke("FetchAfatipusok", New Object() {SessionID, TransID, Size})
            ' A Nothing return from deserialization stays Nothing here instead of raising an
            ' exception.
            Return CType(results(0),TGetAfatipusokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchAfatipusok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only three arguments travel here: there is no TConn, so the request depends on
            ' SessionID and TransID alone.
            Return Me.BeginInvoke("FetchAfatipusok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchAfatipusok(ByVal asyncResult As System.IAsyncResult) As TGetAfatipusokResponse
            ' Rethrows any failure from the request started by BeginFetchAfatipusok.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Cast to the same response type as EndGetAfatipusok.
            Return CType(results(0),TGetAfatipusokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchAfatipusokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Forwards to the four-argument overload with no user state.
            Me.FetchAfatipusokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchAfatipusokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' Lazy creation of the FetchAfatipusok completion delegate, kept separate from the
            ' other operations' delegates so each completion reaches its own handler.
            If (Me.FetchAfatipusokOperationCompleted Is Nothing) Then
                Me.FetchAfatipusokOperationCompleted = AddressOf Me.OnFetchAfatipusokOperationCompleted
            End If
            ' Size is passed through unchecked. Zero or negative values go to the service as they
            ' are.
            Me.InvokeAsync("FetchAfatipusok", New Object() {SessionID, TransID, Size}, Me.FetchAfatipusokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for FetchAfatipusokAsync.
        ''' </summary>
        Private Sub OnFetchAfatipusokOperationCompleted(ByVal arg As Object)
            ' Skips the work when FetchAfatipusokCompleted has no subscribers.
            If (Not (Me.FetchAfatipusokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is reported through the event args rather than as an exception.
                RaiseEvent FetchAfatipusokCompleted(Me, New FetchAfatipusokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetKontirozasBekinalas", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetKontirozasBekinalas(ByVal SessionID As String, ByVal Conn As TConn, ByVal Torzs_ID As String, ByVal FSzlatip_Kod As String, ByVal Idoszak_ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetKontirozasbekinalasResponse
            ' Sends the connection plus three identifier strings, Torzs_ID, FSzlatip_Kod and
            ' Idoszak_ID, as separate RPC parameters. It returns the singular
            ' TGetKontirozasbekinalasResponse, a different type from the list response of
            ' GetKontirozasBekinalasok.
            Dim results() As Object = Me.Invoke("GetKontirozasBekinalas", New Object() {SessionID, Conn, Torzs_ID, FSzlatip_Kod, Idoszak_ID})
            ' The type name's casing must match the declared return type exactly as it stands.
            Return CType(results(0),TGetKontirozasbekinalasResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetKontirozasBekinalas(ByVal SessionID As String, ByVal Conn As TConn, ByVal Torzs_ID As String, ByVal FSzlatip_Kod As String, ByVal Idoszak_ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Five request arguments, then the callback and state; the object array holds only the
            ' five.
            Return Me.BeginInvoke("GetKontirozasBekinalas", New Object() {SessionID, Conn, Torzs_ID, FSzlatip_Kod, Idoszak_ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetKontirozasBekinalas(ByVal asyncResult As System.IAsyncResult) As TGetKontirozasbekinalasResponse
            ' Blocks until the request completes if it has not finished yet.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts element 0 to the singular response type.
            Return CType(results(0),TGetKontirozasbekinalasResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetKontirozasBekinalasAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Torzs_ID As String, ByVal FSzlatip_Kod As String, ByVal Idoszak_ID As String)
            ' Passes Nothing as userState to the six-argument overload.
            Me.GetKontirozasBekinalasAsync(SessionID, Conn, Torzs_ID, FSzlatip_Kod, Idoszak_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetKontirozasBekinalasAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Torzs_ID As String, ByVal FSzlatip_Kod As String, ByVal Idoszak_ID As String, ByVal userState As Object)
            ' First use creates the delegate; later calls reuse the cached one.
            If (Me.GetKontirozasBekinalasOperationCompleted Is Nothing) Then
                Me.GetKontirozasBekinalasOperationCompleted = AddressOf Me.OnGetKontirozasBekinalasOperationCompleted
            End If
            ' The array order must stay SessionID, Conn, Torzs_ID, FSzlatip_Kod, Idoszak_ID to
            ' match the method signature.
            Me.InvokeAsync("GetKontirozasBekinalas", New Object() {SessionID, Conn, Torzs_ID, FSzlatip_Kod, Idoszak_ID}, Me.GetKontirozasBekinalasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetKontirozasBekinalasAsync.
        ''' </summary>
        Private Sub OnGetKontirozasBekinalasOperationCompleted(ByVal arg As Object)
            ' Reads the event's backing field rather than the event itself, which Visual Basic
            ' does not allow to be compared with Nothing.
            If (Not (Me.GetKontirozasBekinalasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on whatever thread the base class uses to deliver the completion.
                RaiseEvent GetKontirozasBekinalasCompleted(Me, New GetKontirozasBekinalasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetKontirozasBekinalasok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetKontirozasBekinalasok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Torzs_ID As String, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetKontirozasbekinalasokResponse
            ' Like GetKontirozasBekinalas, but it replaces the code and period arguments with a
            ' Mezo and Ertek pair, the same pair GetAfatipusok takes. It returns the plural
            ' TGetKontirozasbekinalasokResponse.
            Dim results() As Object = Me.Invoke("GetKontirozasBekinalasok", New Object() {SessionID, Conn, Torzs_ID, Mezo, Ertek})
            ' Element 0 is the list response; Nothing passes through unchanged.
            Return CType(results(0),TGetKontirozasbekinalasokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetKontirozasBekinalasok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Torzs_ID As String, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same arguments as the blocking call, in the same order.
            Return Me.BeginInvoke("GetKontirozasBekinalasok", New Object() {SessionID, Conn, Torzs_ID, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetKontirozasBekinalasok(ByVal asyncResult As System.IAsyncResult) As TGetKontirozasbekinalasokResponse
            ' Failures from the request surface here as exceptions.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetKontirozasbekinalasokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetKontirozasBekinalasokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Torzs_ID As String, ByVal Mezo As String, ByVal Ertek As String)
            ' Forwards with a Nothing user state.
            Me.GetKontirozasBekinalasokAsync(SessionID, Conn, Torzs_ID, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetKontirozasBekinalasokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Torzs_ID As String, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' This operation's completion delegate is cached separately from the singular Get's,
            ' because each one routes to a different handler.
            If (Me.GetKontirozasBekinalasokOperationCompleted Is Nothing) Then
                Me.GetKontirozasBekinalasokOperationCompleted = AddressOf Me.OnGetKontirozasBekinalasokOperationCompleted
            End If
            ' Returns at once; the result arrives through GetKontirozasBekinalasokCompleted.
            Me.InvokeAsync("GetKontirozasBekinalasok", New Object() {SessionID, Conn, Torzs_ID, Mezo, Ertek}, Me.GetKontirozasBekinalasokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetKontirozasBekinalasokAsync.
        ''' </summary>
        Private Sub OnGetKontirozasBekinalasokOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the completed call leaves no trace.
            If (Not (Me.GetKontirozasBekinalasokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the base class's raw array; the typed event args receive it whole.
                RaiseEvent GetKontirozasBekinalasokCompleted(Me, New GetKontirozasBekinalasokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareKontirozasBekinalasok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareKontirozasBekinalasok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Torzs_ID As String, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Takes the same five arguments as GetKontirozasBekinalasok but returns a
            ' TTransIDResponse, the same type PrepareAfatipusok returns.
            Dim results() As Object = Me.Invoke("PrepareKontirozasBekinalasok", New Object() {SessionID, Conn, Torzs_ID, Mezo, Ertek})
            ' Casts element 0 to the transaction response.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareKontirozasBekinalasok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Torzs_ID As String, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts PrepareKontirozasBekinalasok without blocking.
            Return Me.BeginInvoke("PrepareKontirozasBekinalasok", New Object() {SessionID, Conn, Torzs_ID, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareKontirozasBekinalasok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' Must receive the IAsyncResult from BeginPrepareKontirozasBekinalasok.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareKontirozasBekinalasokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Torzs_ID As String, ByVal Mezo As String, ByVal Ertek As String)
            ' Delegates to the overload that accepts userState.
            Me.PrepareKontirozasBekinalasokAsync(SessionID, Conn, Torzs_ID, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareKontirozasBekinalasokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Torzs_ID As String, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' Lazy, one-time delegate setup for this operation's completions.
            If (Me.PrepareKontirozasBekinalasokOperationCompleted Is Nothing) Then
                Me.PrepareKontirozasBekinalasokOperationCompleted = AddressOf Me.OnPrepareKontirozasBekinalasokOperationCompleted
            End If
            ' The completion is reported only through PrepareKontirozasBekinalasokCompleted.
            Me.InvokeAsync("PrepareKontirozasBekinalasok", New Object() {SessionID, Conn, Torzs_ID, Mezo, Ertek}, Me.PrepareKontirozasBekinalasokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for PrepareKontirozasBekinalasokAsync.
        ''' </summary>
        Private Sub OnPrepareKontirozasBekinalasokOperationCompleted(ByVal arg As Object)
            ' Builds the event args only when a handler is attached.
            If (Not (Me.PrepareKontirozasBekinalasokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded along with the results.
                RaiseEvent PrepareKontirozasBekinalasokCompleted(Me, New PrepareKontirozasBekinalasokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchKontirozasBekinalasok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchKontirozasBekinalasok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetKontirozasbekinalasokResponse
            ' Follows the same three-argument shape as FetchAfatipusok. It returns the plural
            ' response type of GetKontirozasBekinalasok, so both paths yield the same data shape.
            Dim results() As Object = Me.Invoke("FetchKontirozasBekinalasok", New Object() {SessionID, TransID, Size})
            ' Casts element 0 to the plural response type.
            Return CType(results(0),TGetKontirozasbekinalasokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchKontirozasBekinalasok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' TransID and Size are passed by position after SessionID.
            Return Me.BeginInvoke("FetchKontirozasBekinalasok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchKontirozasBekinalasok(ByVal asyncResult As System.IAsyncResult) As TGetKontirozasbekinalasokResponse
            ' Rethrows any error from the matching Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetKontirozasbekinalasokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchKontirozasBekinalasokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Forwards with no user state.
            Me.FetchKontirozasBekinalasokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchKontirozasBekinalasokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' Creates the completion delegate once and reuses it afterwards.
            If (Me.FetchKontirozasBekinalasokOperationCompleted Is Nothing) Then
                Me.FetchKontirozasBekinalasokOperationCompleted = AddressOf Me.OnFetchKontirozasBekinalasokOperationCompleted
            End If
            ' Size is boxed as an Integer inside the object array.
            Me.InvokeAsync("FetchKontirozasBekinalasok", New Object() {SessionID, TransID, Size}, Me.FetchKontirozasBekinalasokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for FetchKontirozasBekinalasokAsync.
        ''' </summary>
        Private Sub OnFetchKontirozasBekinalasokOperationCompleted(ByVal arg As Object)
            ' Drops the completion if there are no subscribers.
            If (Not (Me.FetchKontirozasBekinalasokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the base class's completion data unchanged in typed form.
                RaiseEvent FetchKontirozasBekinalasokCompleted(Me, New FetchKontirozasBekinalasokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#InsertKontirozasBekinalas", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function InsertKontirozasBekinalas(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKontirozasBekinalasRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Adatok is a single element of the argument array, so the whole array travels as one
            ' SOAP parameter rather than being spread into separate arguments. An empty array is
            ' still sent as that one parameter.
            Dim results() As Object = Me.Invoke("InsertKontirozasBekinalas", New Object() {SessionID, Conn, Adatok})
            ' Returns TIDkResponse, the same type UpdateKontirozasBekinalas returns.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginInsertKontirozasBekinalas(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKontirozasBekinalasRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array argument is wrapped the same way as in the blocking call.
            Return Me.BeginInvoke("InsertKontirozasBekinalas", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertKontirozasBekinalas(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Waits for and unpacks the result of BeginInsertKontirozasBekinalas.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertKontirozasBekinalasAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKontirozasBekinalasRemotable)
            ' Passes Nothing as userState.
            Me.InsertKontirozasBekinalasAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertKontirozasBekinalasAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKontirozasBekinalasRemotable, ByVal userState As Object)
            ' Lazily creates and caches the insert operation's completion delegate.
            If (Me.InsertKontirozasBekinalasOperationCompleted Is Nothing) Then
                Me.InsertKontirozasBekinalasOperationCompleted = AddressOf Me.OnInsertKontirozasBekinalasOperationCompleted
            End If
            ' The caller's Adatok array is handed to the base class as is. Changing it before the
            ' request is serialized could change what gets sent.
            Me.InvokeAsync("InsertKontirozasBekinalas", New Object() {SessionID, Conn, Adatok}, Me.InsertKontirozasBekinalasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for InsertKontirozasBekinalasAsync.
        ''' </summary>
        Private Sub OnInsertKontirozasBekinalasOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, insert results and errors are discarded.
            If (Not (Me.InsertKontirozasBekinalasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args wrap the raw results, error, cancelled flag and state.
                RaiseEvent InsertKontirozasBekinalasCompleted(Me, New InsertKontirozasBekinalasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#UpdateKontirozasBekinalas", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function UpdateKontirozasBekinalas(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKontirozasBekinalasRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Same argument shape as InsertKontirozasBekinalas, an array of
            ' TKontirozasBekinalasRemotable sent as one parameter, and the same TIDkResponse
            ' return type.
            Dim results() As Object = Me.Invoke("UpdateKontirozasBekinalas", New Object() {SessionID, Conn, Adatok})
            ' Casts element 0 to TIDkResponse.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateKontirozasBekinalas(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKontirozasBekinalasRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the update without blocking; finish it with EndUpdateKontirozasBekinalas.
            Return Me.BeginInvoke("UpdateKontirozasBekinalas", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateKontirozasBekinalas(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Rethrows any failure from the update request.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateKontirozasBekinalasAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKontirozasBekinalasRemotable)
            ' Forwards to the overload with userState set to Nothing.
            Me.UpdateKontirozasBekinalasAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateKontirozasBekinalasAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TKontirozasBekinalasRemotable, ByVal userState As Object)
            ' The completion delegate is cached the same way as for the other operations.
            If (Me.UpdateKontirozasBekinalasOperationCompleted Is Nothing) Then
                ' Binds completions of this update to
                ' OnUpdateKontirozasBekinalasOperationCompleted on this instance.
                Me.UpdateKontirozasBekinalasOperationCompleted = AddressOf Me.OnUpdateKontirozasBekinalasOperationCompleted
            End If
            ' Returns immediately; the outcome is delivered through the cached delegate.
            Me.InvokeAsync("UpdateKontirozasBekinalas", New Object() {SessionID, Conn, Adatok}, Me.UpdateKontirozasBekinalasOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Public Shadows Event GetAfatipusokCompleted As GetAfatipusokCompletedEventHandler
        
        '''<remarks/>
        Public Shadows Event PrepareAfatipusokCompleted As PrepareAfatipusokCompletedEventHandler
        
        '''<remarks/>
        Public Shadows Event FetchAfatipusokCompleted As FetchAfatipusokCompletedEventHandler
        
        '''<remarks/>
        Public Shadows Event GetKontirozasBekinalasCompleted As GetKontirozasBekinalasCompletedEventHandler
        
        '''<remarks/>
        Public Shadows Event GetKontirozasBekinalasokCompleted As GetKontirozasBekinalasokCompletedEventHandler
        
        '''<remarks/>
        Public Shadows Event PrepareKontirozasBekinalasokCompleted As PrepareKontirozasBekinalasokCompletedEventHandler
        
        '''<remarks/>
        Public Shadows Event FetchKontirozasBekinalasokCompleted As FetchKontirozasBekinalasokCompletedEventHandler
        
        '''<remarks/>
        Public Shadows Event InsertKontirozasBekinalasCompleted As InsertKontirozasBekinalasCompletedEventHandler
        
    End Class
    
End Namespace
