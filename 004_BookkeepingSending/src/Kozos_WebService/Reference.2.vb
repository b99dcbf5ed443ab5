' Client proxy and data records for a SOAP service: the proxy class turns method calls into SOAP
' requests over HTTP through its SoapHttpClientProtocol base, and turns each response back into
' typed objects. The other classes are plain records with string properties that the XML
' serializer writes into and reads out of those messages. Each remote operation here can be
' reached in up to three ways: a blocking call through Invoke, a Begin/End pair around an
' IAsyncResult, or an ...Async method whose result arrives through a ...Completed event. The event
' style keeps one completion delegate per operation in a field, creates it on first use and reuses
' it, and CancelAsync later matches calls by the userState passed in. Option Strict Off below
' permits late binding and implicit narrowing conversions across the file, but the result casts
' here are still written as explicit CType calls.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Kozos_WebService
    
    Partial Public Class IL3sInterfaceSOAPServer_Kozosservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event FetchPenzugyiMozgasnemekCompleted As FetchPenzugyiMozgasnemekCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertPenzugyiMozgasnemCompleted As InsertPenzugyiMozgasnemCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdatePenzugyiMozgasnemCompleted As UpdatePenzugyiMozgasnemCompletedEventHandler
        
        '''<remarks/>
        Public Overloads Function BeginFetchPenzugyiMozgasnemek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the remote FetchPenzugyiMozgasnemek call without blocking. The arguments are
            ' packed into an object array in the order SessionID, TransID, Size, and that order
            ' must match the operation's parameter list, because the base class serializes the
            ' array slots by position. callback runs when the response arrives, and asyncState
            ' comes back as IAsyncResult.AsyncState.
            Return Me.BeginInvoke("FetchPenzugyiMozgasnemek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndFetchPenzugyiMozgasnemek(ByVal asyncResult As System.IAsyncResult) As TGetPenzugyiMozgasnemekResponse
            ' EndInvoke blocks until the call started by BeginFetchPenzugyiMozgasnemek finishes
            ' and rethrows any transport error or SOAP fault raised during it. Errors from the
            ' asynchronous call therefore surface here, not in the Begin method.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The operation's return value is the first slot of the results array. CType throws
            ' InvalidCastException if the server sent another type, and a Nothing slot comes
            ' through as Nothing.
            Return CType(results(0),TGetPenzugyiMozgasnemekResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FetchPenzugyiMozgasnemekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' This overload passes Nothing as userState, so the Completed event reports a
            ' UserState of Nothing and the call has no state object of its own to hand to
            ' CancelAsync.
            Me.FetchPenzugyiMozgasnemekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FetchPenzugyiMozgasnemekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The completion delegate is built on first use and kept in the field, so later calls
            ' reuse it instead of allocating a new one. Both overloads reach this line, so the
            ' field is set before InvokeAsync runs.
            If (Me.FetchPenzugyiMozgasnemekOperationCompleted Is Nothing) Then
                Me.FetchPenzugyiMozgasnemekOperationCompleted = AddressOf Me.OnFetchPenzugyiMozgasnemekOperationCompleted
            End If
            ' InvokeAsync returns at once. When the call ends, the base class hands an
            ' InvokeCompletedEventArgs to the stored delegate, which runs
            ' OnFetchPenzugyiMozgasnemekOperationCompleted through the synchronization context
            ' captured when the call started, for example a UI thread.
            Me.InvokeAsync("FetchPenzugyiMozgasnemek", New Object() {SessionID, TransID, Size}, Me.FetchPenzugyiMozgasnemekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the base class's untyped completion callback to the public typed event. arg is
        ''' expected to be the InvokeCompletedEventArgs produced by the base class; its Results,
        ''' Error, Cancelled and UserState are copied into the operation's own event args.
        ''' </summary>
        Private Sub OnFetchPenzugyiMozgasnemekOperationCompleted(ByVal arg As Object)
            ' FetchPenzugyiMozgasnemekCompletedEvent is the hidden delegate field Visual Basic
            ' creates for the event. It is Nothing while nobody subscribes, and then the outcome,
            ' including any error, is dropped, so a handler must be attached before the call is
            ' started.
            If (Not (Me.FetchPenzugyiMozgasnemekCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get Error and Cancelled alongside Results. When either reports a
                ' failure or a cancellation, Results should not be relied on for a return value.
                RaiseEvent FetchPenzugyiMozgasnemekCompleted(Me, New FetchPenzugyiMozgasnemekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#InsertPenzugyiMozgasnem", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function InsertPenzugyiMozgasnem(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TPenzugyiMozgasnemRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Blocking call: the current thread waits for the full HTTP round trip, and any SOAP
            ' fault or network error is thrown from here. SessionID, Conn and Adatok are
            ' serialized in this order under the request namespace named in the attribute above,
            ' with Adatok sent as a SOAP-encoded array of TPenzugyiMozgasnemRemotable records.
            Dim results() As Object = Me.Invoke("InsertPenzugyiMozgasnem", New Object() {SessionID, Conn, Adatok})
            ' The SoapElementAttribute on the return type reads the result from the element named
            ' return. The cast matches the one in EndInsertPenzugyiMozgasnem, so the blocking and
            ' Begin/End paths produce the same kind of object.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Function BeginInsertPenzugyiMozgasnem(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TPenzugyiMozgasnemRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same message as InsertPenzugyiMozgasnem without blocking. The caller must
            ' later pass the returned IAsyncResult to EndInsertPenzugyiMozgasnem to get either the
            ' TIDkResponse or the exception.
            Return Me.BeginInvoke("InsertPenzugyiMozgasnem", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndInsertPenzugyiMozgasnem(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Must receive the IAsyncResult returned by BeginInsertPenzugyiMozgasnem. EndInvoke
            ' waits if the call is still running and rethrows any failure it hit.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same first-slot cast as the blocking insert, so a response of an unexpected type
            ' fails here with InvalidCastException.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertPenzugyiMozgasnemAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TPenzugyiMozgasnemRemotable)
            ' Passes Nothing as userState, so the completion event later reports UserState as
            ' Nothing.
            Me.InsertPenzugyiMozgasnemAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertPenzugyiMozgasnemAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TPenzugyiMozgasnemRemotable, ByVal userState As Object)
            ' Creates the completion delegate once. Without it InvokeAsync would have no callback,
            ' and InsertPenzugyiMozgasnemCompleted would never fire.
            If (Me.InsertPenzugyiMozgasnemOperationCompleted Is Nothing) Then
                Me.InsertPenzugyiMozgasnemOperationCompleted = AddressOf Me.OnInsertPenzugyiMozgasnemOperationCompleted
            End If
            ' userState travels with the call and comes back in the Completed event args, which
            ' lets one handler tell several pending inserts apart. It is also the key that
            ' CancelAsync matches against.
            Me.InvokeAsync("InsertPenzugyiMozgasnem", New Object() {SessionID, Conn, Adatok}, Me.InsertPenzugyiMozgasnemOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous insert ends, whether it succeeded or not, and repackages the
        ''' base class's result as InsertPenzugyiMozgasnemCompletedEventArgs.
        ''' </summary>
        Private Sub OnInsertPenzugyiMozgasnemOperationCompleted(ByVal arg As Object)
            ' With no subscriber, no event args are built and the outcome is discarded.
            If (Not (Me.InsertPenzugyiMozgasnemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On success, invokeArgs.Results(0) holds the TIDkResponse, the same slot that the
                ' blocking and End methods read.
                RaiseEvent InsertPenzugyiMozgasnemCompleted(Me, New InsertPenzugyiMozgasnemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#UpdatePenzugyiMozgasnem", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function UpdatePenzugyiMozgasnem(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TPenzugyiMozgasnemRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Takes the same arguments and returns the same type as InsertPenzugyiMozgasnem. Only
            ' the operation name and the SOAP action in the attribute differ, so that name is all
            ' the server has to tell an update from an insert.
            Dim results() As Object = Me.Invoke("UpdatePenzugyiMozgasnem", New Object() {SessionID, Conn, Adatok})
            ' Reads the first result slot as a TIDkResponse. A server answer of any other type
            ' throws InvalidCastException here.
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Function BeginUpdatePenzugyiMozgasnem(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TPenzugyiMozgasnemRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Non-blocking form of the update. Pair it with EndUpdatePenzugyiMozgasnem, passing
            ' the IAsyncResult returned here.
            Return Me.BeginInvoke("UpdatePenzugyiMozgasnem", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdatePenzugyiMozgasnem(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Waits for the update to finish if needed and rethrows any fault it raised.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TIDkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdatePenzugyiMozgasnemAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TPenzugyiMozgasnemRemotable)
            ' Delegates to the four-argument overload with a userState of Nothing.
            Me.UpdatePenzugyiMozgasnemAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdatePenzugyiMozgasnemAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TPenzugyiMozgasnemRemotable, ByVal userState As Object)
            ' Created once per proxy instance; later update calls reuse the stored delegate.
            If (Me.UpdatePenzugyiMozgasnemOperationCompleted Is Nothing) Then
                Me.UpdatePenzugyiMozgasnemOperationCompleted = AddressOf Me.OnUpdatePenzugyiMozgasnemOperationCompleted
            End If
            ' Returns immediately; the outcome arrives later through
            ' UpdatePenzugyiMozgasnemCompleted.
            Me.InvokeAsync("UpdatePenzugyiMozgasnem", New Object() {SessionID, Conn, Adatok}, Me.UpdatePenzugyiMozgasnemOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion bridge for the update, with the same rule as the other operations: a handler
        ''' attached after the call completes sees nothing.
        ''' </summary>
        Private Sub OnUpdatePenzugyiMozgasnemOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers before building any event args.
            If (Not (Me.UpdatePenzugyiMozgasnemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed on unchanged from the base class's
                ' arguments.
                RaiseEvent UpdatePenzugyiMozgasnemCompleted(Me, New UpdatePenzugyiMozgasnemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows the base method only to make it public. Cancellation matches pending calls
            ' by the userState given to the ...Async methods, and the matching Completed event
            ' reports Cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points at a service on this machine: it returns True only when the
        ''' host is localhost, compared without regard to case, and the port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL returns False before Uri parsing is tried, because constructing a Uri
            ' from Nothing would throw.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Relative or malformed text makes this constructor throw UriFormatException instead
            ' of returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Any other host, or a port below 1024, falls through to False.
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TConn
        
        ''' <summary>
        ''' Connection descriptor sent with the insert and update calls. Its type is serialized
        ''' under the urn:L3sInterfaceSOAPServer_Common namespace rather than urn:Remotable_Kozos,
        ''' so the server must expect that SOAP type namespace for it.
        ''' </summary>
        Private dBAliasField As String
        
        Private dBUserField As String
        
        ''' <summary>
        ''' The password string is written into the body of every request that includes this object,
        ''' as ordinary element text.
        ''' </summary>
        Private dBPasswordField As String
        
        '''<remarks/>
        Public Property DBAlias() As String
            Get
                Return Me.dBAliasField
            End Get
            Set
                Me.dBAliasField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DBUser() As String
            Get
                Return Me.dBUserField
            End Get
            Set
                Me.dBUserField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DBPassword() As String
            Get
                Return Me.dBPasswordField
            End Get
            Set
                Me.dBPasswordField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TTransIDRemotable
        
        ''' <summary>
        ''' Holds a TransID and a RecordCount, both as text, and shares the
        ''' urn:L3sInterfaceSOAPServer_Common namespace with TConn.
        ''' </summary>
        Private transIDField As String
        
        ''' <summary>
        ''' RecordCount is a string, not a number, so a count such as 25 arrives as the text "25"
        ''' and callers must parse it themselves.
        ''' </summary>
        Private recordCountField As String
        
        '''<remarks/>
        Public Property TransID() As String
            Get
                Return Me.transIDField
            End Get
            Set
                Me.transIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RecordCount() As String
            Get
                Return Me.recordCountField
            End Get
            Set
                Me.recordCountField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TPenzugyiMozgasnemRemotable
        
        ''' <summary>
        ''' Record type of the Adatok array for InsertPenzugyiMozgasnem and UpdatePenzugyiMozgasnem.
        ''' All eleven properties are plain strings, so identifiers, codes and every other value are
        ''' exchanged as text and nothing in this class validates them.
        ''' </summary>
        Private idField As String
        
        Private tipField As String
        
        Private kodField As String
        
        Private nevField As String
        
        Private nHaszField As String
        
        ''' <summary>
        ''' The serializer uses property names as element names, so SB, SE, VB, VE, SS and VV appear
        ''' with exactly those names. Renaming a property here changes the wire format and breaks
        ''' the exchange unless an attribute pins the old name.
        ''' </summary>
        Private sbField As String
        
        Private seField As String
        
        Private vbField As String
        
        Private veField As String
        
        Private ssField As String
        
        Private vvField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tip() As String
            Get
                Return Me.tipField
            End Get
            Set
                Me.tipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nev() As String
            Get
                Return Me.nevField
            End Get
            Set
                Me.nevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NHasz() As String
            Get
                Return Me.nHaszField
            End Get
            Set
                Me.nHaszField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SB() As String
            Get
                Return Me.sbField
            End Get
            Set
                Me.sbField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SE() As String
            Get
                Return Me.seField
            End Get
            Set
                Me.seField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VB() As String
            Get
                Return Me.vbField
            End Get
            Set
                Me.vbField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VE() As String
            Get
                Return Me.veField
            End Get
            Set
                Me.veField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SS() As String
            Get
                Return Me.ssField
            End Get
            Set
                Me.ssField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VV() As String
            Get
                Return Me.vvField
            End Get
            Set
                Me.vvField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TArfolyamRemotable
        
        ''' <summary>
        ''' Eight string properties in the urn:Remotable_Kozos SOAP namespace. No value is converted
        ''' or checked here, so formats are left entirely to the caller and the server.
        ''' </summary>
        Private tipField As String
        
        ''' <summary>
        ''' Underscores in property names carry straight into element names; Bank_ID, for example,
        ''' is written as a Bank_ID element.
        ''' </summary>
        Private bank_IDField As String
        
        Private deviza_KodField As String
        
        Private datumField As String
        
        Private egysField As String
        
        Private vetelField As String
        
        Private kozepField As String
        
        Private eladasField As String
        
        '''<remarks/>
        Public Property Tip() As String
            Get
                Return Me.tipField
            End Get
            Set
                Me.tipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Bank_ID() As String
            Get
                Return Me.bank_IDField
            End Get
            Set
                Me.bank_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Deviza_Kod() As String
            Get
                Return Me.deviza_KodField
            End Get
            Set
                Me.deviza_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Datum() As String
            Get
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Egys() As String
            Get
                Return Me.egysField
            End Get
            Set
                Me.egysField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Vetel() As String
            Get
                Return Me.vetelField
            End Get
            Set
                Me.vetelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kozep() As String
            Get
                Return Me.kozepField
            End Get
            Set
                Me.kozepField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Eladas() As String
            Get
                Return Me.eladasField
            End Get
            Set
                Me.eladasField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TKod15Remotable
        
        ''' <summary>
        ''' Four-string record of ID, Tipus, Kod and Nev. TSzervezetiEgysegRemotable has the same
        ''' shape but is a separate type with its own SOAP type name, and the serializer tells
        ''' records apart by type name, not by shape.
        ''' </summary>
        Private idField As String
        
        Private tipusField As String
        
        Private kodField As String
        
        Private nevField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tipus() As String
            Get
                Return Me.tipusField
            End Get
            Set
                Me.tipusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nev() As String
            Get
                Return Me.nevField
            End Get
            Set
                Me.nevField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TTarolohelyRemotable
        
        ''' <summary>
        ''' Eight string properties. Those ending in _ID are plain strings, so no numeric type or
        ''' range is enforced on them.
        ''' </summary>
        Private idField As String
        
        Private kodField As String
        
        Private megnField As String
        
        Private szerv_IDField As String
        
        Private szem_IDField As String
        
        Private szem_NevField As String
        
        Private ugyf_IDField As String
        
        Private uCim_GysorField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megn() As String
            Get
                Return Me.megnField
            End Get
            Set
                Me.megnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Szerv_ID() As String
            Get
                Return Me.szerv_IDField
            End Get
            Set
                Me.szerv_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Szem_ID() As String
            Get
                Return Me.szem_IDField
            End Get
            Set
                Me.szem_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Szem_Nev() As String
            Get
                Return Me.szem_NevField
            End Get
            Set
                Me.szem_NevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ugyf_ID() As String
            Get
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UCim_Gysor() As String
            Get
                Return Me.uCim_GysorField
            End Get
            Set
                Me.uCim_GysorField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TSzervezetiEgysegRemotable
        
        ''' <summary>
        ''' Same four properties as TKod15Remotable. Neither type inherits from the other, so moving
        ''' data between them means copying each property explicitly.
        ''' </summary>
        Private idField As String
        
        Private tipusField As String
        
        Private kodField As String
        
        Private nevField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tipus() As String
            Get
                Return Me.tipusField
            End Get
            Set
                Me.tipusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nev() As String
            Get
                Return Me.nevField
            End Get
            Set
                Me.nevField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TKontirozasBekinalasRemotable
        
        ''' <summary>
        ''' Thirteen string properties with no relation between them enforced in code. For example,
        ''' Szla and Szla2 or Minosit1 and Minosit2 are independent fields, and nothing here keeps
        ''' them consistent.
        ''' </summary>
        Private torzs_IDField As String
        
        Private fSzlaTip_KodField As String
        
        Private fkisz_IDField As String
        
        ''' <summary>
        ''' Iktip_Kod also appears, under the same name, on TIktatokonyvRemotable. Nothing in either
        ''' class keeps the two values matched.
        ''' </summary>
        Private iktip_KodField As String
        
        Private ikt_T_KodField As String
        
        Private szlaField As String
        
        Private szla2Field As String
        
        Private minosit1Field As String
        
        Private minosit2Field As String
        
        Private eSzlaField As String
        
        Private eSzla2Field As String
        
        Private eMinosit1Field As String
        
        Private eMinosit2Field As String
        
        '''<remarks/>
        Public Property Torzs_ID() As String
            Get
                Return Me.torzs_IDField
            End Get
            Set
                Me.torzs_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FSzlaTip_Kod() As String
            Get
                Return Me.fSzlaTip_KodField
            End Get
            Set
                Me.fSzlaTip_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Fkisz_ID() As String
            Get
                Return Me.fkisz_IDField
            End Get
            Set
                Me.fkisz_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Iktip_Kod() As String
            Get
                Return Me.iktip_KodField
            End Get
            Set
                Me.iktip_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ikt_T_Kod() As String
            Get
                Return Me.ikt_T_KodField
            End Get
            Set
                Me.ikt_T_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Szla() As String
            Get
                Return Me.szlaField
            End Get
            Set
                Me.szlaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Szla2() As String
            Get
                Return Me.szla2Field
            End Get
            Set
                Me.szla2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Minosit1() As String
            Get
                Return Me.minosit1Field
            End Get
            Set
                Me.minosit1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Minosit2() As String
            Get
                Return Me.minosit2Field
            End Get
            Set
                Me.minosit2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ESzla() As String
            Get
                Return Me.eSzlaField
            End Get
            Set
                Me.eSzlaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ESzla2() As String
            Get
                Return Me.eSzla2Field
            End Get
            Set
                Me.eSzla2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EMinosit1() As String
            Get
                Return Me.eMinosit1Field
            End Get
            Set
                Me.eMinosit1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EMinosit2() As String
            Get
                Return Me.eMinosit2Field
            End Get
            Set
                Me.eMinosit2Field = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TAfatipusRemotable
        
        ''' <summary>
        ''' Eight string properties in the urn:Remotable_Kozos namespace. Afa_Kulcs has the same
        ''' name as a property on TTermekjegyzekAfaRemotable, but the types are unrelated, and
        ''' values move between them only by explicit assignment.
        ''' </summary>
        Private idField As String
        
        Private kodField As String
        
        Private nevField As String
        
        Private svField As String
        
        Private afa_KulcsField As String
        
        Private forditottField As String
        
        Private fordRogzField As String
        
        Private nemVisszaField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nev() As String
            Get
                Return Me.nevField
            End Get
            Set
                Me.nevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SV() As String
            Get
                Return Me.svField
            End Get
            Set
                Me.svField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Afa_Kulcs() As String
            Get
                Return Me.afa_KulcsField
            End Get
            Set
                Me.afa_KulcsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Forditott() As String
            Get
                Return Me.forditottField
            End Get
            Set
                Me.forditottField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FordRogz() As String
            Get
                Return Me.fordRogzField
            End Get
            Set
                Me.fordRogzField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NemVissza() As String
            Get
                Return Me.nemVisszaField
            End Get
            Set
                Me.nemVisszaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TAfabevallastipusRemotable
        
        ''' <summary>
        ''' Minimal Kod/Megnevezes pair. TKontirozastipusRemotable and TIktatokonyvtipusRemotable
        ''' have the same two properties but different SOAP type names, so an instance of one cannot
        ''' be sent where another is expected.
        ''' </summary>
        Private kodField As String
        
        Private megnevezesField As String
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megnevezes() As String
            Get
                Return Me.megnevezesField
            End Get
            Set
                Me.megnevezesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TKontirozastipusRemotable
        
        ''' <summary>
        ''' Same shape as TAfabevallastipusRemotable, kept as its own type so that its XML type name
        ''' differs.
        ''' </summary>
        Private kodField As String
        
        Private megnevezesField As String
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megnevezes() As String
            Get
                Return Me.megnevezesField
            End Get
            Set
                Me.megnevezesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TIktatokonyvtipusRemotable
        
        ''' <summary>
        ''' Another Kod/Megnevezes pair. Its distinct type name is what the serializer writes and
        ''' reads.
        ''' </summary>
        Private kodField As String
        
        Private megnevezesField As String
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megnevezes() As String
            Get
                Return Me.megnevezesField
            End Get
            Set
                Me.megnevezesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TTermekjegyzekAfaRemotable
        
        ''' <summary>
        ''' Element type of TTermekjegyzekRemotable.Afak. Each instance carries its own ID plus
        ''' TJegyz_ID, Afa_Kulcs, Ervkezd and Ervveg, all strings, and nothing here checks that
        ''' TJegyz_ID equals the containing record's ID.
        ''' </summary>
        Private idField As String
        
        Private tJegyz_IDField As String
        
        Private afa_KulcsField As String
        
        Private ervkezdField As String
        
        Private ervvegField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TJegyz_ID() As String
            Get
                Return Me.tJegyz_IDField
            End Get
            Set
                Me.tJegyz_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Afa_Kulcs() As String
            Get
                Return Me.afa_KulcsField
            End Get
            Set
                Me.afa_KulcsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervkezd() As String
            Get
                Return Me.ervkezdField
            End Get
            Set
                Me.ervkezdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervveg() As String
            Get
                Return Me.ervvegField
            End Get
            Set
                Me.ervvegField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TTermekjegyzekRemotable))>  _
    Public Class TDataRemotable
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TTermekjegyzekRemotable
        Inherits TDataRemotable
        
        ''' <summary>
        ''' Derives from TDataRemotable, whose SoapInclude attribute registers this type with the
        ''' serializer. That registration lets a value declared as TDataRemotable carry a
        ''' TTermekjegyzekRemotable: it is written with an xsi:type naming the derived type and read
        ''' back as the derived class.
        ''' </summary>
        Private idField As String
        
        Private tJTip_KodField As String
        
        Private kodField As String
        
        Private nevField As String
        
        ''' <summary>
        ''' Nested array of TTermekjegyzekAfaRemotable records, serialized as a SOAP-encoded array
        ''' inside the parent. Nothing and a zero-length array are different values to callers, so
        ''' loops over Afak should test for Nothing first.
        ''' </summary>
        Private afakField() As TTermekjegyzekAfaRemotable
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TJTip_Kod() As String
            Get
                Return Me.tJTip_KodField
            End Get
            Set
                Me.tJTip_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nev() As String
            Get
                Return Me.nevField
            End Get
            Set
                Me.nevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Afak() As TTermekjegyzekAfaRemotable()
            Get
                ' Returns the stored array reference itself, so changing an element through this
                ' getter changes the record.
                Return Me.afakField
            End Get
            Set
                Me.afakField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TIktatokonyvRemotable
        
        ''' <summary>
        ''' Twelve string properties under urn:Remotable_Kozos. DevizaKod and Deviza are separate
        ''' fields that nothing here keeps in step, and Nyom_db, Proforma and Fuggetlen are strings
        ''' too, so any numeric reading of them is up to callers.
        ''' </summary>
        Private idField As String
        
        Private iktip_KodField As String
        
        Private kodField As String
        
        Private megnevezesField As String
        
        ''' <summary>
        ''' UCim_Gysor also exists on TTarolohelyRemotable, and the two are independent strings.
        ''' </summary>
        Private uCim_GysorField As String
        
        Private uBank_GysorField As String
        
        Private devizaKodField As String
        
        Private devizaField As String
        
        Private feldolgozasField As String
        
        Private proformaField As String
        
        Private nyom_dbField As String
        
        Private fuggetlenField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Iktip_Kod() As String
            Get
                Return Me.iktip_KodField
            End Get
            Set
                Me.iktip_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megnevezes() As String
            Get
                Return Me.megnevezesField
            End Get
            Set
                Me.megnevezesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UCim_Gysor() As String
            Get
                Return Me.uCim_GysorField
            End Get
            Set
                Me.uCim_GysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UBank_Gysor() As String
            Get
                Return Me.uBank_GysorField
            End Get
            Set
                Me.uBank_GysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DevizaKod() As String
            Get
                Return Me.devizaKodField
            End Get
            Set
                Me.devizaKodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Deviza() As String
            Get
                Return Me.devizaField
            End Get
            Set
                Me.devizaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Feldolgozas() As String
            Get
                Return Me.feldolgozasField
            End Get
            Set
                Me.feldolgozasField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Proforma() As String
            Get
                Return Me.proformaField
            End Get
            Set
                Me.proformaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nyom_db() As String
            Get
                Return Me.nyom_dbField
            End Get
            Set
                Me.nyom_dbField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Fuggetlen() As String
            Get
                Return Me.fuggetlenField
            End Get
            Set
                Me.fuggetlenField = value
            End Set
        End Property
    End Class
    
End Namespace
