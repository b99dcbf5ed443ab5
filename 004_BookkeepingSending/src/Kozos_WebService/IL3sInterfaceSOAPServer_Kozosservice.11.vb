' A SOAP client proxy that calls a remote RPC-style web service through the framework's
' SoapHttpClientProtocol base class. Each remote operation appears in three calling styles: a
' blocking call, a Begin/End pair built on IAsyncResult, and an event-based Async overload. The
' event-based style sets up a completion delegate the first time it is used, which hands the
' result to a private On...Completed handler, which in turn raises the public ...Completed event.
' All three styles pass the same operation-name string, and the base class uses that name to find
' the SOAP attributes on the blocking method. Two kinds of data are handled, and each has a list
' query plus a Prepare call that returns a TTransIDResponse; one kind also has a Fetch call that
' takes a TransID.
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
        ''' Completion handler for the event-based UpdateKontirozasBekinalas call. The base class
        ''' calls it when the request finishes and passes an InvokeCompletedEventArgs typed as
        ''' Object, so the cast below always matches what InvokeAsync supplies.
        ''' </summary>
        Private Sub OnUpdateKontirozasBekinalasOperationCompleted(ByVal arg As Object)
            ' UpdateKontirozasBekinalasCompletedEvent is the hidden backing field that Visual
            ' Basic creates for the event. Testing it for Nothing skips building the event-args
            ' object when there are no subscribers. RaiseEvent alone would do nothing in that
            ' case.
            If (Not (Me.UpdateKontirozasBekinalasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, the error, the cancel flag and the caller's user state are
                ' forwarded unchanged. A fault or transport failure does not throw here. It
                ' reaches subscribers only through the Error property, so handlers must check
                ' Error and Cancelled before using any result.
                RaiseEvent UpdateKontirozasBekinalasCompleted(Me, New UpdateKontirozasBekinalasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first string is the SOAPAction value sent with the request. RequestNamespace and
        ''' ResponseNamespace set the namespace of the RPC wrapper elements. These must match what
        ''' the server expects. The base class reads this attribute by looking up the method named
        ''' in Invoke, so renaming the method without changing that string breaks the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetSzervezetiEgyseg", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetSzervezetiEgyseg(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetSzervezetiEgysegResponse
            ' Invoke blocks until the response arrives. The parameters are serialized by position,
            ' so the order in the array must stay SessionID, Conn, ID, the same as the method
            ' signature. A SOAP fault from the server comes back as a SoapException thrown from
            ' this line.
            Dim results() As Object = Me.Invoke("GetSzervezetiEgyseg", New Object() {SessionID, Conn, ID})
            ' Element 0 of the results array holds the value returned in the "return" element
            ' named by the SoapElementAttribute above. No ByRef parameters exist here, so the
            ' array holds nothing else to read.
            Return CType(results(0),TGetSzervezetiEgysegResponse)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking and returns an IAsyncResult. The callback runs
        ''' on a worker thread, not on the caller's synchronization context. The IAsyncResult must
        ''' be passed to EndGetSzervezetiEgyseg once to get the response and release the call.
        ''' </summary>
        Public Function BeginGetSzervezetiEgyseg(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSzervezetiEgyseg", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        Public Function EndGetSzervezetiEgyseg(ByVal asyncResult As System.IAsyncResult) As TGetSzervezetiEgysegResponse
            ' EndInvoke waits if the request is still running. Any exception raised during the
            ' call, including a SOAP fault, is rethrown here, not inside the callback.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetSzervezetiEgysegResponse)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state. Completion still arrives
        ''' through the GetSzervezetiEgysegCompleted event.
        ''' </summary>
        Public Overloads Sub GetSzervezetiEgysegAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            Me.GetSzervezetiEgysegAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        Public Overloads Sub GetSzervezetiEgysegAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' The delegate is created lazily and stored in a field. Later calls reuse the same
            ' instance instead of creating a new delegate each time.
            If (Me.GetSzervezetiEgysegOperationCompleted Is Nothing) Then
                Me.GetSzervezetiEgysegOperationCompleted = AddressOf Me.OnGetSzervezetiEgysegOperationCompleted
            End If
            ' InvokeAsync returns at once. When the request completes, the base class posts the
            ' delegate through the synchronization context captured at this call, for example the
            ' UI thread in a forms application. The userState value comes back unchanged in the
            ' event args so the caller can match responses to requests.
            Me.InvokeAsync("GetSzervezetiEgyseg", New Object() {SessionID, Conn, ID}, Me.GetSzervezetiEgysegOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the captured context once GetSzervezetiEgysegAsync finishes, and turns the
        ''' base-class completion data into the typed GetSzervezetiEgysegCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetSzervezetiEgysegOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSzervezetiEgysegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation reach subscribers only through these event args, never
                ' as an exception at the call site.
                RaiseEvent GetSzervezetiEgysegCompleted(Me, New GetSzervezetiEgysegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' List query that sends Mezo and Ertek as two extra string parameters after the
        ''' connection. The response is a TGetSzervezetiEgysegekResponse, the same type that
        ''' FetchSzervezetiEgysegek returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetSzervezetiEgysegek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetSzervezetiEgysegek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetSzervezetiEgysegekResponse
            ' The array order SessionID, Conn, Mezo, Ertek must match the declared parameters,
            ' because the values are serialized by position into the RPC request.
            Dim results() As Object = Me.Invoke("GetSzervezetiEgysegek", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TGetSzervezetiEgysegekResponse)
        End Function
        
        Public Function BeginGetSzervezetiEgysegek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSzervezetiEgysegek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndGetSzervezetiEgysegek(ByVal asyncResult As System.IAsyncResult) As TGetSzervezetiEgysegekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetSzervezetiEgysegekResponse)
        End Function
        
        Public Overloads Sub GetSzervezetiEgysegekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.GetSzervezetiEgysegekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy-delegate pattern as the single-item call. Each operation has its
        ''' own completion field, so completions of different operations never share a handler.
        ''' </summary>
        Public Overloads Sub GetSzervezetiEgysegekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.GetSzervezetiEgysegekOperationCompleted Is Nothing) Then
                Me.GetSzervezetiEgysegekOperationCompleted = AddressOf Me.OnGetSzervezetiEgysegekOperationCompleted
            End If
            Me.InvokeAsync("GetSzervezetiEgysegek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetSzervezetiEgysegekOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSzervezetiEgysegekOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSzervezetiEgysegekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSzervezetiEgysegekCompleted(Me, New GetSzervezetiEgysegekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same inputs as GetSzervezetiEgysegek but returns a TTransIDResponse instead of
        ''' the records. A string TransID is what FetchSzervezetiEgysegek expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareSzervezetiEgysegek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareSzervezetiEgysegek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' A SOAP fault is thrown from here as with the other blocking calls. Any value inside
            ' the returned TTransIDResponse must be read by the caller before it can be passed to
            ' a Fetch call.
            Dim results() As Object = Me.Invoke("PrepareSzervezetiEgysegek", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Function BeginPrepareSzervezetiEgysegek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PrepareSzervezetiEgysegek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndPrepareSzervezetiEgysegek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Overloads Sub PrepareSzervezetiEgysegekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.PrepareSzervezetiEgysegekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        Public Overloads Sub PrepareSzervezetiEgysegekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.PrepareSzervezetiEgysegekOperationCompleted Is Nothing) Then
                Me.PrepareSzervezetiEgysegekOperationCompleted = AddressOf Me.OnPrepareSzervezetiEgysegekOperationCompleted
            End If
            Me.InvokeAsync("PrepareSzervezetiEgysegek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareSzervezetiEgysegekOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareSzervezetiEgysegekOperationCompleted(ByVal arg As Object)
            If (Not (Me.PrepareSzervezetiEgysegekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PrepareSzervezetiEgysegekCompleted(Me, New PrepareSzervezetiEgysegekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no Conn, only the session, a TransID string and an Integer Size. It returns a
        ''' TGetSzervezetiEgysegekResponse, so its result can be handled by the same code that
        ''' handles GetSzervezetiEgysegek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchSzervezetiEgysegek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchSzervezetiEgysegek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetSzervezetiEgysegekResponse
            ' Size is boxed into the Object array and serialized as an integer element. The three
            ' values must stay in this order.
            Dim results() As Object = Me.Invoke("FetchSzervezetiEgysegek", New Object() {SessionID, TransID, Size})
            Return CType(results(0),TGetSzervezetiEgysegekResponse)
        End Function
        
        Public Function BeginFetchSzervezetiEgysegek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FetchSzervezetiEgysegek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        Public Function EndFetchSzervezetiEgysegek(ByVal asyncResult As System.IAsyncResult) As TGetSzervezetiEgysegekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetSzervezetiEgysegekResponse)
        End Function
        
        Public Overloads Sub FetchSzervezetiEgysegekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            Me.FetchSzervezetiEgysegekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own FetchSzervezetiEgysegekOperationCompleted field. Completions of Fetch calls
        ''' therefore raise FetchSzervezetiEgysegekCompleted and not the event of the list query
        ''' that shares its result type.
        ''' </summary>
        Public Overloads Sub FetchSzervezetiEgysegekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            If (Me.FetchSzervezetiEgysegekOperationCompleted Is Nothing) Then
                Me.FetchSzervezetiEgysegekOperationCompleted = AddressOf Me.OnFetchSzervezetiEgysegekOperationCompleted
            End If
            Me.InvokeAsync("FetchSzervezetiEgysegek", New Object() {SessionID, TransID, Size}, Me.FetchSzervezetiEgysegekOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchSzervezetiEgysegekOperationCompleted(ByVal arg As Object)
            If (Not (Me.FetchSzervezetiEgysegekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FetchSzervezetiEgysegekCompleted(Me, New FetchSzervezetiEgysegekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the Adatok array of TSzervezetiEgysegRemotable in one request and returns a
        ''' TIDkResponse, the same response type as UpdateSzervezetiEgyseg.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#InsertSzervezetiEgyseg", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function InsertSzervezetiEgyseg(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSzervezetiEgysegRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' The whole Adatok array is serialized as a single SOAP array argument. An array with
            ' no elements is still sent as an empty array element.
            Dim results() As Object = Me.Invoke("InsertSzervezetiEgyseg", New Object() {SessionID, Conn, Adatok})
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Function BeginInsertSzervezetiEgyseg(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSzervezetiEgysegRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("InsertSzervezetiEgyseg", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        Public Function EndInsertSzervezetiEgyseg(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Overloads Sub InsertSzervezetiEgysegAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSzervezetiEgysegRemotable)
            Me.InsertSzervezetiEgysegAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        Public Overloads Sub InsertSzervezetiEgysegAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSzervezetiEgysegRemotable, ByVal userState As Object)
            If (Me.InsertSzervezetiEgysegOperationCompleted Is Nothing) Then
                Me.InsertSzervezetiEgysegOperationCompleted = AddressOf Me.OnInsertSzervezetiEgysegOperationCompleted
            End If
            ' Adatok is captured in the argument array when this line runs, but serialization
            ' happens later on a worker thread. Changing the array's contents before completion
            ' can change what is sent.
            Me.InvokeAsync("InsertSzervezetiEgyseg", New Object() {SessionID, Conn, Adatok}, Me.InsertSzervezetiEgysegOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertSzervezetiEgysegOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertSzervezetiEgysegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertSzervezetiEgysegCompleted(Me, New InsertSzervezetiEgysegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature and response type as InsertSzervezetiEgyseg. Only the operation name and
        ''' the SOAPAction string differ, so editing either string silently redirects the call to
        ''' the other operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#UpdateSzervezetiEgyseg", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function UpdateSzervezetiEgyseg(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSzervezetiEgysegRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Uses the same positional order SessionID, Conn, Adatok as the insert call. A fault
            ' is raised here as a SoapException.
            Dim results() As Object = Me.Invoke("UpdateSzervezetiEgyseg", New Object() {SessionID, Conn, Adatok})
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Function BeginUpdateSzervezetiEgyseg(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSzervezetiEgysegRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateSzervezetiEgyseg", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        Public Function EndUpdateSzervezetiEgyseg(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Overloads Sub UpdateSzervezetiEgysegAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSzervezetiEgysegRemotable)
            Me.UpdateSzervezetiEgysegAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        Public Overloads Sub UpdateSzervezetiEgysegAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSzervezetiEgysegRemotable, ByVal userState As Object)
            If (Me.UpdateSzervezetiEgysegOperationCompleted Is Nothing) Then
                Me.UpdateSzervezetiEgysegOperationCompleted = AddressOf Me.OnUpdateSzervezetiEgysegOperationCompleted
            End If
            Me.InvokeAsync("UpdateSzervezetiEgyseg", New Object() {SessionID, Conn, Adatok}, Me.UpdateSzervezetiEgysegOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSzervezetiEgysegOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateSzervezetiEgysegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateSzervezetiEgysegCompleted(Me, New UpdateSzervezetiEgysegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-item lookup by ID for the second kind of data. It uses the same parameter pattern
        ''' as GetSzervezetiEgyseg but returns a TGetTarolohelyResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetTarolohely", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetTarolohely(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetTarolohelyResponse
            Dim results() As Object = Me.Invoke("GetTarolohely", New Object() {SessionID, Conn, ID})
            Return CType(results(0),TGetTarolohelyResponse)
        End Function
        
        Public Function BeginGetTarolohely(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTarolohely", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        Public Function EndGetTarolohely(ByVal asyncResult As System.IAsyncResult) As TGetTarolohelyResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetTarolohelyResponse)
        End Function
        
        Public Overloads Sub GetTarolohelyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            Me.GetTarolohelyAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' As with the other operations, a Nothing userState is allowed. The completion event is
        ''' raised through GetTarolohelyOperationCompleted once the call finishes.
        ''' </summary>
        Public Overloads Sub GetTarolohelyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            If (Me.GetTarolohelyOperationCompleted Is Nothing) Then
                Me.GetTarolohelyOperationCompleted = AddressOf Me.OnGetTarolohelyOperationCompleted
            End If
            Me.InvokeAsync("GetTarolohely", New Object() {SessionID, Conn, ID}, Me.GetTarolohelyOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTarolohelyOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTarolohelyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTarolohelyCompleted(Me, New GetTarolohelyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' List query by Mezo and Ertek that returns a TGetTarolohelyekResponse. It shares its
        ''' parameter layout with GetSzervezetiEgysegek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetTarolohelyek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetTarolohelyek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetTarolohelyekResponse
            Dim results() As Object = Me.Invoke("GetTarolohelyek", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TGetTarolohelyekResponse)
        End Function
        
        Public Function BeginGetTarolohelyek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTarolohelyek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndGetTarolohelyek(ByVal asyncResult As System.IAsyncResult) As TGetTarolohelyekResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetTarolohelyekResponse)
        End Function
        
        Public Overloads Sub GetTarolohelyekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.GetTarolohelyekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        Public Overloads Sub GetTarolohelyekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.GetTarolohelyekOperationCompleted Is Nothing) Then
                Me.GetTarolohelyekOperationCompleted = AddressOf Me.OnGetTarolohelyekOperationCompleted
            End If
            Me.InvokeAsync("GetTarolohelyek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetTarolohelyekOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTarolohelyekOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTarolohelyekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTarolohelyekCompleted(Me, New GetTarolohelyekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as PrepareSzervezetiEgysegek and also returns a TTransIDResponse, but it
        ''' targets the PrepareTarolohelyek operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareTarolohelyek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareTarolohelyek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            Dim results() As Object = Me.Invoke("PrepareTarolohelyek", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' The IAsyncResult returned here must be passed to EndPrepareTarolohelyek to collect the
        ''' TTransIDResponse and any error.
        ''' </summary>
        Public Function BeginPrepareTarolohelyek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PrepareTarolohelyek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndPrepareTarolohelyek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Overloads Sub PrepareTarolohelyekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            Me.PrepareTarolohelyekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user-state overload that the shorter PrepareTarolohelyekAsync overload forwards to.
        ''' It creates the PrepareTarolohelyekOperationCompleted delegate the first time it runs.
        ''' </summary>
        Public Overloads Sub PrepareTarolohelyekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.PrepareTarolohelyekOperationCompleted Is Nothing) Then
                Me.PrepareTarolohelyekOperationCompleted = AddressOf Me.OnPrepareTarolohelyekOperationCompleted
            End If
            ' The completion delegate stored above is passed here, and the base class invokes it
            ' when the response or an error arrives, together with the userState given.
            Me.InvokeAsync("PrepareTarolohelyek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareTarolohelyekOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
