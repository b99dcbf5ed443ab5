' Carries the outcome of three asynchronous web service calls to their completion handlers, with
' one event-args class for each operation. Each class keeps the raw results array passed to its
' constructor. It inherits error, cancellation and user-state handling from
' AsyncCompletedEventArgs. The typed Result property is the only way to read the reply: it first
' lets the base class throw for a failed or cancelled call, and only then casts the first array
' slot to that operation's response type.
Namespace NuObtevioService
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3062.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class ObtevioTesztCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw reply objects as handed over by the caller; only element 0 is ever read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly can create one; the base constructor stores
        ''' exception, cancelled and userState for the inherited Error, Cancelled and UserState
        ''' properties.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TTesztResponse
            Get
                ' Throws when Error is set or the call was cancelled, so results(0) is never read
                ' for a call that did not complete; on success it returns and the cast below runs.
                Me.RaiseExceptionIfNecessary()
                ' The cast throws InvalidCastException if slot 0 holds an object of another type.
                Return CType(Me.results(0), TTesztResponse)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3062.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class ObtevioElozetesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TElozetesResponse
            Get
                ' Same order as in ObtevioTesztCompletedEventArgs: check first, then read
                ' results(0).
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TElozetesResponse)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3062.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class ObtevioKotvenyesitCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TKotvenyesitResponse
            Get
                ' Same order as in ObtevioTesztCompletedEventArgs: check first, then read
                ' results(0).
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TKotvenyesitResponse)
            End Get
        End Property
    End Class
End Namespace
