' Holds the outcome of each asynchronous web service call, with one event-args class per
' operation. Each is built by a Friend constructor from the raw result array, the error, the
' cancel flag and the caller's state. Each Result getter first lets the base class rethrow a
' recorded error or report a cancellation, and only after that converts the first array element to
' the operation's declared type. The array is kept as given and read lazily, so nothing is
' converted until Result is read. Option Strict Off lets these getters convert from Object at run
' time.
Option Strict Off
Option Explicit On

Namespace hu.caltavik.nutra
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetFileSHA1HashCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values of the call, kept as received; only element 0 is ever read, and only
        ''' by Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates these arguments. The exception, cancelled
        ''' flag and user state go to AsyncCompletedEventArgs, which exposes them as Error,
        ''' Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the caller's array reference itself, not a copy, so a later change to that
            ' array shows through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Byte()
            Get
                ' Throws before results is touched if the call failed (a TargetInvocationException
                ' wrapping Error) or was cancelled (InvalidOperationException), so the caller sees
                ' the real cause rather than an indexing or cast error.
                Me.RaiseExceptionIfNecessary
                ' A cast to Byte() keeps a Nothing element as Nothing, so a missing reply reads as
                ' Nothing and not as an empty array.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetUploadedFilesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the other argument classes, with the reply's DataSet expected at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Receives the results array, any error, the cancel flag and the user state of the
        ''' finished request, so a handler can match the completion to the request that started it
        ''' through UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Reading Result after a failed or cancelled call throws here; a handler that
                ' checks Error and Cancelled first can avoid this exception.
                Me.RaiseExceptionIfNecessary
                ' A reference cast, so a DataSet element comes back unchanged, Nothing stays
                ' Nothing, and an element of any other type throws InvalidCastException.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UploadFileChunkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply values of the chunk upload; index 0 holds the single Byte result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The base constructor must run first because RaiseExceptionIfNecessary later reads the
        ''' error and cancel state it stores.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Byte
            Get
                ' Order matters: the error check runs before the conversion, or a failed upload
                ' would surface as a conversion fault instead of its own exception.
                Me.RaiseExceptionIfNecessary
                ' Converted at run time under Option Strict Off: a boxed Byte passes through,
                ' Nothing becomes 0, and a numeric value outside 0 to 255 throws
                ' OverflowException.
                Return CType(Me.results(0),Byte)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UploadUpdateFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply array of the update-file upload; only its first element matters.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Nothing is checked here; a Nothing or empty results array only causes trouble when
        ''' Result is read after a successful call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' The error or cancellation is rethrown on every read, not only on the first one,
                ' because nothing is cached.
                Me.RaiseExceptionIfNecessary
                ' Runtime conversion to Integer: a Nothing element reads as 0, so a 0 result can't
                ' be told apart from a missing value here.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class NotifyActiveAgentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply values of the agent notification, with the Boolean outcome at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Created by the owning client when the call completes; the handler receives it ready-made
        ''' and never builds one itself.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Stepping into Result in the debugger skips this getter because of
                ' DebuggerStepThrough, so break on the handler instead.
                Me.RaiseExceptionIfNecessary
                ' Converts to Boolean at run time: a Nothing element gives False, and a numeric
                ' element gives True for any non-zero value.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetUpdateFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the update-file download; element 0 is the file's bytes.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same four-part signature as every other argument class here, so the completion path can
        ''' build each one the same way.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Byte()
            Get
                ' Guards the read: the array is only indexed when the call finished without error
                ' and was not cancelled.
                Me.RaiseExceptionIfNecessary
                ' Returns the array object held in results, not a copy, so a caller that writes
                ' into it changes what later reads of Result see.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetUpdatesStartCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the update start call; the DataSet at index 0 is all that is exposed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' userState is whatever object the caller passed when starting the call; it is handed back
        ''' untouched through UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' With an Error set, this line throws and the cast below never runs.
                Me.RaiseExceptionIfNecessary
                ' The instance in the array is returned as is, so every read of Result gives the
                ' same DataSet object.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SyncTableStartCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the table sync start call, expected to carry a DataSet at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The results array may hold more elements than the one read; any beyond index 0 are
        ''' ignored by this class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' A cancelled call throws InvalidOperationException here even when results holds
                ' data.
                Me.RaiseExceptionIfNecessary
                ' If element 0 is not a DataSet the cast throws InvalidCastException; Nothing
                ' passes through as Nothing.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SyncTableEndCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the table sync end call; index 0 carries the Integer result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps no copy of the error, which lives only in the base class and is read back by
        ''' RaiseExceptionIfNecessary.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Must stay ahead of the conversion so that a failed sync reports its own
                ' exception.
                Me.RaiseExceptionIfNecessary
                ' Late-bound conversion: a boxed Integer is returned as is, Nothing gives 0, and a
                ' numeric string such as "12" would convert to 12.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LogEventCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the event logging call; the Boolean at index 0 is the outcome.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the reference only; no checking or conversion happens at construction time.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Reading Result inside a handler without checking Error first can raise the
                ' wrapped service exception in that handler.
                Me.RaiseExceptionIfNecessary
                ' Nothing converts to False, so a missing reply and a False reply look the same to
                ' the caller.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UploadTableCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the table upload; the Integer at index 0 is the result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The three trailing parameters are passed straight to the base class unchanged.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws on every read for a failed call, so code that reads Result more than once
                ' needs the check once, before the first read.
                Me.RaiseExceptionIfNecessary
                ' A value that doesn't fit in Integer throws OverflowException during this runtime
                ' conversion; Nothing yields 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetUploadedUniIdsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the uploaded-ids query; index 0 holds the DataSet.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Mirrors the other constructors exactly; only the type that Result returns differs
        ''' between these classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Cancellation and error are both checked here, in that base-class order, before
                ' any data is read.
                Me.RaiseExceptionIfNecessary
                ' Returns the DataSet reference from the array; Nothing comes back as Nothing, not
                ' as an empty DataSet.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GenerateServicesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the service generation call, with a Boolean at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend visibility keeps callers outside this assembly from creating completions that
        ''' report any result they choose.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Ensures a service fault reaches the handler as an exception rather than as a
                ' default False.
                Me.RaiseExceptionIfNecessary
                ' Runtime conversion to Boolean; a string element such as "True" or "False" would
                ' be parsed, and Nothing gives False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RegisterOnlinerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the onliner registration; element 0 is the DataSet returned.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the array exactly as the completion path produced it; element 0 must be a DataSet
        ''' or Nothing for Result to work.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws the wrapped error instead of returning partial data when the call failed.
                Me.RaiseExceptionIfNecessary
                ' A reference cast to DataSet; any other element type throws InvalidCastException.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LogoutCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the logout call; index 0 carries the String result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' As with the other classes, the base constructor stores the error and cancel state that
        ''' Result checks later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows a recorded failure before the String is read.
                Me.RaiseExceptionIfNecessary
                ' Conversion to String keeps Nothing as Nothing, not an empty string, and turns
                ' any other element into its text form.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ClientLoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the client login call, with the Boolean outcome at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The handler gets the caller's state back through UserState, which lets several
        ''' concurrent logins be told apart.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' A failed login call throws here rather than reading as False.
                Me.RaiseExceptionIfNecessary
                ' Nothing reads as False, the same as a refused login, so Error must be checked to
                ' tell a fault from a False answer.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateTimerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the timer update call; the Integer at index 0 is the result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same wiring as the other classes: error, cancel flag and state go to the base class, and
        ''' the array is kept here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Runs before the conversion so a faulted call never yields a silent 0.
                Me.RaiseExceptionIfNecessary
                ' Runtime conversion: a Nothing element gives 0, and a fractional number is
                ' rounded to the nearest Integer, with halves going to the even one.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UpdateSyncDSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the sync DataSet update, expected as a DataSet at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Nothing here validates the array length; the index is only read lazily in Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Error or cancellation throws before the DataSet is handed out.
                Me.RaiseExceptionIfNecessary
                ' The DataSet is returned by reference, so changes a handler makes to it stay
                ' visible to later reads of Result.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GenerateControlChannelPasswordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the control channel password call; element 0 holds the bytes.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only the raw array is kept; the Byte() cast happens on each read of Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Byte()
            Get
                ' Rethrows the recorded failure so that no byte array is handed out for a failed
                ' call.
                Me.RaiseExceptionIfNecessary
                ' Returns the array reference held in results; a Nothing element gives Nothing,
                ' and an element of another type throws InvalidCastException.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Netbook_ImportXMLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the Netbook XML import; index 0 carries the Integer result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Mirrors the other constructors; userState is returned unchanged through the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Must run before the conversion so that an import failure surfaces as its own
                ' exception.
                Me.RaiseExceptionIfNecessary
                ' Runtime conversion to Integer; Nothing gives 0, and a value outside the Integer
                ' range throws OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetNutraDateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the date query; element 0 holds the Date value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the reply array for the lazy conversion that Result performs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Date
            Get
                ' A failed date query throws here instead of returning a default date.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element converts to Date.MinValue, and a string element would be
                ' parsed as a date at run time.
                Return CType(Me.results(0),Date)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetServicesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the services query; the DataSet sits at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor shape as every other class here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws the recorded error on each read, so the same exception can come out more
                ' than once.
                Me.RaiseExceptionIfNecessary
                ' A reference cast: a DataSet passes through, Nothing stays Nothing, and anything
                ' else throws InvalidCastException.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetCatalogProgramCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the catalog program query; index 0 holds its DataSet.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array without checks; a short or Nothing array only fails when Result is read
        ''' on a successful call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Checked before indexing so that a failed call never reaches results(0).
                Me.RaiseExceptionIfNecessary
                ' Returns the reply's DataSet reference, not a copy.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetTransportStagesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the transport stages query; the DataSet is at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The base class keeps the error, cancel flag and state; this class adds only the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Cancellation is reported here as InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Returns the DataSet, or Nothing when the reply held none.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetAccomContCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the accommodation query; element 0 is the DataSet.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built once per completed call and handed to the handler as is.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Rethrows a failed call's error wrapped in TargetInvocationException; its
                ' InnerException holds the original.
                Me.RaiseExceptionIfNecessary
                ' An element of the wrong type throws InvalidCastException here rather than when
                ' the constructor runs.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ReservationSendingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the reservation sending call, carrying its DataSet at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The array reference is kept, so the DataSet stays reachable for as long as these
        ''' arguments are.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' A failed send throws here, before any data is read.
                Me.RaiseExceptionIfNecessary
                ' Returns the DataSet from the reply, or Nothing if the reply held none.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class UnsuccessfulReservationMessageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply of the unsuccessful reservation message call; index 0 holds its DataSet.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same four-part wiring as the other argument classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' The guard runs on every read, so a failed or cancelled call can never give a
                ' result.
                Me.RaiseExceptionIfNecessary
                ' A reference cast to DataSet; Nothing passes through, and any other type throws
                ' InvalidCastException.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
End Namespace
