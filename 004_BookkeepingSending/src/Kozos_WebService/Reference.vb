' Defines a client proxy for a SOAP web service. The class derives from SoapHttpClientProtocol, so
' request and response serialization and the HTTP transport come from that framework base class.
' The class attributes name the SOAP binding and register TIDRemotable, TDataRemotable,
' TArfolyamRemotable and TBaseResponse with the SOAP serializer, so those types can be written and
' read where the contract refers to them. The constructor points the proxy at a fixed endpoint and
' decides whether default credentials apply. The shadowing Url and UseDefaultCredentials
' properties share the useDefaultCredentialsSetExplicitly flag to keep that decision consistent
' when either is changed later. Each remote operation has a SendOrPostCallback field and a
' Completed event, named by a repeated scheme of single Get, plural Get, Prepare, Fetch and, for
' some entities, Insert and Update.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Kozos_WebService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="IL3sInterfaceSOAPServer_Kozosbinding", [Namespace]:="http://mve/L3sInterfaceSOAPServer"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TIDRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TDataRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TArfolyamRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TBaseResponse))>  _
    Partial Public Class IL3sInterfaceSOAPServer_Kozosservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' There is one SendOrPostCallback field per remote operation, named after it.
        ''' SendOrPostCallback is the System.Threading delegate type used to post work to a
        ''' synchronization context, so each field is a slot for a completion delegate that can be
        ''' posted back to the caller's context.
        ''' </summary>
        Private GetNyelvOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNyelvekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareNyelvekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchNyelvekOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Mertekegyseg is the first entity here with Insert and Update fields besides its four
        ''' read operations. The same six-field pattern repeats for FizetesiMod, Minosites,
        ''' Termekjegyzek, TermekjegyzekAfa, KontirozasBekinalas, SzervezetiEgyseg, Tarolohely,
        ''' Kod15 and PenzugyiMozgasnem. The remaining entities have only the four read fields,
        ''' except DevizaArfolyamok and ValutaArfolyamok further down.
        ''' </summary>
        Private GetMertekegysegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMertekegysegekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareMertekegysegekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchMertekegysegekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertMertekegysegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateMertekegysegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFizetesiModOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFizetesiModokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareFizetesiModokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchFizetesiModokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertFizetesiModOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateFizetesiModOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAfakulcsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAfakulcsokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareAfakulcsokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchAfakulcsokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDevizaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDevizakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareDevizakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchDevizakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetIdoszakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetIdoszakokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareIdoszakokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchIdoszakokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSzamlaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSzamlakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareSzamlakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchSzamlakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMinositesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMinositesekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareMinositesekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchMinositesekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertMinositesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateMinositesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetIktatokonyvOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetIktatokonyvekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareIktatokonyvekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchIktatokonyvekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTermekjegyzekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTermekjegyzekekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareTermekjegyzekekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchTermekjegyzekekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertTermekjegyzekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateTermekjegyzekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTermekjegyzekAfaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTermekjegyzekAfakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareTermekjegyzekAfakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchTermekjegyzekAfakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertTermekjegyzekAfaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateTermekjegyzekAfaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetIktatokonyvtipusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetIktatokonyvtipusokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareIktatokonyvtipusokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchIktatokonyvtipusokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetKontirozastipusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetKontirozastipusokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareKontirozastipusokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchKontirozastipusokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAfabevallastipusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAfabevallastipusokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareAfabevallastipusokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchAfabevallastipusokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAfatipusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAfatipusokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareAfatipusokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchAfatipusokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetKontirozasBekinalasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetKontirozasBekinalasokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareKontirozasBekinalasokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchKontirozasBekinalasokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertKontirozasBekinalasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateKontirozasBekinalasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSzervezetiEgysegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSzervezetiEgysegekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareSzervezetiEgysegekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchSzervezetiEgysegekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertSzervezetiEgysegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateSzervezetiEgysegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTarolohelyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTarolohelyekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareTarolohelyekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchTarolohelyekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertTarolohelyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateTarolohelyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetKod15OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetKod15okOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareKod15okOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchKod15okOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertKod15OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateKod15OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' DevizaArfolyamok and ValutaArfolyamok have only plural Get, Prepare and Fetch fields,
        ''' with no single-item Get, Insert or Update.
        ''' </summary>
        Private GetDevizaArfolyamokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareDevizaArfolyamokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchDevizaArfolyamokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetValutaArfolyamokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PrepareValutaArfolyamokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchValutaArfolyamokOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPenzugyiMozgasnemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPenzugyiMozgasnemekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PreparePenzugyiMozgasnemekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FetchPenzugyiMozgasnemekOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertPenzugyiMozgasnemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdatePenzugyiMozgasnemOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials was chosen by a caller (True) or was only set
        ''' automatically by the constructor for a local endpoint (False). The Url setter consults
        ''' it before undoing the automatic choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Initializes the base protocol, then assigns the endpoint through the shadowing Url
        ''' property and sets the credential flag so the two properties start out in agreement.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The endpoint is a fixed HTTP address built from two concatenated literals. Callers
            ' that need another server assign Url after construction, which runs the shadowing
            ' setter below.
            Me.Url = "http://soapserver.example:61877/L3sInterfaceSOAPServer_Kozos/soap/IL3sInte"& _ 
                "rfaceSOAPServer_Kozos"
            ' IsLocalFileSystemWebService is inherited from the web client base class and tests
            ' whether the URL points at a service on the local machine's file system. Only in that
            ' case are the current user's default credentials turned on automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Setting UseDefaultCredentials through the shadowing property just above marks it
                ' as explicit, so the flag must be cleared afterwards. Otherwise a later switch to
                ' a remote Url would keep sending default credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is set to True. Since only the constructor's
                ' local branch ever sets it to False, the Url setter will never reset
                ' UseDefaultCredentials for this instance, leaving that property under the
                ' caller's control.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Hides the base Url so that changing the endpoint can also correct the credential
        ''' setting; reading it simply returns the base value.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are switched off only when all three conditions hold: the
                ' current URL is local, the credentials were turned on automatically rather than
                ' by a caller, and the new URL is not local. Example: a proxy constructed with a
                ' local URL has UseDefaultCredentials True and the flag False; assigning a remote
                ' URL drops the setting to False, while assigning another local URL leaves it
                ' True.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly rather than Me.UseDefaultCredentials, so
                    ' this automatic change is not recorded as a caller's explicit choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base URL is updated only after the check, because the check needs the old
                ' value still in MyBase.Url to compare against the new one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hides the base property so that any assignment from outside counts as an explicit
        ''' choice, which the Url setter then respects.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Outside the constructor nothing in this class clears the flag again. After any
                ' explicit assignment, later Url changes no longer alter the credential setting.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' There is one completion event per operation, each declared with a delegate type named
        ''' after the operation plus CompletedEventHandler. The event names pair with the
        ''' SendOrPostCallback fields above for the same operations.
        ''' </summary>
        Public Event GetNyelvCompleted As GetNyelvCompletedEventHandler
        
        Public Event GetNyelvekCompleted As GetNyelvekCompletedEventHandler
        
        Public Event PrepareNyelvekCompleted As PrepareNyelvekCompletedEventHandler
        
        ''' <summary>
        ''' Each entity's events follow the same order as its callback fields: single Get, plural
        ''' Get, Prepare, then Fetch.
        ''' </summary>
        Public Event FetchNyelvekCompleted As FetchNyelvekCompletedEventHandler
        
        Public Event GetMertekegysegCompleted As GetMertekegysegCompletedEventHandler
        
        Public Event GetMertekegysegekCompleted As GetMertekegysegekCompletedEventHandler
        
        Public Event PrepareMertekegysegekCompleted As PrepareMertekegysegekCompletedEventHandler
        
        Public Event FetchMertekegysegekCompleted As FetchMertekegysegekCompletedEventHandler
        
        ''' <summary>
        ''' Mertekegyseg has Insert and Update completion events alongside its four read events,
        ''' matching its six callback fields.
        ''' </summary>
        Public Event InsertMertekegysegCompleted As InsertMertekegysegCompletedEventHandler
        
        Public Event UpdateMertekegysegCompleted As UpdateMertekegysegCompletedEventHandler
        
        Public Event GetFizetesiModCompleted As GetFizetesiModCompletedEventHandler
        
        Public Event GetFizetesiModokCompleted As GetFizetesiModokCompletedEventHandler
        
        Public Event PrepareFizetesiModokCompleted As PrepareFizetesiModokCompletedEventHandler
        
        Public Event FetchFizetesiModokCompleted As FetchFizetesiModokCompletedEventHandler
        
    End Class
    
End Namespace
