Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Base_WebService
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TConn
        
        ''' <summary>
        ''' Backing store for DBAlias. The SOAP serializer works through the public property, so
        ''' this field holds whatever was set last and starts as Nothing.
        ''' </summary>
        Private dBAliasField As String
        
        ''' <summary>
        ''' Holds the user name that travels with DBAlias and DBPassword. Nothing checks that the
        ''' three are set together, so a TConn can go out with any of them left Nothing.
        ''' </summary>
        Private dBUserField As String
        
        ''' <summary>
        ''' Stored exactly as given, with no transformation, and the getter hands back the same
        ''' reference.
        ''' </summary>
        Private dBPasswordField As String
        
        '''<remarks/>
        Public Property DBAlias() As String
            Get
                ' Returns the stored reference unchanged, or Nothing if the property was never
                ' set.
                Return Me.dBAliasField
            End Get
            Set
                ' No validation or trimming is done: an empty string and Nothing are both kept as
                ' given and serialized as they stand.
                Me.dBAliasField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DBUser() As String
            Get
                Return Me.dBUserField
            End Get
            Set
                ' Like the other TConn setters, this one accepts any string, including Nothing.
                Me.dBUserField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DBPassword() As String
            Get
                Return Me.dBPasswordField
            End Get
            Set
                ' Replaces the previous value outright; there is no history or comparison.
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
    Public Class TDataRemotable
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TIDRemotable
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TSOAPServerInfoResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TSetSOAPServerStatusResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TSessionResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TWarningBehaviorResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TParametersResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TTestConnectResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetFelhasznaloResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetFelhasznalokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TTransIDResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TIDkResponse))>  _
    Public Class TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TSessionRemotable
        
        ''' <summary>
        ''' The only member of TSessionRemotable, so a session object carries nothing but this one
        ''' string.
        ''' </summary>
        Private sessionIDField As String
        
        '''<remarks/>
        Public Property SessionID() As String
            Get
                ' Returns the identifier exactly as stored; no format or length is enforced
                ' anywhere in this class.
                Return Me.sessionIDField
            End Get
            Set
                Me.sessionIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TSOAPServerInfoResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TSetSOAPServerStatusResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TSessionResponse
        Inherits TBaseResponse
        
        ''' <summary>
        ''' TSessionResponse adds only this member to TBaseResponse. The session identifier is
        ''' reached as Result.Data.SessionID, so both Data and SessionID can be Nothing and need a
        ''' check before use.
        ''' </summary>
        Private dataField As TSessionRemotable
        
        '''<remarks/>
        Public Property Data() As TSessionRemotable
            Get
                Return Me.dataField
            End Get
            Set
                ' Stores the reference itself, so the response and whoever supplied the object
                ' share one TSessionRemotable instance; later changes to that object show through
                ' Data.
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TWarningBehaviorResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TParametersResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TTestConnectResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TGetFelhasznaloResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TGetFelhasznalokResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TTransIDResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TIDkResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TSOAPServerStatus
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TFelhasznaloRemotable
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetSOAPServerInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetSOAPServerInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSOAPServerInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the values the proxy hands over when the call completes. Only element 0, the
        ''' operation's return value, is ever read, and it stays typed as Object until Result casts
        ''' it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build the args; handlers receive them but
        ''' never create them. exception, cancelled and userState go to the base class, which
        ''' exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' VB requires the base constructor call to be the first statement. It stores the state
            ' that RaiseExceptionIfNecessary inspects later.
            MyBase.New(exception, cancelled, userState)
            ' Keeps a reference to the caller's array, not a copy, so changing element 0 of that
            ' array afterwards changes what Result returns.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TSOAPServerInfoResponse
            Get
                ' Runs before the array is touched. It throws a TargetInvocationException wrapping
                ' Error if the call failed, otherwise an InvalidOperationException if it was
                ' cancelled. So Result can only be read after success, and handlers should test
                ' e.Error and e.Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0. For example, results {r} with r a TSOAPServerInfoResponse
                ' returns r; a Nothing element returns Nothing, an element of another type throws
                ' InvalidCastException, and an empty array throws IndexOutOfRangeException. The
                ' cast is repeated on every read of Result.
                Return CType(Me.results(0),TSOAPServerInfoResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub SetSOAPServerStatusCompletedEventHandler(ByVal sender As Object, ByVal e As SetSOAPServerStatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetSOAPServerStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Each instance holds its own array reference; nothing here is shared between instances or
        ''' between args classes.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' A call with cancelled True and exception Nothing still makes Result throw, because the
        ''' base check also tests Cancelled.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TSetSOAPServerStatusResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Same check-then-cast steps as GetSOAPServerInfoCompletedEventArgs. Here element
                ' 0 must be a TSetSOAPServerStatusResponse, one of the subclasses TBaseResponse
                ' names for SOAP inclusion.
                Return CType(Me.results(0),TSetSOAPServerStatusResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub StartSessionCompletedEventHandler(ByVal sender As Object, ByVal e As StartSessionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StartSessionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' userState is passed through unchanged, so a handler can tell which of several
        ''' overlapping StartSession calls has finished.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TSessionResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' On success the session identifier is e.Result.Data.SessionID. Data is not
                ' checked here and may be Nothing.
                Return CType(Me.results(0),TSessionResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub StartSession2CompletedEventHandler(ByVal sender As Object, ByVal e As StartSession2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StartSession2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Built the same way as StartSessionCompletedEventArgs; only the class name differs, and
        ''' that keeps StartSession and StartSession2 handlers from being swapped.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TSessionResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the same TSessionResponse type as StartSession, so code that reads a
                ' TSessionResponse serves both operations.
                Return CType(Me.results(0),TSessionResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub CloseSessionCompletedEventHandler(ByVal sender As Object, ByVal e As CloseSessionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CloseSessionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept without any length or type check. Problems show up only later,
            ' when Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TSessionResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Closing a session also yields a TSessionResponse, making this the third args
                ' class here that casts element 0 to that type.
                Return CType(Me.results(0),TSessionResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetWarningBehaviorCompletedEventHandler(ByVal sender As Object, ByVal e As GetWarningBehaviorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetWarningBehaviorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error and Cancelled are fixed at construction, so every read of Result on the same
            ' instance throws or succeeds the same way.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TWarningBehaviorResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' TWarningBehaviorResponse is shared with SetWarningBehaviorCompletedEventArgs, so
                ' one routine can process the result of either call.
                Return CType(Me.results(0),TWarningBehaviorResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub SetWarningBehaviorCompletedEventHandler(ByVal sender As Object, ByVal e As SetWarningBehaviorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetWarningBehaviorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TWarningBehaviorResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Set returns the same TWarningBehaviorResponse type as Get. Reading it still
                ' requires the call to have succeeded.
                Return CType(Me.results(0),TWarningBehaviorResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetParametersCompletedEventHandler(ByVal sender As Object, ByVal e As GetParametersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetParametersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TParametersResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' TParametersResponse is shared with SetParametersCompletedEventArgs below.
                Return CType(Me.results(0),TParametersResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub SetParametersCompletedEventHandler(ByVal sender As Object, ByVal e As SetParametersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SetParametersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TParametersResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Set returns the same TParametersResponse type as Get; the cast throws
                ' InvalidCastException if element 0 holds any other type.
                Return CType(Me.results(0),TParametersResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InitPldDBCompletedEventHandler(ByVal sender As Object, ByVal e As InitPldDBCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InitPldDBCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The results array is stored here and read only through Result, never exposed
            ' directly.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTestConnectResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Casts to TTestConnectResponse, the same type TestConnect returns even though the
                ' operation differs; an element of any other type throws InvalidCastException.
                Return CType(Me.results(0),TTestConnectResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub TestConnectCompletedEventHandler(ByVal sender As Object, ByVal e As TestConnectCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestConnectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTestConnectResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Shares TTestConnectResponse with InitPldDBCompletedEventArgs above.
                Return CType(Me.results(0),TTestConnectResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetFelhasznaloCompletedEventHandler(ByVal sender As Object, ByVal e As GetFelhasznaloCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFelhasznaloCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetFelhasznaloResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 must be a TGetFelhasznaloResponse; a Nothing element passes the cast
                ' and comes back as Nothing.
                Return CType(Me.results(0),TGetFelhasznaloResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetFelhasznalokCompletedEventHandler(ByVal sender As Object, ByVal e As GetFelhasznalokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFelhasznalokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetFelhasznalokResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' TGetFelhasznalokResponse is shared with FetchFelhasznalokCompletedEventArgs.
                Return CType(Me.results(0),TGetFelhasznalokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareFelhasznalokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareFelhasznalokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareFelhasznalokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Unlike its neighbours, this one casts to TTransIDResponse, the only args class
                ' in this file that returns that type.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchFelhasznalokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchFelhasznalokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchFelhasznalokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetFelhasznalokResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the same TGetFelhasznalokResponse type as GetFelhasznalok, so code that
                ' reads one result also fits the other.
                Return CType(Me.results(0),TGetFelhasznalokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertFelhasznaloCompletedEventHandler(ByVal sender As Object, ByVal e As InsertFelhasznaloCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertFelhasznaloCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' TIDkResponse is shared with UpdateFelhasznaloCompletedEventArgs below.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateFelhasznaloCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFelhasznaloCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateFelhasznaloCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Same TIDkResponse cast as InsertFelhasznalo. As in every args class here, the
                ' exception check comes first, so a failed update never reaches the array.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateFelhasznaloJelszoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    End Namespace
