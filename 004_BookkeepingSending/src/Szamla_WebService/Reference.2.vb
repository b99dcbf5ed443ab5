' Holds two families of types for a SOAP client: response message classes that the XML serializer
' fills from SOAP-encoded replies, and completion event arguments that pass those replies to
' asynchronous callers. Each response class adds a Msg string and a typed Data array to a base
' response type, and its SoapType namespace is what the serializer matches against the encoded
' type names in a reply. Each event-args class keeps the results array it is built with. When
' Result is read, it first rethrows any error or cancellation recorded by AsyncCompletedEventArgs,
' then casts element 0 to the reply type of its operation. The classes share no state, and each
' instance carries a single reply.
Option Strict On
Option Explicit On


Namespace Szamla_WebService

    ''' <summary>
    ''' Reply for the Nyitott list query. Msg and Data sit beside whatever TMultiResponse
    ''' contributes. The SoapType namespace urn:Remotable_Szamla must equal the namespace of the
    ''' encoded type in the reply, or the serializer cannot match the element to this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Public Class TGetNyitottListaResponse
        Inherits TMultiResponse

        ''' <summary>
        ''' Backing store for Msg; it stays Nothing when the reply carries no message element,
        ''' because the serializer only assigns members it finds.
        ''' </summary>
        Private msgField As String

        ''' <summary>
        ''' Backing array for Data; it is Nothing until assigned, so check it before reading Length
        ''' or looping over it with For Each, which would otherwise throw NullReferenceException.
        ''' </summary>
        Private dataField() As TBizonylatFejRemotable

        ''' <summary>
        ''' The XML serializer reads and writes public read/write properties, so both accessors must
        ''' stay public for Msg to round-trip through a SOAP message.
        ''' </summary>
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set(ByVal value As String)
                Me.msgField = value
            End Set
        End Property

        ''' <summary>
        ''' The getter hands back the stored array reference, so element changes made by a caller
        ''' are seen by later reads of Data on the same instance.
        ''' </summary>
        Public Property Data() As TBizonylatFejRemotable()
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As TBizonylatFejRemotable())
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply for the Penztar header list. It has the same shape as the other header-list replies,
    ''' each holding TBizonylatFejRemotable items, but a separate class lets the serializer bind
    ''' this operation's encoded reply type, named after the class, to its own name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Public Class TGetPenztarBizonylatFejekResponse
        Inherits TMultiResponse

        ''' <summary>
        ''' Message text from the reply; Nothing when absent.
        ''' </summary>
        Private msgField As String

        ''' <summary>
        ''' Header records returned by the Penztar query; may be Nothing or empty when the service
        ''' sends no items.
        ''' </summary>
        Private dataField() As TBizonylatFejRemotable

        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set(ByVal value As String)
                Me.msgField = value
            End Set
        End Property

        ''' <summary>
        ''' Replacing Data swaps the whole array; the class does no copying or validation of the
        ''' elements it is given.
        ''' </summary>
        Public Property Data() As TBizonylatFejRemotable()
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As TBizonylatFejRemotable())
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply for the Bank header list. Apart from the class name, which becomes the encoded type
    ''' name, it matches the Penztar and Szallitoi replies member for member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Public Class TGetBankBizonylatFejekResponse
        Inherits TMultiResponse

        ''' <summary>
        ''' Message text from the reply; Nothing when absent.
        ''' </summary>
        Private msgField As String

        ''' <summary>
        ''' Header records for the Bank query; check for Nothing before indexing.
        ''' </summary>
        Private dataField() As TBizonylatFejRemotable

        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set(ByVal value As String)
                Me.msgField = value
            End Set
        End Property

        Public Property Data() As TBizonylatFejRemotable()
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As TBizonylatFejRemotable())
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply for the Szallitoi header list. It carries the same TBizonylatFejRemotable array as the
    ''' other header-list replies and uses the same SOAP namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Public Class TGetSzallitoiBizonylatFejekResponse
        Inherits TMultiResponse

        Private msgField As String

        ''' <summary>
        ''' Header records for the Szallitoi query; Nothing if the reply had no Data element.
        ''' </summary>
        Private dataField() As TBizonylatFejRemotable

        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set(ByVal value As String)
                Me.msgField = value
            End Set
        End Property

        Public Property Data() As TBizonylatFejRemotable()
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As TBizonylatFejRemotable())
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply for the Vevoi header list. It is the last of the header-list replies sharing the Msg
    ''' plus TBizonylatFejRemotable array shape.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Public Class TGetVevoiBizonylatFejekResponse
        Inherits TMultiResponse

        Private msgField As String

        ''' <summary>
        ''' Header records for the Vevoi query; Nothing if the reply had no Data element.
        ''' </summary>
        Private dataField() As TBizonylatFejRemotable

        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set(ByVal value As String)
                Me.msgField = value
            End Set
        End Property

        Public Property Data() As TBizonylatFejRemotable()
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As TBizonylatFejRemotable())
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply for a Sztorno request. Unlike the header-list replies, Data holds
    ''' TBizonylatIDRemotable items rather than full headers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Public Class TBizonylatSztornoResponse
        Inherits TMultiResponse

        Private msgField As String

        ''' <summary>
        ''' Identifier records sent back for the Sztorno request; may be Nothing or empty.
        ''' </summary>
        Private dataField() As TBizonylatIDRemotable

        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set(ByVal value As String)
                Me.msgField = value
            End Set
        End Property

        ''' <summary>
        ''' The element type TBizonylatIDRemotable must match the one named in the reply, or
        ''' deserializing Data fails.
        ''' </summary>
        Public Property Data() As TBizonylatIDRemotable()
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As TBizonylatIDRemotable())
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply for inserting a Bizonylat. Like the Sztorno reply, it returns TBizonylatIDRemotable
    ''' items in Data rather than headers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Public Class TInsertBizonylatResponse
        Inherits TMultiResponse

        Private msgField As String

        ''' <summary>
        ''' Identifier records returned by the insert; Nothing when the reply omits Data.
        ''' </summary>
        Private dataField() As TBizonylatIDRemotable

        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set(ByVal value As String)
                Me.msgField = value
            End Set
        End Property

        Public Property Data() As TBizonylatIDRemotable()
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As TBizonylatIDRemotable())
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply for the Csatolmanyok list. Data holds TBizonylatCsatolmanyRemotable items; the other
    ''' members match the header-list replies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Public Class TGetBizonylatCsatolmanyokResponse
        Inherits TMultiResponse

        Private msgField As String

        ''' <summary>
        ''' Csatolmany records from the reply; Nothing when absent, empty when the service returns
        ''' none.
        ''' </summary>
        Private dataField() As TBizonylatCsatolmanyRemotable

        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set(ByVal value As String)
                Me.msgField = value
            End Set
        End Property

        Public Property Data() As TBizonylatCsatolmanyRemotable()
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As TBizonylatCsatolmanyRemotable())
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply carrying TIDRemotable items. It derives from TBaseResponse rather than TMultiResponse
    ''' and uses the SOAP namespace urn:L3sInterfaceSOAPServer_Common, so it is matched against a
    ''' different encoded namespace than the other replies here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TIDkResponse
        Inherits TBaseResponse

        Private msgField As String

        ''' <summary>
        ''' TIDRemotable records; check for Nothing before use.
        ''' </summary>
        Private dataField() As TIDRemotable

        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set(ByVal value As String)
                Me.msgField = value
            End Set
        End Property

        Public Property Data() As TIDRemotable()
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As TIDRemotable())
                Me.dataField = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Passes the outcome of the asynchronous GetBizonylatCsatolmany call to its completion
    ''' handler. The base class stores the error, the cancellation flag and the user state; this
    ''' class keeps only the raw results array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBizonylatCsatolmanyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values of the finished call; Result reads only element 0, as the reply object.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Declared Friend, so only code in the same assembly can build these arguments; exception,
        ''' cancelled and userState go straight to the base constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetBizonylatCsatolmanyResponse
            Get
                ' Throws before any cast when the call failed or was cancelled. It raises a
                ' TargetInvocationException wrapping Error, or an InvalidOperationException when
                ' Cancelled is True, so handlers that must not throw should test Error and
                ' Cancelled first.
                Me.RaiseExceptionIfNecessary()
                ' Under Option Strict On, the Object element needs an explicit CType. An element
                ' of another type raises InvalidCastException, while Nothing passes through as
                ' Nothing.
                Return CType(Me.results(0), TGetBizonylatCsatolmanyResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetBizonylatCsatolmanyok. Result yields the list reply whose Data
    ''' holds TBizonylatCsatolmanyRemotable items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBizonylatCsatolmanyokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetBizonylatCsatolmanyokResponse
            Get
                ' Reading Result after a failed or cancelled call throws here instead of returning
                ' Nothing.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetBizonylatCsatolmanyokResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for PrepareBizonylatCsatolmanyok. Result is a TTransIDResponse, not the
    ''' Csatolmanyok list that the Get and Fetch variants return.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareBizonylatCsatolmanyokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary()
                ' The cast target must match the reply type the caller stored in element 0, here
                ' TTransIDResponse.
                Return CType(Me.results(0), TTransIDResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for FetchBizonylatCsatolmanyok. Result has the same
    ''' TGetBizonylatCsatolmanyokResponse type as the GetBizonylatCsatolmanyok variant, so one
    ''' handler body can read either.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchBizonylatCsatolmanyokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetBizonylatCsatolmanyokResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetBizonylatCsatolmanyokResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for InsertBizonylatCsatolmany. Result is a TIDkResponse, whose Data
    ''' holds TIDRemotable items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertBizonylatCsatolmanyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TIDkResponse
            Get
                Me.RaiseExceptionIfNecessary()
                ' The element is cast to TIDkResponse, the reply type shared by the insert and
                ' update Csatolmany operations below.
                Return CType(Me.results(0), TIDkResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for UpdateBizonylatCsatolmany. Result is typed TIDkResponse, like the
    ''' insert variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateBizonylatCsatolmanyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TIDkResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TIDkResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for InsertOrUpdateSpecBizonylatCsatolmany. Result is a TIDkResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertOrUpdateSpecBizonylatCsatolmanyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TIDkResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TIDkResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for InsertSpecBizonylatKontirozas. Result is a TIDkResponse, the same
    ''' type used by the Csatolmany insert and update operations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertSpecBizonylatKontirozasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TIDkResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TIDkResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for InsertBizonylat. Result is the TInsertBizonylatResponse reply,
    ''' whose Data carries TBizonylatIDRemotable items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertBizonylatCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TInsertBizonylatResponse
            Get
                ' Any stored Error is rethrown here on each read of Result, not only on the first.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TInsertBizonylatResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for BizonylatSztorno. Result is the TBizonylatSztornoResponse reply,
    ''' whose Data holds TBizonylatIDRemotable items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BizonylatSztornoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TBizonylatSztornoResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TBizonylatSztornoResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetVevoiBizonylatFej, the single-header call. Result has its own
    ''' TGetVevoiBizonylatFejResponse type, distinct from the list reply of GetVevoiBizonylatFejek.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetVevoiBizonylatFejCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetVevoiBizonylatFejResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetVevoiBizonylatFejResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetVevoiBizonylatFejek. Result is the Vevoi header-list reply, with
    ''' TBizonylatFejRemotable items in Data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetVevoiBizonylatFejekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetVevoiBizonylatFejekResponse
            Get
                Me.RaiseExceptionIfNecessary()
                ' If Result is read before checking Error, a failed call surfaces as an exception
                ' here rather than as a reply with empty Data.
                Return CType(Me.results(0), TGetVevoiBizonylatFejekResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for PrepareVevoiBizonylatFejek. Result is a TTransIDResponse, not a
    ''' header list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareVevoiBizonylatFejekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TTransIDResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for FetchVevoiBizonylatFejek. Result is the same
    ''' TGetVevoiBizonylatFejekResponse type as the Get variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchVevoiBizonylatFejekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetVevoiBizonylatFejekResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetVevoiBizonylatFejekResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetSzallitoiBizonylatFej, the single-header call. Its Result type
    ''' differs from the Szallitoi list reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSzallitoiBizonylatFejCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetSzallitoiBizonylatFejResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetSzallitoiBizonylatFejResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetSzallitoiBizonylatFejek. Result is the Szallitoi header-list
    ''' reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSzallitoiBizonylatFejekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetSzallitoiBizonylatFejekResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetSzallitoiBizonylatFejekResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for PrepareSzallitoiBizonylatFejek. Result is a TTransIDResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareSzallitoiBizonylatFejekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TTransIDResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for FetchSzallitoiBizonylatFejek. Result shares its type with the
    ''' GetSzallitoiBizonylatFejek variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchSzallitoiBizonylatFejekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetSzallitoiBizonylatFejekResponse
            Get
                Me.RaiseExceptionIfNecessary()
                ' An element that is not a TGetSzallitoiBizonylatFejekResponse fails the cast with
                ' InvalidCastException.
                Return CType(Me.results(0), TGetSzallitoiBizonylatFejekResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetBankBizonylatFej, the single-header call. Its Result is a
    ''' TGetBankBizonylatFejResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBankBizonylatFejCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetBankBizonylatFejResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetBankBizonylatFejResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetBankBizonylatFejek. Result is the Bank header-list reply with
    ''' TBizonylatFejRemotable items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBankBizonylatFejekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetBankBizonylatFejekResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetBankBizonylatFejekResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for PrepareBankBizonylatFejek. Result is a TTransIDResponse, as for
    ''' every Prepare variant here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareBankBizonylatFejekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TTransIDResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for FetchBankBizonylatFejek. Result has the same type as the
    ''' GetBankBizonylatFejek variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchBankBizonylatFejekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetBankBizonylatFejekResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetBankBizonylatFejekResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetPenztarBizonylatFej, the single-header call. Its Result is a
    ''' TGetPenztarBizonylatFejResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPenztarBizonylatFejCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetPenztarBizonylatFejResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetPenztarBizonylatFejResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetPenztarBizonylatFejek. Result is the Penztar header-list reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPenztarBizonylatFejekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetPenztarBizonylatFejekResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetPenztarBizonylatFejekResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for PreparePenztarBizonylatFejek. Result is a TTransIDResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PreparePenztarBizonylatFejekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TTransIDResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for FetchPenztarBizonylatFejek. Result is typed like the
    ''' GetPenztarBizonylatFejek variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchPenztarBizonylatFejekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetPenztarBizonylatFejekResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetPenztarBizonylatFejekResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetNyitottLista. Result is the TGetNyitottListaResponse reply,
    ''' whose Data holds TBizonylatFejRemotable items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNyitottListaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetNyitottListaResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetNyitottListaResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for PrepareNyitottLista. Result is a TTransIDResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareNyitottListaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TTransIDResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for FetchNyitottLista. Result has the same TGetNyitottListaResponse
    ''' type as the GetNyitottLista variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchNyitottListaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetNyitottListaResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetNyitottListaResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for GetKifutottLista. Result is cast to TGetKifutottListaResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetKifutottListaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TGetKifutottListaResponse
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), TGetKifutottListaResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for PrepareKifutottLista. Result is a TTransIDResponse, matching the
    ''' other Prepare variants.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareKifutottListaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TTransIDResponse
            Get
                Me.RaiseExceptionIfNecessary()
                ' As in every class here, the cast reads element 0 only; any other entries in the
                ' results array are ignored.
                Return CType(Me.results(0), TTransIDResponse)
            End Get
        End Property
    End Class

End Namespace
