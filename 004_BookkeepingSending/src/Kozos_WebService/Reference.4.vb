' Wraps the outcome of each asynchronous web service operation in a typed event-argument object,
' with one class per operation. Every class takes the raw results array, the error, the
' cancellation flag and the caller's state token. It passes the last three to
' AsyncCompletedEventArgs and keeps the array itself. Reading Result first lets the base class
' throw if the call failed or was cancelled, and then casts element 0 to that operation's response
' type. Get, Fetch, Prepare, Insert and Update operations share a few response types, so several
' classes expose the same Result type. Option Strict Off allows implicit narrowing and late
' binding, though every cast here is written out with CType.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Kozos_WebService
    
    ''' <summary>
    ''' Completion data for the asynchronous UpdateMertekegyseg operation. Its Result is a
    ''' TIDkResponse, the type returned by every Insert and Update class in this file.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateMertekegysegCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw reply values as handed to the constructor. Only index 0 is ever read. The array is
        ''' held by reference, so a caller that later writes into it changes what Result returns.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend scope means only code in the same assembly can build these arguments; handlers
        ''' outside it can only receive and read them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the exception, the cancellation flag and the user state.
            ' RaiseExceptionIfNecessary later checks the first two, and UserState lets a handler
            ' match this completion to the call that started it.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Every read runs the check and the cast again; nothing is cached, so repeated reads cost
        ''' the same and throw the same way.
        ''' </summary>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled, so a handler should test Error
                ' and Cancelled before touching Result.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element yields Nothing, an element of another type raises
                ' InvalidCastException, and an empty array raises IndexOutOfRangeException.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members, and DesignerCategory("code")
    ''' makes Visual Studio open the class in the code editor rather than a designer. Both
    ''' attributes repeat on every class below. Here Result is TGetFizetesiModResponse, a type no
    ''' other class in this file uses.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFizetesiModCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' If the constructor receives Nothing for this field, reading Result after a successful
        ''' completion fails with NullReferenceException instead of returning Nothing.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor call has to be the first statement in a Visual Basic
            ' constructor, so it comes before the field assignment.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Gives callers the reply already typed, so they do not have to cast results(0)
        ''' themselves.
        ''' </summary>
        Public ReadOnly Property Result() As TGetFizetesiModResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetFizetesiModResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetFizetesiModok. FetchFizetesiModokCompletedEventArgs has the same
    ''' Result type, so code that consumes the reply works for either operation.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFizetesiModokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Example: with Cancelled = True and Error = Nothing, this getter throws
        ''' InvalidOperationException. With Error set, it throws TargetInvocationException, and that
        ''' error is its InnerException.
        ''' </summary>
        Public ReadOnly Property Result() As TGetFizetesiModokResponse
            Get
                ' Error is checked before Cancelled, so when both are set, the wrapped error is
                ' what surfaces.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetFizetesiModokResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for PrepareFizetesiModok. Like every Prepare class in this file, it yields a
    ''' TTransIDResponse, not the reply type of the matching Get and Fetch classes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareFizetesiModokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The last three parameters go straight to the base constructor in the same order. Whoever
        ''' raises the completion event must pass them in this order.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' CType on an Object checks the type at run time. A reply of some other type
                ' therefore fails here, when Result is read, and not when the event is raised.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for FetchFizetesiModok. Its Result has the same type as
    ''' GetFizetesiModokCompletedEventArgs.Result, yet the two classes stay separate, so each
    ''' operation keeps its own event-argument type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchFizetesiModokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Handlers written against TGetFizetesiModokResponse can take this property or the
        ''' GetFizetesiModok one without change.
        ''' </summary>
        Public ReadOnly Property Result() As TGetFizetesiModokResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetFizetesiModokResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for InsertFizetesiMod. It is one of seven classes whose Result is
    ''' TIDkResponse, so the event a handler subscribes to, not the payload type, tells which
    ''' operation finished.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertFizetesiModCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Nothing here checks the length of results. A shorter array fails only later, when Result
        ''' indexes element 0.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TIDkResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for UpdateFizetesiMod. It has the same shape as
    ''' InsertFizetesiModCompletedEventArgs, so a change to one is usually needed in the other to
    ''' keep handlers consistent.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateFizetesiModCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result in a completed handler without a Try block lets the
        ''' TargetInvocationException propagate out of the handler when the operation failed.
        ''' </summary>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetAfakulcs. The class name writes Afakulcs, while its response type
    ''' TGetAfaKulcsResponse uses a capital K, so a case-sensitive search for one spelling misses
    ''' the other.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAfakulcsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetAfaKulcsResponse
            Get
                ' Because this check runs first, a failed call never reaches the cast, where
                ' results may not hold a usable element.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetAfaKulcsResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetAfakulcsok. It shares TGetAfaKulcsokResponse with
    ''' FetchAfakulcsokCompletedEventArgs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAfakulcsokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' userState comes back unchanged through the base UserState property. Overlapping
        ''' GetAfakulcsok calls can be told apart by the token each one was started with.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetAfaKulcsokResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetAfaKulcsokResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for PrepareAfakulcsok. All nine Prepare classes here return
    ''' TTransIDResponse, while each of the eight Fetch classes returns the same type as its plural
    ''' Get class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareAfakulcsokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast to TTransIDResponse is the same one every Prepare class performs, so a
                ' change to that response type affects all of them at once.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for FetchAfakulcsok. Its Result is typed exactly like
    ''' GetAfakulcsokCompletedEventArgs.Result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchAfakulcsokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetAfaKulcsokResponse
            Get
                ' The exception that was passed to the constructor reaches a reader of Result only
                ' as the InnerException of the thrown TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetAfaKulcsokResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetDeviza, typed as TGetDevizaResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDevizaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' exception is Nothing on success. The base class exposes it as Error, which handlers can
        ''' read directly without going through Result and risking a throw.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetDevizaResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetDevizaResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetDevizak. Its Result type is shared with
    ''' FetchDevizakCompletedEventArgs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDevizakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetDevizakResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Example: for results = {reply} with reply a TGetDevizakResponse, this returns
                ' that same instance; for results = {Nothing} it returns Nothing without error, so
                ' handlers still need a null check after a successful completion.
                Return CType(Me.results(0),TGetDevizakResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for PrepareDevizak. It returns TTransIDResponse, like the other Prepare
    ''' classes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareDevizakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' Because this check runs first, a cancelled PrepareDevizak never hands out a
                ' TTransIDResponse, even if results(0) already holds one.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for FetchDevizak, typed like GetDevizakCompletedEventArgs.Result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchDevizakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only the constructor writes this field, and only Result reads it; no member replaces the
        ''' array afterwards.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetDevizakResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetDevizakResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetIdoszak, typed as TGetIdoszakResponse, which no other class here
    ''' returns.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetIdoszakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetIdoszakResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Any extra elements after index 0 in results are ignored.
                Return CType(Me.results(0),TGetIdoszakResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetIdoszakok. It shares TGetIdoszakokResponse with
    ''' FetchIdoszakokCompletedEventArgs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetIdoszakokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetIdoszakokResponse
            Get
                ' Reading Result inside a Try block that catches TargetInvocationException and
                ' InvalidOperationException covers both failure paths of this check.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetIdoszakokResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for PrepareIdoszakok. Its Result is a TTransIDResponse rather than the
    ''' TGetIdoszakokResponse of the Get and Fetch classes for the same data.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareIdoszakokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Nothing here validates the arguments. A Nothing exception together with cancelled =
        ''' False marks the completion as successful.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for FetchIdoszakok, typed like GetIdoszakokCompletedEventArgs.Result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchIdoszakokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetIdoszakokResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' An InvalidCastException from this line means results(0) is not a
                ' TGetIdoszakokResponse; Error and Cancelled had already been checked by then.
                Return CType(Me.results(0),TGetIdoszakokResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetSzamla, typed as TGetSzamlaResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSzamlaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' This assignment is the only state the class adds on top of AsyncCompletedEventArgs.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetSzamlaResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetSzamlaResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetSzamlak. FetchSzamlakCompletedEventArgs exposes the same
    ''' TGetSzamlakResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSzamlakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetSzamlakResponse
            Get
                ' Because this check runs before indexing, a failed GetSzamlak call reports its
                ' own error and not an IndexOutOfRangeException from an empty results array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetSzamlakResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for PrepareSzamlak, returning TTransIDResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareSzamlakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The type is the same as in the other Prepare classes, so a handler cannot tell from the
        ''' payload alone which Prepare operation finished.
        ''' </summary>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for FetchSzamlak, typed like GetSzamlakCompletedEventArgs.Result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchSzamlakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Because the array is kept as it is, a large reply stays reachable for as long as
            ' this event-argument object is referenced.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetSzamlakResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetSzamlakResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetMinosites, typed as TGetMinositesResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMinositesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetMinositesResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' As in every class here, only index 0 is read; the constructor accepts a longer
                ' array but nothing uses the extra elements.
                Return CType(Me.results(0),TGetMinositesResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetMinositesek. It shares TGetMinositesekResponse with
    ''' FetchMinositesekCompletedEventArgs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMinositesekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Whoever raises the event passes the results array first, before the three arguments the
        ''' base class needs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetMinositesekResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetMinositesekResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for PrepareMinositesek. It returns TTransIDResponse, like the eight other
    ''' Prepare classes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareMinositesekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Changing the declared type here changes what handlers of PrepareMinositesek compile
        ''' against. The CType below has to change with it, or the getter will not compile.
        ''' </summary>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for FetchMinositesek, typed like GetMinositesekCompletedEventArgs.Result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchMinositesekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetMinositesekResponse
            Get
                ' A handler can inspect UserState even after this call has thrown, because that
                ' property does not go through the check.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetMinositesekResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for InsertMinosites. Its Result is a TIDkResponse, like those of the other
    ''' Insert and Update classes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertMinositesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TIDkResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast does not look inside the TIDkResponse; any content checks on the reply
                ' belong to the handler.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for UpdateMinosites. It has the same shape as
    ''' InsertMinositesCompletedEventArgs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateMinositesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Each instance holds its own array reference, so separate UpdateMinosites completions
            ' do not share results unless the caller passes the same array twice.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TIDkResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetIktatokonyv, typed as TGetIktatokonyvResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetIktatokonyvCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetIktatokonyvResponse
            Get
                ' When the call was cancelled, reading Result throws instead of returning a
                ' partial or default reply.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetIktatokonyvResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetIktatokonyvek. It shares TGetIktatokonyvekResponse with
    ''' FetchIktatokonyvekCompletedEventArgs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetIktatokonyvekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The declared type fixes what handlers see, and the CType below must name the same type
        ''' for the getter to compile.
        ''' </summary>
        Public ReadOnly Property Result() As TGetIktatokonyvekResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetIktatokonyvekResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for PrepareIktatokonyvek, returning TTransIDResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareIktatokonyvekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend construction keeps these arguments from being built outside the assembly, so
        ''' handlers elsewhere cannot fake a completion of this type.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for FetchIktatokonyvek, typed like
    ''' GetIktatokonyvekCompletedEventArgs.Result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchIktatokonyvekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetIktatokonyvekResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Indexing happens before the cast, so an empty array fails with
                ' IndexOutOfRangeException before any type check.
                Return CType(Me.results(0),TGetIktatokonyvekResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetTermekjegyzek, typed as TGetTermekjegyzekResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTermekjegyzekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetTermekjegyzekResponse
            Get
                ' Only the base class's Error and Cancelled take part in this check; the content
                ' of results does not.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetTermekjegyzekResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetTermekjegyzekek. It shares TGetTermekjegyzekekResponse with
    ''' FetchTermekjegyzekekCompletedEventArgs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTermekjegyzekekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetTermekjegyzekekResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetTermekjegyzekekResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for PrepareTermekjegyzekek, returning TTransIDResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareTermekjegyzekekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Under Option Strict Off an implicit conversion would also compile here, but the
                ' explicit CType makes the runtime type check visible.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for FetchTermekjegyzekek, typed like
    ''' GetTermekjegyzekekCompletedEventArgs.Result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchTermekjegyzekekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Storing the array instead of its first element lets Result run the error check on
            ' every read before it hands anything out.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetTermekjegyzekekResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetTermekjegyzekekResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for InsertTermekjegyzek, returning TIDkResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertTermekjegyzekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TIDkResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for UpdateTermekjegyzek. It has the same shape as
    ''' InsertTermekjegyzekCompletedEventArgs and the same result type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateTermekjegyzekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' A handler that has already checked Error and Cancelled can read Result without
                ' expecting this call to throw.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetTermekjegyzekAfa, typed as TGetTermekjegyzekAfaResponse, which no
    ''' other class here uses.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTermekjegyzekAfaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetTermekjegyzekAfaResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetTermekjegyzekAfaResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetTermekjegyzekAfak, returning TGetTermekjegyzekAfakResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTermekjegyzekAfakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetTermekjegyzekAfakResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Handlers that keep the returned object hold the deserialized reply itself, not a
                ' copy made by this getter.
                Return CType(Me.results(0),TGetTermekjegyzekAfakResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for PrepareTermekjegyzekAfak. It returns TTransIDResponse, like every other
    ''' Prepare class in this file.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareTermekjegyzekAfakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' As in the other Prepare classes, a reply stored in results(0) that is not a
                ' TTransIDResponse surfaces here as InvalidCastException.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
End Namespace
