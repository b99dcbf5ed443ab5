' Sends calls to a SOAP service over HTTP from the client side, with operations on data named
' TermekjegyzekAfa and Iktatokonyvtipus. Each operation comes in three call styles. A blocking
' method hands its arguments to the base class Invoke and casts the first returned element. A
' Begin/End pair does the same through IAsyncResult. Two XAsync overloads start an event-based
' call: a lazily assigned callback field routes the completion to a private OnX...Completed
' method, which raises the matching XCompleted event. Most operations take a SessionID and a
' TConn, while the Fetch operations take SessionID, TransID and Size instead, and every call uses
' whatever Url and credentials the instance holds when it starts.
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
        ''' The action URI becomes the SOAPAction header, and the two namespaces qualify the RPC
        ''' request and response wrapper elements, so all three must match the service contract for
        ''' the call to be understood. SoapElementAttribute on the return type names the result
        ''' element "return".
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetTermekjegyzekAfak", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetTermekjegyzekAfak(ByVal SessionID As String, ByVal Conn As TConn, ByVal TJegyz_ID As String, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetTermekjegyzekAfakResponse
            ' Invoke looks up this proxy method by the name string through reflection, so the
            ' string must equal the method name. The array elements are serialized as the
            ' parameters in declared order, so adding or reordering a parameter means changing
            ' this array and the arrays in the Begin and Async methods together.
            Dim results() As Object = Me.Invoke("GetTermekjegyzekAfak", New Object() {SessionID, Conn, TJegyz_ID, Mezo, Ertek})
            ' Element 0 holds the return value; any later elements would carry ByRef parameters,
            ' which this operation has none of. CType throws InvalidCastException if the response
            ' deserialized as another type, and a Nothing result is returned as Nothing.
            Return CType(results(0),TGetTermekjegyzekAfakResponse)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking and returns at once. The callback runs when the
        ''' call finishes, and asyncState comes back as IAsyncResult.AsyncState.
        ''' </summary>
        Public Function BeginGetTermekjegyzekAfak(ByVal SessionID As String, ByVal Conn As TConn, ByVal TJegyz_ID As String, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTermekjegyzekAfak", New Object() {SessionID, Conn, TJegyz_ID, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndGetTermekjegyzekAfak(ByVal asyncResult As System.IAsyncResult) As TGetTermekjegyzekAfakResponse
            ' EndInvoke waits for the call started with this asyncResult and rethrows any SOAP
            ' fault or transport error from it, so every BeginGetTermekjegyzekAfak should be
            ' finished through this method to observe failures.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetTermekjegyzekAfakResponse)
        End Function
        
        Public Overloads Sub GetTermekjegyzekAfakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal TJegyz_ID As String, ByVal Mezo As String, ByVal Ertek As String)
            ' Passes Nothing as userState, so the completed event reports a UserState of Nothing
            ' and callers cannot tell overlapping calls apart by state.
            Me.GetTermekjegyzekAfakAsync(SessionID, Conn, TJegyz_ID, Mezo, Ertek, Nothing)
        End Sub
        
        Public Overloads Sub GetTermekjegyzekAfakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal TJegyz_ID As String, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The delegate is created on first use and then kept in the field, so later calls
            ' reuse the same callback instead of creating a new one.
            If (Me.GetTermekjegyzekAfakOperationCompleted Is Nothing) Then
                Me.GetTermekjegyzekAfakOperationCompleted = AddressOf Me.OnGetTermekjegyzekAfakOperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context, so the completion
            ' callback and the event it raises run on that context, for example a Windows Forms UI
            ' thread. userState is handed back in the event args and is the token that CancelAsync
            ' takes.
            Me.InvokeAsync("GetTermekjegyzekAfak", New Object() {SessionID, Conn, TJegyz_ID, Mezo, Ertek}, Me.GetTermekjegyzekAfakOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs built by the base class and rewraps them in the
        ''' operation-specific args type.
        ''' </summary>
        Private Sub OnGetTermekjegyzekAfakOperationCompleted(ByVal arg As Object)
            ' GetTermekjegyzekAfakCompletedEvent is the event's backing field; it stays Nothing
            ' while no handler is attached, so a completion with no subscribers is dropped along
            ' with its result or error.
            If (Not (Me.GetTermekjegyzekAfakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled pass through unchanged, so the event also fires for
                ' failed and cancelled calls, and handlers must check Error and Cancelled before
                ' reading the result.
                RaiseEvent GetTermekjegyzekAfakCompleted(Me, New GetTermekjegyzekAfakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same five arguments as GetTermekjegyzekAfak but returns a TTransIDResponse
        ''' instead of the data response type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareTermekjegyzekAfak", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareTermekjegyzekAfak(ByVal SessionID As String, ByVal Conn As TConn, ByVal TJegyz_ID As String, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The name string differs from the Get variant, so when copying one of these methods,
            ' the string, the attribute's action URI and the cast target must all be changed
            ' together.
            Dim results() As Object = Me.Invoke("PrepareTermekjegyzekAfak", New Object() {SessionID, Conn, TJegyz_ID, Mezo, Ertek})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Function BeginPrepareTermekjegyzekAfak(ByVal SessionID As String, ByVal Conn As TConn, ByVal TJegyz_ID As String, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same operation name string as the blocking PrepareTermekjegyzekAfak, so
            ' both reach the same server action.
            Return Me.BeginInvoke("PrepareTermekjegyzekAfak", New Object() {SessionID, Conn, TJegyz_ID, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndPrepareTermekjegyzekAfak(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast target must stay TTransIDResponse to match the blocking method's return
            ' type; a mismatch fails only at run time.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Overloads Sub PrepareTermekjegyzekAfakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal TJegyz_ID As String, ByVal Mezo As String, ByVal Ertek As String)
            ' Forwards to the overload below with no user state.
            Me.PrepareTermekjegyzekAfakAsync(SessionID, Conn, TJegyz_ID, Mezo, Ertek, Nothing)
        End Sub
        
        Public Overloads Sub PrepareTermekjegyzekAfakAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal TJegyz_ID As String, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.PrepareTermekjegyzekAfakOperationCompleted Is Nothing) Then
                ' Each operation has its own callback field and handler, so Prepare completions
                ' never raise the Get or Fetch events.
                Me.PrepareTermekjegyzekAfakOperationCompleted = AddressOf Me.OnPrepareTermekjegyzekAfakOperationCompleted
            End If
            Me.InvokeAsync("PrepareTermekjegyzekAfak", New Object() {SessionID, Conn, TJegyz_ID, Mezo, Ertek}, Me.PrepareTermekjegyzekAfakOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareTermekjegyzekAfakOperationCompleted(ByVal arg As Object)
            If (Not (Me.PrepareTermekjegyzekAfakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only PrepareTermekjegyzekAfakCompleted subscribers are notified; the args carry
                ' the raw Results array for the args type to interpret.
                RaiseEvent PrepareTermekjegyzekAfakCompleted(Me, New PrepareTermekjegyzekAfakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends no TConn: only SessionID, TransID and Size go out, in that order. The result has
        ''' the same type as GetTermekjegyzekAfak's, so both responses can be handled by one piece
        ''' of code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchTermekjegyzekAfak", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchTermekjegyzekAfak(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetTermekjegyzekAfakResponse
            ' Size is sent unchecked as an Integer, so zero or negative values reach the service
            ' exactly as given.
            Dim results() As Object = Me.Invoke("FetchTermekjegyzekAfak", New Object() {SessionID, TransID, Size})
            Return CType(results(0),TGetTermekjegyzekAfakResponse)
        End Function
        
        Public Function BeginFetchTermekjegyzekAfak(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The three-element array must keep the SessionID, TransID, Size order of the
            ' parameters.
            Return Me.BeginInvoke("FetchTermekjegyzekAfak", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        Public Function EndFetchTermekjegyzekAfak(ByVal asyncResult As System.IAsyncResult) As TGetTermekjegyzekAfakResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts to TGetTermekjegyzekAfakResponse, the same type the blocking Fetch and the Get
            ' methods return.
            Return CType(results(0),TGetTermekjegyzekAfakResponse)
        End Function
        
        Public Overloads Sub FetchTermekjegyzekAfakAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Forwards to the overload below with userState set to Nothing.
            Me.FetchTermekjegyzekAfakAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        Public Overloads Sub FetchTermekjegyzekAfakAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            If (Me.FetchTermekjegyzekAfakOperationCompleted Is Nothing) Then
                ' Assigned once per instance; after that, the stored delegate is reused for every
                ' FetchTermekjegyzekAfak completion.
                Me.FetchTermekjegyzekAfakOperationCompleted = AddressOf Me.OnFetchTermekjegyzekAfakOperationCompleted
            End If
            ' userState is returned in FetchTermekjegyzekAfakCompletedEventArgs and can be passed
            ' to CancelAsync to cancel this call.
            Me.InvokeAsync("FetchTermekjegyzekAfak", New Object() {SessionID, TransID, Size}, Me.FetchTermekjegyzekAfakOperationCompleted, userState)
        End Sub
        
        Private Sub OnFetchTermekjegyzekAfakOperationCompleted(ByVal arg As Object)
            If (Not (Me.FetchTermekjegyzekAfakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised whether the call succeeded, failed or was cancelled; the handler must
                ' tell these apart through the args.
                RaiseEvent FetchTermekjegyzekAfakCompleted(Me, New FetchTermekjegyzekAfakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an array of TTermekjegyzekAfaRemotable records in one call and returns a
        ''' TIDkResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#InsertTermekjegyzekAfa", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function InsertTermekjegyzekAfa(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekAfaRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' The whole array is one argument; neither an empty array nor Nothing is rejected
            ' here, and both are sent to the service as given.
            Dim results() As Object = Me.Invoke("InsertTermekjegyzekAfa", New Object() {SessionID, Conn, Adatok})
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Function BeginInsertTermekjegyzekAfa(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekAfaRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Adatok array is referenced, not copied, by the argument array, so changing it
            ' before serialization could alter what is sent.
            Return Me.BeginInvoke("InsertTermekjegyzekAfa", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        Public Function EndInsertTermekjegyzekAfa(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts to TIDkResponse, the same type UpdateTermekjegyzekAfa returns.
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Overloads Sub InsertTermekjegyzekAfaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekAfaRemotable)
            ' Forwards to the overload below with no user state.
            Me.InsertTermekjegyzekAfaAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        Public Overloads Sub InsertTermekjegyzekAfaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekAfaRemotable, ByVal userState As Object)
            If (Me.InsertTermekjegyzekAfaOperationCompleted Is Nothing) Then
                ' Created lazily and kept, like the other operation callbacks.
                Me.InsertTermekjegyzekAfaOperationCompleted = AddressOf Me.OnInsertTermekjegyzekAfaOperationCompleted
            End If
            Me.InvokeAsync("InsertTermekjegyzekAfa", New Object() {SessionID, Conn, Adatok}, Me.InsertTermekjegyzekAfaOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertTermekjegyzekAfaOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertTermekjegyzekAfaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through, so a handler must not assume the insert
                ' took effect.
                RaiseEvent InsertTermekjegyzekAfaCompleted(Me, New InsertTermekjegyzekAfaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same parameters and return type as InsertTermekjegyzekAfa and differs only in
        ''' name and action URI, so swapping the two strings would silently send updates as inserts.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#UpdateTermekjegyzekAfa", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function UpdateTermekjegyzekAfa(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekAfaRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' The name string must be "UpdateTermekjegyzekAfa" to match this method for Invoke's
            ' lookup.
            Dim results() As Object = Me.Invoke("UpdateTermekjegyzekAfa", New Object() {SessionID, Conn, Adatok})
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Function BeginUpdateTermekjegyzekAfa(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekAfaRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the update without blocking; EndUpdateTermekjegyzekAfa must be called with
            ' the returned IAsyncResult.
            Return Me.BeginInvoke("UpdateTermekjegyzekAfa", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        Public Function EndUpdateTermekjegyzekAfa(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Element 0 is the TIDkResponse; a fault is thrown from EndInvoke before the cast
            ' runs.
            Return CType(results(0),TIDkResponse)
        End Function
        
        Public Overloads Sub UpdateTermekjegyzekAfaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekAfaRemotable)
            ' Forwards with userState Nothing.
            Me.UpdateTermekjegyzekAfaAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        Public Overloads Sub UpdateTermekjegyzekAfaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TTermekjegyzekAfaRemotable, ByVal userState As Object)
            If (Me.UpdateTermekjegyzekAfaOperationCompleted Is Nothing) Then
                ' Each operation keeps its own delegate field, so completions never cross to the
                ' insert event.
                Me.UpdateTermekjegyzekAfaOperationCompleted = AddressOf Me.OnUpdateTermekjegyzekAfaOperationCompleted
            End If
            Me.InvokeAsync("UpdateTermekjegyzekAfa", New Object() {SessionID, Conn, Adatok}, Me.UpdateTermekjegyzekAfaOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateTermekjegyzekAfaOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateTermekjegyzekAfaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only UpdateTermekjegyzekAfaCompleted subscribers receive this result.
                RaiseEvent UpdateTermekjegyzekAfaCompleted(Me, New UpdateTermekjegyzekAfaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single Kod instead of Mezo and Ertek, and returns TGetIktatokonyvtipusResponse,
        ''' a different type from the plural GetIktatokonyvtipusok.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetIktatokonyvtipus", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetIktatokonyvtipus(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetIktatokonyvtipusResponse
            ' Sends SessionID, Conn and Kod in declared order; a Nothing Kod is sent without a
            ' check.
            Dim results() As Object = Me.Invoke("GetIktatokonyvtipus", New Object() {SessionID, Conn, Kod})
            Return CType(results(0),TGetIktatokonyvtipusResponse)
        End Function
        
        Public Function BeginGetIktatokonyvtipus(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same three-argument array as the blocking call.
            Return Me.BeginInvoke("GetIktatokonyvtipus", New Object() {SessionID, Conn, Kod}, callback, asyncState)
        End Function
        
        Public Function EndGetIktatokonyvtipus(ByVal asyncResult As System.IAsyncResult) As TGetIktatokonyvtipusResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast target matches the singular response type; using the plural type here would
            ' fail at run time.
            Return CType(results(0),TGetIktatokonyvtipusResponse)
        End Function
        
        Public Overloads Sub GetIktatokonyvtipusAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String)
            ' Forwards to the overload below with no user state.
            Me.GetIktatokonyvtipusAsync(SessionID, Conn, Kod, Nothing)
        End Sub
        
        Public Overloads Sub GetIktatokonyvtipusAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String, ByVal userState As Object)
            If (Me.GetIktatokonyvtipusOperationCompleted Is Nothing) Then
                ' Created on the first async call and reused after that.
                Me.GetIktatokonyvtipusOperationCompleted = AddressOf Me.OnGetIktatokonyvtipusOperationCompleted
            End If
            Me.InvokeAsync("GetIktatokonyvtipus", New Object() {SessionID, Conn, Kod}, Me.GetIktatokonyvtipusOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetIktatokonyvtipusOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetIktatokonyvtipusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised even when the call failed or was cancelled.
                RaiseEvent GetIktatokonyvtipusCompleted(Me, New GetIktatokonyvtipusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes Mezo and Ertek like the Termekjegyzek queries but has no TJegyz_ID, so the
        ''' argument array has four elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetIktatokonyvtipusok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetIktatokonyvtipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetIktatokonyvtipusokResponse
            ' The array order SessionID, Conn, Mezo, Ertek must follow the parameter order.
            Dim results() As Object = Me.Invoke("GetIktatokonyvtipusok", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TGetIktatokonyvtipusokResponse)
        End Function
        
        Public Function BeginGetIktatokonyvtipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIktatokonyvtipusok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndGetIktatokonyvtipusok(ByVal asyncResult As System.IAsyncResult) As TGetIktatokonyvtipusokResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts to TGetIktatokonyvtipusokResponse, the type FetchIktatokonyvtipusok also
            ' returns.
            Return CType(results(0),TGetIktatokonyvtipusokResponse)
        End Function
        
        Public Overloads Sub GetIktatokonyvtipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Forwards with userState Nothing.
            Me.GetIktatokonyvtipusokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        Public Overloads Sub GetIktatokonyvtipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.GetIktatokonyvtipusokOperationCompleted Is Nothing) Then
                ' Assigned once per instance and then reused.
                Me.GetIktatokonyvtipusokOperationCompleted = AddressOf Me.OnGetIktatokonyvtipusokOperationCompleted
            End If
            Me.InvokeAsync("GetIktatokonyvtipusok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetIktatokonyvtipusokOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetIktatokonyvtipusokOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetIktatokonyvtipusokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only GetIktatokonyvtipusokCompleted subscribers are notified; the event is
                ' skipped when there are none.
                RaiseEvent GetIktatokonyvtipusokCompleted(Me, New GetIktatokonyvtipusokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same inputs as GetIktatokonyvtipusok but returns a TTransIDResponse, like
        ''' PrepareTermekjegyzekAfak.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#PrepareIktatokonyvtipusok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function PrepareIktatokonyvtipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The operation name string must match this method name for Invoke's reflection
            ' lookup.
            Dim results() As Object = Me.Invoke("PrepareIktatokonyvtipusok", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Function BeginPrepareIktatokonyvtipusok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same four-argument call without blocking.
            Return Me.BeginInvoke("PrepareIktatokonyvtipusok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        Public Function EndPrepareIktatokonyvtipusok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts to TTransIDResponse; a SOAP fault is rethrown by EndInvoke before this runs.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        Public Overloads Sub PrepareIktatokonyvtipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' Forwards to the overload below with no user state.
            Me.PrepareIktatokonyvtipusokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        Public Overloads Sub PrepareIktatokonyvtipusokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            If (Me.PrepareIktatokonyvtipusokOperationCompleted Is Nothing) Then
                ' Created lazily and kept for later calls, like the others.
                Me.PrepareIktatokonyvtipusokOperationCompleted = AddressOf Me.OnPrepareIktatokonyvtipusokOperationCompleted
            End If
            Me.InvokeAsync("PrepareIktatokonyvtipusok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareIktatokonyvtipusokOperationCompleted, userState)
        End Sub
        
        Private Sub OnPrepareIktatokonyvtipusokOperationCompleted(ByVal arg As Object)
            If (Not (Me.PrepareIktatokonyvtipusokCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled pass through unchanged to the handler.
                RaiseEvent PrepareIktatokonyvtipusokCompleted(Me, New PrepareIktatokonyvtipusokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes SessionID, TransID and Size, with no TConn, and returns the same type as
        ''' GetIktatokonyvtipusok.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#FetchIktatokonyvtipusok", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function FetchIktatokonyvtipusok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetIktatokonyvtipusokResponse
            ' Size is sent unchecked, so zero or negative values go to the service as given.
            Dim results() As Object = Me.Invoke("FetchIktatokonyvtipusok", New Object() {SessionID, TransID, Size})
            Return CType(results(0),TGetIktatokonyvtipusokResponse)
        End Function
        
        Public Function BeginFetchIktatokonyvtipusok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Keeps the SessionID, TransID, Size order of the blocking call.
            Return Me.BeginInvoke("FetchIktatokonyvtipusok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        Public Function EndFetchIktatokonyvtipusok(ByVal asyncResult As System.IAsyncResult) As TGetIktatokonyvtipusokResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Casts to TGetIktatokonyvtipusokResponse, matching the blocking Fetch method.
            Return CType(results(0),TGetIktatokonyvtipusokResponse)
        End Function
        
        Public Overloads Sub FetchIktatokonyvtipusokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' Forwards with userState Nothing.
            Me.FetchIktatokonyvtipusokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        Public Overloads Sub FetchIktatokonyvtipusokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            If (Me.FetchIktatokonyvtipusokOperationCompleted Is Nothing) Then
                ' The field holds the callback after the first call, so the If runs its body only
                ' once per instance.
                Me.FetchIktatokonyvtipusokOperationCompleted = AddressOf Me.OnFetchIktatokonyvtipusokOperationCompleted
            End If
            ' userState comes back in the completed event args and is the token CancelAsync
            ' accepts for this call.
            Me.InvokeAsync("FetchIktatokonyvtipusok", New Object() {SessionID, TransID, Size}, Me.FetchIktatokonyvtipusokOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
