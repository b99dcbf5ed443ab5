' Carries the outcome of asynchronous web service calls to the handlers of their completion
' events, with one argument class per operation. Each class stores the untyped results array it is
' built with and passes the error, cancellation flag and caller state on to
' AsyncCompletedEventArgs. It exposes the first array element as a typed Result. Reading Result
' first checks for an error or cancellation, so handlers should test Error and Cancelled before
' reading it. The constructors are Friend, so only code in the same assembly can create these
' objects.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Szamla_WebService
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchKifutottListaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the call's return values as plain objects; only element 0 is ever read, as the
        ''' typed result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The exception, cancelled and userState values go straight to the base class, which
        ''' exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps a reference to the caller's array rather than a copy, so later changes to that
            ' array show through Result.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetKifutottListaResponse
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled, so an unchecked read fails
                ' instead of returning a missing result.
                Me.RaiseExceptionIfNecessary
                ' Needs a non-empty array: a Nothing array or an empty one throws here. A Nothing
                ' element gives Nothing, and an element of another type throws
                ' InvalidCastException.
                Return CType(Me.results(0),TGetKifutottListaResponse)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PDFVevoBizonylatCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TPDFVevoBizonylatResponse
            Get
                ' Same guard as the other Result properties: error or cancellation throws before
                ' the array is touched.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TPDFVevoBizonylatResponse)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetEgyediGaltenoBizonylatCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Casts to the single-document response type, which is distinct from the list type that
        ''' the plural operation returns.
        ''' </summary>
        Public ReadOnly Property Result() As TGetEgyediGaltenoBizonylatResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetEgyediGaltenoBizonylatResponse)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetEgyediGaltenoBizonylatokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TGetEgyediGaltenoBizonylatokResponse
            Get
                ' Casts to the list response type that
                ' FetchEgyediGaltenoBizonylatokCompletedEventArgs also returns.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetEgyediGaltenoBizonylatokResponse)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareEgyediGaltenoBizonylatokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Unlike its Get and Fetch neighbours, this operation's result is a TTransIDResponse, not
        ''' a document response.
        ''' </summary>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchEgyediGaltenoBizonylatokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This is the same response type as GetEgyediGaltenoBizonylatokCompletedEventArgs.Result,
        ''' so one handler body can read both.
        ''' </summary>
        Public ReadOnly Property Result() As TGetEgyediGaltenoBizonylatokResponse
            Get
                ' Reading Result on a failed or cancelled Fetch throws here, exactly as on the
                ' matching Get.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TGetEgyediGaltenoBizonylatokResponse)
            End Get
        End Property
    End Class
    
End Namespace
