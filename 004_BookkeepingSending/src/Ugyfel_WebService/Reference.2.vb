Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Ugyfel_WebService
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelcsoportokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelCimekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelBankokResponse))>  _
    Public Class TMultiResponse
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
        
        ''' <summary>
        ''' Backing store for Data. It starts as Nothing and holds whatever array reference was last
        ''' assigned, whether by the XML serializer or by a caller. Code reading it must allow for
        ''' Nothing as well as for an empty array.
        ''' </summary>
        Private dataField As TIDRemotable()
        
        '''<remarks/>
        Public Property Data() As TIDRemotable()
            Get
                ' Returns the stored array reference itself, not a copy. Changing an element of
                ' the returned array therefore changes what this response holds, and a caller must
                ' test for Nothing before reading Length or indexing.
                Return Me.dataField
            End Get
            Set
                ' Keeps the caller's array reference exactly as passed, with no length or null
                ' check. Assigning Nothing clears the data, and later edits made through the
                ' caller's own variable stay visible here.
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TUgyf_IDGySorIDkResponse
        Inherits TBaseResponse
        
        ''' <summary>
        ''' Array of TUgyf_IDGySorIDRemotable. It reaches handlers through the Result property of
        ''' the InsertUgyfelCim2, UpdateUgyfelCim2, InsertUgyfelBontottCim2,
        ''' UpdateUgyfelBontottCim2, InsertUgyfelBank2 and UpdateUgyfelBank2 completion arguments
        ''' below.
        ''' </summary>
        Private dataField As TUgyf_IDGySorIDRemotable()
        
        '''<remarks/>
        Public Property Data() As TUgyf_IDGySorIDRemotable()
            Get
                ' Hands back the same array instance that was stored. With the field still
                ' Nothing, a loop such as For Each item In resp.Data throws
                ' NullReferenceException, so callers should guard for Nothing.
                Return Me.dataField
            End Get
            Set
                ' Plain reference assignment: no copy is made and no element is validated. The
                ' shared Data name with TIDkResponse is a separate member, since the two classes
                ' only share the TBaseResponse base.
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TUgyfelOsszevonasResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TGetUgyfelcsoportokResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TGetUgyfelekResponse
        Inherits TMultiResponse
        
        ''' <summary>
        ''' Of the four TMultiResponse subclasses in this namespace, TGetUgyfelekResponse is the
        ''' only one that declares its own Data array. The GetUgyfelek and FetchUgyfelek completion
        ''' arguments both return this type from Result.
        ''' </summary>
        Private dataField As TUgyfelRemotable()
        
        '''<remarks/>
        Public Property Data() As TUgyfelRemotable()
            Get
                ' Returns the stored TUgyfelRemotable array by reference. Nothing is a possible
                ' value, and so is an array of length zero; the two need different checks.
                Return Me.dataField
            End Get
            Set
                ' Stores the reference as given. Sharing one array between two responses means an
                ' edit through either one is seen by both.
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TGetUgyfelCimekResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TGetUgyfelBankokResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetUgyfelcsoportCompletedEventHandler(ByVal sender As Object, ByVal e As GetUgyfelcsoportCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUgyfelcsoportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw values handed over when the asynchronous call completes. Result reads only index 0,
        ''' so any further entries are ignored by this class.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only code inside this assembly can build these arguments. The
        ''' exception, cancellation flag and user state go to AsyncCompletedEventArgs, which exposes
        ''' them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor must be the first statement. It records the failure state that
            ' RaiseExceptionIfNecessary later inspects before any result is read.
            MyBase.New(exception, cancelled, userState)
            ' Nothing or an empty array is accepted here without complaint. Indexing happens only
            ' inside Result, and only after the error and cancellation check has passed.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetUgyfelcsoportResponse
            Get
                ' Throws before the results are touched. If Error is set, it raises a
                ' TargetInvocationException whose InnerException is that error; otherwise, if
                ' Cancelled is True, it raises InvalidOperationException. A failed call thus
                ' reports its real cause instead of an index or null error.
                Me.RaiseExceptionIfNecessary
                ' Worked cases: with results = {r} and r a TGetUgyfelcsoportResponse, the property
                ' returns r. With results(0) = Nothing it returns Nothing. An element of another
                ' type throws InvalidCastException, and an empty array throws
                ' IndexOutOfRangeException. Every read repeats both the check and the cast.
                Return CType(Me.results(0),TGetUgyfelcsoportResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetUgyfelcsoportokCompletedEventHandler(ByVal sender As Object, ByVal e As GetUgyfelcsoportokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUgyfelcsoportokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Completed call's return values. Element 0 is read as a TGetUgyfelcsoportokResponse, the
        ''' same type FetchUgyfelcsoportokCompletedEventArgs yields, so handlers for both calls can
        ''' share their processing code.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores only the results array itself. The error, the cancelled flag and userState are
        ''' forwarded unchanged to the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetUgyfelcsoportokResponse
            Get
                ' A handler that wants to avoid this exception should test e.Error and e.Cancelled
                ' first. This check runs again on every access to Result, not just the first.
                Me.RaiseExceptionIfNecessary
                ' TGetUgyfelcsoportokResponse derives from TMultiResponse, which derives from
                ' TBaseResponse. The returned value can therefore be handled as either base type,
                ' and this class declares no members of its own beyond those bases.
                Return CType(Me.results(0),TGetUgyfelcsoportokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareUgyfelcsoportokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareUgyfelcsoportokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareUgyfelcsoportokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Unlike the Get and Fetch arguments, this one yields a TTransIDResponse. Every
        ''' Prepare...CompletedEventArgs class in this namespace returns that same type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The only state added on top of the base class is the results array. Error, cancellation
        ''' and UserState all live in AsyncCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' For example, if the call ended with Error = w, reading Result throws
                ' TargetInvocationException with InnerException = w. If it ended with Cancelled =
                ' True and no error, it throws InvalidOperationException instead.
                Me.RaiseExceptionIfNecessary
                ' A CType cast of element 0 with no type test beforehand. A mismatched element
                ' surfaces as InvalidCastException at this point rather than earlier, when the
                ' arguments were built.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchUgyfelcsoportokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchUgyfelcsoportokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchUgyfelcsoportokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the finished call's values. Result yields the same TGetUgyfelcsoportokResponse
        ''' type as GetUgyfelcsoportokCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend visibility keeps construction inside this assembly. Subscribers only receive
        ''' instances; they never build them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetUgyfelcsoportokResponse
            Get
                ' Error takes priority over cancellation: when both are set, the
                ' TargetInvocationException wrapping Error is the exception that escapes.
                Me.RaiseExceptionIfNecessary
                ' Result returns the cast element without caching it. Two reads give the same
                ' object for as long as the results array is left unchanged.
                Return CType(Me.results(0),TGetUgyfelcsoportokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertUgyfelcsoportCompletedEventHandler(ByVal sender As Object, ByVal e As InsertUgyfelcsoportCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertUgyfelcsoportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result exposes a TIDkResponse, whose Data property is a TIDRemotable array that may be
        ''' Nothing. Check it before reading its length.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the four values in a fixed order: results, exception, cancelled, userState. Only
        ''' the first is kept on this class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Cast of element 0 to TIDkResponse. Insert and update arguments for
                ' Ugyfelcsoport, Ugyfel, UgyfelCim, UgyfelBontottCim and UgyfelBank all return
                ' this same type.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateUgyfelcsoportCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUgyfelcsoportCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateUgyfelcsoportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The update variant shares TIDkResponse with the insert variant, so one handler body can
        ''' process both kinds of completion.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' If this check is skipped by reading the base members directly, a cancelled or
                ' failed call leaves no guarantee about the contents of results.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {Nothing} gives Nothing, and a later resp.Data then throws
                ' NullReferenceException in the caller. Test the returned value before using it.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetUgyfelCompletedEventHandler(ByVal sender As Object, ByVal e As GetUgyfelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUgyfelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a TGetUgyfelResponse, a type used in this namespace only by this
        ''' class.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The base class keeps userState unchanged and returns it as UserState. This class neither
        ''' reads nor alters it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetUgyfelResponse
            Get
                ' Raises the stored failure before any cast, so Result never reports an
                ' InvalidCastException for a call that actually failed.
                Me.RaiseExceptionIfNecessary
                ' Returns the response cast from element 0. An empty results array throws
                ' IndexOutOfRangeException here.
                Return CType(Me.results(0),TGetUgyfelResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetUgyfelekCompletedEventHandler(ByVal sender As Object, ByVal e As GetUgyfelekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUgyfelekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result yields a TGetUgyfelekResponse, whose Data is a TUgyfelRemotable array. This
        ''' matches what FetchUgyfelekCompletedEventArgs returns.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the reference to the results array; a later change to that array's contents would
        ''' show up through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetUgyfelekResponse
            Get
                ' The same guard as in every Result getter in this namespace: the exception comes
                ' first, then cancellation, then the read.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {resp} with resp.Data holding three TUgyfelRemotable items
                ' gives resp, and the caller sees Data.Length = 3.
                Return CType(Me.results(0),TGetUgyfelekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareUgyfelekCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareUgyfelekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareUgyfelekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The response read from here is a TTransIDResponse, the same type returned by the Prepare
        ''' arguments for Ugyfelcsoportok, UgyfelCimek and UgyfelBankok.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Visible only within this assembly. The base call passes along the failure state that
        ''' Result checks.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' When the call was cancelled, reading Result always throws
                ' InvalidOperationException, whatever sits in results.
                Me.RaiseExceptionIfNecessary
                ' CType under Option Strict Off performs the downcast from Object. A Nothing
                ' element comes back as Nothing rather than throwing.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchUgyfelekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchUgyfelekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchUgyfelekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Shares its Result type, TGetUgyfelekResponse, with GetUgyfelekCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the results array as passed; no copy is made and no length check is done.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetUgyfelekResponse
            Get
                ' The handler should check e.Error first when it needs to branch without catching
                ' an exception.
                Me.RaiseExceptionIfNecessary
                ' Reads only index 0. With results = {a, b}, the property returns a and ignores b.
                Return CType(Me.results(0),TGetUgyfelekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertUgyfelCompletedEventHandler(ByVal sender As Object, ByVal e As InsertUgyfelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertUgyfelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a TIDkResponse. The Data array it carries holds TIDRemotable items.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The exception, cancelled and userState arguments belong to the base class; only results
        ''' is stored here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' A TargetInvocationException from this line wraps the original error, so the real
                ' cause is found in InnerException.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element yields Nothing, so callers must check the returned
                ' TIDkResponse before reading its Data.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateUgyfelCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUgyfelCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateUgyfelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same result type as InsertUgyfelCompletedEventArgs: a TIDkResponse holding a
        ''' TIDRemotable array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built only inside this assembly. Instances reach subscribers through the
        ''' UpdateUgyfelCompletedEventHandler delegate.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Guards every read: no result is returned once Error is set or Cancelled is True.
                Me.RaiseExceptionIfNecessary
                ' An empty results array surfaces here as IndexOutOfRangeException, after the
                ' error check has already passed.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetUgyfelCimCompletedEventHandler(ByVal sender As Object, ByVal e As GetUgyfelCimCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUgyfelCimCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be a TGetUgyfelCimResponse, a type no other class in this
        ''' namespace returns.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results reference. Error, Cancelled and UserState come from the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetUgyfelCimResponse
            Get
                ' A failed call is reported here through TargetInvocationException, before the
                ' results array is indexed.
                Me.RaiseExceptionIfNecessary
                ' Worked case: results = {c} with c a TGetUgyfelCimResponse gives c; results =
                ' {Nothing} gives Nothing.
                Return CType(Me.results(0),TGetUgyfelCimResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetUgyfelCimekCompletedEventHandler(ByVal sender As Object, ByVal e As GetUgyfelCimekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUgyfelCimekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result yields a TGetUgyfelCimekResponse. That type declares no members of its own and
        ''' inherits everything from TMultiResponse and TBaseResponse.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Kept as a plain reference; the results array is not inspected when the arguments are
        ''' built.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetUgyfelCimekResponse
            Get
                ' The check runs before the cast, so a cancelled call gives
                ' InvalidOperationException and never InvalidCastException.
                Me.RaiseExceptionIfNecessary
                ' Same response type as FetchUgyfelCimekCompletedEventArgs, so one code path can
                ' consume both completions.
                Return CType(Me.results(0),TGetUgyfelCimekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareUgyfelCimekCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareUgyfelCimekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareUgyfelCimekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Yields a TTransIDResponse, the shared result type of every Prepare call in this
        ''' namespace.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; the base class records the three status values.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' When both Error and Cancelled are set, the exception wrapping Error is the one
                ' thrown.
                Me.RaiseExceptionIfNecessary
                ' Cast of element 0. Because there is no caching, repeated reads redo the same
                ' cast.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchUgyfelCimekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchUgyfelCimekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchUgyfelCimekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a TGetUgyfelCimekResponse, matching
        ''' GetUgyfelCimekCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores results as given and hands the other three values to AsyncCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetUgyfelCimekResponse
            Get
                ' Throws on any failed or cancelled completion; check e.Error beforehand to avoid
                ' a try block.
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing when element 0 is Nothing; throws IndexOutOfRangeException when
                ' results is empty.
                Return CType(Me.results(0),TGetUgyfelCimekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertUgyfelCimCompletedEventHandler(ByVal sender As Object, ByVal e As InsertUgyfelCimCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertUgyfelCimCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The result is a TIDkResponse, the type shared by the insert and update completion
        ''' arguments for addresses.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The Friend visibility means handlers receive, but never construct, these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Reports the stored exception wrapped in TargetInvocationException; read its
                ' InnerException for the cause.
                Me.RaiseExceptionIfNecessary
                ' Downcast from Object. Any element type other than TIDkResponse or a type derived
                ' from it throws InvalidCastException.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateUgyfelCimCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUgyfelCimCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateUgyfelCimCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same TIDkResponse result as InsertUgyfelCimCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only results is stored on this class; error and cancellation are read back through the
        ''' base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' The guard prevents reading results after a cancellation, whatever the array
                ' contains.
                Me.RaiseExceptionIfNecessary
                ' Reads index 0 only; with results = {x, y}, Result is x.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertUgyfelBontottCimCompletedEventHandler(ByVal sender As Object, ByVal e As InsertUgyfelBontottCimCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertUgyfelBontottCimCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The result is again a TIDkResponse. The Bontott variants return the same type as the
        ''' plain address insert and update.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array reference unchecked; Nothing is accepted here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' When results is Nothing but Error is set, this line throws the wrapped error
                ' before the null array is touched.
                Me.RaiseExceptionIfNecessary
                ' A Nothing results array with no error or cancellation throws
                ' NullReferenceException here.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateUgyfelBontottCimCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUgyfelBontottCimCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateUgyfelBontottCimCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Shares the TIDkResponse result with InsertUgyfelBontottCimCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; the base class keeps userState unchanged for the UserState property.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Must come before the read, so that a cancelled completion never returns a
                ' partial result.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 cast to TIDkResponse; its Data may still be Nothing and needs
                ' its own check.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertUgyfelCim2CompletedEventHandler(ByVal sender As Object, ByVal e As InsertUgyfelCim2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertUgyfelCim2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Unlike the non-2 address calls, this one yields a TUgyf_IDGySorIDkResponse, whose Data
        ''' holds TUgyf_IDGySorIDRemotable items.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The results array is stored as is and the rest goes to the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TUgyf_IDGySorIDkResponse
            Get
                ' Throws TargetInvocationException or InvalidOperationException instead of
                ' returning when the call did not succeed.
                Me.RaiseExceptionIfNecessary
                ' A TIDkResponse in element 0 would throw InvalidCastException here, because the
                ' two response types only share TBaseResponse.
                Return CType(Me.results(0),TUgyf_IDGySorIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateUgyfelCim2CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUgyfelCim2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateUgyfelCim2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same TUgyf_IDGySorIDkResponse result as InsertUgyfelCim2CompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Builds the arguments from the completion data; only code in this assembly can call it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TUgyf_IDGySorIDkResponse
            Get
                ' Every read repeats this check, so catching the exception once does not make a
                ' later read succeed.
                Me.RaiseExceptionIfNecessary
                ' Cast of index 0; Nothing passes through unchanged.
                Return CType(Me.results(0),TUgyf_IDGySorIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertUgyfelBontottCim2CompletedEventHandler(ByVal sender As Object, ByVal e As InsertUgyfelBontottCim2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertUgyfelBontottCim2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Yields TUgyf_IDGySorIDkResponse, like the other address and bank calls ending in 2.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the reference only; the array's length is first relied on when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TUgyf_IDGySorIDkResponse
            Get
                ' Cancellation without an error produces InvalidOperationException at this point.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {r} with r.Data holding two items gives r, and r.Data.Length
                ' = 2.
                Return CType(Me.results(0),TUgyf_IDGySorIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateUgyfelBontottCim2CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUgyfelBontottCim2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateUgyfelBontottCim2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Shares its result type with InsertUgyfelBontottCim2CompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend; the base call stores the exception, the cancellation flag and the user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TUgyf_IDGySorIDkResponse
            Get
                ' Stops before reading results whenever Error or Cancelled shows that the call did
                ' not complete normally.
                Me.RaiseExceptionIfNecessary
                ' IndexOutOfRangeException here means results was empty although the call reported
                ' success.
                Return CType(Me.results(0),TUgyf_IDGySorIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetUgyfelBankCompletedEventHandler(ByVal sender As Object, ByVal e As GetUgyfelBankCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUgyfelBankCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a TGetUgyfelBankResponse, a type returned only by this class in
        ''' this namespace.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the results array; status values go to the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetUgyfelBankResponse
            Get
                ' Error is checked before Cancelled, so a failed and cancelled call reports the
                ' failure.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 cast to TGetUgyfelBankResponse, or Nothing when that element
                ' is Nothing.
                Return CType(Me.results(0),TGetUgyfelBankResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetUgyfelBankokCompletedEventHandler(ByVal sender As Object, ByVal e As GetUgyfelBankokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUgyfelBankokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Yields a TGetUgyfelBankokResponse, which declares no members of its own beyond
        ''' TMultiResponse and TBaseResponse.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor storing the results reference unchanged.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetUgyfelBankokResponse
            Get
                ' Handlers avoid this throw by checking e.Error and e.Cancelled before reading
                ' Result.
                Me.RaiseExceptionIfNecessary
                ' Same type as FetchUgyfelBankokCompletedEventArgs returns, so both completions
                ' can share one consumer.
                Return CType(Me.results(0),TGetUgyfelBankokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareUgyfelBankokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareUgyfelBankokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareUgyfelBankokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The Prepare call for banks also yields a TTransIDResponse, like the other Prepare
        ''' arguments.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores only results; the other three values are held by the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' Throws InvalidOperationException on cancellation, or a wrapped exception on
                ' failure, before touching results.
                Me.RaiseExceptionIfNecessary
                ' Reads only the first element; any further elements are ignored.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchUgyfelBankokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchUgyfelBankokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchUgyfelBankokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a TGetUgyfelBankokResponse, matching
        ''' GetUgyfelBankokCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Visible only within this assembly; subscribers see finished instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetUgyfelBankokResponse
            Get
                ' Repeats the base-class check on every access to Result.
                Me.RaiseExceptionIfNecessary
                ' CType cast; an element of a non-matching type throws InvalidCastException.
                Return CType(Me.results(0),TGetUgyfelBankokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertUgyfelBankCompletedEventHandler(ByVal sender As Object, ByVal e As InsertUgyfelBankCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertUgyfelBankCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The result is a TIDkResponse, the same as the other non-2 insert and update arguments.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The array is kept by reference; nothing here validates its contents.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' When the call failed, the original exception is found in the InnerException of
                ' what is thrown here.
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing when element 0 is Nothing; callers must check before reading
                ' Data.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateUgyfelBankCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUgyfelBankCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateUgyfelBankCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same TIDkResponse result as InsertUgyfelBankCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; error, cancellation and user state are forwarded to the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Guards against reading results after a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Example: results = {r} with r.Data = Nothing gives r, and r.Data is still
                ' Nothing.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertUgyfelBank2CompletedEventHandler(ByVal sender As Object, ByVal e As InsertUgyfelBank2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertUgyfelBank2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Yields a TUgyf_IDGySorIDkResponse, the shared result of the calls ending in 2.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores results as passed; the base class holds the rest.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TUgyf_IDGySorIDkResponse
            Get
                ' Throws the wrapped error or InvalidOperationException instead of returning a
                ' value.
                Me.RaiseExceptionIfNecessary
                ' Reads index 0 only; an empty array throws IndexOutOfRangeException here.
                Return CType(Me.results(0),TUgyf_IDGySorIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateUgyfelBank2CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateUgyfelBank2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateUgyfelBank2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same result type as InsertUgyfelBank2CompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; it keeps only the results array on this class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TUgyf_IDGySorIDkResponse
            Get
                ' The check always precedes the read, so an unsuccessful call never yields a
                ' response object.
                Me.RaiseExceptionIfNecessary
                ' Cast from Object; a Nothing element comes back as Nothing.
                Return CType(Me.results(0),TUgyf_IDGySorIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UgyfelOsszevonasCompletedEventHandler(ByVal sender As Object, ByVal e As UgyfelOsszevonasCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UgyfelOsszevonasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a TUgyfelOsszevonasResponse. That type derives directly from
        ''' TBaseResponse and declares no members of its own.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor storing results; status values go to AsyncCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TUgyfelOsszevonasResponse
            Get
                ' On failure this throws TargetInvocationException wrapping Error; on cancellation
                ' it throws InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Returns the cast element. Any data it carries comes only through the
                ' TBaseResponse members.
                Return CType(Me.results(0),TUgyfelOsszevonasResponse)
            End Get
        End Property
    End Class
    End Namespace
