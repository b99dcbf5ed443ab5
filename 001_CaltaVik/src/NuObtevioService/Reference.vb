' Client proxy for three SOAP operations that send and receive typed objects instead of strings.
' NuObtevioService takes its plumbing from SoapHttpClientProtocol and gives each operation a
' blocking call, a Begin/End pair, and an Async call whose completion goes through a cached
' callback to a Completed event. Replies are deserialized into TResponse-based classes. XmlInclude
' attributes on the client and on TResponse tell the serializer which derived reply types it may
' meet. Url and UseDefaultCredentials share one flag that decides whether default credentials are
' dropped when the endpoint moves off a local port.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace NuObtevioService
    
    ''' <summary>
    ''' XmlInclude of TResponse registers the base reply type with the serializer for this client,
    ''' so replies typed as TResponse or its included subclasses can be read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3062.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="NuObtevioServiceSoap", [Namespace]:="https://insurance.vendor.example"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TResponse))>  _
    Public Class NuObtevioService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One completion delegate per operation, created by the first Async call and reused after
        ''' that.
        ''' </summary>
        Private ObtevioTesztOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtevioElozetesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtevioKotvenyesitOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the starting endpoint was local and credentials were switched on
        ''' automatically; in that state a move to a remote URL turns them off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings. Assigning through Me.Url goes through
            ' the shadowed setter.
            Me.Url = Global.CaltaVik.My.MySettings.Default.CaltaVik_NuObtevioService_NuObtevioService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the assignment above, since the shadowed UseDefaultCredentials
                ' setter has just marked the flag True; leaving it True would stop the Url setter
                ' from ever clearing these credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote starting endpoint counts as explicit, so Url changes never touch
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Because of Shadows, the credential check runs only when Url is set through a reference
        ''' of this class type.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only on the move from a local URL to a non-local
                ' one, and only while they were set automatically. The old URL is read from MyBase
                ' before it is replaced. Example: localhost:5000 to a remote host clears them;
                ' localhost:5000 to localhost:6000 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written on the base property so that the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, even of the current value, fixes credentials as caller-chosen from then
        ''' on.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event ObtevioTesztCompleted As ObtevioTesztCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtevioElozetesCompleted As ObtevioElozetesCompletedEventHandler
        
        '''<remarks/>
        Public Event ObtevioKotvenyesitCompleted As ObtevioKotvenyesitCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://insurance.vendor.example/ObtevioTeszt", RequestNamespace:="https://insurance.vendor.example", ResponseNamespace:="https://insurance.vendor.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtevioTeszt(ByVal partnerkod As String, ByVal istest As Boolean) As TTesztResponse
            ' Arguments are matched to parameters by position, so partnerkod must come before
            ' istest. The reply is deserialized as the declared TTesztResponse type before the
            ' cast.
            Dim results() As Object = Me.Invoke("ObtevioTeszt", New Object() {partnerkod, istest})
            Return CType(results(0),TTesztResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginObtevioTeszt(ByVal partnerkod As String, ByVal istest As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Finish with EndObtevioTeszt on the returned IAsyncResult to get the reply or the
            ' exception.
            Return Me.BeginInvoke("ObtevioTeszt", New Object() {partnerkod, istest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndObtevioTeszt(ByVal asyncResult As System.IAsyncResult) As TTesztResponse
            ' EndInvoke rethrows a failed call, so the cast runs only on success.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TTesztResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtevioTesztAsync(ByVal partnerkod As String, ByVal istest As Boolean)
            ' Passes Nothing as user state, so CancelAsync cannot single out this call.
            Me.ObtevioTesztAsync(partnerkod, istest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtevioTesztAsync(ByVal partnerkod As String, ByVal istest As Boolean, ByVal userState As Object)
            ' Lazily builds the shared completion delegate for this operation.
            If (Me.ObtevioTesztOperationCompleted Is Nothing) Then
                Me.ObtevioTesztOperationCompleted = AddressOf Me.OnObtevioTesztOperationCompleted
            End If
            ' Returns at once; the cached delegate runs later through the SynchronizationContext
            ' that was current at the call.
            Me.InvokeAsync("ObtevioTeszt", New Object() {partnerkod, istest}, Me.ObtevioTesztOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtevioTesztOperationCompleted(ByVal arg As Object)
            ' ObtevioTesztCompletedEvent is the event's backing field; with no handler the reply
            ' is dropped.
            If (Not (Me.ObtevioTesztCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs in arg, and its fields feed
                ' the typed args.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtevioTesztCompleted(Me, New ObtevioTesztCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://insurance.vendor.example/ObtevioElozetes", RequestNamespace:="https://insurance.vendor.example", ResponseNamespace:="https://insurance.vendor.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtevioElozetes(ByVal bemenet As TBemenet, ByVal istest As Boolean) As TElozetesResponse
            ' This call and ObtevioKotvenyesit send the same TBemenet and istest pair. Only the
            ' SOAP action and the response type differ.
            Dim results() As Object = Me.Invoke("ObtevioElozetes", New Object() {bemenet, istest})
            ' The serializer builds element 0 from the declared reply type, so the cast gives a
            ' TElozetesResponse, a subclass of it, or Nothing.
            Return CType(results(0),TElozetesResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginObtevioElozetes(ByVal bemenet As TBemenet, ByVal istest As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Takes the same two-element array, in the same order, as the blocking call.
            Return Me.BeginInvoke("ObtevioElozetes", New Object() {bemenet, istest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndObtevioElozetes(ByVal asyncResult As System.IAsyncResult) As TElozetesResponse
            ' Rethrows any failure before the cast.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TElozetesResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtevioElozetesAsync(ByVal bemenet As TBemenet, ByVal istest As Boolean)
            ' Forwards with Nothing as user state.
            Me.ObtevioElozetesAsync(bemenet, istest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtevioElozetesAsync(ByVal bemenet As TBemenet, ByVal istest As Boolean, ByVal userState As Object)
            ' The delegate is created once and stored in its field.
            If (Me.ObtevioElozetesOperationCompleted Is Nothing) Then
                Me.ObtevioElozetesOperationCompleted = AddressOf Me.OnObtevioElozetesOperationCompleted
            End If
            ' Completion is reported through ObtevioElozetesCompleted.
            Me.InvokeAsync("ObtevioElozetes", New Object() {bemenet, istest}, Me.ObtevioElozetesOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtevioElozetesOperationCompleted(ByVal arg As Object)
            ' No attached handler means the completion is ignored.
            If (Not (Me.ObtevioElozetesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtevioElozetesCompleted(Me, New ObtevioElozetesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://insurance.vendor.example/ObtevioKotvenyesit", RequestNamespace:="https://insurance.vendor.example", ResponseNamespace:="https://insurance.vendor.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtevioKotvenyesit(ByVal bemenet As TBemenet, ByVal istest As Boolean) As TKotvenyesitResponse
            ' Position matters again: bemenet first, istest second, matching the method's
            ' parameters.
            Dim results() As Object = Me.Invoke("ObtevioKotvenyesit", New Object() {bemenet, istest})
            Return CType(results(0),TKotvenyesitResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginObtevioKotvenyesit(ByVal bemenet As TBemenet, ByVal istest As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Finish with EndObtevioKotvenyesit.
            Return Me.BeginInvoke("ObtevioKotvenyesit", New Object() {bemenet, istest}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndObtevioKotvenyesit(ByVal asyncResult As System.IAsyncResult) As TKotvenyesitResponse
            ' The cast runs only after EndInvoke has rethrown any failure.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TKotvenyesitResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ObtevioKotvenyesitAsync(ByVal bemenet As TBemenet, ByVal istest As Boolean)
            ' Nothing as user state, as in the other short overloads.
            Me.ObtevioKotvenyesitAsync(bemenet, istest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ObtevioKotvenyesitAsync(ByVal bemenet As TBemenet, ByVal istest As Boolean, ByVal userState As Object)
            ' Built once, then shared by later Async calls.
            If (Me.ObtevioKotvenyesitOperationCompleted Is Nothing) Then
                Me.ObtevioKotvenyesitOperationCompleted = AddressOf Me.OnObtevioKotvenyesitOperationCompleted
            End If
            ' A fresh argument array is built on each call; only the delegate is shared.
            Me.InvokeAsync("ObtevioKotvenyesit", New Object() {bemenet, istest}, Me.ObtevioKotvenyesitOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtevioKotvenyesitOperationCompleted(ByVal arg As Object)
            ' Raised only when a handler is attached; the typed args carry the
            ' TKotvenyesitResponse in their results array.
            If (Not (Me.ObtevioKotvenyesitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtevioKotvenyesitCompleted(Me, New ObtevioKotvenyesitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending Async call whose userState is this same object; its Completed
            ' event then reports Cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' True only for host localhost, in any case, on a port of 1024 or more. Nothing returns
        ''' False without parsing, and a string that is not an absolute URI makes the Uri
        ''' constructor throw.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' A URL without a port uses the scheme default, so https on localhost gives 443 and
            ' returns False, while localhost:8080 returns True.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://insurance.vendor.example")>  _
    Public Class TTesztResponse
        Inherits TResponse
        
        ''' <summary>
        ''' Elements must be in the XmlType namespace to bind. Elements the serializer does not
        ''' recognise are skipped, and their properties stay Nothing. ObtevioProxyHiba comes from
        ''' TResponse, so every test response carries it too.
        ''' </summary>
        Private obtevioTesztResponseField As String
        
        '''<remarks/>
        Public Property ObtevioTesztResponse() As String
            Get
                ' Nothing until the serializer or a caller sets it.
                Return Me.obtevioTesztResponseField
            End Get
            Set
                Me.obtevioTesztResponseField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://insurance.vendor.example"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TTesztResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TKotvenyesitResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TElozetesResponse))>  _
    Public Class TResponse
        
        ''' <summary>
        ''' Any reply object deriving from TResponse exposes this value. It stays Nothing when the
        ''' reply lacks a matching element in the type's namespace.
        ''' </summary>
        Private obtevioProxyHibaField As String
        
        '''<remarks/>
        Public Property ObtevioProxyHiba() As String
            Get
                ' Callers can read this through a TResponse reference without knowing which
                ' operation produced the reply.
                Return Me.obtevioProxyHibaField
            End Get
            Set
                Me.obtevioProxyHibaField = value
            End Set
        End Property
    End Class
    
End Namespace
