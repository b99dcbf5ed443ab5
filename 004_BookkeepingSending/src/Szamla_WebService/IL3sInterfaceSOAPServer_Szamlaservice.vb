Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Szamla_WebService
    
    ''' <summary>
    ''' The binding name and namespace must match the service's WSDL binding. Each SoapInclude lets
    ''' the SOAP serializer write that derived type where a parameter or member is declared as a
    ''' base type. Removing one makes serializing an instance of that type fail at call time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="IL3sInterfaceSOAPServer_Szamlabinding", [Namespace]:="http://mve/L3sInterfaceSOAPServer"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TSztornoBizonylatRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TDataRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TIDRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TBizonylatIDRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TSpecBizonylatKontirozasRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TFokonyviTetelRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TBizonylatTetelRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TBaseResponse))>  _
    Public Class IL3sInterfaceSOAPServer_Szamlaservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each completion delegate is created on the first event-based call of its operation and
        ''' reused after that. Nothing else assigns these fields.
        ''' </summary>
        Private GetBizonylatCsatolmanyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetBizonylatCsatolmanyokAsync sets this to OnGetBizonylatCsatolmanyokOperationCompleted.
        ''' InvokeAsync runs that method when the single-response Mezo/Ertek lookup ends, and the
        ''' method raises GetBizonylatCsatolmanyokCompleted.
        ''' </summary>
        Private GetBizonylatCsatolmanyokOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' PrepareBizonylatCsatolmanyokAsync fills this in. Its target,
        ''' OnPrepareBizonylatCsatolmanyokOperationCompleted, delivers the TTransIDResponse that the
        ''' paged Fetch calls depend on.
        ''' </summary>
        Private PrepareBizonylatCsatolmanyokOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This holds the callback for FetchBizonylatCsatolmanyokAsync. The same delegate instance
        ''' serves every page request, so handlers can tell pages apart only through the userState
        ''' each call was given.
        ''' </summary>
        Private FetchBizonylatCsatolmanyokOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the completion route for InsertBizonylatCsatolmanyAsync and leads to
        ''' InsertBizonylatCsatolmanyCompleted. It stays Nothing for the whole life of the client if
        ''' only the synchronous or Begin/End forms are used.
        ''' </summary>
        Private InsertBizonylatCsatolmanyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for UpdateBizonylatCsatolmanyAsync. It is kept apart from the
        ''' Insert slot even though both send the same array type, so each operation raises only its
        ''' own event.
        ''' </summary>
        Private UpdateBizonylatCsatolmanyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for InsertOrUpdateSpecBizonylatCsatolmanyAsync. Its target raises
        ''' InsertOrUpdateSpecBizonylatCsatolmanyCompleted with whatever TIDkResponse the server
        ''' produced.
        ''' </summary>
        Private InsertOrUpdateSpecBizonylatCsatolmanyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for InsertSpecBizonylatKontirozasAsync. Completion goes to
        ''' OnInsertSpecBizonylatKontirozasOperationCompleted.
        ''' </summary>
        Private InsertSpecBizonylatKontirozasOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for InsertBizonylatAsync. The event raised from it carries the
        ''' results array whose first entry is the TInsertBizonylatResponse.
        ''' </summary>
        Private InsertBizonylatOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for BizonylatSztornoAsync, which ends in BizonylatSztornoCompleted
        ''' carrying the TBizonylatSztornoResponse results.
        ''' </summary>
        Private BizonylatSztornoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for GetVevoiBizonylatFejAsync, the lookup of a single record by ID.
        ''' </summary>
        Private GetVevoiBizonylatFejOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for GetVevoiBizonylatFejekAsync, which returns every Mezo/Ertek
        ''' match in one response.
        ''' </summary>
        Private GetVevoiBizonylatFejekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for PrepareVevoiBizonylatFejekAsync, the step of the paged form
        ''' that yields a TransID.
        ''' </summary>
        Private PrepareVevoiBizonylatFejekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for FetchVevoiBizonylatFejekAsync, the page step that sends
        ''' SessionID, TransID and Size.
        ''' </summary>
        Private FetchVevoiBizonylatFejekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for GetSzallitoiBizonylatFejAsync, the lookup of a single record by
        ''' ID.
        ''' </summary>
        Private GetSzallitoiBizonylatFejOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for GetSzallitoiBizonylatFejekAsync, the single-response Mezo/Ertek
        ''' lookup.
        ''' </summary>
        Private GetSzallitoiBizonylatFejekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for PrepareSzallitoiBizonylatFejekAsync. Its event hands back the
        ''' TTransIDResponse for the Fetch step.
        ''' </summary>
        Private PrepareSzallitoiBizonylatFejekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for FetchSzallitoiBizonylatFejekAsync. One delegate instance covers
        ''' every page fetched.
        ''' </summary>
        Private FetchSzallitoiBizonylatFejekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for GetBankBizonylatFejAsync, the lookup of a single record by ID.
        ''' </summary>
        Private GetBankBizonylatFejOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for GetBankBizonylatFejekAsync, the single-response Mezo/Ertek
        ''' lookup.
        ''' </summary>
        Private GetBankBizonylatFejekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for PrepareBankBizonylatFejekAsync, which leads to
        ''' PrepareBankBizonylatFejekCompleted.
        ''' </summary>
        Private PrepareBankBizonylatFejekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for FetchBankBizonylatFejekAsync, which leads to
        ''' FetchBankBizonylatFejekCompleted.
        ''' </summary>
        Private FetchBankBizonylatFejekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for GetPenztarBizonylatFejAsync, the lookup of a single record by
        ''' ID.
        ''' </summary>
        Private GetPenztarBizonylatFejOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for GetPenztarBizonylatFejekAsync, the single-response Mezo/Ertek
        ''' lookup.
        ''' </summary>
        Private GetPenztarBizonylatFejekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for PreparePenztarBizonylatFejekAsync. Its event is where the
        ''' TransID first becomes available to event-based callers.
        ''' </summary>
        Private PreparePenztarBizonylatFejekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for FetchPenztarBizonylatFejekAsync, routed to
        ''' OnFetchPenztarBizonylatFejekOperationCompleted.
        ''' </summary>
        Private FetchPenztarBizonylatFejekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for GetNyitottListaAsync, the single-response form of the
        ''' NyitottLista query.
        ''' </summary>
        Private GetNyitottListaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for PrepareNyitottListaAsync, the TransID step of the paged
        ''' NyitottLista query.
        ''' </summary>
        Private PrepareNyitottListaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for FetchNyitottListaAsync, the page step of the NyitottLista
        ''' query.
        ''' </summary>
        Private FetchNyitottListaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for GetKifutottListaAsync, the single-response form of the
        ''' KifutottLista query.
        ''' </summary>
        Private GetKifutottListaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for PrepareKifutottListaAsync, the TransID step of the paged
        ''' KifutottLista query.
        ''' </summary>
        Private PrepareKifutottListaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for FetchKifutottListaAsync, the page step of the KifutottLista
        ''' query.
        ''' </summary>
        Private FetchKifutottListaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for PDFVevoBizonylatAsync. Its event carries the whole
        ''' TPDFVevoBizonylatResponse in one results array.
        ''' </summary>
        Private PDFVevoBizonylatOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for GetEgyediGaltenoBizonylatAsync, the lookup of a single record
        ''' by ID.
        ''' </summary>
        Private GetEgyediGaltenoBizonylatOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for GetEgyediGaltenoBizonylatokAsync, the single-response
        ''' Mezo/Ertek lookup.
        ''' </summary>
        Private GetEgyediGaltenoBizonylatokOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for PrepareEgyediGaltenoBizonylatokAsync, which yields the TransID
        ''' for the paged form.
        ''' </summary>
        Private PrepareEgyediGaltenoBizonylatokOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the callback for FetchEgyediGaltenoBizonylatokAsync, the last pair in this class
        ''' to follow the lazy creation pattern.
        ''' </summary>
        Private FetchEgyediGaltenoBizonylatokOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while the constructor's automatic localhost choice of default credentials is
        ''' in force. Any direct assignment of UseDefaultCredentials sets it to true for good.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Runs once per client instance and leaves two things ready for every later call: the
        ''' endpoint in Url, and the useDefaultCredentialsSetExplicitly flag that the Url setter
        ''' reads. The default endpoint's host is not localhost, so with the address as written the
        ''' Else branch runs and the flag starts out true.
        ''' </summary>
        Public Sub New()
            ' The base constructor must run first. The shadowed Url setter reads MyBase.Url and
            ' MyBase.UseDefaultCredentials, and those need their initial values before the
            ' assignment below.
            MyBase.New
            ' This is the default endpoint. Assign Url after construction to target another
            ' server; the assignment goes through the shadowed setter.
            Me.Url = "http://server.example:61877/L3sInterfaceSOAPServer_Szamla/soap/IL3sInterfaceSOA"& _ 
                "PServer_Szamla"
            ' Me.Url has just gone through the shadowed setter. At that point the base URL was
            ' still its initial value, so the local-to-remote check could not fire there.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Default credentials are turned on only for a localhost endpoint on port 1024 or
                ' above. Every other endpoint keeps the base default.
                Me.UseDefaultCredentials = true
                ' This must run after the line above. Assigning UseDefaultCredentials goes through
                ' the shadowed setter, which sets the flag to true; this line puts it back to
                ' false so a later move to a remote Url clears the implicit credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local starting URL the current credential setting is marked as chosen,
                ' so later Url changes leave it as it is.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so every assignment, including the one in the constructor, passes
        ''' through the credential check below. Code that reaches the base class type directly skips
        ''' that check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads pass straight to the base value. The shadow adds behaviour only on
                ' assignment, so reading Url never touches the credential flag.
                Return MyBase.Url
            End Get
            Set
                ' The check reads MyBase.Url before the assignment below, so it compares the old
                ' URL with the new one. It only fires when the old URL was a localhost address
                ' with port 1024 or above, the new one is not, and nobody has set
                ' UseDefaultCredentials directly. Moving the assignment above this check would
                ' compare the new URL with itself, and the setting made in the constructor would
                ' then follow the client to a remote host.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so useDefaultCredentialsSetExplicitly
                    ' stays false. Going through the shadowed UseDefaultCredentials setter would
                    ' mark the value as chosen by the caller.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Trace: the old URL is localhost on port 8080, the flag is false, and value names
                ' a remote host. The check above turns the base credential setting off, then this
                ' line stores value. Had the caller assigned UseDefaultCredentials earlier, the
                ' flag would be true and the setting would travel unchanged to the new host.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller chose the value. Reads pass
        ''' straight through.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reads have no side effect on useDefaultCredentialsSetExplicitly, so code may
                ' inspect the setting freely without locking it in.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written before the flag is raised. The constructor depends on
                ' this setter raising the flag, which is why it lowers the flag again straight
                ' after using it.
                MyBase.UseDefaultCredentials = value
                ' Once the caller sets this, later Url changes never reset it. Only the value the
                ' constructor picked for a localhost URL can be undone by the Url setter.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event is raised only for calls started through the matching ...Async
        ''' method. Begin/End and synchronous calls never raise it.
        ''' </summary>
        Public Event GetBizonylatCsatolmanyCompleted As GetBizonylatCsatolmanyCompletedEventHandler
        
        ''' <summary>
        ''' The handler list lives in the hidden field GetBizonylatCsatolmanyokCompletedEvent that
        ''' VB creates for this event. OnGetBizonylatCsatolmanyokOperationCompleted tests that field
        ''' before raising.
        ''' </summary>
        Public Event GetBizonylatCsatolmanyokCompleted As GetBizonylatCsatolmanyokCompletedEventHandler
        
        ''' <summary>
        ''' Handlers receive PrepareBizonylatCsatolmanyokCompletedEventArgs. This is the natural
        ''' place to read the TransID and start FetchBizonylatCsatolmanyokAsync.
        ''' </summary>
        Public Event PrepareBizonylatCsatolmanyokCompleted As PrepareBizonylatCsatolmanyokCompletedEventHandler
        
        ''' <summary>
        ''' This is raised once per FetchBizonylatCsatolmanyokAsync call. Several pages in flight
        ''' give several separate raisings, told apart by UserState.
        ''' </summary>
        Public Event FetchBizonylatCsatolmanyokCompleted As FetchBizonylatCsatolmanyokCompletedEventHandler
        
        ''' <summary>
        ''' This carries the Results, Error, Cancelled and UserState of an
        ''' InsertBizonylatCsatolmanyAsync call, copied unchanged from InvokeCompletedEventArgs.
        ''' </summary>
        Public Event InsertBizonylatCsatolmanyCompleted As InsertBizonylatCsatolmanyCompletedEventHandler
        
        ''' <summary>
        ''' This is raised from OnUpdateBizonylatCsatolmanyOperationCompleted and never from the
        ''' Insert path, although both operations share an array type.
        ''' </summary>
        Public Event UpdateBizonylatCsatolmanyCompleted As UpdateBizonylatCsatolmanyCompletedEventHandler
        
        ''' <summary>
        ''' This is raised when InsertOrUpdateSpecBizonylatCsatolmanyAsync completes, is cancelled
        ''' or fails. Error and Cancelled tell these apart.
        ''' </summary>
        Public Event InsertOrUpdateSpecBizonylatCsatolmanyCompleted As InsertOrUpdateSpecBizonylatCsatolmanyCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for InsertSpecBizonylatKontirozasAsync calls only. Handlers see the
        ''' TIDkResponse results as produced by the server.
        ''' </summary>
        Public Event InsertSpecBizonylatKontirozasCompleted As InsertSpecBizonylatKontirozasCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for InsertBizonylatAsync. A transport failure or SOAP fault arrives here
        ''' through Error rather than as a thrown exception.
        ''' </summary>
        Public Event InsertBizonylatCompleted As InsertBizonylatCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for BizonylatSztornoAsync with the TBizonylatSztornoResponse results and
        ''' the caller's userState.
        ''' </summary>
        Public Event BizonylatSztornoCompleted As BizonylatSztornoCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for GetVevoiBizonylatFejAsync. Its hidden backing field is
        ''' GetVevoiBizonylatFejCompletedEvent.
        ''' </summary>
        Public Event GetVevoiBizonylatFejCompleted As GetVevoiBizonylatFejCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for GetVevoiBizonylatFejekAsync, the single-response lookup, with all
        ''' matches in one results array.
        ''' </summary>
        Public Event GetVevoiBizonylatFejekCompleted As GetVevoiBizonylatFejekCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for PrepareVevoiBizonylatFejekAsync. Handlers take the TransID from here
        ''' before fetching pages.
        ''' </summary>
        Public Event PrepareVevoiBizonylatFejekCompleted As PrepareVevoiBizonylatFejekCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for each FetchVevoiBizonylatFejekAsync call. There is one event per page
        ''' request.
        ''' </summary>
        Public Event FetchVevoiBizonylatFejekCompleted As FetchVevoiBizonylatFejekCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for GetSzallitoiBizonylatFejAsync, the single-record lookup.
        ''' </summary>
        Public Event GetSzallitoiBizonylatFejCompleted As GetSzallitoiBizonylatFejCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for GetSzallitoiBizonylatFejekAsync, with every match in one response.
        ''' </summary>
        Public Event GetSzallitoiBizonylatFejekCompleted As GetSzallitoiBizonylatFejekCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for PrepareSzallitoiBizonylatFejekAsync and carries the TTransIDResponse
        ''' results.
        ''' </summary>
        Public Event PrepareSzallitoiBizonylatFejekCompleted As PrepareSzallitoiBizonylatFejekCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for each FetchSzallitoiBizonylatFejekAsync page request.
        ''' </summary>
        Public Event FetchSzallitoiBizonylatFejekCompleted As FetchSzallitoiBizonylatFejekCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for GetBankBizonylatFejAsync, the single-record lookup.
        ''' </summary>
        Public Event GetBankBizonylatFejCompleted As GetBankBizonylatFejCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for GetBankBizonylatFejekAsync, with every match in one response.
        ''' </summary>
        Public Event GetBankBizonylatFejekCompleted As GetBankBizonylatFejekCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for PrepareBankBizonylatFejekAsync and carries the TTransIDResponse
        ''' results.
        ''' </summary>
        Public Event PrepareBankBizonylatFejekCompleted As PrepareBankBizonylatFejekCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for each FetchBankBizonylatFejekAsync page request.
        ''' </summary>
        Public Event FetchBankBizonylatFejekCompleted As FetchBankBizonylatFejekCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for GetPenztarBizonylatFejAsync, the single-record lookup.
        ''' </summary>
        Public Event GetPenztarBizonylatFejCompleted As GetPenztarBizonylatFejCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for GetPenztarBizonylatFejekAsync, with every match in one response.
        ''' </summary>
        Public Event GetPenztarBizonylatFejekCompleted As GetPenztarBizonylatFejekCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for PreparePenztarBizonylatFejekAsync and carries the TTransIDResponse
        ''' results.
        ''' </summary>
        Public Event PreparePenztarBizonylatFejekCompleted As PreparePenztarBizonylatFejekCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for each FetchPenztarBizonylatFejekAsync page request.
        ''' </summary>
        Public Event FetchPenztarBizonylatFejekCompleted As FetchPenztarBizonylatFejekCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for GetNyitottListaAsync, with the whole TGetNyitottListaResponse in one
        ''' results array.
        ''' </summary>
        Public Event GetNyitottListaCompleted As GetNyitottListaCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for PrepareNyitottListaAsync and carries the TransID result for
        ''' FetchNyitottListaAsync.
        ''' </summary>
        Public Event PrepareNyitottListaCompleted As PrepareNyitottListaCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for each FetchNyitottListaAsync page request.
        ''' </summary>
        Public Event FetchNyitottListaCompleted As FetchNyitottListaCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for GetKifutottListaAsync, with the whole TGetKifutottListaResponse in
        ''' one results array.
        ''' </summary>
        Public Event GetKifutottListaCompleted As GetKifutottListaCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for PrepareKifutottListaAsync and carries the TransID result for
        ''' FetchKifutottListaAsync.
        ''' </summary>
        Public Event PrepareKifutottListaCompleted As PrepareKifutottListaCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for each FetchKifutottListaAsync page request.
        ''' </summary>
        Public Event FetchKifutottListaCompleted As FetchKifutottListaCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for PDFVevoBizonylatAsync. The results array holds the
        ''' TPDFVevoBizonylatResponse.
        ''' </summary>
        Public Event PDFVevoBizonylatCompleted As PDFVevoBizonylatCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for GetEgyediGaltenoBizonylatAsync, the single-record lookup.
        ''' </summary>
        Public Event GetEgyediGaltenoBizonylatCompleted As GetEgyediGaltenoBizonylatCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for GetEgyediGaltenoBizonylatokAsync, with every match in one response.
        ''' </summary>
        Public Event GetEgyediGaltenoBizonylatokCompleted As GetEgyediGaltenoBizonylatokCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for PrepareEgyediGaltenoBizonylatokAsync and carries the TTransIDResponse
        ''' results.
        ''' </summary>
        Public Event PrepareEgyediGaltenoBizonylatokCompleted As PrepareEgyediGaltenoBizonylatokCompletedEventHandler
        
        ''' <summary>
        ''' This is raised for each FetchEgyediGaltenoBizonylatokAsync page request. It is the last
        ''' event declared here.
        ''' </summary>
        Public Event FetchEgyediGaltenoBizonylatokCompleted As FetchEgyediGaltenoBizonylatokCompletedEventHandler
        
        ''' <summary>
        ''' In SOAP RPC style the parameter names become the request element names, and "return"
        ''' names the response element. Renaming SessionID, Conn or ID, or changing the action or
        ''' namespaces, changes the message on the wire. A SOAP fault surfaces as SoapException and
        ''' a transport failure as WebException.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetBizonylatCsatolmany", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetBizonylatCsatolmany(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetBizonylatCsatolmanyResponse
            ' The string must equal this method's own name, because Invoke finds the SOAP metadata
            ' by that name. The object array must follow the parameter order of the signature.
            Dim results() As Object = Me.Invoke("GetBizonylatCsatolmany", New Object() {SessionID, Conn, ID})
            ' An RPC call with no ByRef parameters returns one result, the return value, at index
            ' 0.
            Return CType(results(0),TGetBizonylatCsatolmanyResponse)
        End Function
        
        ''' <summary>
        ''' BeginInvoke takes its SOAP metadata from the synchronous GetBizonylatCsatolmany method
        ''' named here. That method must stay even if only the asynchronous forms are used.
        ''' </summary>
        Public Function BeginGetBizonylatCsatolmany(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This returns at once while the request runs in the background. If callback is not
            ' Nothing it runs when the request ends, and asyncState comes back through
            ' IAsyncResult.AsyncState. The argument array keeps the same order as the synchronous
            ' form.
            Return Me.BeginInvoke("GetBizonylatCsatolmany", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginGetBizonylatCsatolmany. A fault or transport error
        ''' from the call is thrown here, not in Begin.
        ''' </summary>
        Public Function EndGetBizonylatCsatolmany(ByVal asyncResult As System.IAsyncResult) As TGetBizonylatCsatolmanyResponse
            ' EndInvoke waits if the call has not yet finished, so calling it right after Begin
            ' blocks just like the synchronous form.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same index-0 rule applies as in the synchronous form. If results(0) is Nothing,
            ' CType passes Nothing through, so callers should test the response before use.
            Return CType(results(0),TGetBizonylatCsatolmanyResponse)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState means this call cannot be told apart from others in
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub GetBizonylatCsatolmanyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' This forwards to the four-argument overload, so the delegate caching and the
            ' InvokeAsync call live in one place.
            Me.GetBizonylatCsatolmanyAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back in the Completed event and is the key CancelAsync uses to find this
        ''' call.
        ''' </summary>
        Public Overloads Sub GetBizonylatCsatolmanyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' The delegate is created once, on first use, so repeated calls do not allocate a new
            ' callback.
            If (Me.GetBizonylatCsatolmanyOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance, so the Completed event is raised
                ' on the same client object that started the call.
                Me.GetBizonylatCsatolmanyOperationCompleted = AddressOf Me.OnGetBizonylatCsatolmanyOperationCompleted
            End If
            ' InvokeAsync captures the current synchronization context. In a UI application the
            ' callback, and with it the Completed event, therefore runs on the thread that made
            ' this call.
            Me.InvokeAsync("GetBizonylatCsatolmany", New Object() {SessionID, Conn, ID}, Me.GetBizonylatCsatolmanyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs through the SendOrPostCallback passed to InvokeAsync. Error, Cancelled and
        ''' UserState are passed on as they are.
        ''' </summary>
        Private Sub OnGetBizonylatCsatolmanyOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the result is dropped and nothing else observes the
            ' outcome, including any error.
            If (Not (Me.GetBizonylatCsatolmanyCompletedEvent) Is Nothing) Then
                ' The argument is always the InvokeCompletedEventArgs that InvokeAsync hands to
                ' its callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Me is passed as sender, so one handler shared by several client instances can
                ' tell which client finished.
                RaiseEvent GetBizonylatCsatolmanyCompleted(Me, New GetBizonylatCsatolmanyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up records by a Mezo/Ertek pair in a single round trip. Both strings are sent
        ''' unchecked; empty or Nothing values go to the server as they are.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetBizonylatCsatolmanyok", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetBizonylatCsatolmanyok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetBizonylatCsatolmanyokResponse
            ' Mezo and Ertek follow Conn as separate string elements, in the order given here.
            ' Swapping them in the array would send each value under the other's element.
            Dim results() As Object = Me.Invoke("GetBizonylatCsatolmanyok", New Object() {SessionID, Conn, Mezo, Ertek})
            ' The whole match set arrives in one TGetBizonylatCsatolmanyokResponse. There is no
            ' paging here, unlike the Prepare/Fetch pair.
            Return CType(results(0),TGetBizonylatCsatolmanyokResponse)
        End Function
        
        ''' <summary>
        ''' This takes the same four data parameters as the synchronous form, then callback and
        ''' asyncState for the Begin/End pattern.
        ''' </summary>
        Public Function BeginGetBizonylatCsatolmanyok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name passed here must match the synchronous method's name, because
            ' BeginInvoke reads that method's SOAP attributes.
            Return Me.BeginInvoke("GetBizonylatCsatolmanyok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only an IAsyncResult returned by BeginGetBizonylatCsatolmanyok, since the results
        ''' are cast to this operation's response type.
        ''' </summary>
        Public Function EndGetBizonylatCsatolmanyok(ByVal asyncResult As System.IAsyncResult) As TGetBizonylatCsatolmanyokResponse
            ' EndInvoke rethrows any SOAP fault or transport error from the background request at
            ' this point.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast matches the type at index 0 of the synchronous form, so Begin/End and
            ' synchronous callers get identical objects.
            Return CType(results(0),TGetBizonylatCsatolmanyokResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState, so CancelAsync cannot single out this call.
        ''' </summary>
        Public Overloads Sub GetBizonylatCsatolmanyokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' This overload only adds Nothing as userState. Every real work step is in the
            ' overload below.
            Me.GetBizonylatCsatolmanyokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in GetBizonylatCsatolmanyokCompleted and identifies the call
        ''' for CancelAsync.
        ''' </summary>
        Public Overloads Sub GetBizonylatCsatolmanyokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The check and the assignment are not locked. Two threads starting the first call
            ' together may each create a delegate, and both point at the same handler.
            If (Me.GetBizonylatCsatolmanyokOperationCompleted Is Nothing) Then
                ' The target is the private handler just below. Nothing else in the class calls it
                ' directly.
                Me.GetBizonylatCsatolmanyokOperationCompleted = AddressOf Me.OnGetBizonylatCsatolmanyokOperationCompleted
            End If
            ' Each outstanding call needs its own userState object, since the base class tracks
            ' pending calls and CancelAsync requests by it.
            Me.InvokeAsync("GetBizonylatCsatolmanyok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetBizonylatCsatolmanyokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetBizonylatCsatolmanyokOperationCompleted(ByVal arg As Object)
            ' The field tested here is the hidden backing field VB creates for
            ' GetBizonylatCsatolmanyokCompleted. It is Nothing while no handler is attached.
            If (Not (Me.GetBizonylatCsatolmanyokCompletedEvent) Is Nothing) Then
                ' The base class always hands InvokeCompletedEventArgs to this callback, which is
                ' why the cast can be unconditional.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed as the raw object array. The event args class is what exposes
                ' index 0 as the typed result.
                RaiseEvent GetBizonylatCsatolmanyokCompleted(Me, New GetBizonylatCsatolmanyokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same Mezo/Ertek filter as GetBizonylatCsatolmanyok but returns a
        ''' TTransIDResponse. Its TransID feeds FetchBizonylatCsatolmanyok.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#PrepareBizonylatCsatolma"& _ 
            "nyok", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function PrepareBizonylatCsatolmanyok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The request shape matches GetBizonylatCsatolmanyok exactly; only the operation name
            ' differs. Because of that, a mistake in the name string silently runs the other
            ' operation.
            Dim results() As Object = Me.Invoke("PrepareBizonylatCsatolmanyok", New Object() {SessionID, Conn, Mezo, Ertek})
            ' Every Prepare operation in this class returns TTransIDResponse. Nothing in the types
            ' stops a TransID from one Prepare being passed to the wrong Fetch.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This is the asynchronous start of the Prepare step. A Fetch may begin only after the
        ''' matching End call has produced the TransID.
        ''' </summary>
        Public Function BeginPrepareBizonylatCsatolmanyok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This is the Begin form of PrepareBizonylatCsatolmanyok. The array order matches the
            ' synchronous call.
            Return Me.BeginInvoke("PrepareBizonylatCsatolmanyok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' A failed Prepare throws here, and no TransID exists to fetch with in that case.
        ''' </summary>
        Public Function EndPrepareBizonylatCsatolmanyok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' This blocks until the Prepare request finishes if it has not already done so.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The TTransIDResponse returned here is the only source of the TransID for the
            ' following Fetch calls.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState. It is fine for a single Prepare, but no other
        ''' call in flight can then share that state.
        ''' </summary>
        Public Overloads Sub PrepareBizonylatCsatolmanyokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the five-argument overload, which does the actual work.
            Me.PrepareBizonylatCsatolmanyokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' PrepareBizonylatCsatolmanyokCompleted carries the TTransIDResponse. Start the Fetch
        ''' calls only from that handler or after it.
        ''' </summary>
        Public Overloads Sub PrepareBizonylatCsatolmanyokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on the first PrepareBizonylatCsatolmanyokAsync call and
            ' reused afterwards.
            If (Me.PrepareBizonylatCsatolmanyokOperationCompleted Is Nothing) Then
                ' This binds OnPrepareBizonylatCsatolmanyokOperationCompleted to this instance.
                Me.PrepareBizonylatCsatolmanyokOperationCompleted = AddressOf Me.OnPrepareBizonylatCsatolmanyokOperationCompleted
            End If
            ' The completion event fires on the captured synchronization context, the same as for
            ' the other ...Async methods.
            Me.InvokeAsync("PrepareBizonylatCsatolmanyok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareBizonylatCsatolmanyokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnPrepareBizonylatCsatolmanyokOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the TransID produced by this call cannot be read anywhere.
            If (Not (Me.PrepareBizonylatCsatolmanyokCompletedEvent) Is Nothing) Then
                ' This recovers the base class completion data from the untyped callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchanged, so a handler must check them
                ' before using the TransID.
                RaiseEvent PrepareBizonylatCsatolmanyokCompleted(Me, New PrepareBizonylatCsatolmanyokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetch sends no Conn; it depends on the TransID from PrepareBizonylatCsatolmanyok. Size
        ''' is sent as an unchecked Integer, so zero or negative values reach the server unchanged.
        ''' The result type matches GetBizonylatCsatolmanyok, so one-shot and paged results can
        ''' share handling code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#FetchBizonylatCsatolma"& _ 
            "nyok", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function FetchBizonylatCsatolmanyok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetBizonylatCsatolmanyokResponse
            ' Size is sent as an Integer in the third position. For example, Size 50 goes out as
            ' the value 50, and the client never compares it against anything.
            Dim results() As Object = Me.Invoke("FetchBizonylatCsatolmanyok", New Object() {SessionID, TransID, Size})
            ' Each page comes back in the same response type as the one-shot
            ' GetBizonylatCsatolmanyok, so both paths can be handled by shared code.
            Return CType(results(0),TGetBizonylatCsatolmanyokResponse)
        End Function
        
        ''' <summary>
        ''' The argument order is SessionID, TransID, Size, the same as the synchronous
        ''' FetchBizonylatCsatolmanyok.
        ''' </summary>
        Public Function BeginFetchBizonylatCsatolmanyok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke is given the synchronous method's name to find its SOAP metadata, with
            ' SessionID, TransID and Size in that order.
            Return Me.BeginInvoke("FetchBizonylatCsatolmanyok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass the IAsyncResult of the matching Begin call. Results are cast to
        ''' TGetBizonylatCsatolmanyokResponse.
        ''' </summary>
        Public Function EndFetchBizonylatCsatolmanyok(ByVal asyncResult As System.IAsyncResult) As TGetBizonylatCsatolmanyokResponse
            ' A fault for this page is thrown here, not in the Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This returns the page as the typed response taken from index 0.
            Return CType(results(0),TGetBizonylatCsatolmanyokResponse)
        End Function
        
        ''' <summary>
        ''' The three-argument overload leaves userState as Nothing. With several pages outstanding
        ''' they then cannot be told apart in the Completed event.
        ''' </summary>
        Public Overloads Sub FetchBizonylatCsatolmanyokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' This forwards to the overload that takes userState.
            Me.FetchBizonylatCsatolmanyokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        ''' <summary>
        ''' Fetch calls for one TransID are independent requests. Overlapping them gives no ordering
        ''' guarantee between their Completed events.
        ''' </summary>
        Public Overloads Sub FetchBizonylatCsatolmanyokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The callback is created lazily and shared by every Fetch page call on this instance.
            If (Me.FetchBizonylatCsatolmanyokOperationCompleted Is Nothing) Then
                ' This points the shared callback at
                ' OnFetchBizonylatCsatolmanyokOperationCompleted.
                Me.FetchBizonylatCsatolmanyokOperationCompleted = AddressOf Me.OnFetchBizonylatCsatolmanyokOperationCompleted
            End If
            ' The request carries only SessionID, TransID and Size; unlike Prepare, no Conn is
            ' sent.
            Me.InvokeAsync("FetchBizonylatCsatolmanyok", New Object() {SessionID, TransID, Size}, Me.FetchBizonylatCsatolmanyokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnFetchBizonylatCsatolmanyokOperationCompleted(ByVal arg As Object)
            ' This tests the hidden FetchBizonylatCsatolmanyokCompletedEvent field, so the args
            ' object is built only when a handler exists.
            If (Not (Me.FetchBizonylatCsatolmanyokCompletedEvent) Is Nothing) Then
                ' This takes the typed completion data out of the untyped callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is passed through, which is how a handler matches the page result to
                ' the request that asked for it.
                RaiseEvent FetchBizonylatCsatolmanyokCompleted(Me, New FetchBizonylatCsatolmanyokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adatok is sent whole in one request, with no client-side check for Nothing, an empty
        ''' array or duplicate entries. The TIDkResponse is whatever the server returns for that
        ''' array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#InsertBizonylatCsatol"& _ 
            "many", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function InsertBizonylatCsatolmany(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatCsatolmanyRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' The array reference goes into the argument list as it is. The serializer writes
            ' whatever the elements hold when the request is sent.
            Dim results() As Object = Me.Invoke("InsertBizonylatCsatolmany", New Object() {SessionID, Conn, Adatok})
            ' The TIDkResponse is returned as received. Nothing in the client relates its entries
            ' to the positions in Adatok.
            Return CType(results(0),TIDkResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of the insert. The Adatok array is read when the request is
        ''' serialized, so change it only after the call has finished.
        ''' </summary>
        Public Function BeginInsertBizonylatCsatolmany(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatCsatolmanyRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument order SessionID, Conn, Adatok must stay the same as in the synchronous
            ' form.
            Return Me.BeginInvoke("InsertBizonylatCsatolmany", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginInsertBizonylatCsatolmany.
        ''' </summary>
        Public Function EndInsertBizonylatCsatolmany(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' A fault raised while inserting surfaces here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The typed TIDkResponse is taken from index 0.
            Return CType(results(0),TIDkResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub InsertBizonylatCsatolmanyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatCsatolmanyRemotable)
            ' This calls the overload below with userState left as Nothing.
            Me.InsertBizonylatCsatolmanyAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in InsertBizonylatCsatolmanyCompleted and keys CancelAsync.
        ''' Cancelling does not undo work the server has already done.
        ''' </summary>
        Public Overloads Sub InsertBizonylatCsatolmanyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatCsatolmanyRemotable, ByVal userState As Object)
            ' The callback is created on first use of InsertBizonylatCsatolmanyAsync.
            If (Me.InsertBizonylatCsatolmanyOperationCompleted Is Nothing) Then
                ' This binds OnInsertBizonylatCsatolmanyOperationCompleted for every later
                ' asynchronous insert.
                Me.InsertBizonylatCsatolmanyOperationCompleted = AddressOf Me.OnInsertBizonylatCsatolmanyOperationCompleted
            End If
            ' This starts the insert asynchronously, and completion is posted to the captured
            ' context.
            Me.InvokeAsync("InsertBizonylatCsatolmany", New Object() {SessionID, Conn, Adatok}, Me.InsertBizonylatCsatolmanyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnInsertBizonylatCsatolmanyOperationCompleted(ByVal arg As Object)
            ' Without an attached handler, an insert error reported through this callback goes
            ' unobserved.
            If (Not (Me.InsertBizonylatCsatolmanyCompletedEvent) Is Nothing) Then
                ' This casts the callback argument to the base class completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises InsertBizonylatCsatolmanyCompleted with the raw results array and
                ' status.
                RaiseEvent InsertBizonylatCsatolmanyCompleted(Me, New InsertBizonylatCsatolmanyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same array type as InsertBizonylatCsatolmany and also returns TIDkResponse.
        ''' Only the operation name sent to the server differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#UpdateBizonylatCsatolm"& _ 
            "any", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function UpdateBizonylatCsatolmany(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatCsatolmanyRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' The same three-part argument list as the insert is sent under the operation name
            ' UpdateBizonylatCsatolmany.
            Dim results() As Object = Me.Invoke("UpdateBizonylatCsatolmany", New Object() {SessionID, Conn, Adatok})
            ' This returns the server's TIDkResponse for the update.
            Return CType(results(0),TIDkResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of the update, taking callback and asyncState last.
        ''' </summary>
        Public Function BeginUpdateBizonylatCsatolmany(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatCsatolmanyRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name string selects the synchronous UpdateBizonylatCsatolmany's SOAP metadata.
            Return Me.BeginInvoke("UpdateBizonylatCsatolmany", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginUpdateBizonylatCsatolmany.
        ''' </summary>
        Public Function EndUpdateBizonylatCsatolmany(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' Any failure of the update is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the TIDkResponse from index 0.
            Return CType(results(0),TIDkResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateBizonylatCsatolmanyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatCsatolmanyRemotable)
            ' The call goes to the five-argument overload below.
            Me.UpdateBizonylatCsatolmanyAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in UpdateBizonylatCsatolmanyCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub UpdateBizonylatCsatolmanyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatCsatolmanyRemotable, ByVal userState As Object)
            ' The update callback is created once per client instance.
            If (Me.UpdateBizonylatCsatolmanyOperationCompleted Is Nothing) Then
                ' This points the callback at OnUpdateBizonylatCsatolmanyOperationCompleted.
                Me.UpdateBizonylatCsatolmanyOperationCompleted = AddressOf Me.OnUpdateBizonylatCsatolmanyOperationCompleted
            End If
            ' This starts the update asynchronously with the caller's userState.
            Me.InvokeAsync("UpdateBizonylatCsatolmany", New Object() {SessionID, Conn, Adatok}, Me.UpdateBizonylatCsatolmanyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnUpdateBizonylatCsatolmanyOperationCompleted(ByVal arg As Object)
            ' The event args are built only when a handler is attached to
            ' UpdateBizonylatCsatolmanyCompleted.
            If (Not (Me.UpdateBizonylatCsatolmanyCompletedEvent) Is Nothing) Then
                ' This casts the untyped callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises UpdateBizonylatCsatolmanyCompleted with results, error, cancel flag
                ' and userState.
                RaiseEvent UpdateBizonylatCsatolmanyCompleted(Me, New UpdateBizonylatCsatolmanyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same TBizonylatCsatolmanyRemotable array as the Insert and Update calls, under
        ''' its own operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#InsertOrUpdateSpecBiz"& _ 
            "onylatCsatolmany", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function InsertOrUpdateSpecBizonylatCsatolmany(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatCsatolmanyRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' The same array type as Insert and Update is sent under a third operation name. Only
            ' this string decides which server operation runs.
            Dim results() As Object = Me.Invoke("InsertOrUpdateSpecBizonylatCsatolmany", New Object() {SessionID, Conn, Adatok})
            ' This returns the TIDkResponse produced by the server for this operation.
            Return CType(results(0),TIDkResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of InsertOrUpdateSpecBizonylatCsatolmany.
        ''' </summary>
        Public Function BeginInsertOrUpdateSpecBizonylatCsatolmany(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatCsatolmanyRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Keep this name identical to the synchronous method, or BeginInvoke cannot find the
            ' metadata.
            Return Me.BeginInvoke("InsertOrUpdateSpecBizonylatCsatolmany", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginInsertOrUpdateSpecBizonylatCsatolmany.
        ''' </summary>
        Public Function EndInsertOrUpdateSpecBizonylatCsatolmany(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' A fault raised by this operation surfaces here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the TIDkResponse from index 0.
            Return CType(results(0),TIDkResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub InsertOrUpdateSpecBizonylatCsatolmanyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatCsatolmanyRemotable)
            ' The call goes to the overload that takes userState.
            Me.InsertOrUpdateSpecBizonylatCsatolmanyAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in InsertOrUpdateSpecBizonylatCsatolmanyCompleted and keys
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub InsertOrUpdateSpecBizonylatCsatolmanyAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatCsatolmanyRemotable, ByVal userState As Object)
            ' The callback is created lazily for this operation.
            If (Me.InsertOrUpdateSpecBizonylatCsatolmanyOperationCompleted Is Nothing) Then
                ' This binds OnInsertOrUpdateSpecBizonylatCsatolmanyOperationCompleted.
                Me.InsertOrUpdateSpecBizonylatCsatolmanyOperationCompleted = AddressOf Me.OnInsertOrUpdateSpecBizonylatCsatolmanyOperationCompleted
            End If
            ' This starts the operation asynchronously.
            Me.InvokeAsync("InsertOrUpdateSpecBizonylatCsatolmany", New Object() {SessionID, Conn, Adatok}, Me.InsertOrUpdateSpecBizonylatCsatolmanyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnInsertOrUpdateSpecBizonylatCsatolmanyOperationCompleted(ByVal arg As Object)
            ' This tests the hidden InsertOrUpdateSpecBizonylatCsatolmanyCompletedEvent field.
            If (Not (Me.InsertOrUpdateSpecBizonylatCsatolmanyCompletedEvent) Is Nothing) Then
                ' This casts the callback argument to InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises the Completed event with the unchanged completion data.
                RaiseEvent InsertOrUpdateSpecBizonylatCsatolmanyCompleted(Me, New InsertOrUpdateSpecBizonylatCsatolmanyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' TSpecBizonylatKontirozasRemotable is listed in the class SoapInclude attributes, so
        ''' instances of it can be serialized where a base type is declared.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#InsertSpecBizonylatKon"& _ 
            "tirozas", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function InsertSpecBizonylatKontirozas(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSpecBizonylatKontirozasRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TIDkResponse
            ' Adatok is typed as TSpecBizonylatKontirozasRemotable, so a different array type is
            ' rejected when the code compiles, not at the server.
            Dim results() As Object = Me.Invoke("InsertSpecBizonylatKontirozas", New Object() {SessionID, Conn, Adatok})
            ' This returns the server's TIDkResponse for the submitted entries.
            Return CType(results(0),TIDkResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of InsertSpecBizonylatKontirozas.
        ''' </summary>
        Public Function BeginInsertSpecBizonylatKontirozas(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSpecBizonylatKontirozasRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the order of the synchronous form.
            Return Me.BeginInvoke("InsertSpecBizonylatKontirozas", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginInsertSpecBizonylatKontirozas.
        ''' </summary>
        Public Function EndInsertSpecBizonylatKontirozas(ByVal asyncResult As System.IAsyncResult) As TIDkResponse
            ' A fault from the server is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the TIDkResponse from index 0.
            Return CType(results(0),TIDkResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub InsertSpecBizonylatKontirozasAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSpecBizonylatKontirozasRemotable)
            ' The call goes to the overload below.
            Me.InsertSpecBizonylatKontirozasAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in InsertSpecBizonylatKontirozasCompleted and keys
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub InsertSpecBizonylatKontirozasAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSpecBizonylatKontirozasRemotable, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.InsertSpecBizonylatKontirozasOperationCompleted Is Nothing) Then
                ' This binds OnInsertSpecBizonylatKontirozasOperationCompleted.
                Me.InsertSpecBizonylatKontirozasOperationCompleted = AddressOf Me.OnInsertSpecBizonylatKontirozasOperationCompleted
            End If
            ' This starts the call asynchronously, and completion is posted to the captured
            ' context.
            Me.InvokeAsync("InsertSpecBizonylatKontirozas", New Object() {SessionID, Conn, Adatok}, Me.InsertSpecBizonylatKontirozasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnInsertSpecBizonylatKontirozasOperationCompleted(ByVal arg As Object)
            ' This tests the hidden InsertSpecBizonylatKontirozasCompletedEvent field.
            If (Not (Me.InsertSpecBizonylatKontirozasCompletedEvent) Is Nothing) Then
                ' This casts the untyped argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises InsertSpecBizonylatKontirozasCompleted.
                RaiseEvent InsertSpecBizonylatKontirozasCompleted(Me, New InsertSpecBizonylatKontirozasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the whole TBizonylatRemotable array in one request. Nested line items of the
        ''' derived types listed in SoapInclude are serialized with their own types.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#InsertBizonylat", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function InsertBizonylat(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TInsertBizonylatResponse
            ' The synchronous call blocks for the whole round trip. With a large Adatok array it
            ' must still finish within the base Timeout, or a WebException is thrown.
            Dim results() As Object = Me.Invoke("InsertBizonylat", New Object() {SessionID, Conn, Adatok})
            ' The response type here is TInsertBizonylatResponse, unlike the TIDkResponse of the
            ' attachment inserts.
            Return CType(results(0),TInsertBizonylatResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of InsertBizonylat. Leave Adatok untouched until End has
        ''' returned.
        ''' </summary>
        Public Function BeginInsertBizonylat(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name matches the synchronous method so BeginInvoke can find the metadata.
            Return Me.BeginInvoke("InsertBizonylat", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' A fault raised while the documents are posted is thrown here. The server may still have
        ''' stored part of the array; this method does not check for that.
        ''' </summary>
        Public Function EndInsertBizonylat(ByVal asyncResult As System.IAsyncResult) As TInsertBizonylatResponse
            ' This waits for the posting to finish if it is still running.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the TInsertBizonylatResponse from index 0.
            Return CType(results(0),TInsertBizonylatResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub InsertBizonylatAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatRemotable)
            ' The call goes to the five-argument overload.
            Me.InsertBizonylatAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in InsertBizonylatCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub InsertBizonylatAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TBizonylatRemotable, ByVal userState As Object)
            ' The callback is created on the first InsertBizonylatAsync call.
            If (Me.InsertBizonylatOperationCompleted Is Nothing) Then
                ' This binds OnInsertBizonylatOperationCompleted.
                Me.InsertBizonylatOperationCompleted = AddressOf Me.OnInsertBizonylatOperationCompleted
            End If
            ' This starts the posting asynchronously with the caller's userState.
            Me.InvokeAsync("InsertBizonylat", New Object() {SessionID, Conn, Adatok}, Me.InsertBizonylatOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnInsertBizonylatOperationCompleted(ByVal arg As Object)
            ' This tests the hidden InsertBizonylatCompletedEvent field.
            If (Not (Me.InsertBizonylatCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises InsertBizonylatCompleted, with Error set if the server or transport
                ' failed.
                RaiseEvent InsertBizonylatCompleted(Me, New InsertBizonylatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' TSztornoBizonylatRemotable is listed in the class SoapInclude attributes. The array is
        ''' sent in one request with no client-side checks.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#BizonylatSztorno", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function BizonylatSztorno(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSztornoBizonylatRemotable) As <System.Xml.Serialization.SoapElementAttribute("return")> TBizonylatSztornoResponse
            ' The whole TSztornoBizonylatRemotable array goes in one request after SessionID and
            ' Conn.
            Dim results() As Object = Me.Invoke("BizonylatSztorno", New Object() {SessionID, Conn, Adatok})
            ' This returns the result as TBizonylatSztornoResponse, a type used by no other
            ' operation here.
            Return CType(results(0),TBizonylatSztornoResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of BizonylatSztorno.
        ''' </summary>
        Public Function BeginBizonylatSztorno(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSztornoBizonylatRemotable, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument order matches the synchronous call.
            Return Me.BeginInvoke("BizonylatSztorno", New Object() {SessionID, Conn, Adatok}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginBizonylatSztorno.
        ''' </summary>
        Public Function EndBizonylatSztorno(ByVal asyncResult As System.IAsyncResult) As TBizonylatSztornoResponse
            ' A fault from the server is thrown at this point.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the TBizonylatSztornoResponse from index 0.
            Return CType(results(0),TBizonylatSztornoResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BizonylatSztornoAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSztornoBizonylatRemotable)
            ' The call goes to the overload below.
            Me.BizonylatSztornoAsync(SessionID, Conn, Adatok, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in BizonylatSztornoCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub BizonylatSztornoAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Adatok() As TSztornoBizonylatRemotable, ByVal userState As Object)
            ' The callback is created once, on first use.
            If (Me.BizonylatSztornoOperationCompleted Is Nothing) Then
                ' This binds OnBizonylatSztornoOperationCompleted.
                Me.BizonylatSztornoOperationCompleted = AddressOf Me.OnBizonylatSztornoOperationCompleted
            End If
            ' This starts the call asynchronously.
            Me.InvokeAsync("BizonylatSztorno", New Object() {SessionID, Conn, Adatok}, Me.BizonylatSztornoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnBizonylatSztornoOperationCompleted(ByVal arg As Object)
            ' This tests the hidden BizonylatSztornoCompletedEvent field.
            If (Not (Me.BizonylatSztornoCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises BizonylatSztornoCompleted with the unchanged completion data.
                RaiseEvent BizonylatSztornoCompleted(Me, New BizonylatSztornoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a single record by ID. The ID string is sent unchecked.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetVevoiBizonylatFej", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetVevoiBizonylatFej(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetVevoiBizonylatFejResponse
            ' ID travels as a plain string element after SessionID and Conn.
            Dim results() As Object = Me.Invoke("GetVevoiBizonylatFej", New Object() {SessionID, Conn, ID})
            ' This returns the TGetVevoiBizonylatFejResponse.
            Return CType(results(0),TGetVevoiBizonylatFejResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of GetVevoiBizonylatFej.
        ''' </summary>
        Public Function BeginGetVevoiBizonylatFej(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("GetVevoiBizonylatFej", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginGetVevoiBizonylatFej.
        ''' </summary>
        Public Function EndGetVevoiBizonylatFej(ByVal asyncResult As System.IAsyncResult) As TGetVevoiBizonylatFejResponse
            ' A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the response from index 0.
            Return CType(results(0),TGetVevoiBizonylatFejResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetVevoiBizonylatFejAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' The call goes to the overload that takes userState.
            Me.GetVevoiBizonylatFejAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in GetVevoiBizonylatFejCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub GetVevoiBizonylatFejAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' The callback is created lazily.
            If (Me.GetVevoiBizonylatFejOperationCompleted Is Nothing) Then
                ' This binds OnGetVevoiBizonylatFejOperationCompleted.
                Me.GetVevoiBizonylatFejOperationCompleted = AddressOf Me.OnGetVevoiBizonylatFejOperationCompleted
            End If
            ' This starts the lookup asynchronously.
            Me.InvokeAsync("GetVevoiBizonylatFej", New Object() {SessionID, Conn, ID}, Me.GetVevoiBizonylatFejOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetVevoiBizonylatFejOperationCompleted(ByVal arg As Object)
            ' This tests the hidden GetVevoiBizonylatFejCompletedEvent field.
            If (Not (Me.GetVevoiBizonylatFejCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises GetVevoiBizonylatFejCompleted.
                RaiseEvent GetVevoiBizonylatFejCompleted(Me, New GetVevoiBizonylatFejCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches all matches for Mezo/Ertek in one response. The Prepare/Fetch pair below returns
        ''' the same result type in pages.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetVevoiBizonylatFejek", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetVevoiBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetVevoiBizonylatFejekResponse
            ' Mezo and Ertek follow Conn in this order, the same as in PrepareVevoiBizonylatFejek.
            Dim results() As Object = Me.Invoke("GetVevoiBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns every match in one TGetVevoiBizonylatFejekResponse.
            Return CType(results(0),TGetVevoiBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of GetVevoiBizonylatFejek.
        ''' </summary>
        Public Function BeginGetVevoiBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("GetVevoiBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginGetVevoiBizonylatFejek.
        ''' </summary>
        Public Function EndGetVevoiBizonylatFejek(ByVal asyncResult As System.IAsyncResult) As TGetVevoiBizonylatFejekResponse
            ' A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the response from index 0.
            Return CType(results(0),TGetVevoiBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetVevoiBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the five-argument overload.
            Me.GetVevoiBizonylatFejekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in GetVevoiBizonylatFejekCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub GetVevoiBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.GetVevoiBizonylatFejekOperationCompleted Is Nothing) Then
                ' This binds OnGetVevoiBizonylatFejekOperationCompleted.
                Me.GetVevoiBizonylatFejekOperationCompleted = AddressOf Me.OnGetVevoiBizonylatFejekOperationCompleted
            End If
            ' This starts the lookup asynchronously.
            Me.InvokeAsync("GetVevoiBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetVevoiBizonylatFejekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetVevoiBizonylatFejekOperationCompleted(ByVal arg As Object)
            ' This tests the hidden GetVevoiBizonylatFejekCompletedEvent field.
            If (Not (Me.GetVevoiBizonylatFejekCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises GetVevoiBizonylatFejekCompleted.
                RaiseEvent GetVevoiBizonylatFejekCompleted(Me, New GetVevoiBizonylatFejekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Its TransID feeds FetchVevoiBizonylatFejek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#PrepareVevoiBizonylatFe"& _ 
            "jek", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function PrepareVevoiBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The request matches GetVevoiBizonylatFejek; only the operation name differs.
            Dim results() As Object = Me.Invoke("PrepareVevoiBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns the TTransIDResponse that carries the TransID for
            ' FetchVevoiBizonylatFejek.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of PrepareVevoiBizonylatFejek.
        ''' </summary>
        Public Function BeginPrepareVevoiBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("PrepareVevoiBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginPrepareVevoiBizonylatFejek.
        ''' </summary>
        Public Function EndPrepareVevoiBizonylatFejek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' A failed Prepare throws here, and no TransID is produced.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the TTransIDResponse from index 0.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub PrepareVevoiBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the overload below.
            Me.PrepareVevoiBizonylatFejekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in PrepareVevoiBizonylatFejekCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub PrepareVevoiBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.PrepareVevoiBizonylatFejekOperationCompleted Is Nothing) Then
                ' This binds OnPrepareVevoiBizonylatFejekOperationCompleted.
                Me.PrepareVevoiBizonylatFejekOperationCompleted = AddressOf Me.OnPrepareVevoiBizonylatFejekOperationCompleted
            End If
            ' This starts Prepare asynchronously.
            Me.InvokeAsync("PrepareVevoiBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareVevoiBizonylatFejekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnPrepareVevoiBizonylatFejekOperationCompleted(ByVal arg As Object)
            ' This tests the hidden PrepareVevoiBizonylatFejekCompletedEvent field.
            If (Not (Me.PrepareVevoiBizonylatFejekCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises PrepareVevoiBizonylatFejekCompleted.
                RaiseEvent PrepareVevoiBizonylatFejekCompleted(Me, New PrepareVevoiBizonylatFejekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs the TransID from PrepareVevoiBizonylatFejek. Size is sent unchecked. The result
        ''' type matches GetVevoiBizonylatFejek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#FetchVevoiBizonylatFej"& _ 
            "ek", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function FetchVevoiBizonylatFejek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetVevoiBizonylatFejekResponse
            ' Only SessionID, TransID and Size are sent. Size is passed on as the caller gave it.
            Dim results() As Object = Me.Invoke("FetchVevoiBizonylatFejek", New Object() {SessionID, TransID, Size})
            ' This returns the page in the same type as GetVevoiBizonylatFejek.
            Return CType(results(0),TGetVevoiBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of FetchVevoiBizonylatFejek.
        ''' </summary>
        Public Function BeginFetchVevoiBizonylatFejek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the order SessionID, TransID, Size.
            Return Me.BeginInvoke("FetchVevoiBizonylatFejek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginFetchVevoiBizonylatFejek.
        ''' </summary>
        Public Function EndFetchVevoiBizonylatFejek(ByVal asyncResult As System.IAsyncResult) As TGetVevoiBizonylatFejekResponse
            ' A fault for this page is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the page from index 0.
            Return CType(results(0),TGetVevoiBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub FetchVevoiBizonylatFejekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' The call goes to the overload that takes userState.
            Me.FetchVevoiBizonylatFejekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in FetchVevoiBizonylatFejekCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub FetchVevoiBizonylatFejekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The callback is created on first use and shared by all pages.
            If (Me.FetchVevoiBizonylatFejekOperationCompleted Is Nothing) Then
                ' This binds OnFetchVevoiBizonylatFejekOperationCompleted.
                Me.FetchVevoiBizonylatFejekOperationCompleted = AddressOf Me.OnFetchVevoiBizonylatFejekOperationCompleted
            End If
            ' This starts the page request asynchronously.
            Me.InvokeAsync("FetchVevoiBizonylatFejek", New Object() {SessionID, TransID, Size}, Me.FetchVevoiBizonylatFejekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnFetchVevoiBizonylatFejekOperationCompleted(ByVal arg As Object)
            ' This tests the hidden FetchVevoiBizonylatFejekCompletedEvent field.
            If (Not (Me.FetchVevoiBizonylatFejekCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises FetchVevoiBizonylatFejekCompleted.
                RaiseEvent FetchVevoiBizonylatFejekCompleted(Me, New FetchVevoiBizonylatFejekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a single record by ID. The ID string is sent unchecked.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetSzallitoiBizonylat"& _ 
            "Fej", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetSzallitoiBizonylatFej(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetSzallitoiBizonylatFejResponse
            ' ID is sent as a plain string element after SessionID and Conn.
            Dim results() As Object = Me.Invoke("GetSzallitoiBizonylatFej", New Object() {SessionID, Conn, ID})
            ' This returns the TGetSzallitoiBizonylatFejResponse.
            Return CType(results(0),TGetSzallitoiBizonylatFejResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of GetSzallitoiBizonylatFej.
        ''' </summary>
        Public Function BeginGetSzallitoiBizonylatFej(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("GetSzallitoiBizonylatFej", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginGetSzallitoiBizonylatFej.
        ''' </summary>
        Public Function EndGetSzallitoiBizonylatFej(ByVal asyncResult As System.IAsyncResult) As TGetSzallitoiBizonylatFejResponse
            ' A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the response from index 0.
            Return CType(results(0),TGetSzallitoiBizonylatFejResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetSzallitoiBizonylatFejAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' The call goes to the overload below.
            Me.GetSzallitoiBizonylatFejAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in GetSzallitoiBizonylatFejCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub GetSzallitoiBizonylatFejAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' The callback is created lazily.
            If (Me.GetSzallitoiBizonylatFejOperationCompleted Is Nothing) Then
                ' This binds OnGetSzallitoiBizonylatFejOperationCompleted.
                Me.GetSzallitoiBizonylatFejOperationCompleted = AddressOf Me.OnGetSzallitoiBizonylatFejOperationCompleted
            End If
            ' This starts the lookup asynchronously.
            Me.InvokeAsync("GetSzallitoiBizonylatFej", New Object() {SessionID, Conn, ID}, Me.GetSzallitoiBizonylatFejOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetSzallitoiBizonylatFejOperationCompleted(ByVal arg As Object)
            ' This tests the hidden GetSzallitoiBizonylatFejCompletedEvent field.
            If (Not (Me.GetSzallitoiBizonylatFejCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises GetSzallitoiBizonylatFejCompleted.
                RaiseEvent GetSzallitoiBizonylatFejCompleted(Me, New GetSzallitoiBizonylatFejCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches all matches for Mezo/Ertek in one response. The paged form is
        ''' PrepareSzallitoiBizonylatFejek followed by FetchSzallitoiBizonylatFejek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetSzallitoiBizonylat"& _ 
            "Fejek", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetSzallitoiBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetSzallitoiBizonylatFejekResponse
            ' Mezo and Ertek are sent after Conn, in the same order as the Prepare call.
            Dim results() As Object = Me.Invoke("GetSzallitoiBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns every match in one TGetSzallitoiBizonylatFejekResponse.
            Return CType(results(0),TGetSzallitoiBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of GetSzallitoiBizonylatFejek.
        ''' </summary>
        Public Function BeginGetSzallitoiBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("GetSzallitoiBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginGetSzallitoiBizonylatFejek.
        ''' </summary>
        Public Function EndGetSzallitoiBizonylatFejek(ByVal asyncResult As System.IAsyncResult) As TGetSzallitoiBizonylatFejekResponse
            ' A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the response from index 0.
            Return CType(results(0),TGetSzallitoiBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetSzallitoiBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the five-argument overload.
            Me.GetSzallitoiBizonylatFejekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in GetSzallitoiBizonylatFejekCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub GetSzallitoiBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.GetSzallitoiBizonylatFejekOperationCompleted Is Nothing) Then
                ' This binds OnGetSzallitoiBizonylatFejekOperationCompleted.
                Me.GetSzallitoiBizonylatFejekOperationCompleted = AddressOf Me.OnGetSzallitoiBizonylatFejekOperationCompleted
            End If
            ' This starts the lookup asynchronously.
            Me.InvokeAsync("GetSzallitoiBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetSzallitoiBizonylatFejekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetSzallitoiBizonylatFejekOperationCompleted(ByVal arg As Object)
            ' This tests the hidden GetSzallitoiBizonylatFejekCompletedEvent field.
            If (Not (Me.GetSzallitoiBizonylatFejekCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises GetSzallitoiBizonylatFejekCompleted.
                RaiseEvent GetSzallitoiBizonylatFejekCompleted(Me, New GetSzallitoiBizonylatFejekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Its TransID feeds FetchSzallitoiBizonylatFejek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#PrepareSzallitoiBizonyl"& _ 
            "atFejek", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function PrepareSzallitoiBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The request matches GetSzallitoiBizonylatFejek under a different operation name.
            Dim results() As Object = Me.Invoke("PrepareSzallitoiBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns the TTransIDResponse for FetchSzallitoiBizonylatFejek.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of PrepareSzallitoiBizonylatFejek.
        ''' </summary>
        Public Function BeginPrepareSzallitoiBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("PrepareSzallitoiBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginPrepareSzallitoiBizonylatFejek.
        ''' </summary>
        Public Function EndPrepareSzallitoiBizonylatFejek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' A failed Prepare throws here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the TTransIDResponse from index 0.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub PrepareSzallitoiBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the overload below.
            Me.PrepareSzallitoiBizonylatFejekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in PrepareSzallitoiBizonylatFejekCompleted and keys
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub PrepareSzallitoiBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.PrepareSzallitoiBizonylatFejekOperationCompleted Is Nothing) Then
                ' This binds OnPrepareSzallitoiBizonylatFejekOperationCompleted.
                Me.PrepareSzallitoiBizonylatFejekOperationCompleted = AddressOf Me.OnPrepareSzallitoiBizonylatFejekOperationCompleted
            End If
            ' This starts Prepare asynchronously.
            Me.InvokeAsync("PrepareSzallitoiBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareSzallitoiBizonylatFejekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnPrepareSzallitoiBizonylatFejekOperationCompleted(ByVal arg As Object)
            ' This tests the hidden PrepareSzallitoiBizonylatFejekCompletedEvent field.
            If (Not (Me.PrepareSzallitoiBizonylatFejekCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises PrepareSzallitoiBizonylatFejekCompleted.
                RaiseEvent PrepareSzallitoiBizonylatFejekCompleted(Me, New PrepareSzallitoiBizonylatFejekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs the TransID from PrepareSzallitoiBizonylatFejek. Size is sent unchecked. The
        ''' result type matches GetSzallitoiBizonylatFejek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#FetchSzallitoiBizonylat"& _ 
            "Fejek", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function FetchSzallitoiBizonylatFejek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetSzallitoiBizonylatFejekResponse
            ' Only SessionID, TransID and Size go out; Size is not range-checked.
            Dim results() As Object = Me.Invoke("FetchSzallitoiBizonylatFejek", New Object() {SessionID, TransID, Size})
            ' This returns the page in the same type as GetSzallitoiBizonylatFejek.
            Return CType(results(0),TGetSzallitoiBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of FetchSzallitoiBizonylatFejek.
        ''' </summary>
        Public Function BeginFetchSzallitoiBizonylatFejek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the order SessionID, TransID, Size.
            Return Me.BeginInvoke("FetchSzallitoiBizonylatFejek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginFetchSzallitoiBizonylatFejek.
        ''' </summary>
        Public Function EndFetchSzallitoiBizonylatFejek(ByVal asyncResult As System.IAsyncResult) As TGetSzallitoiBizonylatFejekResponse
            ' A fault for this page is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the page from index 0.
            Return CType(results(0),TGetSzallitoiBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub FetchSzallitoiBizonylatFejekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' The call goes to the overload that takes userState.
            Me.FetchSzallitoiBizonylatFejekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in FetchSzallitoiBizonylatFejekCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub FetchSzallitoiBizonylatFejekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The callback is created on first use and shared by all pages.
            If (Me.FetchSzallitoiBizonylatFejekOperationCompleted Is Nothing) Then
                ' This binds OnFetchSzallitoiBizonylatFejekOperationCompleted.
                Me.FetchSzallitoiBizonylatFejekOperationCompleted = AddressOf Me.OnFetchSzallitoiBizonylatFejekOperationCompleted
            End If
            ' This starts the page request asynchronously.
            Me.InvokeAsync("FetchSzallitoiBizonylatFejek", New Object() {SessionID, TransID, Size}, Me.FetchSzallitoiBizonylatFejekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnFetchSzallitoiBizonylatFejekOperationCompleted(ByVal arg As Object)
            ' This tests the hidden FetchSzallitoiBizonylatFejekCompletedEvent field.
            If (Not (Me.FetchSzallitoiBizonylatFejekCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises FetchSzallitoiBizonylatFejekCompleted.
                RaiseEvent FetchSzallitoiBizonylatFejekCompleted(Me, New FetchSzallitoiBizonylatFejekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a single record by ID. The ID string is sent unchecked.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetBankBizonylatFej", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetBankBizonylatFej(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetBankBizonylatFejResponse
            ' ID is sent as a plain string element after SessionID and Conn.
            Dim results() As Object = Me.Invoke("GetBankBizonylatFej", New Object() {SessionID, Conn, ID})
            ' This returns the TGetBankBizonylatFejResponse.
            Return CType(results(0),TGetBankBizonylatFejResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of GetBankBizonylatFej.
        ''' </summary>
        Public Function BeginGetBankBizonylatFej(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("GetBankBizonylatFej", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginGetBankBizonylatFej.
        ''' </summary>
        Public Function EndGetBankBizonylatFej(ByVal asyncResult As System.IAsyncResult) As TGetBankBizonylatFejResponse
            ' A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the response from index 0.
            Return CType(results(0),TGetBankBizonylatFejResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetBankBizonylatFejAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' The call goes to the overload below.
            Me.GetBankBizonylatFejAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in GetBankBizonylatFejCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub GetBankBizonylatFejAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' The callback is created lazily.
            If (Me.GetBankBizonylatFejOperationCompleted Is Nothing) Then
                ' This binds OnGetBankBizonylatFejOperationCompleted.
                Me.GetBankBizonylatFejOperationCompleted = AddressOf Me.OnGetBankBizonylatFejOperationCompleted
            End If
            ' This starts the lookup asynchronously.
            Me.InvokeAsync("GetBankBizonylatFej", New Object() {SessionID, Conn, ID}, Me.GetBankBizonylatFejOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetBankBizonylatFejOperationCompleted(ByVal arg As Object)
            ' This tests the hidden GetBankBizonylatFejCompletedEvent field.
            If (Not (Me.GetBankBizonylatFejCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises GetBankBizonylatFejCompleted.
                RaiseEvent GetBankBizonylatFejCompleted(Me, New GetBankBizonylatFejCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches all matches for Mezo/Ertek in one response. The paged form is
        ''' PrepareBankBizonylatFejek followed by FetchBankBizonylatFejek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetBankBizonylatFejek"& _ 
            "", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetBankBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetBankBizonylatFejekResponse
            ' Mezo and Ertek follow Conn in the same order as PrepareBankBizonylatFejek.
            Dim results() As Object = Me.Invoke("GetBankBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns every match in one TGetBankBizonylatFejekResponse.
            Return CType(results(0),TGetBankBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of GetBankBizonylatFejek.
        ''' </summary>
        Public Function BeginGetBankBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("GetBankBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginGetBankBizonylatFejek.
        ''' </summary>
        Public Function EndGetBankBizonylatFejek(ByVal asyncResult As System.IAsyncResult) As TGetBankBizonylatFejekResponse
            ' A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the response from index 0.
            Return CType(results(0),TGetBankBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetBankBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the five-argument overload.
            Me.GetBankBizonylatFejekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in GetBankBizonylatFejekCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub GetBankBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.GetBankBizonylatFejekOperationCompleted Is Nothing) Then
                ' This binds OnGetBankBizonylatFejekOperationCompleted.
                Me.GetBankBizonylatFejekOperationCompleted = AddressOf Me.OnGetBankBizonylatFejekOperationCompleted
            End If
            ' This starts the lookup asynchronously.
            Me.InvokeAsync("GetBankBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetBankBizonylatFejekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetBankBizonylatFejekOperationCompleted(ByVal arg As Object)
            ' This tests the hidden GetBankBizonylatFejekCompletedEvent field.
            If (Not (Me.GetBankBizonylatFejekCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises GetBankBizonylatFejekCompleted.
                RaiseEvent GetBankBizonylatFejekCompleted(Me, New GetBankBizonylatFejekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Its TransID feeds FetchBankBizonylatFejek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#PrepareBankBizonylatFej"& _ 
            "ek", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function PrepareBankBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The request matches GetBankBizonylatFejek under a different operation name.
            Dim results() As Object = Me.Invoke("PrepareBankBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns the TTransIDResponse for FetchBankBizonylatFejek.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of PrepareBankBizonylatFejek.
        ''' </summary>
        Public Function BeginPrepareBankBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("PrepareBankBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginPrepareBankBizonylatFejek.
        ''' </summary>
        Public Function EndPrepareBankBizonylatFejek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' A failed Prepare throws here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the TTransIDResponse from index 0.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub PrepareBankBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the overload below.
            Me.PrepareBankBizonylatFejekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in PrepareBankBizonylatFejekCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub PrepareBankBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.PrepareBankBizonylatFejekOperationCompleted Is Nothing) Then
                ' This binds OnPrepareBankBizonylatFejekOperationCompleted.
                Me.PrepareBankBizonylatFejekOperationCompleted = AddressOf Me.OnPrepareBankBizonylatFejekOperationCompleted
            End If
            ' This starts Prepare asynchronously.
            Me.InvokeAsync("PrepareBankBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareBankBizonylatFejekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnPrepareBankBizonylatFejekOperationCompleted(ByVal arg As Object)
            ' This tests the hidden PrepareBankBizonylatFejekCompletedEvent field.
            If (Not (Me.PrepareBankBizonylatFejekCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises PrepareBankBizonylatFejekCompleted.
                RaiseEvent PrepareBankBizonylatFejekCompleted(Me, New PrepareBankBizonylatFejekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs the TransID from PrepareBankBizonylatFejek. Size is sent unchecked. The result
        ''' type matches GetBankBizonylatFejek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#FetchBankBizonylatFej"& _ 
            "ek", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function FetchBankBizonylatFejek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetBankBizonylatFejekResponse
            ' Only SessionID, TransID and Size go out; Size reaches the server as given.
            Dim results() As Object = Me.Invoke("FetchBankBizonylatFejek", New Object() {SessionID, TransID, Size})
            ' This returns the page in the same type as GetBankBizonylatFejek.
            Return CType(results(0),TGetBankBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of FetchBankBizonylatFejek.
        ''' </summary>
        Public Function BeginFetchBankBizonylatFejek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the order SessionID, TransID, Size.
            Return Me.BeginInvoke("FetchBankBizonylatFejek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginFetchBankBizonylatFejek.
        ''' </summary>
        Public Function EndFetchBankBizonylatFejek(ByVal asyncResult As System.IAsyncResult) As TGetBankBizonylatFejekResponse
            ' A fault for this page is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the page from index 0.
            Return CType(results(0),TGetBankBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub FetchBankBizonylatFejekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' The call goes to the overload that takes userState.
            Me.FetchBankBizonylatFejekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in FetchBankBizonylatFejekCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub FetchBankBizonylatFejekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The callback is created on first use and shared by all pages.
            If (Me.FetchBankBizonylatFejekOperationCompleted Is Nothing) Then
                ' This binds OnFetchBankBizonylatFejekOperationCompleted.
                Me.FetchBankBizonylatFejekOperationCompleted = AddressOf Me.OnFetchBankBizonylatFejekOperationCompleted
            End If
            ' This starts the page request asynchronously.
            Me.InvokeAsync("FetchBankBizonylatFejek", New Object() {SessionID, TransID, Size}, Me.FetchBankBizonylatFejekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnFetchBankBizonylatFejekOperationCompleted(ByVal arg As Object)
            ' This tests the hidden FetchBankBizonylatFejekCompletedEvent field.
            If (Not (Me.FetchBankBizonylatFejekCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises FetchBankBizonylatFejekCompleted.
                RaiseEvent FetchBankBizonylatFejekCompleted(Me, New FetchBankBizonylatFejekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a single record by ID. The ID string is sent unchecked.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetPenztarBizonylatFe"& _ 
            "j", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetPenztarBizonylatFej(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetPenztarBizonylatFejResponse
            ' ID is sent as a plain string element after SessionID and Conn.
            Dim results() As Object = Me.Invoke("GetPenztarBizonylatFej", New Object() {SessionID, Conn, ID})
            ' This returns the TGetPenztarBizonylatFejResponse.
            Return CType(results(0),TGetPenztarBizonylatFejResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of GetPenztarBizonylatFej.
        ''' </summary>
        Public Function BeginGetPenztarBizonylatFej(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("GetPenztarBizonylatFej", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginGetPenztarBizonylatFej.
        ''' </summary>
        Public Function EndGetPenztarBizonylatFej(ByVal asyncResult As System.IAsyncResult) As TGetPenztarBizonylatFejResponse
            ' A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the response from index 0.
            Return CType(results(0),TGetPenztarBizonylatFejResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetPenztarBizonylatFejAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' The call goes to the overload below.
            Me.GetPenztarBizonylatFejAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in GetPenztarBizonylatFejCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub GetPenztarBizonylatFejAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' The callback is created lazily.
            If (Me.GetPenztarBizonylatFejOperationCompleted Is Nothing) Then
                ' This binds OnGetPenztarBizonylatFejOperationCompleted.
                Me.GetPenztarBizonylatFejOperationCompleted = AddressOf Me.OnGetPenztarBizonylatFejOperationCompleted
            End If
            ' This starts the lookup asynchronously.
            Me.InvokeAsync("GetPenztarBizonylatFej", New Object() {SessionID, Conn, ID}, Me.GetPenztarBizonylatFejOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetPenztarBizonylatFejOperationCompleted(ByVal arg As Object)
            ' This tests the hidden GetPenztarBizonylatFejCompletedEvent field.
            If (Not (Me.GetPenztarBizonylatFejCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises GetPenztarBizonylatFejCompleted.
                RaiseEvent GetPenztarBizonylatFejCompleted(Me, New GetPenztarBizonylatFejCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches all matches for Mezo/Ertek in one response. The paged form is
        ''' PreparePenztarBizonylatFejek followed by FetchPenztarBizonylatFejek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetPenztarBizonylatFej"& _ 
            "ek", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetPenztarBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetPenztarBizonylatFejekResponse
            ' Mezo and Ertek follow Conn in the same order as PreparePenztarBizonylatFejek.
            Dim results() As Object = Me.Invoke("GetPenztarBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns every match in one TGetPenztarBizonylatFejekResponse.
            Return CType(results(0),TGetPenztarBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of GetPenztarBizonylatFejek.
        ''' </summary>
        Public Function BeginGetPenztarBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("GetPenztarBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginGetPenztarBizonylatFejek.
        ''' </summary>
        Public Function EndGetPenztarBizonylatFejek(ByVal asyncResult As System.IAsyncResult) As TGetPenztarBizonylatFejekResponse
            ' A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the response from index 0.
            Return CType(results(0),TGetPenztarBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetPenztarBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the five-argument overload.
            Me.GetPenztarBizonylatFejekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in GetPenztarBizonylatFejekCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub GetPenztarBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.GetPenztarBizonylatFejekOperationCompleted Is Nothing) Then
                ' This binds OnGetPenztarBizonylatFejekOperationCompleted.
                Me.GetPenztarBizonylatFejekOperationCompleted = AddressOf Me.OnGetPenztarBizonylatFejekOperationCompleted
            End If
            ' This starts the lookup asynchronously.
            Me.InvokeAsync("GetPenztarBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetPenztarBizonylatFejekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetPenztarBizonylatFejekOperationCompleted(ByVal arg As Object)
            ' This tests the hidden GetPenztarBizonylatFejekCompletedEvent field.
            If (Not (Me.GetPenztarBizonylatFejekCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises GetPenztarBizonylatFejekCompleted.
                RaiseEvent GetPenztarBizonylatFejekCompleted(Me, New GetPenztarBizonylatFejekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Its TransID feeds FetchPenztarBizonylatFejek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#PreparePenztarBizonylat"& _ 
            "Fejek", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function PreparePenztarBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The request matches GetPenztarBizonylatFejek under a different operation name.
            Dim results() As Object = Me.Invoke("PreparePenztarBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns the TTransIDResponse for FetchPenztarBizonylatFejek.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of PreparePenztarBizonylatFejek.
        ''' </summary>
        Public Function BeginPreparePenztarBizonylatFejek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("PreparePenztarBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginPreparePenztarBizonylatFejek.
        ''' </summary>
        Public Function EndPreparePenztarBizonylatFejek(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' A failed Prepare throws here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the TTransIDResponse from index 0.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub PreparePenztarBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the overload below.
            Me.PreparePenztarBizonylatFejekAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in PreparePenztarBizonylatFejekCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub PreparePenztarBizonylatFejekAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.PreparePenztarBizonylatFejekOperationCompleted Is Nothing) Then
                ' This binds OnPreparePenztarBizonylatFejekOperationCompleted.
                Me.PreparePenztarBizonylatFejekOperationCompleted = AddressOf Me.OnPreparePenztarBizonylatFejekOperationCompleted
            End If
            ' This starts Prepare asynchronously.
            Me.InvokeAsync("PreparePenztarBizonylatFejek", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PreparePenztarBizonylatFejekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnPreparePenztarBizonylatFejekOperationCompleted(ByVal arg As Object)
            ' This tests the hidden PreparePenztarBizonylatFejekCompletedEvent field.
            If (Not (Me.PreparePenztarBizonylatFejekCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises PreparePenztarBizonylatFejekCompleted.
                RaiseEvent PreparePenztarBizonylatFejekCompleted(Me, New PreparePenztarBizonylatFejekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs the TransID from PreparePenztarBizonylatFejek. Size is sent unchecked. The result
        ''' type matches GetPenztarBizonylatFejek.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#FetchPenztarBizonylatF"& _ 
            "ejek", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function FetchPenztarBizonylatFejek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetPenztarBizonylatFejekResponse
            ' Only SessionID, TransID and Size go out; Size reaches the server as given.
            Dim results() As Object = Me.Invoke("FetchPenztarBizonylatFejek", New Object() {SessionID, TransID, Size})
            ' This returns the page in the same type as GetPenztarBizonylatFejek.
            Return CType(results(0),TGetPenztarBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of FetchPenztarBizonylatFejek.
        ''' </summary>
        Public Function BeginFetchPenztarBizonylatFejek(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the order SessionID, TransID, Size.
            Return Me.BeginInvoke("FetchPenztarBizonylatFejek", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginFetchPenztarBizonylatFejek.
        ''' </summary>
        Public Function EndFetchPenztarBizonylatFejek(ByVal asyncResult As System.IAsyncResult) As TGetPenztarBizonylatFejekResponse
            ' A fault for this page is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the page from index 0.
            Return CType(results(0),TGetPenztarBizonylatFejekResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub FetchPenztarBizonylatFejekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' The call goes to the overload that takes userState.
            Me.FetchPenztarBizonylatFejekAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in FetchPenztarBizonylatFejekCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub FetchPenztarBizonylatFejekAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The callback is created on first use and shared by all pages.
            If (Me.FetchPenztarBizonylatFejekOperationCompleted Is Nothing) Then
                ' This binds OnFetchPenztarBizonylatFejekOperationCompleted.
                Me.FetchPenztarBizonylatFejekOperationCompleted = AddressOf Me.OnFetchPenztarBizonylatFejekOperationCompleted
            End If
            ' This starts the page request asynchronously.
            Me.InvokeAsync("FetchPenztarBizonylatFejek", New Object() {SessionID, TransID, Size}, Me.FetchPenztarBizonylatFejekOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnFetchPenztarBizonylatFejekOperationCompleted(ByVal arg As Object)
            ' This tests the hidden FetchPenztarBizonylatFejekCompletedEvent field.
            If (Not (Me.FetchPenztarBizonylatFejekCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises FetchPenztarBizonylatFejekCompleted.
                RaiseEvent FetchPenztarBizonylatFejekCompleted(Me, New FetchPenztarBizonylatFejekCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches every match for Mezo/Ertek in one response. The paged form is
        ''' PrepareNyitottLista followed by FetchNyitottLista.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetNyitottLista", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetNyitottLista(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetNyitottListaResponse
            ' Mezo and Ertek are sent after Conn, in the same order as PrepareNyitottLista.
            Dim results() As Object = Me.Invoke("GetNyitottLista", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns the whole result as TGetNyitottListaResponse.
            Return CType(results(0),TGetNyitottListaResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of GetNyitottLista.
        ''' </summary>
        Public Function BeginGetNyitottLista(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("GetNyitottLista", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginGetNyitottLista.
        ''' </summary>
        Public Function EndGetNyitottLista(ByVal asyncResult As System.IAsyncResult) As TGetNyitottListaResponse
            ' A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the response from index 0.
            Return CType(results(0),TGetNyitottListaResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetNyitottListaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the five-argument overload.
            Me.GetNyitottListaAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in GetNyitottListaCompletedCompleted's handler as
        ''' GetNyitottListaCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub GetNyitottListaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.GetNyitottListaOperationCompleted Is Nothing) Then
                ' This binds OnGetNyitottListaOperationCompleted.
                Me.GetNyitottListaOperationCompleted = AddressOf Me.OnGetNyitottListaOperationCompleted
            End If
            ' This starts the query asynchronously.
            Me.InvokeAsync("GetNyitottLista", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetNyitottListaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetNyitottListaOperationCompleted(ByVal arg As Object)
            ' This tests the hidden GetNyitottListaCompletedEvent field.
            If (Not (Me.GetNyitottListaCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises GetNyitottListaCompleted.
                RaiseEvent GetNyitottListaCompleted(Me, New GetNyitottListaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Its TransID feeds FetchNyitottLista.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#PrepareNyitottLista", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function PrepareNyitottLista(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The request matches GetNyitottLista under a different operation name.
            Dim results() As Object = Me.Invoke("PrepareNyitottLista", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns the TTransIDResponse for FetchNyitottLista.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of PrepareNyitottLista.
        ''' </summary>
        Public Function BeginPrepareNyitottLista(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("PrepareNyitottLista", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginPrepareNyitottLista.
        ''' </summary>
        Public Function EndPrepareNyitottLista(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' A failed Prepare throws here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the TTransIDResponse from index 0.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub PrepareNyitottListaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the overload below.
            Me.PrepareNyitottListaAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in PrepareNyitottListaCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub PrepareNyitottListaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.PrepareNyitottListaOperationCompleted Is Nothing) Then
                ' This binds OnPrepareNyitottListaOperationCompleted.
                Me.PrepareNyitottListaOperationCompleted = AddressOf Me.OnPrepareNyitottListaOperationCompleted
            End If
            ' This starts Prepare asynchronously.
            Me.InvokeAsync("PrepareNyitottLista", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareNyitottListaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnPrepareNyitottListaOperationCompleted(ByVal arg As Object)
            ' This tests the hidden PrepareNyitottListaCompletedEvent field.
            If (Not (Me.PrepareNyitottListaCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises PrepareNyitottListaCompleted.
                RaiseEvent PrepareNyitottListaCompleted(Me, New PrepareNyitottListaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs the TransID from PrepareNyitottLista. Size is sent unchecked. The result type
        ''' matches GetNyitottLista.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#FetchNyitottLista", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function FetchNyitottLista(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetNyitottListaResponse
            ' Only SessionID, TransID and Size go out; Size reaches the server as given.
            Dim results() As Object = Me.Invoke("FetchNyitottLista", New Object() {SessionID, TransID, Size})
            ' This returns the page in the same type as GetNyitottLista.
            Return CType(results(0),TGetNyitottListaResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of FetchNyitottLista.
        ''' </summary>
        Public Function BeginFetchNyitottLista(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the order SessionID, TransID, Size.
            Return Me.BeginInvoke("FetchNyitottLista", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginFetchNyitottLista.
        ''' </summary>
        Public Function EndFetchNyitottLista(ByVal asyncResult As System.IAsyncResult) As TGetNyitottListaResponse
            ' A fault for this page is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the page from index 0.
            Return CType(results(0),TGetNyitottListaResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub FetchNyitottListaAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' The call goes to the overload that takes userState.
            Me.FetchNyitottListaAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in FetchNyitottListaCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub FetchNyitottListaAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The callback is created on first use and shared by all pages.
            If (Me.FetchNyitottListaOperationCompleted Is Nothing) Then
                ' This binds OnFetchNyitottListaOperationCompleted.
                Me.FetchNyitottListaOperationCompleted = AddressOf Me.OnFetchNyitottListaOperationCompleted
            End If
            ' This starts the page request asynchronously.
            Me.InvokeAsync("FetchNyitottLista", New Object() {SessionID, TransID, Size}, Me.FetchNyitottListaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnFetchNyitottListaOperationCompleted(ByVal arg As Object)
            ' This tests the hidden FetchNyitottListaCompletedEvent field.
            If (Not (Me.FetchNyitottListaCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises FetchNyitottListaCompleted.
                RaiseEvent FetchNyitottListaCompleted(Me, New FetchNyitottListaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches every match for Mezo/Ertek in one response. The paged form is
        ''' PrepareKifutottLista followed by FetchKifutottLista.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetKifutottLista", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetKifutottLista(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetKifutottListaResponse
            ' Mezo and Ertek are sent after Conn, in the same order as PrepareKifutottLista.
            Dim results() As Object = Me.Invoke("GetKifutottLista", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns the whole result as TGetKifutottListaResponse.
            Return CType(results(0),TGetKifutottListaResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of GetKifutottLista.
        ''' </summary>
        Public Function BeginGetKifutottLista(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("GetKifutottLista", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginGetKifutottLista.
        ''' </summary>
        Public Function EndGetKifutottLista(ByVal asyncResult As System.IAsyncResult) As TGetKifutottListaResponse
            ' A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the response from index 0.
            Return CType(results(0),TGetKifutottListaResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetKifutottListaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the five-argument overload.
            Me.GetKifutottListaAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in GetKifutottListaCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub GetKifutottListaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.GetKifutottListaOperationCompleted Is Nothing) Then
                ' This binds OnGetKifutottListaOperationCompleted.
                Me.GetKifutottListaOperationCompleted = AddressOf Me.OnGetKifutottListaOperationCompleted
            End If
            ' This starts the query asynchronously.
            Me.InvokeAsync("GetKifutottLista", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetKifutottListaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetKifutottListaOperationCompleted(ByVal arg As Object)
            ' This tests the hidden GetKifutottListaCompletedEvent field.
            If (Not (Me.GetKifutottListaCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises GetKifutottListaCompleted.
                RaiseEvent GetKifutottListaCompleted(Me, New GetKifutottListaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Its TransID feeds FetchKifutottLista.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#PrepareKifutottLista", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function PrepareKifutottLista(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The request matches GetKifutottLista under a different operation name.
            Dim results() As Object = Me.Invoke("PrepareKifutottLista", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns the TTransIDResponse for FetchKifutottLista.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of PrepareKifutottLista.
        ''' </summary>
        Public Function BeginPrepareKifutottLista(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("PrepareKifutottLista", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginPrepareKifutottLista.
        ''' </summary>
        Public Function EndPrepareKifutottLista(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' A failed Prepare throws here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the TTransIDResponse from index 0.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub PrepareKifutottListaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the overload below.
            Me.PrepareKifutottListaAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in PrepareKifutottListaCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub PrepareKifutottListaAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.PrepareKifutottListaOperationCompleted Is Nothing) Then
                ' This binds OnPrepareKifutottListaOperationCompleted.
                Me.PrepareKifutottListaOperationCompleted = AddressOf Me.OnPrepareKifutottListaOperationCompleted
            End If
            ' This starts Prepare asynchronously.
            Me.InvokeAsync("PrepareKifutottLista", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareKifutottListaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnPrepareKifutottListaOperationCompleted(ByVal arg As Object)
            ' This tests the hidden PrepareKifutottListaCompletedEvent field.
            If (Not (Me.PrepareKifutottListaCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises PrepareKifutottListaCompleted.
                RaiseEvent PrepareKifutottListaCompleted(Me, New PrepareKifutottListaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs the TransID from PrepareKifutottLista. Size is sent unchecked. The result type
        ''' matches GetKifutottLista.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#FetchKifutottLista", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function FetchKifutottLista(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetKifutottListaResponse
            ' Only SessionID, TransID and Size go out; Size reaches the server as given.
            Dim results() As Object = Me.Invoke("FetchKifutottLista", New Object() {SessionID, TransID, Size})
            ' This returns the page in the same type as GetKifutottLista.
            Return CType(results(0),TGetKifutottListaResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of FetchKifutottLista.
        ''' </summary>
        Public Function BeginFetchKifutottLista(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the order SessionID, TransID, Size.
            Return Me.BeginInvoke("FetchKifutottLista", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginFetchKifutottLista.
        ''' </summary>
        Public Function EndFetchKifutottLista(ByVal asyncResult As System.IAsyncResult) As TGetKifutottListaResponse
            ' A fault for this page is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the page from index 0.
            Return CType(results(0),TGetKifutottListaResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub FetchKifutottListaAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' The call goes to the overload that takes userState.
            Me.FetchKifutottListaAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in FetchKifutottListaCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub FetchKifutottListaAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The callback is created on first use and shared by all pages.
            If (Me.FetchKifutottListaOperationCompleted Is Nothing) Then
                ' This binds OnFetchKifutottListaOperationCompleted.
                Me.FetchKifutottListaOperationCompleted = AddressOf Me.OnFetchKifutottListaOperationCompleted
            End If
            ' This starts the page request asynchronously.
            Me.InvokeAsync("FetchKifutottLista", New Object() {SessionID, TransID, Size}, Me.FetchKifutottListaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnFetchKifutottListaOperationCompleted(ByVal arg As Object)
            ' This tests the hidden FetchKifutottListaCompletedEvent field.
            If (Not (Me.FetchKifutottListaCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises FetchKifutottListaCompleted.
                RaiseEvent FetchKifutottListaCompleted(Me, New FetchKifutottListaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The document is identified by BizonylatID rather than ID. The whole response, including
        ''' the PDF content it carries, arrives in one message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#PDFVevoBizonylat", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function PDFVevoBizonylat(ByVal SessionID As String, ByVal Conn As TConn, ByVal BizonylatID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TPDFVevoBizonylatResponse
            ' BizonylatID takes the third position where other single-record calls send ID. The
            ' element name on the wire follows this parameter name.
            Dim results() As Object = Me.Invoke("PDFVevoBizonylat", New Object() {SessionID, Conn, BizonylatID})
            ' This returns the TPDFVevoBizonylatResponse as received.
            Return CType(results(0),TPDFVevoBizonylatResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of PDFVevoBizonylat. A large response still arrives as one
        ''' message before End can return.
        ''' </summary>
        Public Function BeginPDFVevoBizonylat(ByVal SessionID As String, ByVal Conn As TConn, ByVal BizonylatID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order with BizonylatID last.
            Return Me.BeginInvoke("PDFVevoBizonylat", New Object() {SessionID, Conn, BizonylatID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginPDFVevoBizonylat.
        ''' </summary>
        Public Function EndPDFVevoBizonylat(ByVal asyncResult As System.IAsyncResult) As TPDFVevoBizonylatResponse
            ' A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the response from index 0.
            Return CType(results(0),TPDFVevoBizonylatResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub PDFVevoBizonylatAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal BizonylatID As String)
            ' The call goes to the overload below.
            Me.PDFVevoBizonylatAsync(SessionID, Conn, BizonylatID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in PDFVevoBizonylatCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub PDFVevoBizonylatAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal BizonylatID As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.PDFVevoBizonylatOperationCompleted Is Nothing) Then
                ' This binds OnPDFVevoBizonylatOperationCompleted.
                Me.PDFVevoBizonylatOperationCompleted = AddressOf Me.OnPDFVevoBizonylatOperationCompleted
            End If
            ' This starts the request asynchronously.
            Me.InvokeAsync("PDFVevoBizonylat", New Object() {SessionID, Conn, BizonylatID}, Me.PDFVevoBizonylatOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnPDFVevoBizonylatOperationCompleted(ByVal arg As Object)
            ' This tests the hidden PDFVevoBizonylatCompletedEvent field.
            If (Not (Me.PDFVevoBizonylatCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises PDFVevoBizonylatCompleted.
                RaiseEvent PDFVevoBizonylatCompleted(Me, New PDFVevoBizonylatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a single record by ID. The ID string is sent unchecked.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetEgyediGaltenoBizonyl"& _ 
            "at", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetEgyediGaltenoBizonylat(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetEgyediGaltenoBizonylatResponse
            ' ID is sent as a plain string element after SessionID and Conn.
            Dim results() As Object = Me.Invoke("GetEgyediGaltenoBizonylat", New Object() {SessionID, Conn, ID})
            ' This returns the TGetEgyediGaltenoBizonylatResponse.
            Return CType(results(0),TGetEgyediGaltenoBizonylatResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of GetEgyediGaltenoBizonylat.
        ''' </summary>
        Public Function BeginGetEgyediGaltenoBizonylat(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("GetEgyediGaltenoBizonylat", New Object() {SessionID, Conn, ID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginGetEgyediGaltenoBizonylat.
        ''' </summary>
        Public Function EndGetEgyediGaltenoBizonylat(ByVal asyncResult As System.IAsyncResult) As TGetEgyediGaltenoBizonylatResponse
            ' A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the response from index 0.
            Return CType(results(0),TGetEgyediGaltenoBizonylatResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetEgyediGaltenoBizonylatAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String)
            ' The call goes to the overload below.
            Me.GetEgyediGaltenoBizonylatAsync(SessionID, Conn, ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in GetEgyediGaltenoBizonylatCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub GetEgyediGaltenoBizonylatAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal ID As String, ByVal userState As Object)
            ' The callback is created lazily.
            If (Me.GetEgyediGaltenoBizonylatOperationCompleted Is Nothing) Then
                ' This binds OnGetEgyediGaltenoBizonylatOperationCompleted.
                Me.GetEgyediGaltenoBizonylatOperationCompleted = AddressOf Me.OnGetEgyediGaltenoBizonylatOperationCompleted
            End If
            ' This starts the lookup asynchronously.
            Me.InvokeAsync("GetEgyediGaltenoBizonylat", New Object() {SessionID, Conn, ID}, Me.GetEgyediGaltenoBizonylatOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetEgyediGaltenoBizonylatOperationCompleted(ByVal arg As Object)
            ' This tests the hidden GetEgyediGaltenoBizonylatCompletedEvent field.
            If (Not (Me.GetEgyediGaltenoBizonylatCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises GetEgyediGaltenoBizonylatCompleted.
                RaiseEvent GetEgyediGaltenoBizonylatCompleted(Me, New GetEgyediGaltenoBizonylatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches all matches for Mezo/Ertek in one response. The paged form is
        ''' PrepareEgyediGaltenoBizonylatok followed by FetchEgyediGaltenoBizonylatok.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#GetEgyediGaltenoBizonyl"& _ 
            "atok", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function GetEgyediGaltenoBizonylatok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetEgyediGaltenoBizonylatokResponse
            ' Mezo and Ertek follow Conn in the same order as PrepareEgyediGaltenoBizonylatok.
            Dim results() As Object = Me.Invoke("GetEgyediGaltenoBizonylatok", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns every match in one TGetEgyediGaltenoBizonylatokResponse.
            Return CType(results(0),TGetEgyediGaltenoBizonylatokResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of GetEgyediGaltenoBizonylatok.
        ''' </summary>
        Public Function BeginGetEgyediGaltenoBizonylatok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("GetEgyediGaltenoBizonylatok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginGetEgyediGaltenoBizonylatok.
        ''' </summary>
        Public Function EndGetEgyediGaltenoBizonylatok(ByVal asyncResult As System.IAsyncResult) As TGetEgyediGaltenoBizonylatokResponse
            ' A fault is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the response from index 0.
            Return CType(results(0),TGetEgyediGaltenoBizonylatokResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetEgyediGaltenoBizonylatokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the five-argument overload.
            Me.GetEgyediGaltenoBizonylatokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in GetEgyediGaltenoBizonylatokCompleted and keys CancelAsync.
        ''' </summary>
        Public Overloads Sub GetEgyediGaltenoBizonylatokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.GetEgyediGaltenoBizonylatokOperationCompleted Is Nothing) Then
                ' This binds OnGetEgyediGaltenoBizonylatokOperationCompleted.
                Me.GetEgyediGaltenoBizonylatokOperationCompleted = AddressOf Me.OnGetEgyediGaltenoBizonylatokOperationCompleted
            End If
            ' This starts the lookup asynchronously.
            Me.InvokeAsync("GetEgyediGaltenoBizonylatok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.GetEgyediGaltenoBizonylatokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetEgyediGaltenoBizonylatokOperationCompleted(ByVal arg As Object)
            ' This tests the hidden GetEgyediGaltenoBizonylatokCompletedEvent field.
            If (Not (Me.GetEgyediGaltenoBizonylatokCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises GetEgyediGaltenoBizonylatokCompleted.
                RaiseEvent GetEgyediGaltenoBizonylatokCompleted(Me, New GetEgyediGaltenoBizonylatokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Its TransID feeds FetchEgyediGaltenoBizonylatok.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#PrepareEgyediGaltenoBiz"& _ 
            "onylatok", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function PrepareEgyediGaltenoBizonylatok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TTransIDResponse
            ' The request matches GetEgyediGaltenoBizonylatok under a different operation name.
            Dim results() As Object = Me.Invoke("PrepareEgyediGaltenoBizonylatok", New Object() {SessionID, Conn, Mezo, Ertek})
            ' This returns the TTransIDResponse for FetchEgyediGaltenoBizonylatok.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of PrepareEgyediGaltenoBizonylatok.
        ''' </summary>
        Public Function BeginPrepareEgyediGaltenoBizonylatok(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the synchronous order.
            Return Me.BeginInvoke("PrepareEgyediGaltenoBizonylatok", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginPrepareEgyediGaltenoBizonylatok.
        ''' </summary>
        Public Function EndPrepareEgyediGaltenoBizonylatok(ByVal asyncResult As System.IAsyncResult) As TTransIDResponse
            ' A failed Prepare throws here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the TTransIDResponse from index 0.
            Return CType(results(0),TTransIDResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub PrepareEgyediGaltenoBizonylatokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String)
            ' The call goes to the overload below.
            Me.PrepareEgyediGaltenoBizonylatokAsync(SessionID, Conn, Mezo, Ertek, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in PrepareEgyediGaltenoBizonylatokCompleted and keys
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub PrepareEgyediGaltenoBizonylatokAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal userState As Object)
            ' The callback is created on first use.
            If (Me.PrepareEgyediGaltenoBizonylatokOperationCompleted Is Nothing) Then
                ' This binds OnPrepareEgyediGaltenoBizonylatokOperationCompleted.
                Me.PrepareEgyediGaltenoBizonylatokOperationCompleted = AddressOf Me.OnPrepareEgyediGaltenoBizonylatokOperationCompleted
            End If
            ' This starts Prepare asynchronously.
            Me.InvokeAsync("PrepareEgyediGaltenoBizonylatok", New Object() {SessionID, Conn, Mezo, Ertek}, Me.PrepareEgyediGaltenoBizonylatokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnPrepareEgyediGaltenoBizonylatokOperationCompleted(ByVal arg As Object)
            ' This tests the hidden PrepareEgyediGaltenoBizonylatokCompletedEvent field.
            If (Not (Me.PrepareEgyediGaltenoBizonylatokCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises PrepareEgyediGaltenoBizonylatokCompleted.
                RaiseEvent PrepareEgyediGaltenoBizonylatokCompleted(Me, New PrepareEgyediGaltenoBizonylatokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs the TransID from PrepareEgyediGaltenoBizonylatok. Size is sent unchecked. The
        ''' result type matches GetEgyediGaltenoBizonylatok.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla#FetchEgyediGaltenoBizo"& _ 
            "nylatok", RequestNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla", ResponseNamespace:="urn:SOAPInterface_Szamla-IL3sInterfaceSOAPServer_Szamla")>  _
        Public Function FetchEgyediGaltenoBizonylatok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetEgyediGaltenoBizonylatokResponse
            ' Only SessionID, TransID and Size go out; Size reaches the server as given.
            Dim results() As Object = Me.Invoke("FetchEgyediGaltenoBizonylatok", New Object() {SessionID, TransID, Size})
            ' This returns the page in the same type as GetEgyediGaltenoBizonylatok.
            Return CType(results(0),TGetEgyediGaltenoBizonylatokResponse)
        End Function
        
        ''' <summary>
        ''' This is the Begin form of FetchEgyediGaltenoBizonylatok.
        ''' </summary>
        Public Function BeginFetchEgyediGaltenoBizonylatok(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The arguments keep the order SessionID, TransID, Size.
            Return Me.BeginInvoke("FetchEgyediGaltenoBizonylatok", New Object() {SessionID, TransID, Size}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass only the IAsyncResult from BeginFetchEgyediGaltenoBizonylatok.
        ''' </summary>
        Public Function EndFetchEgyediGaltenoBizonylatok(ByVal asyncResult As System.IAsyncResult) As TGetEgyediGaltenoBizonylatokResponse
            ' A fault for this page is thrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This takes the page from index 0.
            Return CType(results(0),TGetEgyediGaltenoBizonylatokResponse)
        End Function
        
        ''' <summary>
        ''' This forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub FetchEgyediGaltenoBizonylatokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer)
            ' The call goes to the overload that takes userState.
            Me.FetchEgyediGaltenoBizonylatokAsync(SessionID, TransID, Size, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState is returned in FetchEgyediGaltenoBizonylatokCompleted and keys
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub FetchEgyediGaltenoBizonylatokAsync(ByVal SessionID As String, ByVal TransID As String, ByVal Size As Integer, ByVal userState As Object)
            ' The callback is created on first use and shared by all pages.
            If (Me.FetchEgyediGaltenoBizonylatokOperationCompleted Is Nothing) Then
                ' This binds OnFetchEgyediGaltenoBizonylatokOperationCompleted.
                Me.FetchEgyediGaltenoBizonylatokOperationCompleted = AddressOf Me.OnFetchEgyediGaltenoBizonylatokOperationCompleted
            End If
            ' This starts the page request asynchronously.
            Me.InvokeAsync("FetchEgyediGaltenoBizonylatok", New Object() {SessionID, TransID, Size}, Me.FetchEgyediGaltenoBizonylatokOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when a handler is attached.
        ''' </summary>
        Private Sub OnFetchEgyediGaltenoBizonylatokOperationCompleted(ByVal arg As Object)
            ' This tests the hidden FetchEgyediGaltenoBizonylatokCompletedEvent field.
            If (Not (Me.FetchEgyediGaltenoBizonylatokCompletedEvent) Is Nothing) Then
                ' This casts the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises FetchEgyediGaltenoBizonylatokCompleted.
                RaiseEvent FetchEgyediGaltenoBizonylatokCompleted(Me, New FetchEgyediGaltenoBizonylatokCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only a call started through an ...Async method with the same userState object.
        ''' That operation's Completed event is then raised with Cancelled set. Calls started with
        ''' Begin... are not reached by this.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This hands the work to the base method unchanged. Passing a userState that matches
            ' no pending call does nothing here.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' True only for an absolute URL whose host is the name "localhost" in any letter case and
        ''' whose port is 1024 or above. For example, a localhost URL on port 8080 gives true, and a
        ''' localhost URL with no port gives false, because http then means port 80. A loopback IP
        ''' address written as digits does not match.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and empty strings return false before the Uri is built. Any other text that
            ' is not an absolute URI makes the Uri constructor throw UriFormatException, both here
            ' and from the Url setter and the constructor that call it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Returning false here means a Nothing URL never counts as local, so the Url
                ' setter leaves the credentials alone.
                Return false
            End If
            ' The Uri fills in the scheme's default port when none is written. For example, an
            ' https localhost URL with no port reports Port 443, which is below 1024, so the
            ' method returns false.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions must hold. A remote host on a high port, or localhost on a port
            ' below 1024, counts as non-local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Example: host LOCALHOST on port 5000 passes both tests, because the comparison
                ' ignores case, and the method returns true.
                Return true
            End If
            ' This is reached for every other host or port, including localhost on port 1023.
            Return false
        End Function
    End Class
    
End Namespace
