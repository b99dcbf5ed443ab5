' Client-side SOAP proxy calls that send RPC-encoded requests to one remote service namespace for
' the FizetesiModok, Afakulcs/Afakulcsok and Deviza operations. Each operation comes in up to
' three shapes, and all of them run through the inherited SoapHttpClientProtocol machinery. The
' blocking method calls Invoke, the Begin/End pair calls BeginInvoke and EndInvoke, and the
' event-based XxxAsync overloads call InvokeAsync and raise XxxCompleted through a private
' OnXxxOperationCompleted handler. The non-blocking shapes pass the blocking method's name as a
' string, so that method's SOAP attributes define the message for every shape. List data comes
' either straight from a Get call or in two steps: a Prepare call returns a TTransIDResponse, and
' a Fetch call takes a TransID and Size and returns the same reply type as the matching Get.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Kozos_WebService
    
    Partial Public Class IL3sInterfaceSOAPServer_Kozosservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The first argument is the SOAPAction sent with the request, with the operation name
        ''' after the '#'. RequestNamespace and ResponseNamespace set the XML namespace of the
        ''' wrapper elements, so they must agree with the service for the reply to be recognised.
        ''' The SoapElementAttribute on the return type names the reply element "return".
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetFizetesiModok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetFizetesiModok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetFizetesiModokResponse
            ' Invoke serialises the Object array by position against this method's parameter list,
            ' so the order must stay SessionID, Conn, Mezo, Ertek. The string must equal this
            ' method's own name because Invoke uses it to find the method and read its SOAP
            ' attributes. A SOAP fault or transport failure arrives here as an exception, not as a
            ' return value.
            Dim results() As Object = Me.Invoke("GetFizetesiModok", New Object() {SessionID, Conn, Mezo, Ertek})
            ' The return value sits at index 0 of the results array; CType turns a Nothing reply
            ' into a Nothing response rather than failing.
            Return CType(results(0),TGetFizetesiModokResponse)
        End Function
        
        ''' <summary>
        ''' Sends the request without blocking; callback runs when the reply arrives, and asyncState
        ''' is handed back through the returned IAsyncResult.
        ''' </summary>
        Public Function BeginGetFizetesiModok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Passes "GetFizetesiModok" instead of its own name, so the attributes on the blocking
            ' method shape this message; the Begin/End methods carry no SOAP attributes of their
            ' own.
            Return Me.BeginInvoke("GetFizetesiModok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult that BeginGetFizetesiModok returned; it waits if the call
        ''' has not finished yet and rethrows any failure from the call.
        ''' </summary>
        Public Function EndGetFizetesiModok(ByVal asyncResult As System.IAsyncResult) As TGetFizetesiModokResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same unwrapping as the blocking call: the first result cast to
            ' TGetFizetesiModokResponse.
            Return CType(results(0),TGetFizetesiModokResponse)
        End Function
        
        ''' <summary>
        ''' Overload without caller state; the completion event then reports a UserState of Nothing.
        ''' </summary>
        Public Overloads Sub GetFizetesiModokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.GetFizetesiModokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns immediately and later raises GetFizetesiModokCompleted. userState comes back
        ''' unchanged in the event args, so callers can tell concurrent calls apart.
        ''' </summary>
        Public Overloads Sub GetFizetesiModokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The completion delegate is created on first use and kept in the field, so later
            ' calls reuse one callback instead of building a new one each time.
            If (Me.GetFizetesiModokOperationCompleted Is Nothing) Then
                Me.GetFizetesiModokOperationCompleted = AddressOf Me.OnGetFizetesiModokOperationCompleted
            End If
            ' InvokeAsync calls the stored delegate with an InvokeCompletedEventArgs once the
            ' reply, an error or a cancellation is in; the name and argument order are the same as
            ' in the blocking call.
            Me.InvokeAsync("GetFizetesiModok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetFizetesiModokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the untyped completion callback into the typed GetFizetesiModokCompleted event.
        ''' </summary>
        Private Sub OnGetFizetesiModokOperationCompleted(ByVal arg As Object)
            ' GetFizetesiModokCompletedEvent is the hidden backing field Visual Basic creates for
            ' the event. Testing it for Nothing skips building event args when no handler is
            ' attached.
            If (Not (Me.GetFizetesiModokCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this handler an InvokeCompletedEventArgs, which is why a plain
                ' CType is used here without a type test.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are passed on as they are. A failed call still
                ' raises the event, with Error set, and nothing is thrown on this path.
                RaiseEvent GetFizetesiModokCompleted(Me, New GetFizetesiModokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same four inputs as GetFizetesiModok, but the reply is a TTransIDResponse
        ''' rather than the records; FetchFizetesiModok is the call here that accepts a TransID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareFizetesiModok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareFizetesiModok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The name string ties this call to the attribute above; a mismatch would pick up
            ' another method's SOAP metadata.
            Dim results() As Object = Me.Invoke("PrepareFizetesiModok", New Object() {SessionID, Conn, Mezo, Ertek})
            ' A fault has already been thrown by Invoke, so this cast only runs on a deserialised
            ' reply.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Function BeginPrepareFizetesiModok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the blocking method's name, so the same SOAPAction and namespaces apply to the
            ' non-blocking request.
            Return Me.BeginInvoke("PrepareFizetesiModok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The IAsyncResult must come from BeginPrepareFizetesiModok, because the cast assumes this
        ''' operation's reply type.
        ''' </summary>
        Public Function EndPrepareFizetesiModok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Overloads Sub PrepareFizetesiModokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Forwards with a Nothing userState to the full overload below.
            Me.PrepareFizetesiModokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' This operation keeps its own completion delegate field, so its completions reach only
        ''' PrepareFizetesiModokCompleted, even while other operations are pending.
        ''' </summary>
        Public Overloads Sub PrepareFizetesiModokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.PrepareFizetesiModokOperationCompleted Is Nothing) Then
                Me.PrepareFizetesiModokOperationCompleted = AddressOf Me.OnPrepareFizetesiModokOperationCompleted
            End If
            Me.InvokeAsync("PrepareFizetesiModok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareFizetesiModokOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareFizetesiModokOperationCompleted(ByVal arg As Object)
            ' Same guard as the other handlers: with no subscriber the completion is dropped and
            ' no event args are created.
            If (Not (Me.PrepareFizetesiModokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args wrap the raw Results array; the first element holds the
                ' TTransIDResponse when Error is Nothing.
                RaiseEvent PrepareFizetesiModokCompleted(Me, New PrepareFizetesiModokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Replaces Conn and the Mezo/Ertek filter with a TransID and an Integer Size. It returns
        ''' the same TGetFizetesiModokResponse type as GetFizetesiModok, so code that reads that
        ''' reply can handle both paths.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchFizetesiModok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchFizetesiModok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetFizetesiModokResponse
            ' Size is boxed into the Object array. The positional order SessionID, TransID, Size
            ' must match the declared parameters for the serializer to map them.
            Dim results() As Object = Me.Invoke("FetchFizetesiModok", New Object() {SessionID, TransID, Size})
            Return CType(results(0),TGetFizetesiModokResponse)
        End Function
        
        Public Function BeginFetchFizetesiModok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument values are captured in the array at call time, so changing the caller's
            ' variables afterwards does not affect the request.
            Return Me.BeginInvoke("FetchFizetesiModok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        Public Function EndFetchFizetesiModok(ByVal asyncResult As System.IAsyncResult) As TGetFizetesiModokResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetFizetesiModokResponse)
        End Function
        
        Public Overloads Sub FetchFizetesiModokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            Me.FetchFizetesiModokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        ''' <summary>
        ''' As with the other event-based overloads, userState is returned untouched in
        ''' FetchFizetesiModokCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub FetchFizetesiModokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            If (Me.FetchFizetesiModokOperationCompleted Is Nothing) Then
                Me.FetchFizetesiModokOperationCompleted = AddressOf Me.OnFetchFizetesiModokOperationCompleted
            End If
            Me.InvokeAsync("FetchFizetesiModok", New Object() {SessionID, TransID, Size}, Me.FetchFizetesiModokOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchFizetesiModokOperationCompleted(ByVal arg As Object)
            ' Skips the event entirely when no handler is attached.
            If (Not (Me.FetchFizetesiModokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is passed through as well, so handlers should test Error and Cancelled
                ' before reading the results.
                RaiseEvent FetchFizetesiModokCompleted(Me, New FetchFizetesiModokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole array of TFizetesiModRemotable records in one request and gets back a
        ''' TIDkResponse, the same reply type UpdateFizetesiMod uses.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#InsertFizetesiMod", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function InsertFizetesiMod(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TFizetesiModRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Adatok goes into the argument array as a single element, the array itself, so it is
            ' serialised as one SOAP-encoded array parameter rather than as separate arguments.
            Dim results() As Object = Me.Invoke("InsertFizetesiMod", New Object() {SessionID, Conn, Adatok})
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Function BeginInsertFizetesiMod(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TFizetesiModRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same three-element argument layout as the blocking call, with the callback and state
            ' added by BeginInvoke.
            Return Me.BeginInvoke("InsertFizetesiMod", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        Public Function EndInsertFizetesiMod(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Overloads Sub InsertFizetesiModAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TFizetesiModRemotable)
            Me.InsertFizetesiModAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        Public Overloads Sub InsertFizetesiModAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TFizetesiModRemotable, ByVal userState As Object)
            If (Me.InsertFizetesiModOperationCompleted Is Nothing) Then
                Me.InsertFizetesiModOperationCompleted = AddressOf Me.OnInsertFizetesiModOperationCompleted
            End If
            ' Uses the same three-element layout; the records array is sent as it stands when
            ' InvokeAsync runs the request.
            Me.InvokeAsync("InsertFizetesiMod", New Object() {SessionID, Conn, Adatok}, Me.InsertFizetesiModOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertFizetesiModOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertFizetesiModCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertFizetesiModCompleted(Me, New InsertFizetesiModCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature and reply type as InsertFizetesiMod. Only the SOAPAction and the Invoke
        ''' name strings tell the two apart, so copying one of these methods without changing those
        ''' strings would send the other operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#UpdateFizetesiMod", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function UpdateFizetesiMod(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TFizetesiModRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' The string "UpdateFizetesiMod" here, in BeginUpdateFizetesiMod and in
            ' UpdateFizetesiModAsync must all name this method.
            Dim results() As Object = Me.Invoke("UpdateFizetesiMod", New Object() {SessionID, Conn, Adatok})
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Function BeginUpdateFizetesiMod(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TFizetesiModRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateFizetesiMod", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        Public Function EndUpdateFizetesiMod(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Overloads Sub UpdateFizetesiModAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TFizetesiModRemotable)
            Me.UpdateFizetesiModAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        Public Overloads Sub UpdateFizetesiModAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TFizetesiModRemotable, ByVal userState As Object)
            If (Me.UpdateFizetesiModOperationCompleted Is Nothing) Then
                Me.UpdateFizetesiModOperationCompleted = AddressOf Me.OnUpdateFizetesiModOperationCompleted
            End If
            ' Completion is routed through UpdateFizetesiModOperationCompleted, kept apart from
            ' the Insert delegate even though the argument shapes are the same.
            Me.InvokeAsync("UpdateFizetesiMod", New Object() {SessionID, Conn, Adatok}, Me.UpdateFizetesiModOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFizetesiModOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateFizetesiModCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFizetesiModCompleted(Me, New UpdateFizetesiModCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up by one Kulcs string instead of a Mezo/Ertek pair and returns
        ''' TGetAfaKulcsResponse, a different type from the TGetAfaKulcsokResponse of the list calls
        ''' below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetAfakulcs", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetAfakulcs(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kulcs As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetAfaKulcsResponse
            ' The string must match this method's name as written, GetAfakulcs, not the AfaKulcs
            ' casing of the reply type, because Invoke finds the method by that name.
            Dim results() As Object = Me.Invoke("GetAfakulcs", New Object() {SessionID, Conn, Kulcs})
            Return CType(results(0),TGetAfaKulcsResponse)
        End Function
        
        Public Function BeginGetAfakulcs(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kulcs As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAfakulcs", New Object() {SessionID, Conn, Kulcs}, callback, asyncState)
        End Function
        
        Public Function EndGetAfakulcs(ByVal asyncResult As System.IAsyncResult) As TGetAfaKulcsResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetAfaKulcsResponse)
        End Function
        
        Public Overloads Sub GetAfakulcsAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kulcs As String)
            Me.GetAfakulcsAsync(SessionID, Conn, Kulcs, Nothing)
        End Sub
        
        Public Overloads Sub GetAfakulcsAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kulcs As String, ByVal userState As Object)
            If (Me.GetAfakulcsOperationCompleted Is Nothing) Then
                Me.GetAfakulcsOperationCompleted = AddressOf Me.OnGetAfakulcsOperationCompleted
            End If
            ' The argument array has three elements here, so it is not interchangeable with the
            ' four-element filter calls.
            Me.InvokeAsync("GetAfakulcs", New Object() {SessionID, Conn, Kulcs}, Me.GetAfakulcsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAfakulcsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAfakulcsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAfakulcsCompleted(Me, New GetAfakulcsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' List form of the Afakulcs lookup: filtered by a Mezo/Ertek pair in the same way as
        ''' GetFizetesiModok, with a TGetAfaKulcsokResponse reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetAfakulcsok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetAfakulcsok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetAfaKulcsokResponse
            Dim results() As Object = Me.Invoke("GetAfakulcsok", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TGetAfaKulcsokResponse)
        End Function
        
        Public Function BeginGetAfakulcsok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAfakulcsok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndGetAfakulcsok(ByVal asyncResult As System.IAsyncResult) As TGetAfaKulcsokResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetAfaKulcsokResponse)
        End Function
        
        Public Overloads Sub GetAfakulcsokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.GetAfakulcsokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        Public Overloads Sub GetAfakulcsokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.GetAfakulcsokOperationCompleted Is Nothing) Then
                Me.GetAfakulcsokOperationCompleted = AddressOf Me.OnGetAfakulcsokOperationCompleted
            End If
            ' Uses its own completion delegate field and raises GetAfakulcsokCompleted, not the
            ' GetAfakulcs event.
            Me.InvokeAsync("GetAfakulcsok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetAfakulcsokOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAfakulcsokOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAfakulcsokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAfakulcsokCompleted(Me, New GetAfakulcsokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two-step counterpart of GetAfakulcsok. It takes the same inputs but returns a
        ''' TTransIDResponse, while FetchAfakulcsok takes a TransID and Size and returns
        ''' TGetAfaKulcsokResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareAfakulcsok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareAfakulcsok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            Dim results() As Object = Me.Invoke("PrepareAfakulcsok", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Function BeginPrepareAfakulcsok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PrepareAfakulcsok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndPrepareAfakulcsok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Overloads Sub PrepareAfakulcsokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.PrepareAfakulcsokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        Public Overloads Sub PrepareAfakulcsokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.PrepareAfakulcsokOperationCompleted Is Nothing) Then
                Me.PrepareAfakulcsokOperationCompleted = AddressOf Me.OnPrepareAfakulcsokOperationCompleted
            End If
            Me.InvokeAsync("PrepareAfakulcsok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareAfakulcsokOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareAfakulcsokOperationCompleted(ByVal arg As Object)
            If (Not (Me.PrepareAfakulcsokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PrepareAfakulcsokCompleted(Me, New PrepareAfakulcsokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows FetchFizetesiModok with the Afakulcsok operation name and reply type; only the
        ''' name strings and the casts differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchAfakulcsok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchAfakulcsok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetAfaKulcsokResponse
            Dim results() As Object = Me.Invoke("FetchAfakulcsok", New Object() {SessionID, TransID, Size})
            Return CType(results(0),TGetAfaKulcsokResponse)
        End Function
        
        Public Function BeginFetchAfakulcsok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FetchAfakulcsok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        Public Function EndFetchAfakulcsok(ByVal asyncResult As System.IAsyncResult) As TGetAfaKulcsokResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetAfaKulcsokResponse)
        End Function
        
        Public Overloads Sub FetchAfakulcsokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            Me.FetchAfakulcsokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        Public Overloads Sub FetchAfakulcsokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            If (Me.FetchAfakulcsokOperationCompleted Is Nothing) Then
                Me.FetchAfakulcsokOperationCompleted = AddressOf Me.OnFetchAfakulcsokOperationCompleted
            End If
            ' The call is identified to InvokeAsync by the blocking method's name, and its
            ' completion goes to OnFetchAfakulcsokOperationCompleted.
            Me.InvokeAsync("FetchAfakulcsok", New Object() {SessionID, TransID, Size}, Me.FetchAfakulcsokOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchAfakulcsokOperationCompleted(ByVal arg As Object)
            ' Raises the event only when a handler is attached; otherwise the result of the call
            ' is discarded.
            If (Not (Me.FetchAfakulcsokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FetchAfakulcsokCompleted(Me, New FetchAfakulcsokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up by a single Kod string and is offered here as a blocking call and a Begin/End
        ''' pair.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetDeviza", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetDeviza(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetDevizaResponse
            ' Invoke sends SessionID, Conn and Kod in that order and throws on a fault or
            ' transport error.
            Dim results() As Object = Me.Invoke("GetDeviza", New Object() {SessionID, Conn, Kod})
            Return CType(results(0),TGetDevizaResponse)
        End Function
        
        Public Function BeginGetDeviza(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Reuses the "GetDeviza" name, so the attribute on the blocking method defines this
            ' request as well.
            Return Me.BeginInvoke("GetDeviza", New Object() {SessionID, Conn, Kod}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from BeginGetDeviza; it waits for completion if needed and
        ''' throws any failure of the call.
        ''' </summary>
        Public Function EndGetDeviza(ByVal asyncResult As System.IAsyncResult) As TGetDevizaResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetDevizaResponse)
        End Function
        
    End Class
    
End Namespace
