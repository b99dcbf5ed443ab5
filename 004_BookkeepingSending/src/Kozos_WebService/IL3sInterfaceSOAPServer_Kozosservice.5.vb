' Wraps the remote operations of an RPC-style SOAP service as client methods on a
' SoapHttpClientProtocol subclass, with one group of methods per operation. Each group has a
' blocking call through Invoke, a Begin/End pair for the IAsyncResult pattern, and two XAsync
' overloads that hand completion to a private OnXOperationCompleted handler, which raises the
' matching XCompleted event. The event-based path keeps one completion delegate per operation in a
' field, created lazily on first use and then reused. Prepare operations return a
' TTransIDResponse, while Fetch operations take a TransID and a Size and return the same response
' type as the matching Get operation.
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
        Public Overloads Sub GetDevizaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String)
            ' The three-argument overload supplies Nothing as userState, for callers that never
            ' need to tell concurrent calls apart; all the real work happens in the four-argument
            ' overload.
            Me.GetDevizaAsync(SessionID, Conn, Kod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDevizaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String, ByVal userState As Object)
            ' The completion delegate is built only on the first event-based call of this instance
            ' and kept in a field, so every later GetDevizaAsync call reuses the same callback
            ' instead of creating a new one.
            If (Me.GetDevizaOperationCompleted Is Nothing) Then
                Me.GetDevizaOperationCompleted = AddressOf Me.OnGetDevizaOperationCompleted
            End If
            ' InvokeAsync queues the request and returns at once. The name string must match a
            ' method of this class that carries SoapRpcMethod metadata, because the base class
            ' finds the call's metadata by that name. The array order must match that method's
            ' parameters (SessionID, Conn, Kod). When the call ends, the base class passes an
            ' InvokeCompletedEventArgs to the delegate, on the synchronization context that was
            ' current when the call started.
            Me.InvokeAsync("GetDeviza", New Object() {SessionID, Conn, Kod}, Me.GetDevizaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when a GetDeviza event-based call finishes, whether it succeeded, failed or was
        ''' cancelled, and turns the base-class arguments into typed event arguments.
        ''' </summary>
        Private Sub OnGetDevizaOperationCompleted(ByVal arg As Object)
            ' GetDevizaCompletedEvent is the hidden backing field that Visual Basic creates for
            ' the GetDevizaCompleted event. It is Nothing while no handler is attached, and in
            ' that case the result, including any error, is dropped without notice.
            If (Not (Me.GetDevizaCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync hands its completion callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed on instead of being thrown, so a handler must
                ' check them before it uses the result carried in Results.
                RaiseEvent GetDevizaCompleted(Me, New GetDevizaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetDevizak", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetDevizak(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetDevizakResponse
            ' Invoke blocks until the response arrives. It serializes the array in RPC encoding,
            ' using the action and namespaces from the SoapRpcMethod attribute above. A SOAP fault
            ' comes back as a thrown SoapException, not as a result. Renaming this method without
            ' changing the string breaks the lookup of that attribute.
            Dim results() As Object = Me.Invoke("GetDevizak", New Object() {SessionID, Conn, Mezo, Ertek})
            ' results holds the return value first, followed by any ByRef outputs. This method has
            ' none, so element 0 is the whole answer. CType throws InvalidCastException if the
            ' server returned another type, and a nil return gives Nothing.
            Return CType(results(0),TGetDevizakResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetDevizak(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same call for the IAsyncResult pattern. callback runs when the call
            ' finishes, and asyncState comes back as IAsyncResult.AsyncState so the caller can
            ' match results to requests.
            Return Me.BeginInvoke("GetDevizak", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetDevizak(ByVal asyncResult As System.IAsyncResult) As TGetDevizakResponse
            ' EndInvoke waits if the call has not finished yet and rethrows any error raised
            ' during it, so failures of BeginGetDevizak surface here. It expects the IAsyncResult
            ' that BeginGetDevizak returned.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Unpacked the same way as in the blocking call, so both paths give the same value for
            ' the same response.
            Return CType(results(0),TGetDevizakResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDevizakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' For example, GetDevizakAsync(sid, conn, mezo, ertek) becomes GetDevizakAsync(sid,
            ' conn, mezo, ertek, Nothing), which builds the delegate if this is the first call and
            ' queues the request; the result arrives later through GetDevizakCompleted.
            Me.GetDevizakAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDevizakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' Same lazy set-up as for GetDeviza, but with a field of its own, so that completions
            ' of different operations go to different handlers and raise different events.
            If (Me.GetDevizakOperationCompleted Is Nothing) Then
                Me.GetDevizakOperationCompleted = AddressOf Me.OnGetDevizakOperationCompleted
            End If
            ' A userState other than Nothing identifies this pending call to the base class, which
            ' also uses it for CancelAsync. Two calls pending at the same time with the same
            ' non-Nothing userState are not accepted.
            Me.InvokeAsync("GetDevizak", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetDevizakOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDevizakOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the cast and the event-arguments object are skipped
            ' entirely.
            If (Not (Me.GetDevizakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments receive the raw Results array, the same array from
                ' which the blocking GetDevizak reads element 0.
                RaiseEvent GetDevizakCompleted(Me, New GetDevizakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareDevizak", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareDevizak(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The response type is TTransIDResponse, not the list type that GetDevizak returns.
            ' Mezo and Ertek go out in the same positions as for GetDevizak, with Conn second.
            Dim results() As Object = Me.Invoke("PrepareDevizak", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareDevizak(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same argument array as the blocking PrepareDevizak, so both paths send an identical
            ' request.
            Return Me.BeginInvoke("PrepareDevizak", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareDevizak(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' Errors raised by the call surface here, as they do in EndGetDevizak, and are not
            ' returned as a value.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareDevizakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Delegates with userState set to Nothing, like the other short overloads.
            Me.PrepareDevizakAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareDevizakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' PrepareDevizak has its own completion field, so its results never reach GetDevizak
            ' handlers, even though the argument lists are alike.
            If (Me.PrepareDevizakOperationCompleted Is Nothing) Then
                Me.PrepareDevizakOperationCompleted = AddressOf Me.OnPrepareDevizakOperationCompleted
            End If
            ' Four values with Conn second, matching the parameter order of PrepareDevizak.
            Me.InvokeAsync("PrepareDevizak", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareDevizakOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareDevizakOperationCompleted(ByVal arg As Object)
            ' Same guard as the other completion handlers: with no PrepareDevizakCompleted
            ' subscriber, nothing is raised.
            If (Not (Me.PrepareDevizakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds a TTransIDResponse as its first element, because the call is the
                ' same as the blocking PrepareDevizak.
                RaiseEvent PrepareDevizakCompleted(Me, New PrepareDevizakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchDevizak", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchDevizak(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetDevizakResponse
            ' Takes a TransID and a Size instead of Conn, Mezo and Ertek, yet its result is read
            ' as TGetDevizakResponse, the type GetDevizak returns, so code that handles GetDevizak
            ' results can handle these too. Size is boxed into the Object array as an Integer.
            Dim results() As Object = Me.Invoke("FetchDevizak", New Object() {SessionID, TransID, Size})
            ' Element 0 is the only result, as in GetDevizak; a different type from the server
            ' makes CType throw.
            Return CType(results(0),TGetDevizakResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchDevizak(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three values with no TConn, in the order TransID, then Size.
            Return Me.BeginInvoke("FetchDevizak", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchDevizak(ByVal asyncResult As System.IAsyncResult) As TGetDevizakResponse
            ' Waits for and unpacks the call that BeginFetchDevizak started, rethrowing any error
            ' from it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetDevizakResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchDevizakAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Size is passed on unchanged; this side never checks its range, so zero or negative
            ' values go to the server as they are.
            Me.FetchDevizakAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchDevizakAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' Same lazy delegate set-up, with a field used only for FetchDevizak.
            If (Me.FetchDevizakOperationCompleted Is Nothing) Then
                Me.FetchDevizakOperationCompleted = AddressOf Me.OnFetchDevizakOperationCompleted
            End If
            ' The name and array must match FetchDevizak, which declares three parameters.
            Me.InvokeAsync("FetchDevizak", New Object() {SessionID, TransID, Size}, Me.FetchDevizakOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchDevizakOperationCompleted(ByVal arg As Object)
            ' No subscriber means the completion, including any error, is ignored.
            If (Not (Me.FetchDevizakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed arguments from the raw values; Error and Cancelled are not
                ' raised as exceptions here.
                RaiseEvent FetchDevizakCompleted(Me, New FetchDevizakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetIdoszak", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetIdoszak(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetIdoszakResponse
            ' A lookup by an ID string with the same shape as the other single-record calls, but
            ' its result is read as TGetIdoszakResponse.
            Dim results() As Object = Me.Invoke("GetIdoszak", New Object() {SessionID, Conn, ID})
            Return CType(results(0),TGetIdoszakResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetIdoszak(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three values: SessionID, Conn, then ID.
            Return Me.BeginInvoke("GetIdoszak", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetIdoszak(ByVal asyncResult As System.IAsyncResult) As TGetIdoszakResponse
            ' Rethrows any error of the call started by BeginGetIdoszak, then unpacks element 0.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetIdoszakResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetIdoszakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' Supplies Nothing as userState, as the other short overloads do.
            Me.GetIdoszakAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetIdoszakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' Per-operation field, filled on first use only, for GetIdoszak completions.
            If (Me.GetIdoszakOperationCompleted Is Nothing) Then
                Me.GetIdoszakOperationCompleted = AddressOf Me.OnGetIdoszakOperationCompleted
            End If
            ' Name and argument order must match GetIdoszak for the base class to serialize the
            ' call.
            Me.InvokeAsync("GetIdoszak", New Object() {SessionID, Conn, ID}, Me.GetIdoszakOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetIdoszakOperationCompleted(ByVal arg As Object)
            ' Skips all work if GetIdoszakCompleted has no handler.
            If (Not (Me.GetIdoszakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetIdoszakCompleted(Me, New GetIdoszakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetIdoszakok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetIdoszakok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetIdoszakokResponse
            ' Same filter arguments as GetDevizak (Mezo, Ertek), but the result is read as
            ' TGetIdoszakokResponse, the type FetchIdoszakok also returns.
            Dim results() As Object = Me.Invoke("GetIdoszakok", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TGetIdoszakokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetIdoszakok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Four values, in the order GetIdoszakok declares them.
            Return Me.BeginInvoke("GetIdoszakok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetIdoszakok(ByVal asyncResult As System.IAsyncResult) As TGetIdoszakokResponse
            ' Errors from the call surface here, not in BeginGetIdoszakok.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetIdoszakokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetIdoszakokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.GetIdoszakokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetIdoszakokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' Lazily created delegate for GetIdoszakok, kept apart from the one for GetIdoszak.
            If (Me.GetIdoszakokOperationCompleted Is Nothing) Then
                Me.GetIdoszakokOperationCompleted = AddressOf Me.OnGetIdoszakokOperationCompleted
            End If
            Me.InvokeAsync("GetIdoszakok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetIdoszakokOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetIdoszakokOperationCompleted(ByVal arg As Object)
            ' With no subscriber the result is dropped.
            If (Not (Me.GetIdoszakokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetIdoszakokCompleted(Me, New GetIdoszakokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareIdoszakok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareIdoszakok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Returns a TTransIDResponse for the same filter arguments that GetIdoszakok takes.
            Dim results() As Object = Me.Invoke("PrepareIdoszakok", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginPrepareIdoszakok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PrepareIdoszakok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPrepareIdoszakok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' Unpacks a TTransIDResponse after rethrowing any error of the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTransIDResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub PrepareIdoszakokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.PrepareIdoszakokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub PrepareIdoszakokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' Uses a field of its own, so PrepareIdoszakok completions raise only
            ' PrepareIdoszakokCompleted.
            If (Me.PrepareIdoszakokOperationCompleted Is Nothing) Then
                Me.PrepareIdoszakokOperationCompleted = AddressOf Me.OnPrepareIdoszakokOperationCompleted
            End If
            ' Four values with Conn second, matching PrepareIdoszakok.
            Me.InvokeAsync("PrepareIdoszakok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareIdoszakokOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareIdoszakokOperationCompleted(ByVal arg As Object)
            If (Not (Me.PrepareIdoszakokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PrepareIdoszakokCompleted(Me, New PrepareIdoszakokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchIdoszakok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchIdoszakok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetIdoszakokResponse
            ' TransID and Size replace the filter arguments, and the result is read as
            ' TGetIdoszakokResponse, the type GetIdoszakok returns.
            Dim results() As Object = Me.Invoke("FetchIdoszakok", New Object() {SessionID, TransID, Size})
            Return CType(results(0),TGetIdoszakokResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginFetchIdoszakok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three values, with TransID before Size.
            Return Me.BeginInvoke("FetchIdoszakok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchIdoszakok(ByVal asyncResult As System.IAsyncResult) As TGetIdoszakokResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetIdoszakokResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchIdoszakokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Size is passed on unchecked, as in FetchDevizakAsync.
            Me.FetchIdoszakokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchIdoszakokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' Per-operation delegate, created once and reused.
            If (Me.FetchIdoszakokOperationCompleted Is Nothing) Then
                Me.FetchIdoszakokOperationCompleted = AddressOf Me.OnFetchIdoszakokOperationCompleted
            End If
            Me.InvokeAsync("FetchIdoszakok", New Object() {SessionID, TransID, Size}, Me.FetchIdoszakokOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchIdoszakokOperationCompleted(ByVal arg As Object)
            ' Skips the work when FetchIdoszakokCompleted has no handler.
            If (Not (Me.FetchIdoszakokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FetchIdoszakokCompleted(Me, New FetchIdoszakokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetSzamla", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetSzamla(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetSzamlaResponse
            ' Single-record lookup by ID whose result is read as TGetSzamlaResponse.
            Dim results() As Object = Me.Invoke("GetSzamla", New Object() {SessionID, Conn, ID})
            Return CType(results(0),TGetSzamlaResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSzamla(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSzamla", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSzamla(ByVal asyncResult As System.IAsyncResult) As TGetSzamlaResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetSzamlaResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSzamlaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            Me.GetSzamlaAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSzamlaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' Field used only for GetSzamla completions, filled on the first event-based call.
            If (Me.GetSzamlaOperationCompleted Is Nothing) Then
                Me.GetSzamlaOperationCompleted = AddressOf Me.OnGetSzamlaOperationCompleted
            End If
            ' Three values: SessionID, Conn, ID.
            Me.InvokeAsync("GetSzamla", New Object() {SessionID, Conn, ID}, Me.GetSzamlaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSzamlaOperationCompleted(ByVal arg As Object)
            ' No handler means the completion, including any error, is ignored.
            If (Not (Me.GetSzamlaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSzamlaCompleted(Me, New GetSzamlaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetSzamlak", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetSzamlak(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetSzamlakResponse
            ' Filter lookup with Mezo and Ertek, read as TGetSzamlakResponse.
            Dim results() As Object = Me.Invoke("GetSzamlak", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TGetSzamlakResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetSzamlak(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Four values, in the order GetSzamlak declares them.
            Return Me.BeginInvoke("GetSzamlak", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSzamlak(ByVal asyncResult As System.IAsyncResult) As TGetSzamlakResponse
            ' Rethrows any error of the call before the cast.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetSzamlakResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSzamlakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.GetSzamlakAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSzamlakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' Separate delegate field for GetSzamlak, kept apart from the one for GetSzamla.
            If (Me.GetSzamlakOperationCompleted Is Nothing) Then
                Me.GetSzamlakOperationCompleted = AddressOf Me.OnGetSzamlakOperationCompleted
            End If
            Me.InvokeAsync("GetSzamlak", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetSzamlakOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSzamlakOperationCompleted(ByVal arg As Object)
            ' Same subscriber guard as the other completion handlers.
            If (Not (Me.GetSzamlakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSzamlakCompleted(Me, New GetSzamlakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareSzamlak", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareSzamlak(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' Same four arguments as GetSzamlak, but the result is a TTransIDResponse and not the
            ' list type.
            Dim results() As Object = Me.Invoke("PrepareSzamlak", New Object() {SessionID, Conn, Mezo, Ertek})
            ' Element 0 holds the whole answer, since there are no ByRef parameters; a wrong type
            ' from the server makes CType throw.
            Return CType(results(0),TTransIDResponse)
        End Function
        
    End Class
    
End Namespace
