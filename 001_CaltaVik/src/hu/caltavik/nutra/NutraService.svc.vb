' Acts as a SOAP client for one remote web service, built on the framework's
' SoapHttpClientProtocol, and offers every remote operation in three calling styles. The blocking
' form passes the operation name and an argument array to Invoke and casts the first element of
' the returned array to the declared result type. The Begin/End pair does the same work through
' BeginInvoke and EndInvoke. The ...Async form starts InvokeAsync with a delegate cached in a
' per-operation field, and the matching private On...Completed handler repackages the framework's
' InvokeCompletedEventArgs into a per-operation public event. Beyond those cached delegates, the
' only state the class adds is a flag recording whether UseDefaultCredentials was chosen by a
' caller; the shadowed Url setter reads it before switching endpoints, and the proxy itself
' enforces no order between operations.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace hu.caltavik.nutra

    ''' <summary>
    ''' WebServiceBinding names the binding and the XML namespace that every SoapDocumentMethod
    ''' below shares, so changing the namespace here without changing the per-method attributes
    ''' would make requests and responses disagree. DebuggerStepThrough makes the debugger step over
    ''' these members instead of into them. DesignerCategory("code") keeps the designer from opening
    ''' the class as a visual component.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="NutraServiceSoap", [Namespace]:="http://nutra.example/nutra/NutraService")>  _
    Public Class NutraService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Holds the completion callback for GetFileSHA1HashAsync. It stays Nothing until the first
        ''' ...Async call, which points it at OnGetFileSHA1HashOperationCompleted, and later calls
        ''' reuse that same delegate instead of allocating a new one. InvokeAsync receives it and
        ''' posts it back when the request ends, whether it succeeded, failed or was cancelled.
        ''' </summary>
        Private GetFileSHA1HashOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for GetUploadedFilesAsync, set lazily to
        ''' OnGetUploadedFilesOperationCompleted on first use and reused afterwards.
        ''' </summary>
        Private GetUploadedFilesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for UploadFileChunkAsync. It is bound once and shared by
        ''' every concurrent chunk upload started through that method; the calls are told apart only
        ''' by their userState.
        ''' </summary>
        Private UploadFileChunkOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for DeleteUpdateFileAsync, bound lazily to
        ''' OnDeleteUpdateFileOperationCompleted.
        ''' </summary>
        Private DeleteUpdateFileOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for UploadUpdateFileAsync, filled on the first asynchronous
        ''' upload and reused afterwards.
        ''' </summary>
        Private UploadUpdateFileOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for NotifyActiveAgentsAsync, bound lazily to
        ''' OnNotifyActiveAgentsOperationCompleted.
        ''' </summary>
        Private NotifyActiveAgentsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for GetUpdateFileAsync, created the first time that method
        ''' runs.
        ''' </summary>
        Private GetUpdateFileOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for GetUpdatesStartAsync, bound lazily to its On...Completed
        ''' handler.
        ''' </summary>
        Private GetUpdatesStartOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for SyncTableStartAsync; it is independent of the
        ''' SyncTableEnd field, so the proxy keeps no link between the two operations.
        ''' </summary>
        Private SyncTableStartOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for SyncTableEndAsync, bound lazily to
        ''' OnSyncTableEndOperationCompleted.
        ''' </summary>
        Private SyncTableEndOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for LogEventAsync, created on the first asynchronous log
        ''' call.
        ''' </summary>
        Private LogEventOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for UploadTableAsync, bound lazily to
        ''' OnUploadTableOperationCompleted.
        ''' </summary>
        Private UploadTableOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for GetUploadedUniIdsAsync, filled on first use.
        ''' </summary>
        Private GetUploadedUniIdsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for GenerateServicesAsync, bound lazily to its On...Completed
        ''' handler.
        ''' </summary>
        Private GenerateServicesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for RegisterOnlinerAsync, created the first time that method
        ''' runs.
        ''' </summary>
        Private RegisterOnlinerOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for LogoutAsync, bound lazily to OnLogoutOperationCompleted.
        ''' </summary>
        Private LogoutOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for ClientLoginAsync, filled on the first asynchronous login.
        ''' </summary>
        Private ClientLoginOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for UpdateTimerAsync, bound lazily to its On...Completed
        ''' handler.
        ''' </summary>
        Private UpdateTimerOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for UpdateSyncDSAsync, created on first use and reused
        ''' afterwards.
        ''' </summary>
        Private UpdateSyncDSOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for PostIserverCommandAndNotifyAsync; its handler reports
        ''' completion without a result because the operation returns nothing.
        ''' </summary>
        Private PostIserverCommandAndNotifyOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for NotifyNutraServerAsync; like the previous field, its
        ''' handler carries no result value.
        ''' </summary>
        Private NotifyNutraServerOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for GenerateControlChannelPasswordAsync, bound lazily to its
        ''' On...Completed handler.
        ''' </summary>
        Private GenerateControlChannelPasswordOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for Netbook_ImportXMLAsync, filled on the first asynchronous
        ''' import.
        ''' </summary>
        Private Netbook_ImportXMLOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for CreateXmlMailRemoteAsync; the operation has no return
        ''' value, so its handler raises plain AsyncCompletedEventArgs.
        ''' </summary>
        Private CreateXmlMailRemoteOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for GetNutraDateAsync, bound lazily to
        ''' OnGetNutraDateOperationCompleted.
        ''' </summary>
        Private GetNutraDateOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for GetServicesAsync, created on first use.
        ''' </summary>
        Private GetServicesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for GetCatalogProgramAsync, bound lazily to its
        ''' On...Completed handler.
        ''' </summary>
        Private GetCatalogProgramOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for GetTransportStagesAsync, filled the first time that
        ''' method runs.
        ''' </summary>
        Private GetTransportStagesOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for GetAccomContAsync, bound lazily to
        ''' OnGetAccomContOperationCompleted.
        ''' </summary>
        Private GetAccomContOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for ReservationSendingAsync, created on first use and reused
        ''' afterwards.
        ''' </summary>
        Private ReservationSendingOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Cached completion callback for UnsuccessfulReservationMessageAsync, the last of the
        ''' per-operation delegates, bound lazily like the rest.
        ''' </summary>
        Private UnsuccessfulReservationMessageOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once the credential choice counts as deliberate: set by any write through the
        ''' shadowed UseDefaultCredentials property, or by the constructor when the endpoint is not
        ''' a high-port localhost address. While it is False, the Url setter may switch default
        ''' credentials off when moving away from a local endpoint.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Points the proxy at its built-in endpoint and fixes the starting credential state, so
        ''' the order of the three assignments below matters.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter, not the base property. The flag is still False
            ' at this point, so that setter can only clear default credentials if the base URL
            ' already held a high-port localhost address.
            Me.Url = "http://nutra.example/nutra/NutraService.asmx"
            ' The built-in address is not a localhost one, so with the code as written the Else
            ' branch runs; the first branch applies only if that address is edited to localhost on
            ' port 1024 or above.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This write also goes through the shadowed setter, which sets the flag to True as
                ' a side effect.
                Me.UseDefaultCredentials = true
                ' Resets the flag the previous line just set, marking the True value as automatic;
                ' without this step a later move to a remote Url would keep sending default
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the existing credential setting is treated as chosen,
                ' so later Url changes leave UseDefaultCredentials untouched.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows, not Overrides: code that holds this object through a SoapHttpClientProtocol or
        ''' other base-typed reference sets the base Url directly and bypasses the credential check
        ''' below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold: the current URL is local, nobody has set credentials
                ' explicitly, and the new URL is not local. For example, a proxy constructed
                ' against localhost on port 8080 starts with default credentials on and the flag
                ' False; assigning a remote URL then passes every test and turns default
                ' credentials off. AndAlso short-circuits, so the new value is parsed by
                ' IsLocalFileSystemWebService only when the first two tests pass.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written to MyBase on purpose: going through Me.UseDefaultCredentials would
                    ' set the flag True and block any later automatic reset.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned after the check because the check must see the old base URL; swapping
                ' the two steps would compare the new URL with itself.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows the base property so that every write made through this class also records that
        ''' the credential choice was explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The value reaches the base class before the flag changes, so a reader of the
                ' base property sees the new setting at once.
                MyBase.UseDefaultCredentials = value
                ' From now on the Url setter never changes UseDefaultCredentials on its own, even
                ' when moving from a local to a remote endpoint.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Raised by OnGetFileSHA1HashOperationCompleted when a GetFileSHA1HashAsync call ends; its
        ''' args carry the framework's Results array, Error, Cancelled flag and the caller's
        ''' userState. It is not raised for the blocking or Begin/End forms.
        ''' </summary>
        Public Event GetFileSHA1HashCompleted As GetFileSHA1HashCompletedEventHandler

        ''' <summary>
        ''' Raised after GetUploadedFilesAsync ends, with the returned DataSet inside the args'
        ''' Results.
        ''' </summary>
        Public Event GetUploadedFilesCompleted As GetUploadedFilesCompletedEventHandler

        ''' <summary>
        ''' Raised after UploadFileChunkAsync ends; concurrent chunk uploads share this one event,
        ''' so handlers match completions by UserState.
        ''' </summary>
        Public Event UploadFileChunkCompleted As UploadFileChunkCompletedEventHandler

        ''' <summary>
        ''' Raised after DeleteUpdateFileAsync ends, with plain AsyncCompletedEventArgs because the
        ''' operation returns nothing.
        ''' </summary>
        Public Event DeleteUpdateFileCompleted As DeleteUpdateFileCompletedEventHandler

        ''' <summary>
        ''' Raised after UploadUpdateFileAsync ends, carrying the Integer reply in Results.
        ''' </summary>
        Public Event UploadUpdateFileCompleted As UploadUpdateFileCompletedEventHandler

        ''' <summary>
        ''' Raised after NotifyActiveAgentsAsync ends, carrying its Boolean reply.
        ''' </summary>
        Public Event NotifyActiveAgentsCompleted As NotifyActiveAgentsCompletedEventHandler

        ''' <summary>
        ''' Raised after GetUpdateFileAsync ends, carrying the downloaded byte array.
        ''' </summary>
        Public Event GetUpdateFileCompleted As GetUpdateFileCompletedEventHandler

        ''' <summary>
        ''' Raised after GetUpdatesStartAsync ends, carrying the returned DataSet.
        ''' </summary>
        Public Event GetUpdatesStartCompleted As GetUpdatesStartCompletedEventHandler

        ''' <summary>
        ''' Raised after SyncTableStartAsync ends; nothing here ties it to a later
        ''' SyncTableEndCompleted.
        ''' </summary>
        Public Event SyncTableStartCompleted As SyncTableStartCompletedEventHandler

        ''' <summary>
        ''' Raised after SyncTableEndAsync ends, carrying the Integer reply.
        ''' </summary>
        Public Event SyncTableEndCompleted As SyncTableEndCompletedEventHandler

        ''' <summary>
        ''' Raised after LogEventAsync ends, carrying the Boolean reply.
        ''' </summary>
        Public Event LogEventCompleted As LogEventCompletedEventHandler

        ''' <summary>
        ''' Raised after UploadTableAsync ends, carrying the Integer reply.
        ''' </summary>
        Public Event UploadTableCompleted As UploadTableCompletedEventHandler

        ''' <summary>
        ''' Raised after GetUploadedUniIdsAsync ends, carrying the returned DataSet.
        ''' </summary>
        Public Event GetUploadedUniIdsCompleted As GetUploadedUniIdsCompletedEventHandler

        ''' <summary>
        ''' Raised after GenerateServicesAsync ends, carrying the Boolean reply.
        ''' </summary>
        Public Event GenerateServicesCompleted As GenerateServicesCompletedEventHandler

        ''' <summary>
        ''' Raised after RegisterOnlinerAsync ends, carrying the DataSet the server sends back.
        ''' </summary>
        Public Event RegisterOnlinerCompleted As RegisterOnlinerCompletedEventHandler

        ''' <summary>
        ''' Raised after LogoutAsync ends, carrying the String reply.
        ''' </summary>
        Public Event LogoutCompleted As LogoutCompletedEventHandler

        ''' <summary>
        ''' Raised after ClientLoginAsync ends, carrying the Boolean reply.
        ''' </summary>
        Public Event ClientLoginCompleted As ClientLoginCompletedEventHandler

        ''' <summary>
        ''' Raised after UpdateTimerAsync ends, carrying the Integer reply.
        ''' </summary>
        Public Event UpdateTimerCompleted As UpdateTimerCompletedEventHandler

        ''' <summary>
        ''' Raised after UpdateSyncDSAsync ends, carrying the returned DataSet.
        ''' </summary>
        Public Event UpdateSyncDSCompleted As UpdateSyncDSCompletedEventHandler

        ''' <summary>
        ''' Raised after PostIserverCommandAndNotifyAsync ends, with plain AsyncCompletedEventArgs
        ''' and no result.
        ''' </summary>
        Public Event PostIserverCommandAndNotifyCompleted As PostIserverCommandAndNotifyCompletedEventHandler

        ''' <summary>
        ''' Raised after NotifyNutraServerAsync ends, with plain AsyncCompletedEventArgs and no
        ''' result.
        ''' </summary>
        Public Event NotifyNutraServerCompleted As NotifyNutraServerCompletedEventHandler

        ''' <summary>
        ''' Raised after GenerateControlChannelPasswordAsync ends, carrying the returned byte array.
        ''' </summary>
        Public Event GenerateControlChannelPasswordCompleted As GenerateControlChannelPasswordCompletedEventHandler

        ''' <summary>
        ''' Raised after Netbook_ImportXMLAsync ends, carrying the Integer reply.
        ''' </summary>
        Public Event Netbook_ImportXMLCompleted As Netbook_ImportXMLCompletedEventHandler

        ''' <summary>
        ''' Raised after CreateXmlMailRemoteAsync ends, with plain AsyncCompletedEventArgs and no
        ''' result.
        ''' </summary>
        Public Event CreateXmlMailRemoteCompleted As CreateXmlMailRemoteCompletedEventHandler

        ''' <summary>
        ''' Raised after GetNutraDateAsync ends, carrying the returned Date.
        ''' </summary>
        Public Event GetNutraDateCompleted As GetNutraDateCompletedEventHandler

        ''' <summary>
        ''' Raised after GetServicesAsync ends, carrying the returned DataSet.
        ''' </summary>
        Public Event GetServicesCompleted As GetServicesCompletedEventHandler

        ''' <summary>
        ''' Raised after GetCatalogProgramAsync ends, carrying the returned DataSet.
        ''' </summary>
        Public Event GetCatalogProgramCompleted As GetCatalogProgramCompletedEventHandler

        ''' <summary>
        ''' Raised after GetTransportStagesAsync ends, carrying the returned DataSet.
        ''' </summary>
        Public Event GetTransportStagesCompleted As GetTransportStagesCompletedEventHandler

        ''' <summary>
        ''' Raised after GetAccomContAsync ends, carrying the returned DataSet.
        ''' </summary>
        Public Event GetAccomContCompleted As GetAccomContCompletedEventHandler

        ''' <summary>
        ''' Raised after ReservationSendingAsync ends, carrying the returned DataSet.
        ''' </summary>
        Public Event ReservationSendingCompleted As ReservationSendingCompletedEventHandler

        ''' <summary>
        ''' Raised after UnsuccessfulReservationMessageAsync ends, carrying the returned DataSet.
        ''' </summary>
        Public Event UnsuccessfulReservationMessageCompleted As UnsuccessfulReservationMessageCompletedEventHandler

        ''' <summary>
        ''' Blocking call for GetFileSHA1Hash. The attribute sets the SOAPAction header and the
        ''' request and response namespaces; Literal use with Wrapped style puts one element named
        ''' after the operation into the body, holding one child per parameter in declaration order.
        ''' The base64Binary mapping on the return type means the reply arrives as base64 text and
        ''' is decoded to a byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/GetFileSHA1Hash", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFileSHA1Hash(ByVal passphrase As String, ByVal filename As String) _
                    As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke finds this method by the name string to read its attribute and parameter
            ' metadata, so the string must match the method's own name and the array must list
            ' arguments in parameter order. The call blocks until the reply arrives and throws
            ' SoapException for a server fault or WebException for a transport failure.
            Dim results() As Object = Me.Invoke("GetFileSHA1Hash", New Object() {passphrase, filename})
            ' Element 0 holds the return value. A reply of another type fails here with
            ' InvalidCastException, while a Nothing reply comes back as Nothing.
            Return CType(results(0),Byte())
        End Function

        ''' <summary>
        ''' Starts the same request without blocking and returns the IAsyncResult to hand to
        ''' EndGetFileSHA1Hash. The callback is not routed back to the caller's synchronization
        ''' context, unlike the ...Async form below.
        ''' </summary>
        Public Function BeginGetFileSHA1Hash(ByVal passphrase As String, ByVal filename As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetFileSHA1Hash", New Object() {passphrase, filename}, callback, asyncState)
        End Function

        ''' <summary>
        ''' EndInvoke waits if the call is still running and rethrows any failure, so errors from
        ''' the Begin form appear here rather than at BeginGetFileSHA1Hash.
        ''' </summary>
        Public Function EndGetFileSHA1Hash(ByVal asyncResult As System.IAsyncResult) As Byte()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Byte())
        End Function

        ''' <summary>
        ''' Convenience overload that passes Nothing as userState; a call started this way cannot be
        ''' picked out by CancelAsync using a state object of its own.
        ''' </summary>
        Public Overloads Sub GetFileSHA1HashAsync(ByVal passphrase As String, ByVal filename As String)
            Me.GetFileSHA1HashAsync(passphrase, filename, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form. Completion comes through the GetFileSHA1HashCompleted event rather
        ''' than a return value.
        ''' </summary>
        Public Overloads Sub GetFileSHA1HashAsync(ByVal passphrase As String, ByVal filename As String, ByVal userState As Object)
            ' Lazy binding: the delegate is created once per proxy instance and reused by every
            ' later call.
            If (Me.GetFileSHA1HashOperationCompleted Is Nothing) Then
                Me.GetFileSHA1HashOperationCompleted = AddressOf Me.OnGetFileSHA1HashOperationCompleted
            End If
            ' InvokeAsync captures the current synchronization context, so
            ' OnGetFileSHA1HashOperationCompleted, and with it the event, runs on that context's
            ' thread, such as a Windows Forms UI thread. The userState given here is the key that
            ' CancelAsync later matches.
            Me.InvokeAsync("GetFileSHA1Hash", New Object() {passphrase, filename}, Me.GetFileSHA1HashOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Receives the framework's completion object as Object; it is always an
        ''' InvokeCompletedEventArgs when posted by InvokeAsync.
        ''' </summary>
        Private Sub OnGetFileSHA1HashOperationCompleted(ByVal arg As Object)
            ' GetFileSHA1HashCompletedEvent is the backing delegate Visual Basic creates for the
            ' event; when no handler is attached the result and any error are dropped without
            ' being read.
            If (Not (Me.GetFileSHA1HashCompletedEvent) Is Nothing) Then
                ' The cast exposes Results, Error, Cancelled and UserState, which the
                ' per-operation args type receives unchanged.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the whole Results array, with the byte array at index 0, so handlers get
                ' the same value the blocking form would return.
                RaiseEvent GetFileSHA1HashCompleted(Me, New GetFileSHA1HashCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call that sends only the passphrase and returns a DataSet. DataSet implements
        ''' IXmlSerializable, so the reply carries its own schema and rows and is rebuilt with that
        ''' schema on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/GetUploadedFiles", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUploadedFiles(ByVal passphrase As String) As System.Data.DataSet
            ' One-element argument array; the name must match this method for Invoke's lookup.
            Dim results() As Object = Me.Invoke("GetUploadedFiles", New Object() {passphrase})
            ' Casts the reply to DataSet; a Nothing reply yields Nothing, so callers should test
            ' before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Non-blocking start of GetUploadedFiles; pair it with EndGetUploadedFiles using the
        ''' returned IAsyncResult.
        ''' </summary>
        Public Function BeginGetUploadedFiles(ByVal passphrase As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUploadedFiles", New Object() {passphrase}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the Begin call, rethrowing any failure, and returns the DataSet.
        ''' </summary>
        Public Function EndGetUploadedFiles(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetUploadedFilesAsync(ByVal passphrase As String)
            Me.GetUploadedFilesAsync(passphrase, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form; completion arrives through GetUploadedFilesCompleted on the captured
        ''' context.
        ''' </summary>
        Public Overloads Sub GetUploadedFilesAsync(ByVal passphrase As String, ByVal userState As Object)
            ' Binds the callback once per proxy instance.
            If (Me.GetUploadedFilesOperationCompleted Is Nothing) Then
                Me.GetUploadedFilesOperationCompleted = AddressOf Me.OnGetUploadedFilesOperationCompleted
            End If
            ' Starts the request; userState is what CancelAsync and the completion event use to
            ' identify this call.
            Me.InvokeAsync("GetUploadedFiles", New Object() {passphrase}, Me.GetUploadedFilesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler posted back by InvokeAsync.
        ''' </summary>
        Private Sub OnGetUploadedFilesOperationCompleted(ByVal arg As Object)
            ' Skips repackaging when no handler listens.
            If (Not (Me.GetUploadedFilesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results, Error, Cancelled and UserState unchanged.
                RaiseEvent GetUploadedFilesCompleted(Me, New GetUploadedFilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking upload of one chunk. The chunk and crc arrays travel as base64 text, so a
        ''' 4096-byte chunk becomes ceiling(4096 / 3) × 4 = 5464 characters in the body. chunk_size
        ''' is sent as a separate integer; nothing here checks it against chunk.Length. The reply is
        ''' a single Byte.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/UploadFileChunk", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFileChunk(ByVal passphrase As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal chunk() As Byte, ByVal chunk_size As Integer, ByVal filename As String, ByVal IsLast As Boolean, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal crc() As Byte) As Byte
            ' The six arguments must stay in the declared order: passphrase, chunk, chunk_size,
            ' filename, IsLast, crc.
            Dim results() As Object = Me.Invoke("UploadFileChunk", New Object() {passphrase, chunk, chunk_size, filename, IsLast, crc})
            ' Unboxes the Byte reply; if element 0 were Nothing, CType would yield 0.
            Return CType(results(0),Byte)
        End Function

        ''' <summary>
        ''' Non-blocking start with the same six arguments plus the callback and state.
        ''' </summary>
        Public Function BeginUploadFileChunk(ByVal passphrase As String, ByVal chunk() As Byte, ByVal chunk_size As Integer, ByVal filename As String, ByVal IsLast As Boolean, ByVal crc() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadFileChunk", New Object() {passphrase, chunk, chunk_size, filename, IsLast, crc}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes BeginUploadFileChunk and returns the Byte reply, rethrowing any failure.
        ''' </summary>
        Public Function EndUploadFileChunk(ByVal asyncResult As System.IAsyncResult) As Byte
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Byte)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState, which makes several concurrent chunk completions
        ''' hard to tell apart in the shared event.
        ''' </summary>
        Public Overloads Sub UploadFileChunkAsync(ByVal passphrase As String, ByVal chunk() As Byte, ByVal chunk_size As Integer, ByVal filename As String, ByVal IsLast As Boolean, ByVal crc() As Byte)
            Me.UploadFileChunkAsync(passphrase, chunk, chunk_size, filename, IsLast, crc, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based chunk upload. Giving each chunk a distinct userState lets handlers and
        ''' CancelAsync tell concurrent chunks apart.
        ''' </summary>
        Public Overloads Sub UploadFileChunkAsync(ByVal passphrase As String, ByVal chunk() As Byte, ByVal chunk_size As Integer, ByVal filename As String, ByVal IsLast As Boolean, ByVal crc() As Byte, ByVal userState As Object)
            ' Binds the shared callback on first use.
            If (Me.UploadFileChunkOperationCompleted Is Nothing) Then
                Me.UploadFileChunkOperationCompleted = AddressOf Me.OnUploadFileChunkOperationCompleted
            End If
            ' Argument order matches the blocking form exactly, since the same method metadata
            ' drives serialization.
            Me.InvokeAsync("UploadFileChunk", New Object() {passphrase, chunk, chunk_size, filename, IsLast, crc}, Me.UploadFileChunkOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for chunk uploads.
        ''' </summary>
        Private Sub OnUploadFileChunkOperationCompleted(ByVal arg As Object)
            ' Without a handler the reply, and any error, go unread.
            If (Not (Me.UploadFileChunkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the Byte reply at Results index 0 into the chunk-specific args.
                RaiseEvent UploadFileChunkCompleted(Me, New UploadFileChunkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with no return value; it succeeds by returning normally and fails by
        ''' throwing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/DeleteUpdateFile", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DeleteUpdateFile(ByVal passphrase As String, ByVal filename As String)
            ' The returned array is ignored because the operation defines no result.
            Me.Invoke("DeleteUpdateFile", New Object() {passphrase, filename})
        End Sub

        ''' <summary>
        ''' Non-blocking start of DeleteUpdateFile.
        ''' </summary>
        Public Function BeginDeleteUpdateFile(ByVal passphrase As String, ByVal filename As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteUpdateFile", New Object() {passphrase, filename}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Must still be called after the Begin form: EndInvoke is the only place a server fault or
        ''' transport error from that call surfaces.
        ''' </summary>
        Public Sub EndDeleteUpdateFile(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub DeleteUpdateFileAsync(ByVal passphrase As String, ByVal filename As String)
            Me.DeleteUpdateFileAsync(passphrase, filename, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based delete; completion arrives through DeleteUpdateFileCompleted.
        ''' </summary>
        Public Overloads Sub DeleteUpdateFileAsync(ByVal passphrase As String, ByVal filename As String, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.DeleteUpdateFileOperationCompleted Is Nothing) Then
                Me.DeleteUpdateFileOperationCompleted = AddressOf Me.OnDeleteUpdateFileOperationCompleted
            End If
            ' Sends passphrase then filename.
            Me.InvokeAsync("DeleteUpdateFile", New Object() {passphrase, filename}, Me.DeleteUpdateFileOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for the void operation.
        ''' </summary>
        Private Sub OnDeleteUpdateFileOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached.
            If (Not (Me.DeleteUpdateFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses the framework's plain AsyncCompletedEventArgs because there is no result to
                ' carry; handlers read only Error, Cancelled and UserState.
                RaiseEvent DeleteUpdateFileCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking upload of a whole file in one request. Unlike UploadFileChunk, the entire byte
        ''' array is base64-encoded into a single body, about four thirds of the file size, for
        ''' example a 3 MB array becomes 4 MB of text. The reply is an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/UploadUpdateFile", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadUpdateFile(ByVal passphrase As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal fs() As Byte, ByVal filename As String) As Integer
            ' Sends passphrase, file bytes and filename, in that order.
            Dim results() As Object = Me.Invoke("UploadUpdateFile", New Object() {passphrase, fs, filename})
            ' Unboxes the Integer reply.
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Non-blocking start of the whole-file upload.
        ''' </summary>
        Public Function BeginUploadUpdateFile(ByVal passphrase As String, ByVal fs() As Byte, ByVal filename As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadUpdateFile", New Object() {passphrase, fs, filename}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the upload and returns its Integer, rethrowing any failure.
        ''' </summary>
        Public Function EndUploadUpdateFile(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UploadUpdateFileAsync(ByVal passphrase As String, ByVal fs() As Byte, ByVal filename As String)
            Me.UploadUpdateFileAsync(passphrase, fs, filename, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based upload; the result arrives through UploadUpdateFileCompleted.
        ''' </summary>
        Public Overloads Sub UploadUpdateFileAsync(ByVal passphrase As String, ByVal fs() As Byte, ByVal filename As String, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.UploadUpdateFileOperationCompleted Is Nothing) Then
                Me.UploadUpdateFileOperationCompleted = AddressOf Me.OnUploadUpdateFileOperationCompleted
            End If
            ' Same argument order as the blocking form.
            Me.InvokeAsync("UploadUpdateFile", New Object() {passphrase, fs, filename}, Me.UploadUpdateFileOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for file uploads.
        ''' </summary>
        Private Sub OnUploadUpdateFileOperationCompleted(ByVal arg As Object)
            ' Skips the event when nobody listens.
            If (Not (Me.UploadUpdateFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the Integer reply inside Results.
                RaiseEvent UploadUpdateFileCompleted(Me, New UploadUpdateFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call sending a passphrase and a string m; returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/NotifyActiveAgents", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NotifyActiveAgents(ByVal passphrase As String, ByVal m As String) As Boolean
            ' The argument array must follow the order passphrase, m.
            Dim results() As Object = Me.Invoke("NotifyActiveAgents", New Object() {passphrase, m})
            ' Unboxes the Boolean; a Nothing element would give False.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginNotifyActiveAgents(ByVal passphrase As String, ByVal m As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("NotifyActiveAgents", New Object() {passphrase, m}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the Boolean.
        ''' </summary>
        Public Function EndNotifyActiveAgents(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub NotifyActiveAgentsAsync(ByVal passphrase As String, ByVal m As String)
            Me.NotifyActiveAgentsAsync(passphrase, m, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form reporting through NotifyActiveAgentsCompleted.
        ''' </summary>
        Public Overloads Sub NotifyActiveAgentsAsync(ByVal passphrase As String, ByVal m As String, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.NotifyActiveAgentsOperationCompleted Is Nothing) Then
                Me.NotifyActiveAgentsOperationCompleted = AddressOf Me.OnNotifyActiveAgentsOperationCompleted
            End If
            ' Starts the request on the captured context.
            Me.InvokeAsync("NotifyActiveAgents", New Object() {passphrase, m}, Me.NotifyActiveAgentsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnNotifyActiveAgentsOperationCompleted(ByVal arg As Object)
            ' No handler, no event.
            If (Not (Me.NotifyActiveAgentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the Boolean reply in Results.
                RaiseEvent NotifyActiveAgentsCompleted(Me, New NotifyActiveAgentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking download taking only a filename, with no passphrase, and returning the file as
        ''' base64-decoded bytes. The whole file is held in memory as a single array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/GetUpdateFile", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdateFile(ByVal filename As String) _
                    As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' One-element argument array.
            Dim results() As Object = Me.Invoke("GetUpdateFile", New Object() {filename})
            ' Returns the byte array, or Nothing if the reply holds none.
            Return CType(results(0),Byte())
        End Function

        ''' <summary>
        ''' Non-blocking start of the download.
        ''' </summary>
        Public Function BeginGetUpdateFile(ByVal filename As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUpdateFile", New Object() {filename}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the download and returns the bytes.
        ''' </summary>
        Public Function EndGetUpdateFile(ByVal asyncResult As System.IAsyncResult) As Byte()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Byte())
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetUpdateFileAsync(ByVal filename As String)
            Me.GetUpdateFileAsync(filename, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based download.
        ''' </summary>
        Public Overloads Sub GetUpdateFileAsync(ByVal filename As String, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.GetUpdateFileOperationCompleted Is Nothing) Then
                Me.GetUpdateFileOperationCompleted = AddressOf Me.OnGetUpdateFileOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("GetUpdateFile", New Object() {filename}, Me.GetUpdateFileOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnGetUpdateFileOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.GetUpdateFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the byte array in Results.
                RaiseEvent GetUpdateFileCompleted(Me, New GetUpdateFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with no parameters that returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/GetUpdatesStart", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdatesStart() As System.Data.DataSet
            ' New Object(-1) {} is an array with upper bound -1, that is, zero elements, so the
            ' request element is sent empty.
            Dim results() As Object = Me.Invoke("GetUpdatesStart", New Object(-1) {})
            ' Casts the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Non-blocking start with the same empty argument array.
        ''' </summary>
        Public Function BeginGetUpdatesStart(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUpdatesStart", New Object(-1) {}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the DataSet.
        ''' </summary>
        Public Function EndGetUpdatesStart(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetUpdatesStartAsync()
            Me.GetUpdatesStartAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub GetUpdatesStartAsync(ByVal userState As Object)
            ' Binds the callback once.
            If (Me.GetUpdatesStartOperationCompleted Is Nothing) Then
                Me.GetUpdatesStartOperationCompleted = AddressOf Me.OnGetUpdatesStartOperationCompleted
            End If
            ' Empty argument array, as in the blocking form.
            Me.InvokeAsync("GetUpdatesStart", New Object(-1) {}, Me.GetUpdatesStartOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnGetUpdatesStartOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.GetUpdatesStartCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the DataSet in Results.
                RaiseEvent GetUpdatesStartCompleted(Me, New GetUpdatesStartCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call taking a table name and a second string, ts_Field, and returning a
        ''' DataSet. The proxy keeps no record of this call, so nothing here checks that
        ''' SyncTableEnd follows it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/SyncTableStart", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SyncTableStart(ByVal tablename As String, ByVal ts_Field As String) As System.Data.DataSet
            ' Order: tablename, then ts_Field.
            Dim results() As Object = Me.Invoke("SyncTableStart", New Object() {tablename, ts_Field})
            ' Casts the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginSyncTableStart(ByVal tablename As String, ByVal ts_Field As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SyncTableStart", New Object() {tablename, ts_Field}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the DataSet.
        ''' </summary>
        Public Function EndSyncTableStart(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SyncTableStartAsync(ByVal tablename As String, ByVal ts_Field As String)
            Me.SyncTableStartAsync(tablename, ts_Field, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub SyncTableStartAsync(ByVal tablename As String, ByVal ts_Field As String, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.SyncTableStartOperationCompleted Is Nothing) Then
                Me.SyncTableStartOperationCompleted = AddressOf Me.OnSyncTableStartOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("SyncTableStart", New Object() {tablename, ts_Field}, Me.SyncTableStartOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnSyncTableStartOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.SyncTableStartCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the DataSet in Results.
                RaiseEvent SyncTableStartCompleted(Me, New SyncTableStartCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call sending a table name, a Boolean success flag, an Integer count
        ''' received_recs and a string remoteErrorStr; returns an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/SyncTableEnd", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SyncTableEnd(ByVal tablename As String, ByVal success As Boolean, ByVal received_recs As Integer, ByVal remoteErrorStr As String) As Integer
            ' The four arguments must stay in declared order; swapping success and received_recs
            ' would not even reach the server, because the serializer expects each slot to hold
            ' its declared type.
            Dim results() As Object = Me.Invoke("SyncTableEnd", New Object() {tablename, success, received_recs, remoteErrorStr})
            ' Unboxes the Integer reply.
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Non-blocking start with the same four arguments.
        ''' </summary>
        Public Function BeginSyncTableEnd(ByVal tablename As String, ByVal success As Boolean, ByVal received_recs As Integer, ByVal remoteErrorStr As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SyncTableEnd", New Object() {tablename, success, received_recs, remoteErrorStr}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the Integer.
        ''' </summary>
        Public Function EndSyncTableEnd(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub SyncTableEndAsync(ByVal tablename As String, ByVal success As Boolean, ByVal received_recs As Integer, ByVal remoteErrorStr As String)
            Me.SyncTableEndAsync(tablename, success, received_recs, remoteErrorStr, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub SyncTableEndAsync(ByVal tablename As String, ByVal success As Boolean, ByVal received_recs As Integer, ByVal remoteErrorStr As String, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.SyncTableEndOperationCompleted Is Nothing) Then
                Me.SyncTableEndOperationCompleted = AddressOf Me.OnSyncTableEndOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("SyncTableEnd", New Object() {tablename, success, received_recs, remoteErrorStr}, Me.SyncTableEndOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnSyncTableEndOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.SyncTableEndCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the Integer in Results.
                RaiseEvent SyncTableEndCompleted(Me, New SyncTableEndCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call sending an Integer EventType and a message; returns a Boolean. Every call
        ''' is a full network round trip.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/LogEvent", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LogEvent(ByVal EventType As Integer, ByVal msg As String) As Boolean
            ' Order: EventType, msg.
            Dim results() As Object = Me.Invoke("LogEvent", New Object() {EventType, msg})
            ' Unboxes the Boolean reply.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginLogEvent(ByVal EventType As Integer, ByVal msg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("LogEvent", New Object() {EventType, msg}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the Boolean.
        ''' </summary>
        Public Function EndLogEvent(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub LogEventAsync(ByVal EventType As Integer, ByVal msg As String)
            Me.LogEventAsync(EventType, msg, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form, which keeps the caller's thread free during the round trip.
        ''' </summary>
        Public Overloads Sub LogEventAsync(ByVal EventType As Integer, ByVal msg As String, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.LogEventOperationCompleted Is Nothing) Then
                Me.LogEventOperationCompleted = AddressOf Me.OnLogEventOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("LogEvent", New Object() {EventType, msg}, Me.LogEventOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnLogEventOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.LogEventCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the Boolean in Results.
                RaiseEvent LogEventCompleted(Me, New LogEventCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking upload of a whole DataSet; its schema and rows are serialized into the request
        ''' body, so body size grows with the number of rows. Returns an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/UploadTable", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadTable(ByVal ds As System.Data.DataSet) As Integer
            ' Single DataSet argument.
            Dim results() As Object = Me.Invoke("UploadTable", New Object() {ds})
            ' Unboxes the Integer reply.
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginUploadTable(ByVal ds As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadTable", New Object() {ds}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the upload and returns the Integer.
        ''' </summary>
        Public Function EndUploadTable(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UploadTableAsync(ByVal ds As System.Data.DataSet)
            Me.UploadTableAsync(ds, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based upload.
        ''' </summary>
        Public Overloads Sub UploadTableAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.UploadTableOperationCompleted Is Nothing) Then
                Me.UploadTableOperationCompleted = AddressOf Me.OnUploadTableOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("UploadTable", New Object() {ds}, Me.UploadTableOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnUploadTableOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.UploadTableCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the Integer in Results.
                RaiseEvent UploadTableCompleted(Me, New UploadTableCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call taking a table name and returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/GetUploadedUniIds", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUploadedUniIds(ByVal tablename As String) As System.Data.DataSet
            ' One-element argument array.
            Dim results() As Object = Me.Invoke("GetUploadedUniIds", New Object() {tablename})
            ' Casts the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginGetUploadedUniIds(ByVal tablename As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUploadedUniIds", New Object() {tablename}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the DataSet.
        ''' </summary>
        Public Function EndGetUploadedUniIds(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetUploadedUniIdsAsync(ByVal tablename As String)
            Me.GetUploadedUniIdsAsync(tablename, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub GetUploadedUniIdsAsync(ByVal tablename As String, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.GetUploadedUniIdsOperationCompleted Is Nothing) Then
                Me.GetUploadedUniIdsOperationCompleted = AddressOf Me.OnGetUploadedUniIdsOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("GetUploadedUniIds", New Object() {tablename}, Me.GetUploadedUniIdsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnGetUploadedUniIdsOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.GetUploadedUniIdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the DataSet in Results.
                RaiseEvent GetUploadedUniIdsCompleted(Me, New GetUploadedUniIdsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call sending a DataSet named Tables and returning a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/GenerateServices", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateServices(ByVal Tables As System.Data.DataSet) As Boolean
            ' Single DataSet argument.
            Dim results() As Object = Me.Invoke("GenerateServices", New Object() {Tables})
            ' Unboxes the Boolean reply.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginGenerateServices(ByVal Tables As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GenerateServices", New Object() {Tables}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the Boolean.
        ''' </summary>
        Public Function EndGenerateServices(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GenerateServicesAsync(ByVal Tables As System.Data.DataSet)
            Me.GenerateServicesAsync(Tables, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub GenerateServicesAsync(ByVal Tables As System.Data.DataSet, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.GenerateServicesOperationCompleted Is Nothing) Then
                Me.GenerateServicesOperationCompleted = AddressOf Me.OnGenerateServicesOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("GenerateServices", New Object() {Tables}, Me.GenerateServicesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnGenerateServicesOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.GenerateServicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the Boolean in Results.
                RaiseEvent GenerateServicesCompleted(Me, New GenerateServicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call that sends one DataSet, centerDS, and receives another DataSet back; the
        ''' two are separate objects after deserialization.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/RegisterOnliner", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterOnliner(ByVal centerDS As System.Data.DataSet) As System.Data.DataSet
            ' Single DataSet argument.
            Dim results() As Object = Me.Invoke("RegisterOnliner", New Object() {centerDS})
            ' Casts the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginRegisterOnliner(ByVal centerDS As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RegisterOnliner", New Object() {centerDS}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the DataSet.
        ''' </summary>
        Public Function EndRegisterOnliner(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub RegisterOnlinerAsync(ByVal centerDS As System.Data.DataSet)
            Me.RegisterOnlinerAsync(centerDS, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub RegisterOnlinerAsync(ByVal centerDS As System.Data.DataSet, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.RegisterOnlinerOperationCompleted Is Nothing) Then
                Me.RegisterOnlinerOperationCompleted = AddressOf Me.OnRegisterOnlinerOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("RegisterOnliner", New Object() {centerDS}, Me.RegisterOnlinerOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnRegisterOnlinerOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.RegisterOnlinerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the DataSet in Results.
                RaiseEvent RegisterOnlinerCompleted(Me, New RegisterOnlinerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with no parameters returning a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/Logout", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logout() As String
            ' Empty argument array.
            Dim results() As Object = Me.Invoke("Logout", New Object(-1) {})
            ' Casts the reply to String; Nothing stays Nothing.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginLogout(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Logout", New Object(-1) {}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the String.
        ''' </summary>
        Public Function EndLogout(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub LogoutAsync()
            Me.LogoutAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub LogoutAsync(ByVal userState As Object)
            ' Binds the callback once.
            If (Me.LogoutOperationCompleted Is Nothing) Then
                Me.LogoutOperationCompleted = AddressOf Me.OnLogoutOperationCompleted
            End If
            ' Starts the request with the empty argument array.
            Me.InvokeAsync("Logout", New Object(-1) {}, Me.LogoutOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnLogoutOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.LogoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the String in Results.
                RaiseEvent LogoutCompleted(Me, New LogoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call sending a machine_id string, login and password as byte arrays encoded as
        ''' base64 text, and an Integer nutraCenterId; returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/ClientLogin", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ClientLogin(ByVal machine_id As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal login() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal password() As Byte, ByVal nutraCenterId As Integer) As Boolean
            ' Order: machine_id, login, password, nutraCenterId.
            Dim results() As Object = Me.Invoke("ClientLogin", New Object() {machine_id, login, password, nutraCenterId})
            ' Unboxes the Boolean reply.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Non-blocking start with the same four arguments.
        ''' </summary>
        Public Function BeginClientLogin(ByVal machine_id As String, ByVal login() As Byte, ByVal password() As Byte, ByVal nutraCenterId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ClientLogin", New Object() {machine_id, login, password, nutraCenterId}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the Boolean.
        ''' </summary>
        Public Function EndClientLogin(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ClientLoginAsync(ByVal machine_id As String, ByVal login() As Byte, ByVal password() As Byte, ByVal nutraCenterId As Integer)
            Me.ClientLoginAsync(machine_id, login, password, nutraCenterId, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub ClientLoginAsync(ByVal machine_id As String, ByVal login() As Byte, ByVal password() As Byte, ByVal nutraCenterId As Integer, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.ClientLoginOperationCompleted Is Nothing) Then
                Me.ClientLoginOperationCompleted = AddressOf Me.OnClientLoginOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("ClientLogin", New Object() {machine_id, login, password, nutraCenterId}, Me.ClientLoginOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnClientLoginOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.ClientLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the Boolean in Results.
                RaiseEvent ClientLoginCompleted(Me, New ClientLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with no parameters returning an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/UpdateTimer", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateTimer() As Integer
            ' Empty argument array.
            Dim results() As Object = Me.Invoke("UpdateTimer", New Object(-1) {})
            ' Unboxes the Integer reply.
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginUpdateTimer(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateTimer", New Object(-1) {}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the Integer.
        ''' </summary>
        Public Function EndUpdateTimer(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UpdateTimerAsync()
            Me.UpdateTimerAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub UpdateTimerAsync(ByVal userState As Object)
            ' Binds the callback once.
            If (Me.UpdateTimerOperationCompleted Is Nothing) Then
                Me.UpdateTimerOperationCompleted = AddressOf Me.OnUpdateTimerOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("UpdateTimer", New Object(-1) {}, Me.UpdateTimerOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnUpdateTimerOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.UpdateTimerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the Integer in Results.
                RaiseEvent UpdateTimerCompleted(Me, New UpdateTimerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with no parameters returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/UpdateSyncDS", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSyncDS() As System.Data.DataSet
            ' Empty argument array.
            Dim results() As Object = Me.Invoke("UpdateSyncDS", New Object(-1) {})
            ' Casts the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginUpdateSyncDS(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateSyncDS", New Object(-1) {}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the DataSet.
        ''' </summary>
        Public Function EndUpdateSyncDS(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UpdateSyncDSAsync()
            Me.UpdateSyncDSAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub UpdateSyncDSAsync(ByVal userState As Object)
            ' Binds the callback once.
            If (Me.UpdateSyncDSOperationCompleted Is Nothing) Then
                Me.UpdateSyncDSOperationCompleted = AddressOf Me.OnUpdateSyncDSOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("UpdateSyncDS", New Object(-1) {}, Me.UpdateSyncDSOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnUpdateSyncDSOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.UpdateSyncDSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the DataSet in Results.
                RaiseEvent UpdateSyncDSCompleted(Me, New UpdateSyncDSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with no return value, sending a passphrase, an Integer commandId, a
        ''' destination string and a parameter string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/PostIserverCommandAndNotify", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub PostIserverCommandAndNotify(ByVal passphrase As String, ByVal commandId As Integer, ByVal destination As String, ByVal parameter As String)
            ' Result array ignored; success means the call returned without throwing.
            Me.Invoke("PostIserverCommandAndNotify", New Object() {passphrase, commandId, destination, parameter})
        End Sub

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginPostIserverCommandAndNotify(ByVal passphrase As String, ByVal commandId As Integer, ByVal destination As String, ByVal parameter As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PostIserverCommandAndNotify", New Object() {passphrase, commandId, destination, parameter}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Call after the Begin form to surface any failure; there is no value to return.
        ''' </summary>
        Public Sub EndPostIserverCommandAndNotify(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub PostIserverCommandAndNotifyAsync(ByVal passphrase As String, ByVal commandId As Integer, ByVal destination As String, ByVal parameter As String)
            Me.PostIserverCommandAndNotifyAsync(passphrase, commandId, destination, parameter, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub PostIserverCommandAndNotifyAsync(ByVal passphrase As String, ByVal commandId As Integer, ByVal destination As String, ByVal parameter As String, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.PostIserverCommandAndNotifyOperationCompleted Is Nothing) Then
                Me.PostIserverCommandAndNotifyOperationCompleted = AddressOf Me.OnPostIserverCommandAndNotifyOperationCompleted
            End If
            ' Order: passphrase, commandId, destination, parameter.
            Me.InvokeAsync("PostIserverCommandAndNotify", New Object() {passphrase, commandId, destination, parameter}, Me.PostIserverCommandAndNotifyOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for the void operation.
        ''' </summary>
        Private Sub OnPostIserverCommandAndNotifyOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.PostIserverCommandAndNotifyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain AsyncCompletedEventArgs, since there is no result.
                RaiseEvent PostIserverCommandAndNotifyCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with no return value, sending a passphrase and a message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/NotifyNutraServer", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub NotifyNutraServer(ByVal passphrase As String, ByVal msg As String)
            ' Result array ignored.
            Me.Invoke("NotifyNutraServer", New Object() {passphrase, msg})
        End Sub

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginNotifyNutraServer(ByVal passphrase As String, ByVal msg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("NotifyNutraServer", New Object() {passphrase, msg}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Surfaces any failure from the Begin form.
        ''' </summary>
        Public Sub EndNotifyNutraServer(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub NotifyNutraServerAsync(ByVal passphrase As String, ByVal msg As String)
            Me.NotifyNutraServerAsync(passphrase, msg, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub NotifyNutraServerAsync(ByVal passphrase As String, ByVal msg As String, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.NotifyNutraServerOperationCompleted Is Nothing) Then
                Me.NotifyNutraServerOperationCompleted = AddressOf Me.OnNotifyNutraServerOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("NotifyNutraServer", New Object() {passphrase, msg}, Me.NotifyNutraServerOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for the void operation.
        ''' </summary>
        Private Sub OnNotifyNutraServerOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.NotifyNutraServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain AsyncCompletedEventArgs with no result.
                RaiseEvent NotifyNutraServerCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with no parameters whose reply is base64 text decoded into a byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/GenerateControlChannelPassword", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateControlChannelPassword() As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Empty argument array.
            Dim results() As Object = Me.Invoke("GenerateControlChannelPassword", New Object(-1) {})
            ' Returns the byte array or Nothing.
            Return CType(results(0),Byte())
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginGenerateControlChannelPassword(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GenerateControlChannelPassword", New Object(-1) {}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the bytes.
        ''' </summary>
        Public Function EndGenerateControlChannelPassword(ByVal asyncResult As System.IAsyncResult) As Byte()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Byte())
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GenerateControlChannelPasswordAsync()
            Me.GenerateControlChannelPasswordAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub GenerateControlChannelPasswordAsync(ByVal userState As Object)
            ' Binds the callback once.
            If (Me.GenerateControlChannelPasswordOperationCompleted Is Nothing) Then
                Me.GenerateControlChannelPasswordOperationCompleted = AddressOf Me.OnGenerateControlChannelPasswordOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("GenerateControlChannelPassword", New Object(-1) {}, Me.GenerateControlChannelPasswordOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnGenerateControlChannelPasswordOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.GenerateControlChannelPasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the byte array in Results.
                RaiseEvent GenerateControlChannelPasswordCompleted(Me, New GenerateControlChannelPasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call that sends an XmlNode; the node is written into the request as XML markup
        ''' rather than as escaped text, unlike ReservationXML in ReservationSending. Returns an
        ''' Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/Netbook_ImportXML", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Netbook_ImportXML(ByVal XmlData As System.Xml.XmlNode) As Integer
            ' Single XmlNode argument.
            Dim results() As Object = Me.Invoke("Netbook_ImportXML", New Object() {XmlData})
            ' Unboxes the Integer reply.
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginNetbook_ImportXML(ByVal XmlData As System.Xml.XmlNode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Netbook_ImportXML", New Object() {XmlData}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the Integer.
        ''' </summary>
        Public Function EndNetbook_ImportXML(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Netbook_ImportXMLAsync(ByVal XmlData As System.Xml.XmlNode)
            Me.Netbook_ImportXMLAsync(XmlData, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub Netbook_ImportXMLAsync(ByVal XmlData As System.Xml.XmlNode, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.Netbook_ImportXMLOperationCompleted Is Nothing) Then
                Me.Netbook_ImportXMLOperationCompleted = AddressOf Me.OnNetbook_ImportXMLOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("Netbook_ImportXML", New Object() {XmlData}, Me.Netbook_ImportXMLOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnNetbook_ImportXMLOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.Netbook_ImportXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the Integer in Results.
                RaiseEvent Netbook_ImportXMLCompleted(Me, New Netbook_ImportXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with no return value, sending a from string, an Integer center_UniId, a
        ''' Short typecode mapped to xs:short, and a message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/CreateXmlMailRemote", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CreateXmlMailRemote(ByVal from As String, ByVal center_UniId As Integer, ByVal typecode As Short, ByVal msg As String)
            ' Order: from, center_UniId, typecode, msg; typecode must stay a Short to match the
            ' declared parameter.
            Me.Invoke("CreateXmlMailRemote", New Object() {from, center_UniId, typecode, msg})
        End Sub

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginCreateXmlMailRemote(ByVal from As String, ByVal center_UniId As Integer, ByVal typecode As Short, ByVal msg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CreateXmlMailRemote", New Object() {from, center_UniId, typecode, msg}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Surfaces any failure from the Begin form.
        ''' </summary>
        Public Sub EndCreateXmlMailRemote(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub CreateXmlMailRemoteAsync(ByVal from As String, ByVal center_UniId As Integer, ByVal typecode As Short, ByVal msg As String)
            Me.CreateXmlMailRemoteAsync(from, center_UniId, typecode, msg, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub CreateXmlMailRemoteAsync(ByVal from As String, ByVal center_UniId As Integer, ByVal typecode As Short, ByVal msg As String, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.CreateXmlMailRemoteOperationCompleted Is Nothing) Then
                Me.CreateXmlMailRemoteOperationCompleted = AddressOf Me.OnCreateXmlMailRemoteOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("CreateXmlMailRemote", New Object() {from, center_UniId, typecode, msg}, Me.CreateXmlMailRemoteOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for the void operation.
        ''' </summary>
        Private Sub OnCreateXmlMailRemoteOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.CreateXmlMailRemoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain AsyncCompletedEventArgs with no result.
                RaiseEvent CreateXmlMailRemoteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with no parameters returning a Date parsed from the reply's dateTime text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/GetNutraDate", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNutraDate() As Date
            ' Empty argument array.
            Dim results() As Object = Me.Invoke("GetNutraDate", New Object(-1) {})
            ' Unboxes the Date; a Nothing element would give the default Date value rather than an
            ' error.
            Return CType(results(0),Date)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginGetNutraDate(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetNutraDate", New Object(-1) {}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the Date.
        ''' </summary>
        Public Function EndGetNutraDate(ByVal asyncResult As System.IAsyncResult) As Date
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Date)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetNutraDateAsync()
            Me.GetNutraDateAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub GetNutraDateAsync(ByVal userState As Object)
            ' Binds the callback once.
            If (Me.GetNutraDateOperationCompleted Is Nothing) Then
                Me.GetNutraDateOperationCompleted = AddressOf Me.OnGetNutraDateOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("GetNutraDate", New Object(-1) {}, Me.GetNutraDateOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnGetNutraDateOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.GetNutraDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the Date in Results.
                RaiseEvent GetNutraDateCompleted(Me, New GetNutraDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking query with six parameters: two Integer ids, a date range sent as dateTime
        ''' values, and two Short filter codes. The proxy checks neither that DateFrom precedes
        ''' DateTo nor the codes' ranges; it passes them through.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/GetServices", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetServices(ByVal trag_UniId As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Program_UniId As Integer, ByVal ServiceFilterType As Short, ByVal DateFilterType As Short) As System.Data.DataSet
            ' Order: trag_UniId, DateFrom, DateTo, Program_UniId, ServiceFilterType,
            ' DateFilterType.
            Dim results() As Object = Me.Invoke("GetServices", New Object() {trag_UniId, DateFrom, DateTo, Program_UniId, ServiceFilterType, DateFilterType})
            ' Casts the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Non-blocking start with the same six arguments.
        ''' </summary>
        Public Function BeginGetServices(ByVal trag_UniId As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Program_UniId As Integer, ByVal ServiceFilterType As Short, ByVal DateFilterType As Short, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetServices", New Object() {trag_UniId, DateFrom, DateTo, Program_UniId, ServiceFilterType, DateFilterType}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the DataSet.
        ''' </summary>
        Public Function EndGetServices(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetServicesAsync(ByVal trag_UniId As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Program_UniId As Integer, ByVal ServiceFilterType As Short, ByVal DateFilterType As Short)
            Me.GetServicesAsync(trag_UniId, DateFrom, DateTo, Program_UniId, ServiceFilterType, DateFilterType, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub GetServicesAsync(ByVal trag_UniId As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Program_UniId As Integer, ByVal ServiceFilterType As Short, ByVal DateFilterType As Short, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.GetServicesOperationCompleted Is Nothing) Then
                Me.GetServicesOperationCompleted = AddressOf Me.OnGetServicesOperationCompleted
            End If
            ' Same argument order as the blocking form.
            Me.InvokeAsync("GetServices", New Object() {trag_UniId, DateFrom, DateTo, Program_UniId, ServiceFilterType, DateFilterType}, Me.GetServicesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnGetServicesOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.GetServicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the DataSet in Results.
                RaiseEvent GetServicesCompleted(Me, New GetServicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call with no parameters returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/GetCatalogProgram", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCatalogProgram() As System.Data.DataSet
            ' Empty argument array.
            Dim results() As Object = Me.Invoke("GetCatalogProgram", New Object(-1) {})
            ' Casts the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginGetCatalogProgram(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCatalogProgram", New Object(-1) {}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the DataSet.
        ''' </summary>
        Public Function EndGetCatalogProgram(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetCatalogProgramAsync()
            Me.GetCatalogProgramAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub GetCatalogProgramAsync(ByVal userState As Object)
            ' Binds the callback once.
            If (Me.GetCatalogProgramOperationCompleted Is Nothing) Then
                Me.GetCatalogProgramOperationCompleted = AddressOf Me.OnGetCatalogProgramOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("GetCatalogProgram", New Object(-1) {}, Me.GetCatalogProgramOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnGetCatalogProgramOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.GetCatalogProgramCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the DataSet in Results.
                RaiseEvent GetCatalogProgramCompleted(Me, New GetCatalogProgramCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking query sending an Integer id, a String array serialized as a sequence of string
        ''' elements, a Boolean and a DataSet; returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/GetTransportStages", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransportStages(ByVal trag_UniId As Integer, ByVal TurnTransGroupId() As String, ByVal OnlyTransport As Boolean, ByVal ReservationDS As System.Data.DataSet) As System.Data.DataSet
            ' Order: trag_UniId, TurnTransGroupId, OnlyTransport, ReservationDS.
            Dim results() As Object = Me.Invoke("GetTransportStages", New Object() {trag_UniId, TurnTransGroupId, OnlyTransport, ReservationDS})
            ' Casts the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginGetTransportStages(ByVal trag_UniId As Integer, ByVal TurnTransGroupId() As String, ByVal OnlyTransport As Boolean, ByVal ReservationDS As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTransportStages", New Object() {trag_UniId, TurnTransGroupId, OnlyTransport, ReservationDS}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the DataSet.
        ''' </summary>
        Public Function EndGetTransportStages(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetTransportStagesAsync(ByVal trag_UniId As Integer, ByVal TurnTransGroupId() As String, ByVal OnlyTransport As Boolean, ByVal ReservationDS As System.Data.DataSet)
            Me.GetTransportStagesAsync(trag_UniId, TurnTransGroupId, OnlyTransport, ReservationDS, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub GetTransportStagesAsync(ByVal trag_UniId As Integer, ByVal TurnTransGroupId() As String, ByVal OnlyTransport As Boolean, ByVal ReservationDS As System.Data.DataSet, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.GetTransportStagesOperationCompleted Is Nothing) Then
                Me.GetTransportStagesOperationCompleted = AddressOf Me.OnGetTransportStagesOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("GetTransportStages", New Object() {trag_UniId, TurnTransGroupId, OnlyTransport, ReservationDS}, Me.GetTransportStagesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnGetTransportStagesOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.GetTransportStagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the DataSet in Results.
                RaiseEvent GetTransportStagesCompleted(Me, New GetTransportStagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking query sending an Integer id, a date range and a room type id; returns a
        ''' DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/GetAccomCont", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAccomCont(ByVal trag_UniId As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal accomroomtype_UniId As Integer) As System.Data.DataSet
            ' Order: trag_UniId, DateFrom, DateTo, accomroomtype_UniId.
            Dim results() As Object = Me.Invoke("GetAccomCont", New Object() {trag_UniId, DateFrom, DateTo, accomroomtype_UniId})
            ' Casts the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginGetAccomCont(ByVal trag_UniId As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal accomroomtype_UniId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAccomCont", New Object() {trag_UniId, DateFrom, DateTo, accomroomtype_UniId}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the DataSet.
        ''' </summary>
        Public Function EndGetAccomCont(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetAccomContAsync(ByVal trag_UniId As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal accomroomtype_UniId As Integer)
            Me.GetAccomContAsync(trag_UniId, DateFrom, DateTo, accomroomtype_UniId, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub GetAccomContAsync(ByVal trag_UniId As Integer, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal accomroomtype_UniId As Integer, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.GetAccomContOperationCompleted Is Nothing) Then
                Me.GetAccomContOperationCompleted = AddressOf Me.OnGetAccomContOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("GetAccomCont", New Object() {trag_UniId, DateFrom, DateTo, accomroomtype_UniId}, Me.GetAccomContOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnGetAccomContOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.GetAccomContCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the DataSet in Results.
                RaiseEvent GetAccomContCompleted(Me, New GetAccomContCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call sending an Integer id and ReservationXML as a plain string, so any markup
        ''' in it is escaped as text rather than embedded as elements; returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/ReservationSending", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReservationSending(ByVal trag_UniId As Integer, ByVal ReservationXML As String) As System.Data.DataSet
            ' Order: trag_UniId, ReservationXML.
            Dim results() As Object = Me.Invoke("ReservationSending", New Object() {trag_UniId, ReservationXML})
            ' Casts the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginReservationSending(ByVal trag_UniId As Integer, ByVal ReservationXML As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReservationSending", New Object() {trag_UniId, ReservationXML}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the DataSet.
        ''' </summary>
        Public Function EndReservationSending(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ReservationSendingAsync(ByVal trag_UniId As Integer, ByVal ReservationXML As String)
            Me.ReservationSendingAsync(trag_UniId, ReservationXML, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub ReservationSendingAsync(ByVal trag_UniId As Integer, ByVal ReservationXML As String, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.ReservationSendingOperationCompleted Is Nothing) Then
                Me.ReservationSendingOperationCompleted = AddressOf Me.OnReservationSendingOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("ReservationSending", New Object() {trag_UniId, ReservationXML}, Me.ReservationSendingOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnReservationSendingOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.ReservationSendingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the DataSet in Results.
                RaiseEvent ReservationSendingCompleted(Me, New ReservationSendingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Blocking call sending an addressee string and returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://nutra.example/nutra/NutraService/UnsuccessfulReservationMessage", RequestNamespace:="http://nutra.example/nutra/NutraService", ResponseNamespace:="http://nutra.example/nutra/NutraService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UnsuccessfulReservationMessage(ByVal addressee As String) As System.Data.DataSet
            ' One-element argument array.
            Dim results() As Object = Me.Invoke("UnsuccessfulReservationMessage", New Object() {addressee})
            ' Casts the reply to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Non-blocking start.
        ''' </summary>
        Public Function BeginUnsuccessfulReservationMessage(ByVal addressee As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UnsuccessfulReservationMessage", New Object() {addressee}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes the call and returns the DataSet.
        ''' </summary>
        Public Function EndUnsuccessfulReservationMessage(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Delegates with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UnsuccessfulReservationMessageAsync(ByVal addressee As String)
            Me.UnsuccessfulReservationMessageAsync(addressee, Nothing)
        End Sub

        ''' <summary>
        ''' Event-based form.
        ''' </summary>
        Public Overloads Sub UnsuccessfulReservationMessageAsync(ByVal addressee As String, ByVal userState As Object)
            ' Binds the callback once.
            If (Me.UnsuccessfulReservationMessageOperationCompleted Is Nothing) Then
                Me.UnsuccessfulReservationMessageOperationCompleted = AddressOf Me.OnUnsuccessfulReservationMessageOperationCompleted
            End If
            ' Starts the request.
            Me.InvokeAsync("UnsuccessfulReservationMessage", New Object() {addressee}, Me.UnsuccessfulReservationMessageOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler.
        ''' </summary>
        Private Sub OnUnsuccessfulReservationMessageOperationCompleted(ByVal arg As Object)
            ' Skips the event without handlers.
            If (Not (Me.UnsuccessfulReservationMessageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the DataSet in Results.
                RaiseEvent UnsuccessfulReservationMessageCompleted(Me, New UnsuccessfulReservationMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Exposes the base cancellation publicly. It targets a pending call started through one of
        ''' the ...Async methods with the same userState; the matching Completed event then reports
        ''' Cancelled as True. Begin/End calls are not reached by it.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL is reported as not local, so it never triggers the credential reset in
            ' the Url setter.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Uri parses the whole string and throws UriFormatException for relative or malformed
            ' input; in the Url setter that exception occurs before the base Url is changed.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is the explicit port or the scheme's default, so a URL with no port counts as
            ' 80 for HTTP and fails this test; the host comparison ignores case, so LOCALHOST also
            ' matches.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
